<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain2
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
        Me.LblTitle = New System.Windows.Forms.Label
        Me.BtnEntry = New System.Windows.Forms.Button
        Me.BtnBcode = New System.Windows.Forms.Button
        Me.BtnTrade = New System.Windows.Forms.Button
        Me.BtnSilsa = New System.Windows.Forms.Button
        Me.BtnMove = New System.Windows.Forms.Button
        Me.BtnBasic = New System.Windows.Forms.Button
        Me.BtnDetailPrint = New System.Windows.Forms.Button
        Me.BtnMisu = New System.Windows.Forms.Button
        Me.BtnOptions = New System.Windows.Forms.Button
        Me.BtnExit = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LblTitle
        '
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblTitle.Location = New System.Drawing.Point(8, 28)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(224, 26)
        Me.LblTitle.Text = "메인 메뉴"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnEntry
        '
        Me.BtnEntry.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnEntry.Location = New System.Drawing.Point(124, 56)
        Me.BtnEntry.Name = "BtnEntry"
        Me.BtnEntry.Size = New System.Drawing.Size(108, 40)
        Me.BtnEntry.TabIndex = 1
        Me.BtnEntry.Text = "등록관리"
        '
        'BtnBcode
        '
        Me.BtnBcode.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnBcode.Location = New System.Drawing.Point(124, 188)
        Me.BtnBcode.Name = "BtnBcode"
        Me.BtnBcode.Size = New System.Drawing.Size(108, 40)
        Me.BtnBcode.TabIndex = 7
        Me.BtnBcode.Text = "스캐너"
        '
        'BtnTrade
        '
        Me.BtnTrade.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnTrade.Location = New System.Drawing.Point(8, 100)
        Me.BtnTrade.Name = "BtnTrade"
        Me.BtnTrade.Size = New System.Drawing.Size(108, 40)
        Me.BtnTrade.TabIndex = 2
        Me.BtnTrade.Text = "처리내역"
        '
        'BtnSilsa
        '
        Me.BtnSilsa.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnSilsa.Location = New System.Drawing.Point(124, 100)
        Me.BtnSilsa.Name = "BtnSilsa"
        Me.BtnSilsa.Size = New System.Drawing.Size(108, 40)
        Me.BtnSilsa.TabIndex = 3
        Me.BtnSilsa.Text = "재고실사"
        '
        'BtnMove
        '
        Me.BtnMove.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnMove.Location = New System.Drawing.Point(8, 144)
        Me.BtnMove.Name = "BtnMove"
        Me.BtnMove.Size = New System.Drawing.Size(108, 40)
        Me.BtnMove.TabIndex = 4
        Me.BtnMove.Text = "창고이동"
        '
        'BtnBasic
        '
        Me.BtnBasic.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnBasic.Location = New System.Drawing.Point(8, 56)
        Me.BtnBasic.Name = "BtnBasic"
        Me.BtnBasic.Size = New System.Drawing.Size(108, 40)
        Me.BtnBasic.TabIndex = 0
        Me.BtnBasic.Text = "기초관리"
        '
        'BtnDetailPrint
        '
        Me.BtnDetailPrint.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnDetailPrint.Location = New System.Drawing.Point(124, 144)
        Me.BtnDetailPrint.Name = "BtnDetailPrint"
        Me.BtnDetailPrint.Size = New System.Drawing.Size(108, 40)
        Me.BtnDetailPrint.TabIndex = 5
        Me.BtnDetailPrint.Text = "현황출력"
        '
        'BtnMisu
        '
        Me.BtnMisu.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnMisu.Location = New System.Drawing.Point(8, 188)
        Me.BtnMisu.Name = "BtnMisu"
        Me.BtnMisu.Size = New System.Drawing.Size(108, 40)
        Me.BtnMisu.TabIndex = 6
        Me.BtnMisu.Text = "미수현황"
        '
        'BtnOptions
        '
        Me.BtnOptions.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnOptions.Location = New System.Drawing.Point(8, 232)
        Me.BtnOptions.Name = "BtnOptions"
        Me.BtnOptions.Size = New System.Drawing.Size(108, 40)
        Me.BtnOptions.TabIndex = 8
        Me.BtnOptions.Text = "환경설정"
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnExit.Location = New System.Drawing.Point(124, 232)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(108, 40)
        Me.BtnExit.TabIndex = 9
        Me.BtnExit.Text = "종료"
        '
        'FrmMain2
        '
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(240, 296)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.BtnEntry)
        Me.Controls.Add(Me.BtnBcode)
        Me.Controls.Add(Me.BtnTrade)
        Me.Controls.Add(Me.BtnSilsa)
        Me.Controls.Add(Me.BtnMove)
        Me.Controls.Add(Me.BtnBasic)
        Me.Controls.Add(Me.BtnDetailPrint)
        Me.Controls.Add(Me.BtnMisu)
        Me.Controls.Add(Me.BtnOptions)
        Me.Controls.Add(Me.BtnExit)
        Me.MaximizeBox = False
        Me.Name = "FrmMain2"
        Me.Text = "IXROTO"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents BtnEntry As System.Windows.Forms.Button
    Friend WithEvents BtnBcode As System.Windows.Forms.Button
    Friend WithEvents BtnTrade As System.Windows.Forms.Button
    Friend WithEvents BtnSilsa As System.Windows.Forms.Button
    Friend WithEvents BtnMove As System.Windows.Forms.Button
    Friend WithEvents BtnBasic As System.Windows.Forms.Button
    Friend WithEvents BtnDetailPrint As System.Windows.Forms.Button
    Friend WithEvents BtnMisu As System.Windows.Forms.Button
    Friend WithEvents BtnOptions As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
End Class
