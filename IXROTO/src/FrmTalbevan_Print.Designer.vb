<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTalbevan_Print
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
        Me.pnlPreveiw = New System.Windows.Forms.Panel
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtPreview = New System.Windows.Forms.TextBox
        Me.btnPrints = New System.Windows.Forms.Button
        Me.btnPreClose = New System.Windows.Forms.Button
        Me.DGTrade = New System.Windows.Forms.DataGrid
        Me.pnlPreveiw.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlPreveiw
        '
        Me.pnlPreveiw.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlPreveiw.Controls.Add(Me.Label17)
        Me.pnlPreveiw.Controls.Add(Me.txtPreview)
        Me.pnlPreveiw.Controls.Add(Me.btnPrints)
        Me.pnlPreveiw.Controls.Add(Me.btnPreClose)
        Me.pnlPreveiw.Location = New System.Drawing.Point(0, 0)
        Me.pnlPreveiw.Name = "pnlPreveiw"
        Me.pnlPreveiw.Size = New System.Drawing.Size(260, 275)
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(3, 5)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(112, 15)
        Me.Label17.Text = "*영수증 미리보기"
        '
        'txtPreview
        '
        Me.txtPreview.Location = New System.Drawing.Point(3, 22)
        Me.txtPreview.Multiline = True
        Me.txtPreview.Name = "txtPreview"
        Me.txtPreview.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPreview.Size = New System.Drawing.Size(235, 216)
        Me.txtPreview.TabIndex = 7
        '
        'btnPrints
        '
        Me.btnPrints.Location = New System.Drawing.Point(126, 241)
        Me.btnPrints.Name = "btnPrints"
        Me.btnPrints.Size = New System.Drawing.Size(55, 23)
        Me.btnPrints.TabIndex = 6
        Me.btnPrints.Text = "인쇄"
        '
        'btnPreClose
        '
        Me.btnPreClose.Location = New System.Drawing.Point(182, 241)
        Me.btnPreClose.Name = "btnPreClose"
        Me.btnPreClose.Size = New System.Drawing.Size(55, 23)
        Me.btnPreClose.TabIndex = 3
        Me.btnPreClose.Text = "취소"
        '
        'DGTrade
        '
        Me.DGTrade.BackgroundColor = System.Drawing.Color.White
        Me.DGTrade.Location = New System.Drawing.Point(283, 5)
        Me.DGTrade.Name = "DGTrade"
        Me.DGTrade.SelectionForeColor = System.Drawing.Color.Black
        Me.DGTrade.Size = New System.Drawing.Size(231, 84)
        Me.DGTrade.TabIndex = 40
        Me.DGTrade.Visible = False
        '
        'FrmTalbevan_Print
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(719, 467)
        Me.Controls.Add(Me.pnlPreveiw)
        Me.Controls.Add(Me.DGTrade)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmTalbevan_Print"
        Me.Text = "VelmeTor"
        Me.pnlPreveiw.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlPreveiw As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtPreview As System.Windows.Forms.TextBox
    Friend WithEvents btnPrints As System.Windows.Forms.Button
    Friend WithEvents btnPreClose As System.Windows.Forms.Button
    Friend WithEvents DGTrade As System.Windows.Forms.DataGrid
End Class
