Partial Class FrmInfo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Friend WithEvents DGTextBoxCol1 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DGTextBoxCol2 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DGTextBoxCol3 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtZip As System.Windows.Forms.TextBox
    Friend WithEvents txtSale As System.Windows.Forms.TextBox
    Friend WithEvents txtLimit As System.Windows.Forms.TextBox
    Friend WithEvents txtDep As System.Windows.Forms.TextBox
    Friend WithEvents txtBnum As System.Windows.Forms.TextBox
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents txtTel As System.Windows.Forms.TextBox
    Friend WithEvents txtBname As System.Windows.Forms.TextBox
    Friend WithEvents txtCname As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents cboGu As System.Windows.Forms.ComboBox
    Friend WithEvents DGProduct As System.Windows.Forms.DataGrid
    Friend WithEvents DGCustomer As System.Windows.Forms.DataGrid
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuBase As System.Windows.Forms.MenuItem
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer As System.Windows.Forms.TextBox
    Friend WithEvents txtSprice As System.Windows.Forms.TextBox
    Friend WithEvents txtBprice As System.Windows.Forms.TextBox
    Friend WithEvents txtPnorm As System.Windows.Forms.TextBox
    Friend WithEvents txtPname As System.Windows.Forms.TextBox
    Friend WithEvents txtPackqnt As System.Windows.Forms.TextBox
    Friend WithEvents mnuInput As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSearch As System.Windows.Forms.MenuItem
    Friend WithEvents btnCclose As System.Windows.Forms.Button
    Friend WithEvents btnPcode As System.Windows.Forms.Button
    Friend WithEvents pnlCustomer As System.Windows.Forms.Panel
    Friend WithEvents pnlProduct As System.Windows.Forms.Panel
    Friend WithEvents DGStorage As System.Windows.Forms.DataGrid
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.DGTextBoxCol1 = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.DGTextBoxCol2 = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.DGTextBoxCol3 = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.cboGu = New System.Windows.Forms.ComboBox()
        Me.pnlCustomer = New System.Windows.Forms.Panel()
        Me.btnCclose = New System.Windows.Forms.Button()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.txtZip = New System.Windows.Forms.TextBox()
        Me.txtSale = New System.Windows.Forms.TextBox()
        Me.txtLimit = New System.Windows.Forms.TextBox()
        Me.txtDep = New System.Windows.Forms.TextBox()
        Me.txtBnum = New System.Windows.Forms.TextBox()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.txtTel = New System.Windows.Forms.TextBox()
        Me.txtBname = New System.Windows.Forms.TextBox()
        Me.txtCname = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.DGProduct = New System.Windows.Forms.DataGrid()
        Me.DGCustomer = New System.Windows.Forms.DataGrid()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.mnuBase = New System.Windows.Forms.MenuItem()
        Me.mnuInput = New System.Windows.Forms.MenuItem()
        Me.mnuSearch = New System.Windows.Forms.MenuItem()
        Me.pnlProduct = New System.Windows.Forms.Panel()
        Me.btnPcode = New System.Windows.Forms.Button()
        Me.DGStorage = New System.Windows.Forms.DataGrid()
        Me.txtPackqnt = New System.Windows.Forms.TextBox()
        Me.txtCustomer = New System.Windows.Forms.TextBox()
        Me.txtSprice = New System.Windows.Forms.TextBox()
        Me.txtBprice = New System.Windows.Forms.TextBox()
        Me.txtPnorm = New System.Windows.Forms.TextBox()
        Me.txtPname = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        '
        'DGTextBoxCol1
        '
        Me.DGTextBoxCol1.HeaderText = "코드"
        Me.DGTextBoxCol1.MappingName = "1"
        Me.DGTextBoxCol1.NullText = ""
        '
        'DGTextBoxCol2
        '
        Me.DGTextBoxCol2.HeaderText = "거래처명"
        Me.DGTextBoxCol2.MappingName = "2"
        Me.DGTextBoxCol2.NullText = ""
        Me.DGTextBoxCol2.Width = 80
        '
        'DGTextBoxCol3
        '
        Me.DGTextBoxCol3.HeaderText = "대표자명"
        Me.DGTextBoxCol3.MappingName = "3"
        Me.DGTextBoxCol3.NullText = ""
        '
        'btnSearch
        '
        Me.btnSearch.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular)
        Me.btnSearch.Location = New System.Drawing.Point(192, 10)
        Me.btnSearch.Size = New System.Drawing.Size(40, 21)
        Me.btnSearch.Text = "검색"
        '
        'pnlMain
        '
        Me.pnlMain.BackColor = System.Drawing.Color.White
        Me.pnlMain.Controls.Add(Me.txtSearch)
        Me.pnlMain.Controls.Add(Me.cboGu)
        Me.pnlMain.Controls.Add(Me.btnSearch)
        Me.pnlMain.Size = New System.Drawing.Size(240, 40)
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(87, 10)
        Me.txtSearch.Size = New System.Drawing.Size(97, 21)
        Me.txtSearch.Text = ""
        '
        'cboGu
        '
        Me.cboGu.Items.Add("거래처")
        Me.cboGu.Items.Add("상   품")
        Me.cboGu.Location = New System.Drawing.Point(8, 11)
        Me.cboGu.Size = New System.Drawing.Size(72, 20)
        '
        'pnlCustomer
        '
        Me.pnlCustomer.Controls.Add(Me.btnCclose)
        Me.pnlCustomer.Controls.Add(Me.txtAddress)
        Me.pnlCustomer.Controls.Add(Me.txtZip)
        Me.pnlCustomer.Controls.Add(Me.txtSale)
        Me.pnlCustomer.Controls.Add(Me.txtLimit)
        Me.pnlCustomer.Controls.Add(Me.txtDep)
        Me.pnlCustomer.Controls.Add(Me.txtBnum)
        Me.pnlCustomer.Controls.Add(Me.txtFax)
        Me.pnlCustomer.Controls.Add(Me.txtTel)
        Me.pnlCustomer.Controls.Add(Me.txtBname)
        Me.pnlCustomer.Controls.Add(Me.txtCname)
        Me.pnlCustomer.Controls.Add(Me.TextBox12)
        Me.pnlCustomer.Controls.Add(Me.TextBox11)
        Me.pnlCustomer.Controls.Add(Me.TextBox8)
        Me.pnlCustomer.Controls.Add(Me.TextBox7)
        Me.pnlCustomer.Controls.Add(Me.TextBox6)
        Me.pnlCustomer.Controls.Add(Me.TextBox5)
        Me.pnlCustomer.Controls.Add(Me.TextBox4)
        Me.pnlCustomer.Controls.Add(Me.TextBox3)
        Me.pnlCustomer.Controls.Add(Me.TextBox2)
        Me.pnlCustomer.Controls.Add(Me.TextBox1)
        Me.pnlCustomer.Location = New System.Drawing.Point(248, 0)
        Me.pnlCustomer.Size = New System.Drawing.Size(240, 272)
        Me.pnlCustomer.Visible = False
        '
        'btnCclose
        '
        Me.btnCclose.Location = New System.Drawing.Point(161, 236)
        Me.btnCclose.Size = New System.Drawing.Size(72, 24)
        Me.btnCclose.Text = "닫기"
        '
        'txtAddress
        '
        Me.txtAddress.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.txtAddress.Location = New System.Drawing.Point(81, 210)
        Me.txtAddress.Size = New System.Drawing.Size(151, 22)
        Me.txtAddress.Text = "12"
        '
        'txtZip
        '
        Me.txtZip.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.txtZip.Location = New System.Drawing.Point(81, 187)
        Me.txtZip.Size = New System.Drawing.Size(151, 22)
        Me.txtZip.Text = "11"
        '
        'txtSale
        '
        Me.txtSale.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.txtSale.Location = New System.Drawing.Point(81, 164)
        Me.txtSale.Size = New System.Drawing.Size(151, 22)
        Me.txtSale.Text = "8"
        '
        'txtLimit
        '
        Me.txtLimit.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.txtLimit.Location = New System.Drawing.Point(81, 141)
        Me.txtLimit.Size = New System.Drawing.Size(151, 22)
        Me.txtLimit.Text = "7"
        '
        'txtDep
        '
        Me.txtDep.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.txtDep.Location = New System.Drawing.Point(81, 118)
        Me.txtDep.Size = New System.Drawing.Size(151, 22)
        Me.txtDep.Text = "6"
        '
        'txtBnum
        '
        Me.txtBnum.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.txtBnum.Location = New System.Drawing.Point(81, 95)
        Me.txtBnum.Size = New System.Drawing.Size(151, 22)
        Me.txtBnum.Text = "5"
        '
        'txtFax
        '
        Me.txtFax.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.txtFax.Location = New System.Drawing.Point(81, 72)
        Me.txtFax.Size = New System.Drawing.Size(151, 22)
        Me.txtFax.Text = "4"
        '
        'txtTel
        '
        Me.txtTel.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.txtTel.Location = New System.Drawing.Point(81, 49)
        Me.txtTel.Size = New System.Drawing.Size(151, 22)
        Me.txtTel.Text = "3"
        '
        'txtBname
        '
        Me.txtBname.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.txtBname.Location = New System.Drawing.Point(81, 26)
        Me.txtBname.Size = New System.Drawing.Size(151, 22)
        Me.txtBname.Text = "2"
        '
        'txtCname
        '
        Me.txtCname.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.txtCname.Location = New System.Drawing.Point(81, 3)
        Me.txtCname.Size = New System.Drawing.Size(151, 22)
        Me.txtCname.Text = "1"
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox12.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.TextBox12.ForeColor = System.Drawing.Color.White
        Me.TextBox12.Location = New System.Drawing.Point(9, 210)
        Me.TextBox12.Size = New System.Drawing.Size(72, 22)
        Me.TextBox12.Text = "  주      소"
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox11.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.TextBox11.ForeColor = System.Drawing.Color.White
        Me.TextBox11.Location = New System.Drawing.Point(9, 187)
        Me.TextBox11.Size = New System.Drawing.Size(72, 22)
        Me.TextBox11.Text = "  우      편"
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox8.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.TextBox8.ForeColor = System.Drawing.Color.White
        Me.TextBox8.Location = New System.Drawing.Point(9, 164)
        Me.TextBox8.Size = New System.Drawing.Size(72, 22)
        Me.TextBox8.Text = "  할 인 율"
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox7.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.TextBox7.ForeColor = System.Drawing.Color.White
        Me.TextBox7.Location = New System.Drawing.Point(9, 141)
        Me.TextBox7.Size = New System.Drawing.Size(72, 22)
        Me.TextBox7.Text = "  한도금액"
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox6.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.TextBox6.ForeColor = System.Drawing.Color.White
        Me.TextBox6.Location = New System.Drawing.Point(9, 118)
        Me.TextBox6.Size = New System.Drawing.Size(72, 22)
        Me.TextBox6.Text = "  현미수액"
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox5.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.TextBox5.ForeColor = System.Drawing.Color.White
        Me.TextBox5.Location = New System.Drawing.Point(9, 95)
        Me.TextBox5.Size = New System.Drawing.Size(72, 22)
        Me.TextBox5.Text = "  사업번호"
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox4.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.TextBox4.ForeColor = System.Drawing.Color.White
        Me.TextBox4.Location = New System.Drawing.Point(9, 72)
        Me.TextBox4.Size = New System.Drawing.Size(72, 22)
        Me.TextBox4.Text = "  팩스번호"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox3.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.TextBox3.ForeColor = System.Drawing.Color.White
        Me.TextBox3.Location = New System.Drawing.Point(9, 49)
        Me.TextBox3.Size = New System.Drawing.Size(72, 22)
        Me.TextBox3.Text = "  전화번호"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox2.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.TextBox2.ForeColor = System.Drawing.Color.White
        Me.TextBox2.Location = New System.Drawing.Point(9, 26)
        Me.TextBox2.Size = New System.Drawing.Size(72, 22)
        Me.TextBox2.Text = "  대표자명"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox1.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.TextBox1.ForeColor = System.Drawing.Color.White
        Me.TextBox1.Location = New System.Drawing.Point(9, 3)
        Me.TextBox1.Size = New System.Drawing.Size(72, 22)
        Me.TextBox1.Text = "  상      호"
        '
        'DGProduct
        '
        Me.DGProduct.Location = New System.Drawing.Point(7, 44)
        Me.DGProduct.Size = New System.Drawing.Size(230, 228)
        Me.DGProduct.Text = "상품조회"
        Me.DGProduct.Visible = False
        '
        'DGCustomer
        '
        Me.DGCustomer.Location = New System.Drawing.Point(8, 288)
        Me.DGCustomer.Size = New System.Drawing.Size(230, 222)
        Me.DGCustomer.Text = "거래처조회"
        Me.DGCustomer.Visible = False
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
        'pnlProduct
        '
        Me.pnlProduct.Controls.Add(Me.btnPcode)
        Me.pnlProduct.Controls.Add(Me.DGStorage)
        Me.pnlProduct.Controls.Add(Me.txtPackqnt)
        Me.pnlProduct.Controls.Add(Me.txtCustomer)
        Me.pnlProduct.Controls.Add(Me.txtSprice)
        Me.pnlProduct.Controls.Add(Me.txtBprice)
        Me.pnlProduct.Controls.Add(Me.txtPnorm)
        Me.pnlProduct.Controls.Add(Me.txtPname)
        Me.pnlProduct.Controls.Add(Me.TextBox25)
        Me.pnlProduct.Controls.Add(Me.TextBox26)
        Me.pnlProduct.Controls.Add(Me.TextBox27)
        Me.pnlProduct.Controls.Add(Me.TextBox28)
        Me.pnlProduct.Controls.Add(Me.TextBox29)
        Me.pnlProduct.Controls.Add(Me.TextBox30)
        Me.pnlProduct.Location = New System.Drawing.Point(499, 0)
        Me.pnlProduct.Size = New System.Drawing.Size(240, 272)
        Me.pnlProduct.Visible = False
        '
        'btnPcode
        '
        Me.btnPcode.Location = New System.Drawing.Point(160, 241)
        Me.btnPcode.Size = New System.Drawing.Size(72, 24)
        Me.btnPcode.Text = "닫기"
        '
        'DGStorage
        '
        Me.DGStorage.Location = New System.Drawing.Point(8, 144)
        Me.DGStorage.Size = New System.Drawing.Size(224, 96)
        Me.DGStorage.Text = "DataGrid1"
        '
        'txtPackqnt
        '
        Me.txtPackqnt.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.txtPackqnt.Location = New System.Drawing.Point(81, 120)
        Me.txtPackqnt.Size = New System.Drawing.Size(151, 22)
        Me.txtPackqnt.Text = "6"
        '
        'txtCustomer
        '
        Me.txtCustomer.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.txtCustomer.Location = New System.Drawing.Point(81, 97)
        Me.txtCustomer.Size = New System.Drawing.Size(151, 22)
        Me.txtCustomer.Text = "5"
        '
        'txtSprice
        '
        Me.txtSprice.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.txtSprice.Location = New System.Drawing.Point(81, 74)
        Me.txtSprice.Size = New System.Drawing.Size(151, 22)
        Me.txtSprice.Text = "4"
        '
        'txtBprice
        '
        Me.txtBprice.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.txtBprice.Location = New System.Drawing.Point(81, 51)
        Me.txtBprice.Size = New System.Drawing.Size(151, 22)
        Me.txtBprice.Text = "3"
        '
        'txtPnorm
        '
        Me.txtPnorm.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.txtPnorm.Location = New System.Drawing.Point(81, 28)
        Me.txtPnorm.Size = New System.Drawing.Size(151, 22)
        Me.txtPnorm.Text = "2"
        '
        'txtPname
        '
        Me.txtPname.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.txtPname.Location = New System.Drawing.Point(81, 5)
        Me.txtPname.Size = New System.Drawing.Size(151, 22)
        Me.txtPname.Text = "1"
        '
        'TextBox25
        '
        Me.TextBox25.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox25.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.TextBox25.ForeColor = System.Drawing.Color.White
        Me.TextBox25.Location = New System.Drawing.Point(9, 120)
        Me.TextBox25.Size = New System.Drawing.Size(72, 22)
        Me.TextBox25.Text = "  내품수량"
        '
        'TextBox26
        '
        Me.TextBox26.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox26.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.TextBox26.ForeColor = System.Drawing.Color.White
        Me.TextBox26.Location = New System.Drawing.Point(9, 97)
        Me.TextBox26.Size = New System.Drawing.Size(72, 22)
        Me.TextBox26.Text = "  주매입처"
        '
        'TextBox27
        '
        Me.TextBox27.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox27.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.TextBox27.ForeColor = System.Drawing.Color.White
        Me.TextBox27.Location = New System.Drawing.Point(9, 74)
        Me.TextBox27.Size = New System.Drawing.Size(72, 22)
        Me.TextBox27.Text = "  매 출 가"
        '
        'TextBox28
        '
        Me.TextBox28.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox28.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.TextBox28.ForeColor = System.Drawing.Color.White
        Me.TextBox28.Location = New System.Drawing.Point(9, 51)
        Me.TextBox28.Size = New System.Drawing.Size(72, 22)
        Me.TextBox28.Text = "  매 입 가"
        '
        'TextBox29
        '
        Me.TextBox29.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox29.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.TextBox29.ForeColor = System.Drawing.Color.White
        Me.TextBox29.Location = New System.Drawing.Point(9, 28)
        Me.TextBox29.Size = New System.Drawing.Size(72, 22)
        Me.TextBox29.Text = "  규     격"
        '
        'TextBox30
        '
        Me.TextBox30.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox30.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular)
        Me.TextBox30.ForeColor = System.Drawing.Color.White
        Me.TextBox30.Location = New System.Drawing.Point(9, 5)
        Me.TextBox30.Size = New System.Drawing.Size(72, 22)
        Me.TextBox30.Text = "  상 품 명"
        '
        'FrmInfo
        '
        Me.ClientSize = New System.Drawing.Size(850, 537)
        Me.Controls.Add(Me.pnlProduct)
        Me.Controls.Add(Me.pnlCustomer)
        Me.Controls.Add(Me.DGProduct)
        Me.Controls.Add(Me.DGCustomer)
        Me.Controls.Add(Me.pnlMain)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Text = "기초정보"

    End Sub

End Class
