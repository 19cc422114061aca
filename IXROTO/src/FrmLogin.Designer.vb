<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLogin
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtCode = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TxtPasswd = New System.Windows.Forms.TextBox
        Me.BtnLogin = New System.Windows.Forms.Button
        Me.BtnReceive = New System.Windows.Forms.Button
        Me.ChkAll = New System.Windows.Forms.CheckBox
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.TxtCount = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 20)
        Me.Label1.Text = "사원코드"
        '
        'TxtCode
        '
        Me.TxtCode.Location = New System.Drawing.Point(86, 38)
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.Size = New System.Drawing.Size(130, 21)
        Me.TxtCode.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 20)
        Me.Label2.Text = "비밀번호"
        '
        'TxtPasswd
        '
        Me.TxtPasswd.Location = New System.Drawing.Point(86, 68)
        Me.TxtPasswd.Name = "TxtPasswd"
        Me.TxtPasswd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPasswd.Size = New System.Drawing.Size(130, 21)
        Me.TxtPasswd.TabIndex = 1
        '
        'BtnLogin
        '
        Me.BtnLogin.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnLogin.Location = New System.Drawing.Point(86, 100)
        Me.BtnLogin.Name = "BtnLogin"
        Me.BtnLogin.Size = New System.Drawing.Size(130, 28)
        Me.BtnLogin.TabIndex = 2
        Me.BtnLogin.Text = "로그인"
        '
        'BtnReceive
        '
        Me.BtnReceive.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnReceive.Location = New System.Drawing.Point(86, 150)
        Me.BtnReceive.Name = "BtnReceive"
        Me.BtnReceive.Size = New System.Drawing.Size(80, 28)
        Me.BtnReceive.TabIndex = 3
        Me.BtnReceive.Text = "자료수신"
        '
        'ChkAll
        '
        Me.ChkAll.Location = New System.Drawing.Point(170, 154)
        Me.ChkAll.Name = "ChkAll"
        Me.ChkAll.Size = New System.Drawing.Size(56, 20)
        Me.ChkAll.TabIndex = 4
        Me.ChkAll.Text = "전체"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 190)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(150, 20)
        Me.ProgressBar1.Visible = False
        '
        'TxtCount
        '
        Me.TxtCount.Location = New System.Drawing.Point(166, 190)
        Me.TxtCount.Name = "TxtCount"
        Me.TxtCount.ReadOnly = True
        Me.TxtCount.Size = New System.Drawing.Size(50, 21)
        Me.TxtCount.TabIndex = 5
        '
        'FrmLogin
        '
        Me.AcceptButton = Me.BtnLogin
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtCode)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtPasswd)
        Me.Controls.Add(Me.BtnLogin)
        Me.Controls.Add(Me.BtnReceive)
        Me.Controls.Add(Me.ChkAll)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.TxtCount)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmLogin"
        Me.Text = "로그인"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtCode As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtPasswd As System.Windows.Forms.TextBox
    Friend WithEvents BtnLogin As System.Windows.Forms.Button
    Friend WithEvents BtnReceive As System.Windows.Forms.Button
    Friend WithEvents ChkAll As System.Windows.Forms.CheckBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents TxtCount As System.Windows.Forms.TextBox
End Class
