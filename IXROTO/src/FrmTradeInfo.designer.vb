<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTradeInfo
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuBase As System.Windows.Forms.MenuItem
    Friend WithEvents mnuInput As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSearch As System.Windows.Forms.MenuItem

    'Required by the Windows Form Designer
    'NOTE: The Windows Form Designer can be used to modify this procedure.  Do not
    'modify it using the code editor.
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents btnSearch_Detail As System.Windows.Forms.Button
    Friend WithEvents txtCCode As System.Windows.Forms.TextBox
    Friend WithEvents btnCSearch As System.Windows.Forms.Button
    Friend WithEvents txtCName As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents cboWhere As System.Windows.Forms.ComboBox
    Friend WithEvents lblWhere As System.Windows.Forms.Label
    Friend WithEvents txtDate As System.Windows.Forms.TextBox
    Friend WithEvents lblDateNm As System.Windows.Forms.Label
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents pnlTrade As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents DGTradeSearch As System.Windows.Forms.DataGrid
    Friend WithEvents pnlCustomer As System.Windows.Forms.Panel
    Friend WithEvents DGCustomer As System.Windows.Forms.DataGrid
    Friend WithEvents btnCclose As System.Windows.Forms.Button
    Friend WithEvents txtSvprice As System.Windows.Forms.TextBox
    Friend WithEvents txtSgprice As System.Windows.Forms.TextBox
    Friend WithEvents txtSprice As System.Windows.Forms.TextBox
    Friend WithEvents txtSpnorm As System.Windows.Forms.TextBox
    Friend WithEvents txtSpname As System.Windows.Forms.TextBox
    Friend WithEvents txtSstorage As System.Windows.Forms.TextBox
    Friend WithEvents txtScname As System.Windows.Forms.TextBox
    Friend WithEvents txtScode As System.Windows.Forms.TextBox
    Friend WithEvents txtSqty As System.Windows.Forms.TextBox
    Friend WithEvents txtStotal As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents txtOcode As System.Windows.Forms.TextBox
    Friend WithEvents DGOrder As System.Windows.Forms.DataGrid
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnOClose As System.Windows.Forms.Button
    Friend WithEvents btnOPrint As System.Windows.Forms.Button
    Friend WithEvents btnOdel As System.Windows.Forms.Button
    Friend WithEvents txtOpdate As System.Windows.Forms.TextBox
    Friend WithEvents txtOodate As System.Windows.Forms.TextBox
    Friend WithEvents txtOcname As System.Windows.Forms.TextBox
    Friend WithEvents pnlOrder As System.Windows.Forms.Panel
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.mnuBase = New System.Windows.Forms.MenuItem()
        Me.mnuInput = New System.Windows.Forms.MenuItem()
        Me.mnuSearch = New System.Windows.Forms.MenuItem()
        Me.DGTradeSearch = New System.Windows.Forms.DataGrid()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.btnSearch_Detail = New System.Windows.Forms.Button()
        Me.txtCCode = New System.Windows.Forms.TextBox()
        Me.btnCSearch = New System.Windows.Forms.Button()
        Me.txtCName = New System.Windows.Forms.TextBox()
        Me.lblName = New System.Windows.Forms.Label()
        Me.cboWhere = New System.Windows.Forms.ComboBox()
        Me.lblWhere = New System.Windows.Forms.Label()
        Me.txtDate = New System.Windows.Forms.TextBox()
        Me.lblDateNm = New System.Windows.Forms.Label()
        Me.pnlTrade = New System.Windows.Forms.Panel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.txtStotal = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.txtSvprice = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.txtSgprice = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.txtSprice = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.txtSqty = New System.Windows.Forms.TextBox()
        Me.txtSpnorm = New System.Windows.Forms.TextBox()
        Me.txtSpname = New System.Windows.Forms.TextBox()
        Me.txtSstorage = New System.Windows.Forms.TextBox()
        Me.txtScname = New System.Windows.Forms.TextBox()
        Me.txtScode = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.pnlCustomer = New System.Windows.Forms.Panel()
        Me.DGCustomer = New System.Windows.Forms.DataGrid()
        Me.btnCclose = New System.Windows.Forms.Button()
        Me.pnlOrder = New System.Windows.Forms.Panel()
        Me.DGOrder = New System.Windows.Forms.DataGrid()
        Me.btnOClose = New System.Windows.Forms.Button()
        Me.btnOPrint = New System.Windows.Forms.Button()
        Me.btnOdel = New System.Windows.Forms.Button()
        Me.txtOpdate = New System.Windows.Forms.TextBox()
        Me.txtOodate = New System.Windows.Forms.TextBox()
        Me.txtOcname = New System.Windows.Forms.TextBox()
        Me.txtOcode = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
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
        'DGTradeSearch
        '
        Me.DGTradeSearch.Location = New System.Drawing.Point(2, 104)
        Me.DGTradeSearch.Size = New System.Drawing.Size(234, 166)
        Me.DGTradeSearch.Text = "DataGrid1"
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(2, 78)
        Me.btnSearch.Size = New System.Drawing.Size(42, 25)
        Me.btnSearch.Text = "조회"
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(192, 78)
        Me.btnDelete.Size = New System.Drawing.Size(44, 25)
        Me.btnDelete.Text = "삭제"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(114, 78)
        Me.Button3.Size = New System.Drawing.Size(76, 25)
        Me.Button3.Text = "영수증출력"
        '
        'btnSearch_Detail
        '
        Me.btnSearch_Detail.Location = New System.Drawing.Point(45, 78)
        Me.btnSearch_Detail.Size = New System.Drawing.Size(67, 25)
        Me.btnSearch_Detail.Text = "상세조회"
        '
        'txtCCode
        '
        Me.txtCCode.Location = New System.Drawing.Point(166, 54)
        Me.txtCCode.Size = New System.Drawing.Size(31, 21)
        Me.txtCCode.Text = ""
        Me.txtCCode.Visible = False
        '
        'btnCSearch
        '
        Me.btnCSearch.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnCSearch.Location = New System.Drawing.Point(192, 54)
        Me.btnCSearch.Size = New System.Drawing.Size(44, 21)
        Me.btnCSearch.Text = "검색"
        '
        'txtCName
        '
        Me.txtCName.Location = New System.Drawing.Point(58, 54)
        Me.txtCName.Size = New System.Drawing.Size(132, 21)
        Me.txtCName.Text = ""
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(2, 56)
        Me.lblName.Size = New System.Drawing.Size(54, 16)
        Me.lblName.Text = "주 문 처"
        '
        'cboWhere
        '
        Me.cboWhere.Items.Add("주문일자 기준 주문조회")
        Me.cboWhere.Items.Add("납품일자 기준 주문조회")
        Me.cboWhere.Items.Add("매입일자 기준 매입조회")
        Me.cboWhere.Items.Add("매출일자 기준 매출조회")
        Me.cboWhere.Location = New System.Drawing.Point(58, 8)
        Me.cboWhere.Size = New System.Drawing.Size(180, 20)
        '
        'lblWhere
        '
        Me.lblWhere.Location = New System.Drawing.Point(2, 10)
        Me.lblWhere.Size = New System.Drawing.Size(54, 16)
        Me.lblWhere.Text = "검색조건"
        '
        'txtDate
        '
        Me.txtDate.Location = New System.Drawing.Point(58, 30)
        Me.txtDate.Size = New System.Drawing.Size(178, 21)
        Me.txtDate.Text = ""
        '
        'lblDateNm
        '
        Me.lblDateNm.Location = New System.Drawing.Point(2, 32)
        Me.lblDateNm.Size = New System.Drawing.Size(54, 16)
        Me.lblDateNm.Text = "검색일자"
        '
        'pnlTrade
        '
        Me.pnlTrade.Controls.Add(Me.btnClose)
        Me.pnlTrade.Controls.Add(Me.btnPrint)
        Me.pnlTrade.Controls.Add(Me.btnDel)
        Me.pnlTrade.Controls.Add(Me.txtStotal)
        Me.pnlTrade.Controls.Add(Me.TextBox8)
        Me.pnlTrade.Controls.Add(Me.txtSvprice)
        Me.pnlTrade.Controls.Add(Me.TextBox6)
        Me.pnlTrade.Controls.Add(Me.txtSgprice)
        Me.pnlTrade.Controls.Add(Me.TextBox4)
        Me.pnlTrade.Controls.Add(Me.txtSprice)
        Me.pnlTrade.Controls.Add(Me.TextBox2)
        Me.pnlTrade.Controls.Add(Me.txtSqty)
        Me.pnlTrade.Controls.Add(Me.txtSpnorm)
        Me.pnlTrade.Controls.Add(Me.txtSpname)
        Me.pnlTrade.Controls.Add(Me.txtSstorage)
        Me.pnlTrade.Controls.Add(Me.txtScname)
        Me.pnlTrade.Controls.Add(Me.txtScode)
        Me.pnlTrade.Controls.Add(Me.TextBox25)
        Me.pnlTrade.Controls.Add(Me.TextBox26)
        Me.pnlTrade.Controls.Add(Me.TextBox27)
        Me.pnlTrade.Controls.Add(Me.TextBox28)
        Me.pnlTrade.Controls.Add(Me.TextBox29)
        Me.pnlTrade.Controls.Add(Me.TextBox30)
        Me.pnlTrade.Location = New System.Drawing.Point(246, 6)
        Me.pnlTrade.Size = New System.Drawing.Size(240, 262)
        Me.pnlTrade.Visible = False
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(161, 233)
        Me.btnClose.Size = New System.Drawing.Size(73, 25)
        Me.btnClose.Text = "닫기"
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(81, 233)
        Me.btnPrint.Size = New System.Drawing.Size(79, 25)
        Me.btnPrint.Text = "출력"
        '
        'btnDel
        '
        Me.btnDel.Location = New System.Drawing.Point(6, 233)
        Me.btnDel.Size = New System.Drawing.Size(74, 25)
        Me.btnDel.Text = "삭제"
        '
        'txtStotal
        '
        Me.txtStotal.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.txtStotal.Location = New System.Drawing.Point(78, 210)
        Me.txtStotal.Size = New System.Drawing.Size(156, 22)
        Me.txtStotal.Text = "10"
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox8.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.TextBox8.ForeColor = System.Drawing.Color.White
        Me.TextBox8.Location = New System.Drawing.Point(6, 210)
        Me.TextBox8.Size = New System.Drawing.Size(80, 22)
        Me.TextBox8.Text = "  총 금 액"
        '
        'txtSvprice
        '
        Me.txtSvprice.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.txtSvprice.Location = New System.Drawing.Point(78, 187)
        Me.txtSvprice.Size = New System.Drawing.Size(156, 22)
        Me.txtSvprice.Text = "9"
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox6.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.TextBox6.ForeColor = System.Drawing.Color.White
        Me.TextBox6.Location = New System.Drawing.Point(6, 187)
        Me.TextBox6.Size = New System.Drawing.Size(80, 22)
        Me.TextBox6.Text = "  부 가 세"
        '
        'txtSgprice
        '
        Me.txtSgprice.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.txtSgprice.Location = New System.Drawing.Point(78, 164)
        Me.txtSgprice.Size = New System.Drawing.Size(156, 22)
        Me.txtSgprice.Text = "8"
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox4.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.TextBox4.ForeColor = System.Drawing.Color.White
        Me.TextBox4.Location = New System.Drawing.Point(6, 164)
        Me.TextBox4.Size = New System.Drawing.Size(80, 22)
        Me.TextBox4.Text = "  공급가액"
        '
        'txtSprice
        '
        Me.txtSprice.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.txtSprice.Location = New System.Drawing.Point(78, 141)
        Me.txtSprice.Size = New System.Drawing.Size(156, 22)
        Me.txtSprice.Text = "7"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox2.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.TextBox2.ForeColor = System.Drawing.Color.White
        Me.TextBox2.Location = New System.Drawing.Point(6, 141)
        Me.TextBox2.Size = New System.Drawing.Size(80, 22)
        Me.TextBox2.Text = "  상품단가"
        '
        'txtSqty
        '
        Me.txtSqty.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.txtSqty.Location = New System.Drawing.Point(78, 118)
        Me.txtSqty.Size = New System.Drawing.Size(156, 22)
        Me.txtSqty.Text = "6"
        '
        'txtSpnorm
        '
        Me.txtSpnorm.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.txtSpnorm.Location = New System.Drawing.Point(78, 95)
        Me.txtSpnorm.Size = New System.Drawing.Size(156, 22)
        Me.txtSpnorm.Text = "5"
        '
        'txtSpname
        '
        Me.txtSpname.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.txtSpname.Location = New System.Drawing.Point(78, 72)
        Me.txtSpname.Size = New System.Drawing.Size(156, 22)
        Me.txtSpname.Text = "4"
        '
        'txtSstorage
        '
        Me.txtSstorage.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.txtSstorage.Location = New System.Drawing.Point(78, 49)
        Me.txtSstorage.Size = New System.Drawing.Size(156, 22)
        Me.txtSstorage.Text = "3"
        '
        'txtScname
        '
        Me.txtScname.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.txtScname.Location = New System.Drawing.Point(78, 26)
        Me.txtScname.Size = New System.Drawing.Size(156, 22)
        Me.txtScname.Text = "2"
        '
        'txtScode
        '
        Me.txtScode.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.txtScode.Location = New System.Drawing.Point(78, 3)
        Me.txtScode.Size = New System.Drawing.Size(156, 22)
        Me.txtScode.Text = "1"
        '
        'TextBox25
        '
        Me.TextBox25.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox25.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.TextBox25.ForeColor = System.Drawing.Color.White
        Me.TextBox25.Location = New System.Drawing.Point(6, 118)
        Me.TextBox25.Size = New System.Drawing.Size(80, 22)
        Me.TextBox25.Text = "  상품수량"
        '
        'TextBox26
        '
        Me.TextBox26.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox26.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.TextBox26.ForeColor = System.Drawing.Color.White
        Me.TextBox26.Location = New System.Drawing.Point(6, 95)
        Me.TextBox26.Size = New System.Drawing.Size(80, 22)
        Me.TextBox26.Text = "  상품규격"
        '
        'TextBox27
        '
        Me.TextBox27.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox27.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.TextBox27.ForeColor = System.Drawing.Color.White
        Me.TextBox27.Location = New System.Drawing.Point(6, 72)
        Me.TextBox27.Size = New System.Drawing.Size(80, 22)
        Me.TextBox27.Text = "  상 품 명"
        '
        'TextBox28
        '
        Me.TextBox28.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox28.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.TextBox28.ForeColor = System.Drawing.Color.White
        Me.TextBox28.Location = New System.Drawing.Point(6, 49)
        Me.TextBox28.Size = New System.Drawing.Size(80, 22)
        Me.TextBox28.Text = "  창 고 명"
        '
        'TextBox29
        '
        Me.TextBox29.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox29.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.TextBox29.ForeColor = System.Drawing.Color.White
        Me.TextBox29.Location = New System.Drawing.Point(6, 26)
        Me.TextBox29.Size = New System.Drawing.Size(80, 22)
        Me.TextBox29.Text = "  거래처명"
        '
        'TextBox30
        '
        Me.TextBox30.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox30.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.TextBox30.ForeColor = System.Drawing.Color.White
        Me.TextBox30.Location = New System.Drawing.Point(6, 3)
        Me.TextBox30.Size = New System.Drawing.Size(80, 22)
        Me.TextBox30.Text = "  거래코드"
        '
        'pnlCustomer
        '
        Me.pnlCustomer.Controls.Add(Me.DGCustomer)
        Me.pnlCustomer.Controls.Add(Me.btnCclose)
        Me.pnlCustomer.Location = New System.Drawing.Point(6, 274)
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
        'pnlOrder
        '
        Me.pnlOrder.Controls.Add(Me.DGOrder)
        Me.pnlOrder.Controls.Add(Me.btnOClose)
        Me.pnlOrder.Controls.Add(Me.btnOPrint)
        Me.pnlOrder.Controls.Add(Me.btnOdel)
        Me.pnlOrder.Controls.Add(Me.txtOpdate)
        Me.pnlOrder.Controls.Add(Me.txtOodate)
        Me.pnlOrder.Controls.Add(Me.txtOcname)
        Me.pnlOrder.Controls.Add(Me.txtOcode)
        Me.pnlOrder.Controls.Add(Me.TextBox9)
        Me.pnlOrder.Controls.Add(Me.TextBox10)
        Me.pnlOrder.Controls.Add(Me.TextBox11)
        Me.pnlOrder.Controls.Add(Me.TextBox12)
        Me.pnlOrder.Location = New System.Drawing.Point(488, 6)
        Me.pnlOrder.Size = New System.Drawing.Size(240, 262)
        Me.pnlOrder.Visible = False
        '
        'DGOrder
        '
        Me.DGOrder.Location = New System.Drawing.Point(6, 97)
        Me.DGOrder.Size = New System.Drawing.Size(228, 132)
        Me.DGOrder.Text = "DataGrid1"
        '
        'btnOClose
        '
        Me.btnOClose.Location = New System.Drawing.Point(162, 234)
        Me.btnOClose.Size = New System.Drawing.Size(73, 25)
        Me.btnOClose.Text = "닫기"
        '
        'btnOPrint
        '
        Me.btnOPrint.Location = New System.Drawing.Point(82, 234)
        Me.btnOPrint.Size = New System.Drawing.Size(79, 25)
        Me.btnOPrint.Text = "출력"
        '
        'btnOdel
        '
        Me.btnOdel.Location = New System.Drawing.Point(6, 234)
        Me.btnOdel.Size = New System.Drawing.Size(74, 25)
        Me.btnOdel.Text = "삭제"
        '
        'txtOpdate
        '
        Me.txtOpdate.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.txtOpdate.Location = New System.Drawing.Point(78, 73)
        Me.txtOpdate.Size = New System.Drawing.Size(156, 22)
        Me.txtOpdate.Text = "4"
        '
        'txtOodate
        '
        Me.txtOodate.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.txtOodate.Location = New System.Drawing.Point(78, 50)
        Me.txtOodate.Size = New System.Drawing.Size(156, 22)
        Me.txtOodate.Text = "3"
        '
        'txtOcname
        '
        Me.txtOcname.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.txtOcname.Location = New System.Drawing.Point(78, 27)
        Me.txtOcname.Size = New System.Drawing.Size(156, 22)
        Me.txtOcname.Text = "2"
        '
        'txtOcode
        '
        Me.txtOcode.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.txtOcode.Location = New System.Drawing.Point(78, 3)
        Me.txtOcode.Size = New System.Drawing.Size(156, 22)
        Me.txtOcode.Text = "1"
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox9.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.TextBox9.ForeColor = System.Drawing.Color.White
        Me.TextBox9.Location = New System.Drawing.Point(6, 73)
        Me.TextBox9.Size = New System.Drawing.Size(80, 22)
        Me.TextBox9.Text = "  납품예정"
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox10.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.TextBox10.ForeColor = System.Drawing.Color.White
        Me.TextBox10.Location = New System.Drawing.Point(6, 50)
        Me.TextBox10.Size = New System.Drawing.Size(80, 22)
        Me.TextBox10.Text = "  주문일자"
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox11.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.TextBox11.ForeColor = System.Drawing.Color.White
        Me.TextBox11.Location = New System.Drawing.Point(6, 27)
        Me.TextBox11.Size = New System.Drawing.Size(80, 22)
        Me.TextBox11.Text = "  거래처명"
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox12.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.TextBox12.ForeColor = System.Drawing.Color.White
        Me.TextBox12.Location = New System.Drawing.Point(6, 3)
        Me.TextBox12.Size = New System.Drawing.Size(80, 22)
        Me.TextBox12.Text = "  주문코드"
        '
        'FrmTradeInfo
        '
        Me.ClientSize = New System.Drawing.Size(786, 401)
        Me.Controls.Add(Me.pnlOrder)
        Me.Controls.Add(Me.pnlCustomer)
        Me.Controls.Add(Me.pnlTrade)
        Me.Controls.Add(Me.txtCCode)
        Me.Controls.Add(Me.btnCSearch)
        Me.Controls.Add(Me.txtCName)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.cboWhere)
        Me.Controls.Add(Me.lblWhere)
        Me.Controls.Add(Me.txtDate)
        Me.Controls.Add(Me.lblDateNm)
        Me.Controls.Add(Me.btnSearch_Detail)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.DGTradeSearch)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Text = "주문조회"

    End Sub

#End Region

End Class
