Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents TabSelect As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents dtODate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbDate As System.Windows.Forms.ComboBox
    Friend WithEvents cbWhere As System.Windows.Forms.ComboBox
    Friend WithEvents lblWhere As System.Windows.Forms.Label
    Friend WithEvents txtCcode As System.Windows.Forms.TextBox
    Friend WithEvents txtCName As System.Windows.Forms.TextBox
    Friend WithEvents lblCname As System.Windows.Forms.Label
    Friend WithEvents txtPCode As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtPNorm As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPName As System.Windows.Forms.TextBox
    Friend WithEvents lblPname As System.Windows.Forms.Label
    Friend WithEvents DdPrice As System.Windows.Forms.DomainUpDown
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents btnTTrans As System.Windows.Forms.Button
    Friend WithEvents btnPritenOpt As System.Windows.Forms.Button
    Friend WithEvents btnBRecept As System.Windows.Forms.Button
    Friend WithEvents DGTrade As System.Windows.Forms.DataGrid
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents lblStorage As System.Windows.Forms.Label
    Friend WithEvents cbStorage As System.Windows.Forms.ComboBox
    Friend WithEvents dtPDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents imgBtnCSearch As New Global.IXROTO.ImageButton
    Friend WithEvents imgBtnPSearch As New Global.IXROTO.ImageButton
    Friend WithEvents imgBtnSave As New Global.IXROTO.ImageButton
    Friend WithEvents imgBtnDel As New Global.IXROTO.ImageButton
    Friend WithEvents imgBtnTrans As New Global.IXROTO.ImageButton
    Friend WithEvents imgBtnCashPrint As New Global.IXROTO.ImageButton

    Dim dataset As New DataSet
    Dim Traderdt As New DataTable("Trader")
    Dim Tradersdt As New DataTable("TradeSearch")

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

        'Inbuilt search button
        Me.imgBtnCSearch.InputImage = New Bitmap(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("IXROTO.search.gif"))
        Me.imgBtnCSearch.Location = New System.Drawing.Point(196, 46)
        Me.imgBtnCSearch.Size = New System.Drawing.Size(37, 19)
        '--------------------------------------------------------------------
        Me.TabPage2.Controls.Add(Me.imgBtnCSearch)

        'Inbuilt search button
        Me.imgBtnPSearch.InputImage = New Bitmap(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("IXROTO.search.gif"))
        Me.imgBtnPSearch.Location = New System.Drawing.Point(196, 70)
        Me.imgBtnPSearch.Size = New System.Drawing.Size(37, 19)
        '--------------------------------------------------------------------
        Me.TabPage2.Controls.Add(Me.imgBtnPSearch)

        Me.imgBtnTrans.InputImage = New Bitmap(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("IXROTO.new.gif"))
        Me.imgBtnTrans.Location = New System.Drawing.Point(5, 225)
        Me.imgBtnTrans.Size = New System.Drawing.Size(50, 25)
        '--------------------------------------------------------------------
        Me.TabPage2.Controls.Add(Me.imgBtnTrans)

        Me.imgBtnSave.InputImage = New Bitmap(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("IXROTO.save.gif"))
        Me.imgBtnSave.Location = New System.Drawing.Point(56, 225)
        Me.imgBtnSave.Size = New System.Drawing.Size(50, 25)
        '--------------------------------------------------------------------
        Me.TabPage2.Controls.Add(Me.imgBtnSave)

        Me.imgBtnDel.InputImage = New Bitmap(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("IXROTO.del.gif"))
        Me.imgBtnDel.Location = New System.Drawing.Point(107, 225)
        Me.imgBtnDel.Size = New System.Drawing.Size(50, 25)
        '--------------------------------------------------------------------
        Me.TabPage2.Controls.Add(Me.imgBtnDel)

        Me.imgBtnCashPrint.InputImage = New Bitmap(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("IXROTO.cashprint.gif"))
        Me.imgBtnCashPrint.Location = New System.Drawing.Point(158, 223)
        Me.imgBtnCashPrint.Size = New System.Drawing.Size(76, 25)
        '--------------------------------------------------------------------
        Me.TabPage2.Controls.Add(Me.imgBtnCashPrint)

    End Sub
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabSelect = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.pnlBCustomer = New System.Windows.Forms.Panel
        Me.txtBname = New System.Windows.Forms.TextBox
        Me.txtTel = New System.Windows.Forms.TextBox
        Me.txtFax = New System.Windows.Forms.TextBox
        Me.txtBnum = New System.Windows.Forms.TextBox
        Me.txtDep = New System.Windows.Forms.TextBox
        Me.txtZip = New System.Windows.Forms.TextBox
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.btnBCclose = New System.Windows.Forms.Button
        Me.pnlBproduct = New System.Windows.Forms.Panel
        Me.txtBPname = New System.Windows.Forms.TextBox
        Me.txtBPnorm = New System.Windows.Forms.TextBox
        Me.txtBbprice = New System.Windows.Forms.TextBox
        Me.txtBSprice = New System.Windows.Forms.TextBox
        Me.DGStorage = New System.Windows.Forms.DataGrid
        Me.cboGu = New System.Windows.Forms.ComboBox
        Me.txtBSearch = New System.Windows.Forms.TextBox
        Me.DGBCustomer = New System.Windows.Forms.DataGrid
        Me.DGBProduct = New System.Windows.Forms.DataGrid
        Me.pnlCustomer = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.DGCustomer = New System.Windows.Forms.DataGrid
        Me.btnCclose = New System.Windows.Forms.Button
        Me.pnlProduct = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.DGProduct = New System.Windows.Forms.DataGrid
        Me.btnPclose = New System.Windows.Forms.Button
        Me.pnlReceive = New System.Windows.Forms.Panel
        Me.Label12 = New System.Windows.Forms.Label
        Me.DGReceive = New System.Windows.Forms.DataGrid
        Me.pnlInprice = New System.Windows.Forms.Label
        Me.txtInprice = New System.Windows.Forms.TextBox
        Me.btnIsave = New IXROTO.ImageButton
        Me.btnIdel = New IXROTO.ImageButton
        Me.btnIclose = New IXROTO.ImageButton
        Me.lblWhere = New System.Windows.Forms.Label
        Me.cbWhere = New System.Windows.Forms.ComboBox
        Me.btnPrice = New System.Windows.Forms.Button
        Me.cbDate = New System.Windows.Forms.ComboBox
        Me.dtPDate = New System.Windows.Forms.DateTimePicker
        Me.dtODate = New System.Windows.Forms.DateTimePicker
        Me.lblStorage = New System.Windows.Forms.Label
        Me.cbStorage = New System.Windows.Forms.ComboBox
        Me.lblCname = New System.Windows.Forms.Label
        Me.txtCName = New System.Windows.Forms.TextBox
        Me.txtCcode = New System.Windows.Forms.TextBox
        Me.lblPname = New System.Windows.Forms.Label
        Me.txtPName = New System.Windows.Forms.TextBox
        Me.txtPCode = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtPNorm = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.DdPrice = New System.Windows.Forms.DomainUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtQty = New System.Windows.Forms.TextBox
        Me.DGTrade = New System.Windows.Forms.DataGrid
        Me.pnlSCustomer = New System.Windows.Forms.Panel
        Me.DGSCustomer = New System.Windows.Forms.DataGrid
        Me.pnlTrade = New System.Windows.Forms.Panel
        Me.txtScode = New System.Windows.Forms.TextBox
        Me.txtScname = New System.Windows.Forms.TextBox
        Me.txtSstorage = New System.Windows.Forms.TextBox
        Me.txtSpname = New System.Windows.Forms.TextBox
        Me.txtSpnorm = New System.Windows.Forms.TextBox
        Me.txtSqty = New System.Windows.Forms.TextBox
        Me.txtSsprice = New System.Windows.Forms.TextBox
        Me.txtSgprice = New System.Windows.Forms.TextBox
        Me.txtSvprice = New System.Windows.Forms.TextBox
        Me.txtStotal = New System.Windows.Forms.TextBox
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.cboWhere = New System.Windows.Forms.ComboBox
        Me.txtDate = New System.Windows.Forms.DateTimePicker
        Me.lblName = New System.Windows.Forms.Label
        Me.txtSCustomer = New System.Windows.Forms.TextBox
        Me.txtSCcode = New System.Windows.Forms.TextBox
        Me.DGTradeSearch = New System.Windows.Forms.DataGrid
        Me.pnlPrint = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.m_cboCtrlSetPort = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.m_cboCtrlBaud = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.m_cboCtrlProtocol = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.m_cboCtrlSetPrinter = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtAccnum = New System.Windows.Forms.TextBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnBRecept = New System.Windows.Forms.Button
        Me.btnPRecept = New System.Windows.Forms.Button
        Me.btnTTrans = New System.Windows.Forms.Button
        Me.btnPritenOpt = New System.Windows.Forms.Button
        Me.InputPanel1 = New Microsoft.WindowsCE.Forms.InputPanel
        Me.TabSelect.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.pnlBCustomer.SuspendLayout()
        Me.pnlBproduct.SuspendLayout()
        Me.pnlCustomer.SuspendLayout()
        Me.pnlProduct.SuspendLayout()
        Me.pnlReceive.SuspendLayout()
        Me.pnlSCustomer.SuspendLayout()
        Me.pnlTrade.SuspendLayout()
        Me.pnlPrint.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabSelect
        '
        Me.TabSelect.Controls.Add(Me.TabPage1)
        Me.TabSelect.Controls.Add(Me.TabPage2)
        Me.TabSelect.Controls.Add(Me.TabPage3)
        Me.TabSelect.Controls.Add(Me.TabPage4)
        Me.TabSelect.Location = New System.Drawing.Point(0, 0)
        Me.TabSelect.Name = "TabSelect"
        Me.TabSelect.Size = New System.Drawing.Size(241, 274)
        Me.TabSelect.SelectedIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.pnlBCustomer)
        Me.TabPage1.Controls.Add(Me.pnlBproduct)
        Me.TabPage1.Controls.Add(Me.cboGu)
        Me.TabPage1.Controls.Add(Me.txtBSearch)
        Me.TabPage1.Controls.Add(Me.DGBCustomer)
        Me.TabPage1.Controls.Add(Me.DGBProduct)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "기초등록"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.pnlCustomer)
        Me.TabPage2.Controls.Add(Me.pnlProduct)
        Me.TabPage2.Controls.Add(Me.pnlReceive)
        Me.TabPage2.Controls.Add(Me.lblWhere)
        Me.TabPage2.Controls.Add(Me.cbWhere)
        Me.TabPage2.Controls.Add(Me.btnPrice)
        Me.TabPage2.Controls.Add(Me.cbDate)
        Me.TabPage2.Controls.Add(Me.dtPDate)
        Me.TabPage2.Controls.Add(Me.dtODate)
        Me.TabPage2.Controls.Add(Me.lblStorage)
        Me.TabPage2.Controls.Add(Me.cbStorage)
        Me.TabPage2.Controls.Add(Me.lblCname)
        Me.TabPage2.Controls.Add(Me.txtCName)
        Me.TabPage2.Controls.Add(Me.txtCcode)
        Me.TabPage2.Controls.Add(Me.lblPname)
        Me.TabPage2.Controls.Add(Me.txtPName)
        Me.TabPage2.Controls.Add(Me.txtPCode)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.txtPNorm)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.DdPrice)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.txtQty)
        Me.TabPage2.Controls.Add(Me.DGTrade)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "내부입력"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.pnlSCustomer)
        Me.TabPage3.Controls.Add(Me.pnlTrade)
        Me.TabPage3.Controls.Add(Me.cboWhere)
        Me.TabPage3.Controls.Add(Me.txtDate)
        Me.TabPage3.Controls.Add(Me.lblName)
        Me.TabPage3.Controls.Add(Me.txtSCustomer)
        Me.TabPage3.Controls.Add(Me.txtSCcode)
        Me.TabPage3.Controls.Add(Me.DGTradeSearch)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "조회"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.pnlPrint)
        Me.TabPage4.Controls.Add(Me.btnBRecept)
        Me.TabPage4.Controls.Add(Me.btnPRecept)
        Me.TabPage4.Controls.Add(Me.btnTTrans)
        Me.TabPage4.Controls.Add(Me.btnPritenOpt)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Text = "설정/전송"
        '
        'pnlBCustomer
        '
        Me.pnlBCustomer.Controls.Add(Me.txtBname)
        Me.pnlBCustomer.Controls.Add(Me.txtTel)
        Me.pnlBCustomer.Controls.Add(Me.txtFax)
        Me.pnlBCustomer.Controls.Add(Me.txtBnum)
        Me.pnlBCustomer.Controls.Add(Me.txtDep)
        Me.pnlBCustomer.Controls.Add(Me.txtZip)
        Me.pnlBCustomer.Controls.Add(Me.txtAddress)
        Me.pnlBCustomer.Controls.Add(Me.btnBCclose)
        Me.pnlBCustomer.Location = New System.Drawing.Point(0, 0)
        Me.pnlBCustomer.Name = "pnlBCustomer"
        Me.pnlBCustomer.Size = New System.Drawing.Size(234, 244)
        Me.pnlBCustomer.BackColor = System.Drawing.Color.White
        Me.pnlBCustomer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBCustomer.Visible = False
        '
        'txtBname
        '
        Me.txtBname.Location = New System.Drawing.Point(4, 4)
        Me.txtBname.Name = "txtBname"
        Me.txtBname.Size = New System.Drawing.Size(224, 21)
        Me.txtBname.ReadOnly = True
        '
        'txtTel
        '
        Me.txtTel.Location = New System.Drawing.Point(4, 28)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(224, 21)
        Me.txtTel.ReadOnly = True
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(4, 52)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(224, 21)
        Me.txtFax.ReadOnly = True
        '
        'txtBnum
        '
        Me.txtBnum.Location = New System.Drawing.Point(4, 76)
        Me.txtBnum.Name = "txtBnum"
        Me.txtBnum.Size = New System.Drawing.Size(224, 21)
        Me.txtBnum.ReadOnly = True
        '
        'txtDep
        '
        Me.txtDep.Location = New System.Drawing.Point(4, 100)
        Me.txtDep.Name = "txtDep"
        Me.txtDep.Size = New System.Drawing.Size(224, 21)
        Me.txtDep.ReadOnly = True
        '
        'txtZip
        '
        Me.txtZip.Location = New System.Drawing.Point(4, 124)
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Size = New System.Drawing.Size(224, 21)
        Me.txtZip.ReadOnly = True
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(4, 148)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(224, 42)
        Me.txtAddress.ReadOnly = True
        Me.txtAddress.Multiline = True
        '
        'btnBCclose
        '
        Me.btnBCclose.Location = New System.Drawing.Point(172, 214)
        Me.btnBCclose.Name = "btnBCclose"
        Me.btnBCclose.Size = New System.Drawing.Size(56, 24)
        Me.btnBCclose.Text = "닫기"
        Me.btnBCclose.BackColor = System.Drawing.Color.LightSteelBlue
        '
        'pnlBproduct
        '
        Me.pnlBproduct.Controls.Add(Me.txtBPname)
        Me.pnlBproduct.Controls.Add(Me.txtBPnorm)
        Me.pnlBproduct.Controls.Add(Me.txtBbprice)
        Me.pnlBproduct.Controls.Add(Me.txtBSprice)
        Me.pnlBproduct.Controls.Add(Me.DGStorage)
        Me.pnlBproduct.Location = New System.Drawing.Point(0, 0)
        Me.pnlBproduct.Name = "pnlBproduct"
        Me.pnlBproduct.Size = New System.Drawing.Size(234, 244)
        Me.pnlBproduct.BackColor = System.Drawing.Color.White
        Me.pnlBproduct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBproduct.Visible = False
        '
        'txtBPname
        '
        Me.txtBPname.Location = New System.Drawing.Point(4, 4)
        Me.txtBPname.Name = "txtBPname"
        Me.txtBPname.Size = New System.Drawing.Size(224, 21)
        Me.txtBPname.ReadOnly = True
        '
        'txtBPnorm
        '
        Me.txtBPnorm.Location = New System.Drawing.Point(4, 28)
        Me.txtBPnorm.Name = "txtBPnorm"
        Me.txtBPnorm.Size = New System.Drawing.Size(224, 21)
        Me.txtBPnorm.ReadOnly = True
        '
        'txtBbprice
        '
        Me.txtBbprice.Location = New System.Drawing.Point(4, 52)
        Me.txtBbprice.Name = "txtBbprice"
        Me.txtBbprice.Size = New System.Drawing.Size(224, 21)
        Me.txtBbprice.ReadOnly = True
        '
        'txtBSprice
        '
        Me.txtBSprice.Location = New System.Drawing.Point(4, 76)
        Me.txtBSprice.Name = "txtBSprice"
        Me.txtBSprice.Size = New System.Drawing.Size(224, 21)
        Me.txtBSprice.ReadOnly = True
        '
        'DGStorage
        '
        Me.DGStorage.Location = New System.Drawing.Point(4, 102)
        Me.DGStorage.Name = "DGStorage"
        Me.DGStorage.Size = New System.Drawing.Size(224, 136)
        Me.DGStorage.ReadOnly = True
        '
        'cboGu
        '
        Me.cboGu.Items.Add("거래처")
        Me.cboGu.Items.Add("상품")
        Me.cboGu.Location = New System.Drawing.Point(4, 4)
        Me.cboGu.Name = "cboGu"
        Me.cboGu.Size = New System.Drawing.Size(70, 22)
        Me.cboGu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'txtBSearch
        '
        Me.txtBSearch.Location = New System.Drawing.Point(78, 4)
        Me.txtBSearch.Name = "txtBSearch"
        Me.txtBSearch.Size = New System.Drawing.Size(152, 21)
        '
        'DGBCustomer
        '
        Me.DGBCustomer.Location = New System.Drawing.Point(4, 32)
        Me.DGBCustomer.Name = "DGBCustomer"
        Me.DGBCustomer.Size = New System.Drawing.Size(226, 208)
        Me.DGBCustomer.ReadOnly = True
        Me.DGBCustomer.Visible = False
        '
        'DGBProduct
        '
        Me.DGBProduct.Location = New System.Drawing.Point(4, 32)
        Me.DGBProduct.Name = "DGBProduct"
        Me.DGBProduct.Size = New System.Drawing.Size(226, 208)
        Me.DGBProduct.ReadOnly = True
        Me.DGBProduct.Visible = False
        '
        'pnlCustomer
        '
        Me.pnlCustomer.Controls.Add(Me.Label1)
        Me.pnlCustomer.Controls.Add(Me.DGCustomer)
        Me.pnlCustomer.Controls.Add(Me.btnCclose)
        Me.pnlCustomer.Location = New System.Drawing.Point(0, 0)
        Me.pnlCustomer.Name = "pnlCustomer"
        Me.pnlCustomer.Size = New System.Drawing.Size(234, 244)
        Me.pnlCustomer.BackColor = System.Drawing.Color.White
        Me.pnlCustomer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlCustomer.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(4, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 18)
        Me.Label1.Text = "거래처를 선택하세요"
        '
        'DGCustomer
        '
        Me.DGCustomer.Location = New System.Drawing.Point(4, 24)
        Me.DGCustomer.Name = "DGCustomer"
        Me.DGCustomer.Size = New System.Drawing.Size(224, 186)
        Me.DGCustomer.ReadOnly = True
        '
        'btnCclose
        '
        Me.btnCclose.Location = New System.Drawing.Point(172, 214)
        Me.btnCclose.Name = "btnCclose"
        Me.btnCclose.Size = New System.Drawing.Size(56, 24)
        Me.btnCclose.Text = "닫기"
        Me.btnCclose.BackColor = System.Drawing.Color.LightSteelBlue
        '
        'pnlProduct
        '
        Me.pnlProduct.Controls.Add(Me.Label2)
        Me.pnlProduct.Controls.Add(Me.DGProduct)
        Me.pnlProduct.Controls.Add(Me.btnPclose)
        Me.pnlProduct.Location = New System.Drawing.Point(0, 0)
        Me.pnlProduct.Name = "pnlProduct"
        Me.pnlProduct.Size = New System.Drawing.Size(234, 244)
        Me.pnlProduct.BackColor = System.Drawing.Color.White
        Me.pnlProduct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlProduct.Visible = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(4, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 18)
        Me.Label2.Text = "상품을 선택하세요"
        '
        'DGProduct
        '
        Me.DGProduct.Location = New System.Drawing.Point(4, 24)
        Me.DGProduct.Name = "DGProduct"
        Me.DGProduct.Size = New System.Drawing.Size(224, 186)
        Me.DGProduct.ReadOnly = True
        '
        'btnPclose
        '
        Me.btnPclose.Location = New System.Drawing.Point(172, 214)
        Me.btnPclose.Name = "btnPclose"
        Me.btnPclose.Size = New System.Drawing.Size(56, 24)
        Me.btnPclose.Text = "닫기"
        Me.btnPclose.BackColor = System.Drawing.Color.LightSteelBlue
        '
        'pnlReceive
        '
        Me.pnlReceive.Controls.Add(Me.Label12)
        Me.pnlReceive.Controls.Add(Me.DGReceive)
        Me.pnlReceive.Controls.Add(Me.pnlInprice)
        Me.pnlReceive.Controls.Add(Me.txtInprice)
        Me.pnlReceive.Controls.Add(Me.btnIsave)
        Me.pnlReceive.Controls.Add(Me.btnIdel)
        Me.pnlReceive.Controls.Add(Me.btnIclose)
        Me.pnlReceive.Location = New System.Drawing.Point(0, 0)
        Me.pnlReceive.Name = "pnlReceive"
        Me.pnlReceive.Size = New System.Drawing.Size(234, 244)
        Me.pnlReceive.BackColor = System.Drawing.Color.White
        Me.pnlReceive.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlReceive.Visible = False
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(4, 4)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(160, 18)
        Me.Label12.Text = "입금 내역"
        '
        'DGReceive
        '
        Me.DGReceive.Location = New System.Drawing.Point(4, 24)
        Me.DGReceive.Name = "DGReceive"
        Me.DGReceive.Size = New System.Drawing.Size(224, 150)
        Me.DGReceive.ReadOnly = True
        '
        'pnlInprice
        '
        Me.pnlInprice.Location = New System.Drawing.Point(4, 184)
        Me.pnlInprice.Name = "pnlInprice"
        Me.pnlInprice.Size = New System.Drawing.Size(50, 18)
        Me.pnlInprice.Text = "입금액"
        '
        'txtInprice
        '
        Me.txtInprice.Location = New System.Drawing.Point(56, 182)
        Me.txtInprice.Name = "txtInprice"
        Me.txtInprice.Size = New System.Drawing.Size(172, 21)
        '
        'btnIsave
        '
        Me.btnIsave.Location = New System.Drawing.Point(4, 212)
        Me.btnIsave.Name = "btnIsave"
        Me.btnIsave.Size = New System.Drawing.Size(70, 25)
        Me.btnIsave.Text = "저장"
        Me.btnIsave.InputImage = New Bitmap(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("IXROTO.save.gif"))
        '
        'btnIdel
        '
        Me.btnIdel.Location = New System.Drawing.Point(80, 212)
        Me.btnIdel.Name = "btnIdel"
        Me.btnIdel.Size = New System.Drawing.Size(70, 25)
        Me.btnIdel.Text = "삭제"
        Me.btnIdel.InputImage = New Bitmap(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("IXROTO.del.gif"))
        '
        'btnIclose
        '
        Me.btnIclose.Location = New System.Drawing.Point(156, 212)
        Me.btnIclose.Name = "btnIclose"
        Me.btnIclose.Size = New System.Drawing.Size(70, 25)
        Me.btnIclose.Text = "닫기"
        Me.btnIclose.InputImage = New Bitmap(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("IXROTO.new.gif"))
        '
        'lblWhere
        '
        Me.lblWhere.Location = New System.Drawing.Point(4, 4)
        Me.lblWhere.Name = "lblWhere"
        Me.lblWhere.Size = New System.Drawing.Size(34, 18)
        Me.lblWhere.Text = "구분"
        '
        'cbWhere
        '
        Me.cbWhere.Items.Add("주문")
        Me.cbWhere.Items.Add("매입")
        Me.cbWhere.Items.Add("매출")
        Me.cbWhere.Location = New System.Drawing.Point(40, 2)
        Me.cbWhere.Name = "cbWhere"
        Me.cbWhere.Size = New System.Drawing.Size(80, 22)
        Me.cbWhere.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'btnPrice
        '
        Me.btnPrice.Location = New System.Drawing.Point(176, 2)
        Me.btnPrice.Name = "btnPrice"
        Me.btnPrice.Size = New System.Drawing.Size(56, 22)
        Me.btnPrice.Text = "입금"
        Me.btnPrice.BackColor = System.Drawing.Color.LightSteelBlue
        '
        'cbDate
        '
        Me.cbDate.Items.Add("납품일")
        Me.cbDate.Items.Add("주문일")
        Me.cbDate.Location = New System.Drawing.Point(4, 24)
        Me.cbDate.Name = "cbDate"
        Me.cbDate.Size = New System.Drawing.Size(62, 22)
        Me.cbDate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'dtPDate
        '
        Me.dtPDate.Location = New System.Drawing.Point(70, 24)
        Me.dtPDate.Name = "dtPDate"
        Me.dtPDate.Size = New System.Drawing.Size(120, 22)
        Me.dtPDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'dtODate
        '
        Me.dtODate.Location = New System.Drawing.Point(70, 24)
        Me.dtODate.Name = "dtODate"
        Me.dtODate.Size = New System.Drawing.Size(120, 22)
        Me.dtODate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'lblStorage
        '
        Me.lblStorage.Location = New System.Drawing.Point(4, 26)
        Me.lblStorage.Name = "lblStorage"
        Me.lblStorage.Size = New System.Drawing.Size(34, 18)
        Me.lblStorage.Text = "창고"
        '
        'cbStorage
        '
        Me.cbStorage.Location = New System.Drawing.Point(40, 24)
        Me.cbStorage.Name = "cbStorage"
        Me.cbStorage.Size = New System.Drawing.Size(150, 22)
        Me.cbStorage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'lblCname
        '
        Me.lblCname.Location = New System.Drawing.Point(4, 48)
        Me.lblCname.Name = "lblCname"
        Me.lblCname.Size = New System.Drawing.Size(50, 18)
        Me.lblCname.Text = "매출처"
        '
        'txtCName
        '
        Me.txtCName.Location = New System.Drawing.Point(55, 46)
        Me.txtCName.Name = "txtCName"
        Me.txtCName.Size = New System.Drawing.Size(95, 21)
        '
        'txtCcode
        '
        Me.txtCcode.Location = New System.Drawing.Point(152, 46)
        Me.txtCcode.Name = "txtCcode"
        Me.txtCcode.Size = New System.Drawing.Size(42, 21)
        Me.txtCcode.ReadOnly = True
        '
        'lblPname
        '
        Me.lblPname.Location = New System.Drawing.Point(4, 72)
        Me.lblPname.Name = "lblPname"
        Me.lblPname.Size = New System.Drawing.Size(50, 18)
        Me.lblPname.Text = "상품"
        '
        'txtPName
        '
        Me.txtPName.Location = New System.Drawing.Point(55, 70)
        Me.txtPName.Name = "txtPName"
        Me.txtPName.Size = New System.Drawing.Size(95, 21)
        '
        'txtPCode
        '
        Me.txtPCode.Location = New System.Drawing.Point(152, 70)
        Me.txtPCode.Name = "txtPCode"
        Me.txtPCode.Size = New System.Drawing.Size(42, 21)
        Me.txtPCode.ReadOnly = True
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(4, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 18)
        Me.Label3.Text = "규격"
        '
        'txtPNorm
        '
        Me.txtPNorm.Location = New System.Drawing.Point(55, 94)
        Me.txtPNorm.Name = "txtPNorm"
        Me.txtPNorm.Size = New System.Drawing.Size(178, 21)
        Me.txtPNorm.ReadOnly = True
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(4, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 18)
        Me.Label4.Text = "단가"
        '
        'DdPrice
        '
        Me.DdPrice.Location = New System.Drawing.Point(55, 118)
        Me.DdPrice.Name = "DdPrice"
        Me.DdPrice.Size = New System.Drawing.Size(80, 22)
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(140, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 18)
        Me.Label5.Text = "수량"
        '
        'txtQty
        '
        Me.txtQty.Location = New System.Drawing.Point(176, 118)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(57, 21)
        Me.txtQty.Text = "1"
        '
        'DGTrade
        '
        Me.DGTrade.Location = New System.Drawing.Point(2, 144)
        Me.DGTrade.Name = "DGTrade"
        Me.DGTrade.Size = New System.Drawing.Size(230, 76)
        Me.DGTrade.ReadOnly = True
        '
        'pnlSCustomer
        '
        Me.pnlSCustomer.Controls.Add(Me.DGSCustomer)
        Me.pnlSCustomer.Location = New System.Drawing.Point(0, 0)
        Me.pnlSCustomer.Name = "pnlSCustomer"
        Me.pnlSCustomer.Size = New System.Drawing.Size(234, 244)
        Me.pnlSCustomer.BackColor = System.Drawing.Color.White
        Me.pnlSCustomer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSCustomer.Visible = False
        '
        'DGSCustomer
        '
        Me.DGSCustomer.Location = New System.Drawing.Point(4, 4)
        Me.DGSCustomer.Name = "DGSCustomer"
        Me.DGSCustomer.Size = New System.Drawing.Size(224, 234)
        Me.DGSCustomer.ReadOnly = True
        '
        'pnlTrade
        '
        Me.pnlTrade.Controls.Add(Me.txtScode)
        Me.pnlTrade.Controls.Add(Me.txtScname)
        Me.pnlTrade.Controls.Add(Me.txtSstorage)
        Me.pnlTrade.Controls.Add(Me.txtSpname)
        Me.pnlTrade.Controls.Add(Me.txtSpnorm)
        Me.pnlTrade.Controls.Add(Me.txtSqty)
        Me.pnlTrade.Controls.Add(Me.txtSsprice)
        Me.pnlTrade.Controls.Add(Me.txtSgprice)
        Me.pnlTrade.Controls.Add(Me.txtSvprice)
        Me.pnlTrade.Controls.Add(Me.txtStotal)
        Me.pnlTrade.Controls.Add(Me.TextBox19)
        Me.pnlTrade.Location = New System.Drawing.Point(0, 0)
        Me.pnlTrade.Name = "pnlTrade"
        Me.pnlTrade.Size = New System.Drawing.Size(234, 244)
        Me.pnlTrade.BackColor = System.Drawing.Color.White
        Me.pnlTrade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlTrade.Visible = False
        '
        'txtScode
        '
        Me.txtScode.Location = New System.Drawing.Point(84, 4)
        Me.txtScode.Name = "txtScode"
        Me.txtScode.Size = New System.Drawing.Size(144, 21)
        Me.txtScode.ReadOnly = True
        '
        'txtScname
        '
        Me.txtScname.Location = New System.Drawing.Point(84, 27)
        Me.txtScname.Name = "txtScname"
        Me.txtScname.Size = New System.Drawing.Size(144, 21)
        Me.txtScname.ReadOnly = True
        '
        'txtSstorage
        '
        Me.txtSstorage.Location = New System.Drawing.Point(84, 50)
        Me.txtSstorage.Name = "txtSstorage"
        Me.txtSstorage.Size = New System.Drawing.Size(144, 21)
        Me.txtSstorage.ReadOnly = True
        '
        'txtSpname
        '
        Me.txtSpname.Location = New System.Drawing.Point(84, 73)
        Me.txtSpname.Name = "txtSpname"
        Me.txtSpname.Size = New System.Drawing.Size(144, 21)
        Me.txtSpname.ReadOnly = True
        '
        'txtSpnorm
        '
        Me.txtSpnorm.Location = New System.Drawing.Point(84, 96)
        Me.txtSpnorm.Name = "txtSpnorm"
        Me.txtSpnorm.Size = New System.Drawing.Size(144, 21)
        Me.txtSpnorm.ReadOnly = True
        '
        'txtSqty
        '
        Me.txtSqty.Location = New System.Drawing.Point(84, 119)
        Me.txtSqty.Name = "txtSqty"
        Me.txtSqty.Size = New System.Drawing.Size(144, 21)
        Me.txtSqty.ReadOnly = True
        '
        'txtSsprice
        '
        Me.txtSsprice.Location = New System.Drawing.Point(84, 142)
        Me.txtSsprice.Name = "txtSsprice"
        Me.txtSsprice.Size = New System.Drawing.Size(144, 21)
        Me.txtSsprice.ReadOnly = True
        '
        'txtSgprice
        '
        Me.txtSgprice.Location = New System.Drawing.Point(84, 165)
        Me.txtSgprice.Name = "txtSgprice"
        Me.txtSgprice.Size = New System.Drawing.Size(144, 21)
        Me.txtSgprice.ReadOnly = True
        '
        'txtSvprice
        '
        Me.txtSvprice.Location = New System.Drawing.Point(84, 188)
        Me.txtSvprice.Name = "txtSvprice"
        Me.txtSvprice.Size = New System.Drawing.Size(144, 21)
        Me.txtSvprice.ReadOnly = True
        '
        'txtStotal
        '
        Me.txtStotal.Location = New System.Drawing.Point(84, 211)
        Me.txtStotal.Name = "txtStotal"
        Me.txtStotal.Size = New System.Drawing.Size(144, 21)
        Me.txtStotal.ReadOnly = True
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(4, 50)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(78, 21)
        Me.TextBox19.Text = "창 고 명"
        Me.TextBox19.ReadOnly = True
        Me.TextBox19.BorderStyle = System.Windows.Forms.BorderStyle.None
        '
        'cboWhere
        '
        Me.cboWhere.Items.Add("주문일자 기준 주문조회")
        Me.cboWhere.Items.Add("납품일자 기준 주문조회")
        Me.cboWhere.Items.Add("매입일자 기준 매입조회")
        Me.cboWhere.Items.Add("매출일자 기준 매출조회")
        Me.cboWhere.Location = New System.Drawing.Point(4, 2)
        Me.cboWhere.Name = "cboWhere"
        Me.cboWhere.Size = New System.Drawing.Size(226, 22)
        Me.cboWhere.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'txtDate
        '
        Me.txtDate.Location = New System.Drawing.Point(4, 26)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Size = New System.Drawing.Size(110, 22)
        Me.txtDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(120, 28)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(60, 18)
        Me.lblName.Text = "매출처"
        '
        'txtSCustomer
        '
        Me.txtSCustomer.Location = New System.Drawing.Point(4, 50)
        Me.txtSCustomer.Name = "txtSCustomer"
        Me.txtSCustomer.Size = New System.Drawing.Size(150, 21)
        '
        'txtSCcode
        '
        Me.txtSCcode.Location = New System.Drawing.Point(156, 50)
        Me.txtSCcode.Name = "txtSCcode"
        Me.txtSCcode.Size = New System.Drawing.Size(74, 21)
        Me.txtSCcode.ReadOnly = True
        '
        'DGTradeSearch
        '
        Me.DGTradeSearch.Location = New System.Drawing.Point(2, 76)
        Me.DGTradeSearch.Name = "DGTradeSearch"
        Me.DGTradeSearch.Size = New System.Drawing.Size(230, 166)
        Me.DGTradeSearch.ReadOnly = True
        '
        'pnlPrint
        '
        Me.pnlPrint.Controls.Add(Me.Label8)
        Me.pnlPrint.Controls.Add(Me.m_cboCtrlSetPort)
        Me.pnlPrint.Controls.Add(Me.Label9)
        Me.pnlPrint.Controls.Add(Me.m_cboCtrlBaud)
        Me.pnlPrint.Controls.Add(Me.Label10)
        Me.pnlPrint.Controls.Add(Me.m_cboCtrlProtocol)
        Me.pnlPrint.Controls.Add(Me.Label11)
        Me.pnlPrint.Controls.Add(Me.m_cboCtrlSetPrinter)
        Me.pnlPrint.Controls.Add(Me.Label13)
        Me.pnlPrint.Controls.Add(Me.txtAccnum)
        Me.pnlPrint.Controls.Add(Me.btnClose)
        Me.pnlPrint.Location = New System.Drawing.Point(0, 0)
        Me.pnlPrint.Name = "pnlPrint"
        Me.pnlPrint.Size = New System.Drawing.Size(234, 244)
        Me.pnlPrint.BackColor = System.Drawing.Color.White
        Me.pnlPrint.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlPrint.Visible = False
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(4, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 18)
        Me.Label8.Text = "포트"
        '
        'm_cboCtrlSetPort
        '
        Me.m_cboCtrlSetPort.Location = New System.Drawing.Point(78, 6)
        Me.m_cboCtrlSetPort.Name = "m_cboCtrlSetPort"
        Me.m_cboCtrlSetPort.Size = New System.Drawing.Size(150, 22)
        Me.m_cboCtrlSetPort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(4, 36)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 18)
        Me.Label9.Text = "속도"
        '
        'm_cboCtrlBaud
        '
        Me.m_cboCtrlBaud.Location = New System.Drawing.Point(78, 34)
        Me.m_cboCtrlBaud.Name = "m_cboCtrlBaud"
        Me.m_cboCtrlBaud.Size = New System.Drawing.Size(150, 22)
        Me.m_cboCtrlBaud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(4, 64)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 18)
        Me.Label10.Text = "프로토콜"
        '
        'm_cboCtrlProtocol
        '
        Me.m_cboCtrlProtocol.Location = New System.Drawing.Point(78, 62)
        Me.m_cboCtrlProtocol.Name = "m_cboCtrlProtocol"
        Me.m_cboCtrlProtocol.Size = New System.Drawing.Size(150, 22)
        Me.m_cboCtrlProtocol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(4, 92)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(70, 18)
        Me.Label11.Text = "프린터"
        '
        'm_cboCtrlSetPrinter
        '
        Me.m_cboCtrlSetPrinter.Location = New System.Drawing.Point(78, 90)
        Me.m_cboCtrlSetPrinter.Name = "m_cboCtrlSetPrinter"
        Me.m_cboCtrlSetPrinter.Size = New System.Drawing.Size(150, 22)
        Me.m_cboCtrlSetPrinter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(4, 120)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(70, 18)
        Me.Label13.Text = "계좌번호"
        '
        'txtAccnum
        '
        Me.txtAccnum.Location = New System.Drawing.Point(78, 118)
        Me.txtAccnum.Name = "txtAccnum"
        Me.txtAccnum.Size = New System.Drawing.Size(150, 21)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(172, 214)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(56, 24)
        Me.btnClose.Text = "닫기"
        Me.btnClose.BackColor = System.Drawing.Color.LightSteelBlue
        '
        'btnBRecept
        '
        Me.btnBRecept.Location = New System.Drawing.Point(8, 10)
        Me.btnBRecept.Name = "btnBRecept"
        Me.btnBRecept.Size = New System.Drawing.Size(104, 32)
        Me.btnBRecept.Text = "기초수신"
        Me.btnBRecept.BackColor = System.Drawing.Color.LightSteelBlue
        '
        'btnPRecept
        '
        Me.btnPRecept.Location = New System.Drawing.Point(122, 10)
        Me.btnPRecept.Name = "btnPRecept"
        Me.btnPRecept.Size = New System.Drawing.Size(104, 32)
        Me.btnPRecept.Text = "상품수신"
        Me.btnPRecept.BackColor = System.Drawing.Color.LightSteelBlue
        '
        'btnTTrans
        '
        Me.btnTTrans.Location = New System.Drawing.Point(8, 50)
        Me.btnTTrans.Name = "btnTTrans"
        Me.btnTTrans.Size = New System.Drawing.Size(104, 32)
        Me.btnTTrans.Text = "전송"
        Me.btnTTrans.BackColor = System.Drawing.Color.LightSteelBlue
        '
        'btnPritenOpt
        '
        Me.btnPritenOpt.Location = New System.Drawing.Point(122, 50)
        Me.btnPritenOpt.Name = "btnPritenOpt"
        Me.btnPritenOpt.Size = New System.Drawing.Size(104, 32)
        Me.btnPritenOpt.Text = "프린터 옵션"
        Me.btnPritenOpt.BackColor = System.Drawing.Color.LightSteelBlue
        '
        'InputPanel1
        '
        '
        'FrmMain
        '
        Me.ClientSize = New System.Drawing.Size(241, 274)
        Me.Controls.Add(Me.TabSelect)
        Me.Name = "FrmMain"
        Me.Text = "등록관리"
        Me.pnlPrint.ResumeLayout(False)
        Me.pnlTrade.ResumeLayout(False)
        Me.pnlSCustomer.ResumeLayout(False)
        Me.pnlReceive.ResumeLayout(False)
        Me.pnlProduct.ResumeLayout(False)
        Me.pnlCustomer.ResumeLayout(False)
        Me.pnlBproduct.ResumeLayout(False)
        Me.pnlBCustomer.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabSelect.ResumeLayout(False)
        Me.imgBtnCSearch.Text = "검색"
        Me.imgBtnPSearch.Text = "검색"
        Me.imgBtnTrans.Text = "신규"
        Me.imgBtnSave.Text = "저장"
        Me.imgBtnDel.Text = "삭제"
        Me.imgBtnCashPrint.Text = "영수증"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents InputPanel1 As Microsoft.WindowsCE.Forms.InputPanel
    Friend WithEvents pnlCustomer As System.Windows.Forms.Panel
    Friend WithEvents DGCustomer As System.Windows.Forms.DataGrid
    Friend WithEvents btnCclose As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pnlProduct As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DGProduct As System.Windows.Forms.DataGrid
    Friend WithEvents btnPclose As System.Windows.Forms.Button
    Friend WithEvents pnlBCustomer As System.Windows.Forms.Panel
    Friend WithEvents btnBCclose As System.Windows.Forms.Button
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtZip As System.Windows.Forms.TextBox
    Friend WithEvents txtDep As System.Windows.Forms.TextBox
    Friend WithEvents txtBnum As System.Windows.Forms.TextBox
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents txtTel As System.Windows.Forms.TextBox

End Class
