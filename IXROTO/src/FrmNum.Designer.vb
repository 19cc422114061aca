<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNum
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

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TxtNum = New System.Windows.Forms.TextBox
        Me.BtnApply = New System.Windows.Forms.Button
        Me.BtnNum1 = New System.Windows.Forms.Button
        Me.BtnNum2 = New System.Windows.Forms.Button
        Me.BtnNum3 = New System.Windows.Forms.Button
        Me.BtnNum4 = New System.Windows.Forms.Button
        Me.BtnNum5 = New System.Windows.Forms.Button
        Me.BtnNum6 = New System.Windows.Forms.Button
        Me.BtnNum7 = New System.Windows.Forms.Button
        Me.BtnNum8 = New System.Windows.Forms.Button
        Me.BtnNum9 = New System.Windows.Forms.Button
        Me.BtnNum0 = New System.Windows.Forms.Button
        Me.BtnNum00 = New System.Windows.Forms.Button
        Me.BtnDel = New System.Windows.Forms.Button
        Me.BtnBack = New System.Windows.Forms.Button
        Me.BtnMinus = New System.Windows.Forms.Button
        Me.BtnClose = New System.Windows.Forms.Button
        Me.BtnNumZum = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'TxtNum
        '
        Me.TxtNum.BackColor = System.Drawing.Color.White
        Me.TxtNum.Font = New System.Drawing.Font("Tahoma", 20.0!, System.Drawing.FontStyle.Regular)
        Me.TxtNum.ForeColor = System.Drawing.Color.Black
        Me.TxtNum.Location = New System.Drawing.Point(3, 3)
        Me.TxtNum.Multiline = True
        Me.TxtNum.Name = "TxtNum"
        Me.TxtNum.Size = New System.Drawing.Size(124, 39)
        Me.TxtNum.TabIndex = 0
        Me.TxtNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BtnApply
        '
        Me.BtnApply.BackColor = System.Drawing.Color.LightGreen
        Me.BtnApply.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.BtnApply.ForeColor = System.Drawing.Color.Blue
        Me.BtnApply.Location = New System.Drawing.Point(128, 3)
        Me.BtnApply.Name = "BtnApply"
        Me.BtnApply.Size = New System.Drawing.Size(62, 39)
        Me.BtnApply.TabIndex = 1
        Me.BtnApply.Text = "적용"
        '
        'BtnNum1
        '
        Me.BtnNum1.BackColor = System.Drawing.Color.LightBlue
        Me.BtnNum1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BtnNum1.ForeColor = System.Drawing.Color.Black
        Me.BtnNum1.Location = New System.Drawing.Point(3, 44)
        Me.BtnNum1.Name = "BtnNum1"
        Me.BtnNum1.Size = New System.Drawing.Size(46, 46)
        Me.BtnNum1.TabIndex = 2
        Me.BtnNum1.Text = "1"
        '
        'BtnNum2
        '
        Me.BtnNum2.BackColor = System.Drawing.Color.LightBlue
        Me.BtnNum2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BtnNum2.ForeColor = System.Drawing.Color.Black
        Me.BtnNum2.Location = New System.Drawing.Point(50, 44)
        Me.BtnNum2.Name = "BtnNum2"
        Me.BtnNum2.Size = New System.Drawing.Size(46, 46)
        Me.BtnNum2.TabIndex = 3
        Me.BtnNum2.Text = "2"
        '
        'BtnNum3
        '
        Me.BtnNum3.BackColor = System.Drawing.Color.LightBlue
        Me.BtnNum3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BtnNum3.ForeColor = System.Drawing.Color.Black
        Me.BtnNum3.Location = New System.Drawing.Point(97, 44)
        Me.BtnNum3.Name = "BtnNum3"
        Me.BtnNum3.Size = New System.Drawing.Size(46, 46)
        Me.BtnNum3.TabIndex = 4
        Me.BtnNum3.Text = "3"
        '
        'BtnNum4
        '
        Me.BtnNum4.BackColor = System.Drawing.Color.LightBlue
        Me.BtnNum4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BtnNum4.ForeColor = System.Drawing.Color.Black
        Me.BtnNum4.Location = New System.Drawing.Point(3, 91)
        Me.BtnNum4.Name = "BtnNum4"
        Me.BtnNum4.Size = New System.Drawing.Size(46, 46)
        Me.BtnNum4.TabIndex = 5
        Me.BtnNum4.Text = "4"
        '
        'BtnNum5
        '
        Me.BtnNum5.BackColor = System.Drawing.Color.LightBlue
        Me.BtnNum5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BtnNum5.ForeColor = System.Drawing.Color.Black
        Me.BtnNum5.Location = New System.Drawing.Point(50, 91)
        Me.BtnNum5.Name = "BtnNum5"
        Me.BtnNum5.Size = New System.Drawing.Size(46, 46)
        Me.BtnNum5.TabIndex = 6
        Me.BtnNum5.Text = "5"
        '
        'BtnNum6
        '
        Me.BtnNum6.BackColor = System.Drawing.Color.LightBlue
        Me.BtnNum6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BtnNum6.ForeColor = System.Drawing.Color.Black
        Me.BtnNum6.Location = New System.Drawing.Point(97, 91)
        Me.BtnNum6.Name = "BtnNum6"
        Me.BtnNum6.Size = New System.Drawing.Size(46, 46)
        Me.BtnNum6.TabIndex = 7
        Me.BtnNum6.Text = "6"
        '
        'BtnNum7
        '
        Me.BtnNum7.BackColor = System.Drawing.Color.LightBlue
        Me.BtnNum7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BtnNum7.ForeColor = System.Drawing.Color.Black
        Me.BtnNum7.Location = New System.Drawing.Point(3, 138)
        Me.BtnNum7.Name = "BtnNum7"
        Me.BtnNum7.Size = New System.Drawing.Size(46, 46)
        Me.BtnNum7.TabIndex = 8
        Me.BtnNum7.Text = "7"
        '
        'BtnNum8
        '
        Me.BtnNum8.BackColor = System.Drawing.Color.LightBlue
        Me.BtnNum8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BtnNum8.ForeColor = System.Drawing.Color.Black
        Me.BtnNum8.Location = New System.Drawing.Point(50, 138)
        Me.BtnNum8.Name = "BtnNum8"
        Me.BtnNum8.Size = New System.Drawing.Size(46, 46)
        Me.BtnNum8.TabIndex = 9
        Me.BtnNum8.Text = "8"
        '
        'BtnNum9
        '
        Me.BtnNum9.BackColor = System.Drawing.Color.LightBlue
        Me.BtnNum9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BtnNum9.ForeColor = System.Drawing.Color.Black
        Me.BtnNum9.Location = New System.Drawing.Point(97, 138)
        Me.BtnNum9.Name = "BtnNum9"
        Me.BtnNum9.Size = New System.Drawing.Size(46, 46)
        Me.BtnNum9.TabIndex = 10
        Me.BtnNum9.Text = "9"
        '
        'BtnNum0
        '
        Me.BtnNum0.BackColor = System.Drawing.Color.White
        Me.BtnNum0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BtnNum0.ForeColor = System.Drawing.Color.Black
        Me.BtnNum0.Location = New System.Drawing.Point(3, 185)
        Me.BtnNum0.Name = "BtnNum0"
        Me.BtnNum0.Size = New System.Drawing.Size(46, 46)
        Me.BtnNum0.TabIndex = 11
        Me.BtnNum0.Text = "0"
        '
        'BtnNum00
        '
        Me.BtnNum00.BackColor = System.Drawing.Color.White
        Me.BtnNum00.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BtnNum00.ForeColor = System.Drawing.Color.Black
        Me.BtnNum00.Location = New System.Drawing.Point(50, 185)
        Me.BtnNum00.Name = "BtnNum00"
        Me.BtnNum00.Size = New System.Drawing.Size(46, 46)
        Me.BtnNum00.TabIndex = 12
        Me.BtnNum00.Text = "00"
        '
        'BtnDel
        '
        Me.BtnDel.BackColor = System.Drawing.Color.White
        Me.BtnDel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BtnDel.ForeColor = System.Drawing.Color.Black
        Me.BtnDel.Location = New System.Drawing.Point(97, 185)
        Me.BtnDel.Name = "BtnDel"
        Me.BtnDel.Size = New System.Drawing.Size(46, 46)
        Me.BtnDel.TabIndex = 13
        Me.BtnDel.Text = "Del"
        '
        'BtnBack
        '
        Me.BtnBack.BackColor = System.Drawing.Color.White
        Me.BtnBack.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.BtnBack.ForeColor = System.Drawing.Color.Black
        Me.BtnBack.Location = New System.Drawing.Point(144, 44)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(46, 46)
        Me.BtnBack.TabIndex = 14
        Me.BtnBack.Text = "←"
        '
        'BtnMinus
        '
        Me.BtnMinus.BackColor = System.Drawing.Color.White
        Me.BtnMinus.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BtnMinus.ForeColor = System.Drawing.Color.Black
        Me.BtnMinus.Location = New System.Drawing.Point(144, 91)
        Me.BtnMinus.Name = "BtnMinus"
        Me.BtnMinus.Size = New System.Drawing.Size(46, 46)
        Me.BtnMinus.TabIndex = 15
        Me.BtnMinus.Text = "─"
        '
        'BtnClose
        '
        Me.BtnClose.BackColor = System.Drawing.Color.MistyRose
        Me.BtnClose.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.BtnClose.ForeColor = System.Drawing.Color.Red
        Me.BtnClose.Location = New System.Drawing.Point(144, 185)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(46, 46)
        Me.BtnClose.TabIndex = 16
        Me.BtnClose.Text = "닫기"
        '
        'BtnNumZum
        '
        Me.BtnNumZum.BackColor = System.Drawing.Color.White
        Me.BtnNumZum.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BtnNumZum.ForeColor = System.Drawing.Color.Black
        Me.BtnNumZum.Location = New System.Drawing.Point(144, 138)
        Me.BtnNumZum.Name = "BtnNumZum"
        Me.BtnNumZum.Size = New System.Drawing.Size(46, 46)
        Me.BtnNumZum.TabIndex = 17
        Me.BtnNumZum.Text = "."
        '
        'FrmNum
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.CornflowerBlue
        Me.ClientSize = New System.Drawing.Size(193, 234)
        Me.Controls.Add(Me.BtnNumZum)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.BtnMinus)
        Me.Controls.Add(Me.BtnBack)
        Me.Controls.Add(Me.BtnDel)
        Me.Controls.Add(Me.BtnNum00)
        Me.Controls.Add(Me.BtnNum0)
        Me.Controls.Add(Me.BtnNum9)
        Me.Controls.Add(Me.BtnNum8)
        Me.Controls.Add(Me.BtnNum7)
        Me.Controls.Add(Me.BtnNum6)
        Me.Controls.Add(Me.BtnNum5)
        Me.Controls.Add(Me.BtnNum4)
        Me.Controls.Add(Me.BtnNum3)
        Me.Controls.Add(Me.BtnNum2)
        Me.Controls.Add(Me.BtnNum1)
        Me.Controls.Add(Me.BtnApply)
        Me.Controls.Add(Me.TxtNum)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmNum"
        Me.Text = "숫자판"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TxtNum As System.Windows.Forms.TextBox
    Friend WithEvents BtnApply As System.Windows.Forms.Button
    Friend WithEvents BtnNum1 As System.Windows.Forms.Button
    Friend WithEvents BtnNum2 As System.Windows.Forms.Button
    Friend WithEvents BtnNum3 As System.Windows.Forms.Button
    Friend WithEvents BtnNum4 As System.Windows.Forms.Button
    Friend WithEvents BtnNum5 As System.Windows.Forms.Button
    Friend WithEvents BtnNum6 As System.Windows.Forms.Button
    Friend WithEvents BtnNum7 As System.Windows.Forms.Button
    Friend WithEvents BtnNum8 As System.Windows.Forms.Button
    Friend WithEvents BtnNum9 As System.Windows.Forms.Button
    Friend WithEvents BtnNum0 As System.Windows.Forms.Button
    Friend WithEvents BtnNum00 As System.Windows.Forms.Button
    Friend WithEvents BtnDel As System.Windows.Forms.Button
    Friend WithEvents BtnBack As System.Windows.Forms.Button
    Friend WithEvents BtnMinus As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents BtnNumZum As System.Windows.Forms.Button
End Class
