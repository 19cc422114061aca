<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMove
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
    Private mainMenu1 As System.Windows.Forms.MainMenu

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.PnlMain = New System.Windows.Forms.Panel
        Me.PnlProduct = New System.Windows.Forms.Panel
        Me.LblProduct = New System.Windows.Forms.Label
        Me.DGProduct = New System.Windows.Forms.DataGrid
        Me.BtnPclose = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.CmbOut = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.CmbIn = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtPName = New System.Windows.Forms.TextBox
        Me.BtnPSearch = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.TxtPNorm = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TxtPack = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TxtBox = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TxtPiece = New System.Windows.Forms.TextBox
        Me.BtnSave = New System.Windows.Forms.Button
        Me.BtnClose = New System.Windows.Forms.Button
        Me.InputPanel1 = New Microsoft.WindowsCE.Forms.InputPanel
        Me.PnlMain.SuspendLayout()
        Me.PnlProduct.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem3)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem2)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "창고이동"
        '
        'MenuItem3
        '
        Me.MenuItem3.Text = "키보드"
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = "닫기"
        '
        'PnlMain
        '
        Me.PnlMain.Controls.Add(Me.PnlProduct)
        Me.PnlMain.Controls.Add(Me.Label1)
        Me.PnlMain.Controls.Add(Me.CmbOut)
        Me.PnlMain.Controls.Add(Me.Label2)
        Me.PnlMain.Controls.Add(Me.CmbIn)
        Me.PnlMain.Controls.Add(Me.Label3)
        Me.PnlMain.Controls.Add(Me.TxtPName)
        Me.PnlMain.Controls.Add(Me.BtnPSearch)
        Me.PnlMain.Controls.Add(Me.Label4)
        Me.PnlMain.Controls.Add(Me.TxtPNorm)
        Me.PnlMain.Controls.Add(Me.Label5)
        Me.PnlMain.Controls.Add(Me.TxtPack)
        Me.PnlMain.Controls.Add(Me.Label6)
        Me.PnlMain.Controls.Add(Me.TxtBox)
        Me.PnlMain.Controls.Add(Me.Label7)
        Me.PnlMain.Controls.Add(Me.TxtPiece)
        Me.PnlMain.Controls.Add(Me.BtnSave)
        Me.PnlMain.Controls.Add(Me.BtnClose)
        Me.PnlMain.Location = New System.Drawing.Point(0, 0)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.Size = New System.Drawing.Size(240, 298)
        Me.PnlMain.BackColor = System.Drawing.Color.White
        '
        'PnlProduct
        '
        Me.PnlProduct.Controls.Add(Me.LblProduct)
        Me.PnlProduct.Controls.Add(Me.DGProduct)
        Me.PnlProduct.Controls.Add(Me.BtnPclose)
        Me.PnlProduct.Location = New System.Drawing.Point(0, 0)
        Me.PnlProduct.Name = "PnlProduct"
        Me.PnlProduct.Size = New System.Drawing.Size(240, 298)
        Me.PnlProduct.BackColor = System.Drawing.Color.White
        Me.PnlProduct.Visible = False
        '
        'LblProduct
        '
        Me.LblProduct.Location = New System.Drawing.Point(4, 30)
        Me.LblProduct.Name = "LblProduct"
        Me.LblProduct.Size = New System.Drawing.Size(200, 18)
        Me.LblProduct.Text = "상품을 선택하세요"
        '
        'DGProduct
        '
        Me.DGProduct.Location = New System.Drawing.Point(4, 50)
        Me.DGProduct.Name = "DGProduct"
        Me.DGProduct.Size = New System.Drawing.Size(232, 188)
        Me.DGProduct.ReadOnly = True
        '
        'BtnPclose
        '
        Me.BtnPclose.Location = New System.Drawing.Point(176, 244)
        Me.BtnPclose.Name = "BtnPclose"
        Me.BtnPclose.Size = New System.Drawing.Size(58, 25)
        Me.BtnPclose.Text = "닫기"
        Me.BtnPclose.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnPclose.ForeColor = System.Drawing.Color.Black
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 18)
        Me.Label1.Text = "출고창고"
        '
        'CmbOut
        '
        Me.CmbOut.Location = New System.Drawing.Point(70, 30)
        Me.CmbOut.Name = "CmbOut"
        Me.CmbOut.Size = New System.Drawing.Size(164, 22)
        Me.CmbOut.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(6, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 18)
        Me.Label2.Text = "입고창고"
        '
        'CmbIn
        '
        Me.CmbIn.Location = New System.Drawing.Point(70, 58)
        Me.CmbIn.Name = "CmbIn"
        Me.CmbIn.Size = New System.Drawing.Size(164, 22)
        Me.CmbIn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(6, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 18)
        Me.Label3.Text = "상품"
        '
        'TxtPName
        '
        Me.TxtPName.Location = New System.Drawing.Point(70, 86)
        Me.TxtPName.Name = "TxtPName"
        Me.TxtPName.Size = New System.Drawing.Size(112, 21)
        '
        'BtnPSearch
        '
        Me.BtnPSearch.Location = New System.Drawing.Point(184, 84)
        Me.BtnPSearch.Name = "BtnPSearch"
        Me.BtnPSearch.Size = New System.Drawing.Size(50, 25)
        Me.BtnPSearch.Text = "검색"
        Me.BtnPSearch.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnPSearch.ForeColor = System.Drawing.Color.Black
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(6, 116)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 18)
        Me.Label4.Text = "규격"
        '
        'TxtPNorm
        '
        Me.TxtPNorm.Location = New System.Drawing.Point(70, 114)
        Me.TxtPNorm.Name = "TxtPNorm"
        Me.TxtPNorm.Size = New System.Drawing.Size(164, 21)
        Me.TxtPNorm.ReadOnly = True
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(6, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 18)
        Me.Label5.Text = "입수"
        '
        'TxtPack
        '
        Me.TxtPack.Location = New System.Drawing.Point(70, 142)
        Me.TxtPack.Name = "TxtPack"
        Me.TxtPack.Size = New System.Drawing.Size(164, 21)
        Me.TxtPack.ReadOnly = True
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(6, 172)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 18)
        Me.Label6.Text = "박스"
        '
        'TxtBox
        '
        Me.TxtBox.Location = New System.Drawing.Point(70, 170)
        Me.TxtBox.Name = "TxtBox"
        Me.TxtBox.Size = New System.Drawing.Size(164, 21)
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(6, 200)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 18)
        Me.Label7.Text = "낱개"
        '
        'TxtPiece
        '
        Me.TxtPiece.Location = New System.Drawing.Point(70, 198)
        Me.TxtPiece.Name = "TxtPiece"
        Me.TxtPiece.Size = New System.Drawing.Size(164, 21)
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(114, 244)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(58, 25)
        Me.BtnSave.Text = "저장"
        Me.BtnSave.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnSave.ForeColor = System.Drawing.Color.Black
        '
        'BtnClose
        '
        Me.BtnClose.Location = New System.Drawing.Point(176, 244)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(58, 25)
        Me.BtnClose.Text = "닫기"
        Me.BtnClose.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnClose.ForeColor = System.Drawing.Color.Black
        '
        'InputPanel1
        '
        '
        'FrmMove
        '
        Me.ClientSize = New System.Drawing.Size(240, 298)
        Me.Controls.Add(Me.PnlMain)
        Me.Menu = Me.mainMenu1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.BackColor = System.Drawing.Color.White
        Me.Name = "FrmMove"
        Me.Text = "창고이동"
        Me.PnlProduct.ResumeLayout(False)
        Me.PnlMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents PnlMain As System.Windows.Forms.Panel
    Friend WithEvents PnlProduct As System.Windows.Forms.Panel
    Friend WithEvents LblProduct As System.Windows.Forms.Label
    Friend WithEvents DGProduct As System.Windows.Forms.DataGrid
    Friend WithEvents BtnPclose As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CmbOut As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbIn As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtPName As System.Windows.Forms.TextBox
    Friend WithEvents BtnPSearch As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtPNorm As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtPack As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtBox As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtPiece As System.Windows.Forms.TextBox
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents InputPanel1 As Microsoft.WindowsCE.Forms.InputPanel
End Class
