Partial Class FrmInput
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuBase As System.Windows.Forms.MenuItem
    Friend WithEvents cbStorage As System.Windows.Forms.ComboBox
    Friend WithEvents btnPSearch As System.Windows.Forms.Button
    Friend WithEvents txtPName As System.Windows.Forms.TextBox
    Friend WithEvents txtPCode As System.Windows.Forms.TextBox
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents cbPrice As System.Windows.Forms.ComboBox
    Friend WithEvents txtPNorm As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents DGTrade As System.Windows.Forms.DataGrid
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnTrans As System.Windows.Forms.Button
    Friend WithEvents mnuInput As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSearch As System.Windows.Forms.MenuItem
    Friend WithEvents lblWhere As System.Windows.Forms.Label
    Friend WithEvents cbDate As System.Windows.Forms.ComboBox
    Friend WithEvents txtCcode As System.Windows.Forms.TextBox
    Friend WithEvents txtCName As System.Windows.Forms.TextBox
    Friend WithEvents txtODate As System.Windows.Forms.TextBox
    Friend WithEvents txtPDate As System.Windows.Forms.TextBox
    Friend WithEvents cbWhere As System.Windows.Forms.ComboBox
    Friend WithEvents lblCname As System.Windows.Forms.Label
    Friend WithEvents lblStorage As System.Windows.Forms.Label
    Friend WithEvents btnCSearch As System.Windows.Forms.Button
    Friend WithEvents DGProduct As System.Windows.Forms.DataGrid
    Friend WithEvents btnPclose As System.Windows.Forms.Button
    Friend WithEvents pnlProduct As System.Windows.Forms.Panel
    Friend WithEvents DGCustomer As System.Windows.Forms.DataGrid
    Friend WithEvents btnCclose As System.Windows.Forms.Button
    Friend WithEvents pnlCustomer As System.Windows.Forms.Panel
    Friend WithEvents btnOprint As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents m_cboCtrlProtocol As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents m_cboCtrlBaud As System.Windows.Forms.ComboBox
    Friend WithEvents m_cboCtrlSetPort As System.Windows.Forms.ComboBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents pnlPrint As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.cbStorage = New System.Windows.Forms.ComboBox
        Me.lblStorage = New System.Windows.Forms.Label
        Me.btnPSearch = New System.Windows.Forms.Button
        Me.txtPName = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtPNorm = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtQty = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.cbPrice = New System.Windows.Forms.ComboBox
        Me.DGTrade = New System.Windows.Forms.DataGrid
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.mnuBase = New System.Windows.Forms.MenuItem
        Me.mnuInput = New System.Windows.Forms.MenuItem
        Me.mnuSearch = New System.Windows.Forms.MenuItem
        Me.btnTrans = New System.Windows.Forms.Button
        Me.btnOprint = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.txtPCode = New System.Windows.Forms.TextBox
        Me.cbWhere = New System.Windows.Forms.ComboBox
        Me.lblWhere = New System.Windows.Forms.Label
        Me.txtCcode = New System.Windows.Forms.TextBox
        Me.btnCSearch = New System.Windows.Forms.Button
        Me.txtCName = New System.Windows.Forms.TextBox
        Me.lblCname = New System.Windows.Forms.Label
        Me.cbDate = New System.Windows.Forms.ComboBox
        Me.txtODate = New System.Windows.Forms.TextBox
        Me.txtPDate = New System.Windows.Forms.TextBox
        Me.pnlProduct = New System.Windows.Forms.Panel
        Me.btnPclose = New System.Windows.Forms.Button
        Me.DGProduct = New System.Windows.Forms.DataGrid
        Me.pnlCustomer = New System.Windows.Forms.Panel
        Me.DGCustomer = New System.Windows.Forms.DataGrid
        Me.btnCclose = New System.Windows.Forms.Button
        Me.pnlPrint = New System.Windows.Forms.Panel
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.m_cboCtrlProtocol = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.m_cboCtrlBaud = New System.Windows.Forms.ComboBox
        Me.m_cboCtrlSetPort = New System.Windows.Forms.ComboBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        '
        'cbStorage
        '
        Me.cbStorage.Location = New System.Drawing.Point(378, 6)
        Me.cbStorage.Size = New System.Drawing.Size(140, 20)
        Me.cbStorage.Visible = False
        '
        'lblStorage
        '
        Me.lblStorage.Location = New System.Drawing.Point(330, 8)
        Me.lblStorage.Size = New System.Drawing.Size(44, 16)
        Me.lblStorage.Text = "창   고"
        Me.lblStorage.Visible = False
        '
        'btnPSearch
        '
        Me.btnPSearch.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnPSearch.Location = New System.Drawing.Point(196, 73)
        Me.btnPSearch.Size = New System.Drawing.Size(37, 21)
        Me.btnPSearch.Text = "검색"
        '
        'txtPName
        '
        Me.txtPName.Location = New System.Drawing.Point(54, 73)
        Me.txtPName.Size = New System.Drawing.Size(140, 21)
        Me.txtPName.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(6, 77)
        Me.Label2.Size = New System.Drawing.Size(44, 16)
        Me.Label2.Text = "상   품"
        '
        'txtPNorm
        '
        Me.txtPNorm.Location = New System.Drawing.Point(54, 96)
        Me.txtPNorm.Size = New System.Drawing.Size(140, 21)
        Me.txtPNorm.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(6, 100)
        Me.Label3.Size = New System.Drawing.Size(44, 16)
        Me.Label3.Text = "규   격"
        '
        'txtQty
        '
        Me.txtQty.Location = New System.Drawing.Point(54, 119)
        Me.txtQty.Size = New System.Drawing.Size(28, 21)
        Me.txtQty.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(6, 121)
        Me.Label4.Size = New System.Drawing.Size(44, 16)
        Me.Label4.Text = "수   량"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(86, 121)
        Me.Label5.Size = New System.Drawing.Size(44, 16)
        Me.Label5.Text = "단   가"
        '
        'cbPrice
        '
        Me.cbPrice.Location = New System.Drawing.Point(134, 119)
        Me.cbPrice.Size = New System.Drawing.Size(100, 20)
        '
        'DGTrade
        '
        Me.DGTrade.Location = New System.Drawing.Point(5, 141)
        Me.DGTrade.Size = New System.Drawing.Size(230, 101)
        Me.DGTrade.Text = "DataGrid1"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.Add(Me.mnuBase)
        Me.MainMenu1.MenuItems.Add(Me.mnuInput)
        Me.MainMenu1.MenuItems.Add(Me.mnuSearch)
        '
        'mnuBase
        '
        Me.mnuBase.Text = "기초"
        '
        'mnuInput
        '
        Me.mnuInput.Text = "등록"
        '
        'mnuSearch
        '
        Me.mnuSearch.Text = "조회"
        '
        'btnTrans
        '
        Me.btnTrans.Location = New System.Drawing.Point(83, 244)
        Me.btnTrans.Size = New System.Drawing.Size(76, 25)
        Me.btnTrans.Text = "데이타전송"
        '
        'btnOprint
        '
        Me.btnOprint.Location = New System.Drawing.Point(159, 244)
        Me.btnOprint.Size = New System.Drawing.Size(76, 25)
        Me.btnOprint.Text = "영수증출력"
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(44, 244)
        Me.btnDelete.Size = New System.Drawing.Size(39, 25)
        Me.btnDelete.Text = "삭제"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(5, 244)
        Me.btnSave.Size = New System.Drawing.Size(39, 25)
        Me.btnSave.Text = "저장"
        '
        'txtPCode
        '
        Me.txtPCode.Location = New System.Drawing.Point(165, 72)
        Me.txtPCode.Size = New System.Drawing.Size(30, 21)
        Me.txtPCode.Text = ""
        Me.txtPCode.Visible = False
        '
        'cbWhere
        '
        Me.cbWhere.Items.Add("주문등록")
        Me.cbWhere.Items.Add("매입등록")
        Me.cbWhere.Items.Add("매출등록")
        Me.cbWhere.Location = New System.Drawing.Point(54, 4)
        Me.cbWhere.Size = New System.Drawing.Size(178, 20)
        '
        'lblWhere
        '
        Me.lblWhere.Location = New System.Drawing.Point(5, 8)
        Me.lblWhere.Size = New System.Drawing.Size(46, 16)
        Me.lblWhere.Text = "등   록"
        '
        'txtCcode
        '
        Me.txtCcode.Location = New System.Drawing.Point(164, 49)
        Me.txtCcode.Size = New System.Drawing.Size(31, 21)
        Me.txtCcode.Text = ""
        Me.txtCcode.Visible = False
        '
        'btnCSearch
        '
        Me.btnCSearch.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnCSearch.Location = New System.Drawing.Point(196, 49)
        Me.btnCSearch.Size = New System.Drawing.Size(37, 21)
        Me.btnCSearch.Text = "검색"
        '
        'txtCName
        '
        Me.txtCName.Location = New System.Drawing.Point(54, 49)
        Me.txtCName.Size = New System.Drawing.Size(140, 21)
        Me.txtCName.Text = ""
        '
        'lblCname
        '
        Me.lblCname.Location = New System.Drawing.Point(6, 54)
        Me.lblCname.Size = New System.Drawing.Size(44, 16)
        Me.lblCname.Text = "주문처"
        '
        'cbDate
        '
        Me.cbDate.Items.Add("주문")
        Me.cbDate.Items.Add("납품")
        Me.cbDate.Location = New System.Drawing.Point(4, 27)
        Me.cbDate.Size = New System.Drawing.Size(50, 20)
        '
        'txtODate
        '
        Me.txtODate.Location = New System.Drawing.Point(55, 26)
        Me.txtODate.Size = New System.Drawing.Size(177, 21)
        Me.txtODate.Text = ""
        '
        'txtPDate
        '
        Me.txtPDate.Location = New System.Drawing.Point(55, 26)
        Me.txtPDate.Size = New System.Drawing.Size(177, 21)
        Me.txtPDate.Text = ""
        Me.txtPDate.Visible = False
        '
        'pnlProduct
        '
        Me.pnlProduct.Controls.Add(Me.btnPclose)
        Me.pnlProduct.Controls.Add(Me.DGProduct)
        Me.pnlProduct.Location = New System.Drawing.Point(240, 32)
        Me.pnlProduct.Size = New System.Drawing.Size(234, 108)
        Me.pnlProduct.Visible = False
        '
        'btnPclose
        '
        Me.btnPclose.Location = New System.Drawing.Point(216, 2)
        Me.btnPclose.Size = New System.Drawing.Size(14, 6)
        Me.btnPclose.Text = "Button1"
        '
        'DGProduct
        '
        Me.DGProduct.Location = New System.Drawing.Point(2, 7)
        Me.DGProduct.Size = New System.Drawing.Size(230, 100)
        Me.DGProduct.Text = "상품조회"
        '
        'pnlCustomer
        '
        Me.pnlCustomer.Controls.Add(Me.DGCustomer)
        Me.pnlCustomer.Controls.Add(Me.btnCclose)
        Me.pnlCustomer.Location = New System.Drawing.Point(246, 158)
        Me.pnlCustomer.Size = New System.Drawing.Size(234, 108)
        Me.pnlCustomer.Visible = False
        '
        'DGCustomer
        '
        Me.DGCustomer.Location = New System.Drawing.Point(2, 8)
        Me.DGCustomer.Size = New System.Drawing.Size(230, 100)
        Me.DGCustomer.Text = "거래처조회"
        '
        'btnCclose
        '
        Me.btnCclose.Location = New System.Drawing.Point(216, 2)
        Me.btnCclose.Size = New System.Drawing.Size(14, 6)
        Me.btnCclose.Text = "Button1"
        '
        'pnlPrint
        '
        Me.pnlPrint.BackColor = System.Drawing.Color.White
        Me.pnlPrint.Controls.Add(Me.Button3)
        Me.pnlPrint.Controls.Add(Me.Button1)
        Me.pnlPrint.Controls.Add(Me.btnClose)
        Me.pnlPrint.Controls.Add(Me.btnPrint)
        Me.pnlPrint.Controls.Add(Me.Label1)
        Me.pnlPrint.Controls.Add(Me.m_cboCtrlProtocol)
        Me.pnlPrint.Controls.Add(Me.Label6)
        Me.pnlPrint.Controls.Add(Me.Label7)
        Me.pnlPrint.Controls.Add(Me.m_cboCtrlBaud)
        Me.pnlPrint.Controls.Add(Me.m_cboCtrlSetPort)
        Me.pnlPrint.Location = New System.Drawing.Point(6, 142)
        Me.pnlPrint.Size = New System.Drawing.Size(228, 101)
        Me.pnlPrint.Visible = False
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(174, 76)
        Me.btnClose.Size = New System.Drawing.Size(42, 25)
        Me.btnClose.Text = "닫기"
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(72, 76)
        Me.btnPrint.Size = New System.Drawing.Size(40, 25)
        Me.btnPrint.Text = "출력"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(5, 49)
        Me.Label1.Size = New System.Drawing.Size(80, 20)
        Me.Label1.Text = "PROTOCOL : "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'm_cboCtrlProtocol
        '
        Me.m_cboCtrlProtocol.Location = New System.Drawing.Point(95, 48)
        Me.m_cboCtrlProtocol.Size = New System.Drawing.Size(122, 20)
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(3, 26)
        Me.Label6.Size = New System.Drawing.Size(82, 20)
        Me.Label6.Text = "BAUD RATE :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(34, 4)
        Me.Label7.Size = New System.Drawing.Size(51, 20)
        Me.Label7.Text = "PORT :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'm_cboCtrlBaud
        '
        Me.m_cboCtrlBaud.Location = New System.Drawing.Point(96, 25)
        Me.m_cboCtrlBaud.Size = New System.Drawing.Size(120, 20)
        '
        'm_cboCtrlSetPort
        '
        Me.m_cboCtrlSetPort.Location = New System.Drawing.Point(96, 3)
        Me.m_cboCtrlSetPort.Size = New System.Drawing.Size(120, 20)
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(2, 76)
        Me.Button1.Size = New System.Drawing.Size(68, 24)
        Me.Button1.Text = "Connect"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(115, 76)
        Me.Button3.Size = New System.Drawing.Size(57, 24)
        Me.Button3.Text = "Close"
        '
        'FrmInput
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(498, 431)
        Me.Controls.Add(Me.pnlPrint)
        Me.Controls.Add(Me.pnlProduct)
        Me.Controls.Add(Me.pnlCustomer)
        Me.Controls.Add(Me.txtPDate)
        Me.Controls.Add(Me.txtODate)
        Me.Controls.Add(Me.cbDate)
        Me.Controls.Add(Me.cbWhere)
        Me.Controls.Add(Me.lblWhere)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnOprint)
        Me.Controls.Add(Me.btnTrans)
        Me.Controls.Add(Me.DGTrade)
        Me.Controls.Add(Me.lblStorage)
        Me.Controls.Add(Me.cbStorage)
        Me.Controls.Add(Me.txtCcode)
        Me.Controls.Add(Me.btnCSearch)
        Me.Controls.Add(Me.txtCName)
        Me.Controls.Add(Me.lblCname)
        Me.Controls.Add(Me.txtPCode)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cbPrice)
        Me.Controls.Add(Me.txtQty)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtPNorm)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnPSearch)
        Me.Controls.Add(Me.txtPName)
        Me.Controls.Add(Me.Label2)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Text = "주문등록"

    End Sub

End Class
