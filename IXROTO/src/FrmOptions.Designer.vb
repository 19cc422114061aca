Partial Class FrmOptions
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOptions))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.pnlDataBase = New System.Windows.Forms.Panel
        Me.BtnDataBaseExle = New System.Windows.Forms.Button
        Me.BtnDataQurry = New System.Windows.Forms.Button
        Me.CmbDataBase = New System.Windows.Forms.ComboBox
        Me.Panel86 = New System.Windows.Forms.Panel
        Me.DGDataBase = New System.Windows.Forms.DataGrid
        Me.BtnDataBase_Close = New System.Windows.Forms.Button
        Me.pnlTelKind = New System.Windows.Forms.Panel
        Me.BtnTelKind_Save = New System.Windows.Forms.Button
        Me.Panel89 = New System.Windows.Forms.Panel
        Me.TxtTelkind_Detail = New System.Windows.Forms.TextBox
        Me.Panel90 = New System.Windows.Forms.Panel
        Me.Label77 = New System.Windows.Forms.Label
        Me.Panel91 = New System.Windows.Forms.Panel
        Me.Panel92 = New System.Windows.Forms.Panel
        Me.CmbTelKind = New System.Windows.Forms.ComboBox
        Me.BtnTelKind_Close = New System.Windows.Forms.Button
        Me.pnlBuySell = New System.Windows.Forms.Panel
        Me.BtnSave2 = New System.Windows.Forms.Button
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.Panel36 = New System.Windows.Forms.Panel
        Me.Label35 = New System.Windows.Forms.Label
        Me.Panel37 = New System.Windows.Forms.Panel
        Me.Panel38 = New System.Windows.Forms.Panel
        Me.ChkJego = New System.Windows.Forms.CheckBox
        Me.CmbStore = New System.Windows.Forms.ComboBox
        Me.Panel32 = New System.Windows.Forms.Panel
        Me.Label25 = New System.Windows.Forms.Label
        Me.Panel30 = New System.Windows.Forms.Panel
        Me.Panel31 = New System.Windows.Forms.Panel
        Me.CmbArrInput = New System.Windows.Forms.ComboBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.CmbProLine = New System.Windows.Forms.ComboBox
        Me.CmbCustLine = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Panel23 = New System.Windows.Forms.Panel
        Me.Label40 = New System.Windows.Forms.Label
        Me.Panel24 = New System.Windows.Forms.Panel
        Me.Panel25 = New System.Windows.Forms.Panel
        Me.BtnHelp = New System.Windows.Forms.Button
        Me.CmbDCGubun = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.ChkSpePriceNow = New System.Windows.Forms.CheckBox
        Me.CmbDCKind = New System.Windows.Forms.ComboBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.ChkPiceSave = New System.Windows.Forms.CheckBox
        Me.ChkBoxSave = New System.Windows.Forms.CheckBox
        Me.ChkBoxUse = New System.Windows.Forms.CheckBox
        Me.ChkProdQuc = New System.Windows.Forms.CheckBox
        Me.ChkCusPro = New System.Windows.Forms.CheckBox
        Me.ChkMultyPro = New System.Windows.Forms.CheckBox
        Me.ChkCusDC = New System.Windows.Forms.CheckBox
        Me.ChkQntUse = New System.Windows.Forms.CheckBox
        Me.cmbBasicNum = New System.Windows.Forms.ComboBox
        Me.ChkStockMsg = New System.Windows.Forms.CheckBox
        Me.ChkmeltyNO = New System.Windows.Forms.CheckBox
        Me.chkStartSave = New System.Windows.Forms.CheckBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Panel22 = New System.Windows.Forms.Panel
        Me.Label39 = New System.Windows.Forms.Label
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.chkCcode = New System.Windows.Forms.CheckBox
        Me.chkCname = New System.Windows.Forms.CheckBox
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.Label38 = New System.Windows.Forms.Label
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.ChkNorm = New System.Windows.Forms.CheckBox
        Me.PicHelp1 = New System.Windows.Forms.PictureBox
        Me.chkPcode = New System.Windows.Forms.CheckBox
        Me.chkProd = New System.Windows.Forms.CheckBox
        Me.chkBarcode = New System.Windows.Forms.CheckBox
        Me.btnClose2 = New System.Windows.Forms.Button
        Me.pnlEtcOpt = New System.Windows.Forms.Panel
        Me.BtnSave4 = New System.Windows.Forms.Button
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Panel39 = New System.Windows.Forms.Panel
        Me.Label42 = New System.Windows.Forms.Label
        Me.Panel40 = New System.Windows.Forms.Panel
        Me.Panel41 = New System.Windows.Forms.Panel
        Me.ChkKeyNum = New System.Windows.Forms.CheckBox
        Me.ChkKeyBoard = New System.Windows.Forms.CheckBox
        Me.btnClose4 = New System.Windows.Forms.Button
        Me.pnlPrint = New System.Windows.Forms.Panel
        Me.BtnTelKind = New System.Windows.Forms.Button
        Me.BtnPortiTest = New System.Windows.Forms.Button
        Me.BtnSave = New System.Windows.Forms.Button
        Me.Panel26 = New System.Windows.Forms.Panel
        Me.Panel42 = New System.Windows.Forms.Panel
        Me.Label37 = New System.Windows.Forms.Label
        Me.Panel43 = New System.Windows.Forms.Panel
        Me.Panel44 = New System.Windows.Forms.Panel
        Me.ChkAT970Prt_Sale4 = New System.Windows.Forms.CheckBox
        Me.ChkAT970Prt_Time = New System.Windows.Forms.CheckBox
        Me.ChkAT970Prt_Sign = New System.Windows.Forms.CheckBox
        Me.ChkAT970Prt_Memo = New System.Windows.Forms.CheckBox
        Me.ChkAT970Prt_Bank = New System.Windows.Forms.CheckBox
        Me.ChkAT970Prt_Nmisu = New System.Windows.Forms.CheckBox
        Me.ChkAT970Prt_Omisu = New System.Windows.Forms.CheckBox
        Me.ChkAT970Prt_Remo = New System.Windows.Forms.CheckBox
        Me.ChkAT970Prt_Total = New System.Windows.Forms.CheckBox
        Me.ChkAT970Prt_BuyT2 = New System.Windows.Forms.CheckBox
        Me.ChkAT970Prt_BuyT1 = New System.Windows.Forms.CheckBox
        Me.ChkAT970Prt_Sale3 = New System.Windows.Forms.CheckBox
        Me.ChkAT970Prt_Sale2 = New System.Windows.Forms.CheckBox
        Me.ChkAT970Prt_Sale1 = New System.Windows.Forms.CheckBox
        Me.ChkAT970Prt_Recive = New System.Windows.Forms.CheckBox
        Me.ChkAT970Prt_Give = New System.Windows.Forms.CheckBox
        Me.ChkAT970Prt_Title = New System.Windows.Forms.CheckBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Panel27 = New System.Windows.Forms.Panel
        Me.Label16 = New System.Windows.Forms.Label
        Me.Panel28 = New System.Windows.Forms.Panel
        Me.Panel29 = New System.Windows.Forms.Panel
        Me.ChkDivLine = New System.Windows.Forms.CheckBox
        Me.CmbOffice = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.CmbPrintNum = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.CmbPrintBlank = New System.Windows.Forms.ComboBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.CmbReceipt = New System.Windows.Forms.ComboBox
        Me.chkBarcodeUse = New System.Windows.Forms.CheckBox
        Me.txtAccnum = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.txtPrintTitle = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.TxtPrintMemo = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.chkDanga = New System.Windows.Forms.CheckBox
        Me.chkQut = New System.Windows.Forms.CheckBox
        Me.chkFont = New System.Windows.Forms.CheckBox
        Me.chkPpreview = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel33 = New System.Windows.Forms.Panel
        Me.Label43 = New System.Windows.Forms.Label
        Me.Panel34 = New System.Windows.Forms.Panel
        Me.Panel35 = New System.Windows.Forms.Panel
        Me.CmbPda = New System.Windows.Forms.ComboBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.m_cboCtrlSetPrinter = New System.Windows.Forms.ComboBox
        Me.m_cboCtrlProtocol = New System.Windows.Forms.ComboBox
        Me.m_cboCtrlBaud = New System.Windows.Forms.ComboBox
        Me.m_cboCtrlSetPort = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.DGOptions = New System.Windows.Forms.DataGrid
        Me.PnlSave = New System.Windows.Forms.Panel
        Me.PicSave = New System.Windows.Forms.PictureBox
        Me.PnlOption = New System.Windows.Forms.Panel
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.BtnOptCard = New System.Windows.Forms.Button
        Me.BtnCloseOpt = New System.Windows.Forms.Button
        Me.BtnDataBase = New System.Windows.Forms.Button
        Me.btnEtcOpt = New System.Windows.Forms.Button
        Me.btnPritenOpt = New System.Windows.Forms.Button
        Me.btnBuySellOpt = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.InputPanel1 = New Microsoft.WindowsCE.Forms.InputPanel
        Me.PnlOptionCard = New System.Windows.Forms.Panel
        Me.BtnOptSave = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label19 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.TxtCardMemo = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.CmbPrtNO = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TxtDanNO = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label12 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.CmbPrtKind = New System.Windows.Forms.ComboBox
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Label13 = New System.Windows.Forms.Label
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.CmbCardKind = New System.Windows.Forms.ComboBox
        Me.BtnOptClose = New System.Windows.Forms.Button
        Me.ChkPclDC = New System.Windows.Forms.CheckBox
        Me.pnlDataBase.SuspendLayout()
        Me.Panel86.SuspendLayout()
        Me.pnlTelKind.SuspendLayout()
        Me.Panel89.SuspendLayout()
        Me.Panel90.SuspendLayout()
        Me.Panel91.SuspendLayout()
        Me.Panel92.SuspendLayout()
        Me.pnlBuySell.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.pnlEtcOpt.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.Panel40.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.pnlPrint.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel42.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.Panel44.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.PnlSave.SuspendLayout()
        Me.PnlOption.SuspendLayout()
        Me.PnlOptionCard.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem2)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem3)
        '
        'MenuItem1
        '
        Me.MenuItem1.MenuItems.Add(Me.MenuItem4)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem12)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem5)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem6)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem7)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem8)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem9)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem10)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem11)
        Me.MenuItem1.Text = "환경설정"
        '
        'MenuItem4
        '
        Me.MenuItem4.Text = "기초관리"
        '
        'MenuItem12
        '
        Me.MenuItem12.MenuItems.Add(Me.MenuItem13)
        Me.MenuItem12.MenuItems.Add(Me.MenuItem14)
        Me.MenuItem12.Text = "기초등록"
        '
        'MenuItem13
        '
        Me.MenuItem13.Text = "거래처등록"
        '
        'MenuItem14
        '
        Me.MenuItem14.Text = "상품등록"
        '
        'MenuItem5
        '
        Me.MenuItem5.Text = "등록관리"
        '
        'MenuItem6
        '
        Me.MenuItem6.Text = "처리내역"
        '
        'MenuItem7
        '
        Me.MenuItem7.Text = "-"
        '
        'MenuItem8
        '
        Me.MenuItem8.Text = "재고실사"
        '
        'MenuItem9
        '
        Me.MenuItem9.Text = "창고이동"
        '
        'MenuItem10
        '
        Me.MenuItem10.Text = "-"
        '
        'MenuItem11
        '
        Me.MenuItem11.Text = "현황출력"
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = "키보드"
        '
        'MenuItem3
        '
        Me.MenuItem3.Text = "닫기"
        '
        'pnlDataBase
        '
        Me.pnlDataBase.BackColor = System.Drawing.Color.White
        Me.pnlDataBase.Controls.Add(Me.BtnDataBaseExle)
        Me.pnlDataBase.Controls.Add(Me.BtnDataQurry)
        Me.pnlDataBase.Controls.Add(Me.CmbDataBase)
        Me.pnlDataBase.Controls.Add(Me.Panel86)
        Me.pnlDataBase.Controls.Add(Me.BtnDataBase_Close)
        Me.pnlDataBase.Location = New System.Drawing.Point(523, 318)
        Me.pnlDataBase.Name = "pnlDataBase"
        Me.pnlDataBase.Size = New System.Drawing.Size(240, 311)
        Me.pnlDataBase.Visible = False
        '
        'BtnDataBaseExle
        '
        Me.BtnDataBaseExle.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnDataBaseExle.ForeColor = System.Drawing.Color.Black
        Me.BtnDataBaseExle.Location = New System.Drawing.Point(123, 272)
        Me.BtnDataBaseExle.Name = "BtnDataBaseExle"
        Me.BtnDataBaseExle.Size = New System.Drawing.Size(54, 21)
        Me.BtnDataBaseExle.TabIndex = 30
        Me.BtnDataBaseExle.Text = "텍스트"
        '
        'BtnDataQurry
        '
        Me.BtnDataQurry.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnDataQurry.Location = New System.Drawing.Point(182, 29)
        Me.BtnDataQurry.Name = "BtnDataQurry"
        Me.BtnDataQurry.Size = New System.Drawing.Size(54, 21)
        Me.BtnDataQurry.TabIndex = 5
        Me.BtnDataQurry.Text = "조회"
        '
        'CmbDataBase
        '
        Me.CmbDataBase.Location = New System.Drawing.Point(4, 29)
        Me.CmbDataBase.Name = "CmbDataBase"
        Me.CmbDataBase.Size = New System.Drawing.Size(177, 23)
        Me.CmbDataBase.TabIndex = 4
        '
        'Panel86
        '
        Me.Panel86.BackColor = System.Drawing.Color.Gray
        Me.Panel86.Controls.Add(Me.DGDataBase)
        Me.Panel86.Location = New System.Drawing.Point(4, 53)
        Me.Panel86.Name = "Panel86"
        Me.Panel86.Size = New System.Drawing.Size(232, 216)
        '
        'DGDataBase
        '
        Me.DGDataBase.BackgroundColor = System.Drawing.Color.White
        Me.DGDataBase.Location = New System.Drawing.Point(2, 2)
        Me.DGDataBase.Name = "DGDataBase"
        Me.DGDataBase.Size = New System.Drawing.Size(228, 213)
        Me.DGDataBase.TabIndex = 1
        '
        'BtnDataBase_Close
        '
        Me.BtnDataBase_Close.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnDataBase_Close.ForeColor = System.Drawing.Color.Black
        Me.BtnDataBase_Close.Location = New System.Drawing.Point(181, 272)
        Me.BtnDataBase_Close.Name = "BtnDataBase_Close"
        Me.BtnDataBase_Close.Size = New System.Drawing.Size(54, 21)
        Me.BtnDataBase_Close.TabIndex = 3
        Me.BtnDataBase_Close.Text = "닫기"
        '
        'pnlTelKind
        '
        Me.pnlTelKind.BackColor = System.Drawing.Color.White
        Me.pnlTelKind.Controls.Add(Me.BtnTelKind_Save)
        Me.pnlTelKind.Controls.Add(Me.Panel89)
        Me.pnlTelKind.Controls.Add(Me.BtnTelKind_Close)
        Me.pnlTelKind.Location = New System.Drawing.Point(3, 318)
        Me.pnlTelKind.Name = "pnlTelKind"
        Me.pnlTelKind.Size = New System.Drawing.Size(240, 311)
        Me.pnlTelKind.Visible = False
        '
        'BtnTelKind_Save
        '
        Me.BtnTelKind_Save.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnTelKind_Save.Location = New System.Drawing.Point(124, 272)
        Me.BtnTelKind_Save.Name = "BtnTelKind_Save"
        Me.BtnTelKind_Save.Size = New System.Drawing.Size(54, 21)
        Me.BtnTelKind_Save.TabIndex = 28
        Me.BtnTelKind_Save.Text = "저장"
        '
        'Panel89
        '
        Me.Panel89.AutoScroll = True
        Me.Panel89.BackColor = System.Drawing.Color.White
        Me.Panel89.Controls.Add(Me.TxtTelkind_Detail)
        Me.Panel89.Controls.Add(Me.Panel90)
        Me.Panel89.Controls.Add(Me.Panel91)
        Me.Panel89.Location = New System.Drawing.Point(2, 26)
        Me.Panel89.Name = "Panel89"
        Me.Panel89.Size = New System.Drawing.Size(237, 243)
        '
        'TxtTelkind_Detail
        '
        Me.TxtTelkind_Detail.Location = New System.Drawing.Point(4, 61)
        Me.TxtTelkind_Detail.Multiline = True
        Me.TxtTelkind_Detail.Name = "TxtTelkind_Detail"
        Me.TxtTelkind_Detail.Size = New System.Drawing.Size(214, 177)
        Me.TxtTelkind_Detail.TabIndex = 2
        '
        'Panel90
        '
        Me.Panel90.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel90.Controls.Add(Me.Label77)
        Me.Panel90.Location = New System.Drawing.Point(15, 4)
        Me.Panel90.Name = "Panel90"
        Me.Panel90.Size = New System.Drawing.Size(62, 21)
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(5, 3)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(56, 15)
        Me.Label77.Text = "통신방식"
        '
        'Panel91
        '
        Me.Panel91.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel91.Controls.Add(Me.Panel92)
        Me.Panel91.Location = New System.Drawing.Point(3, 12)
        Me.Panel91.Name = "Panel91"
        Me.Panel91.Size = New System.Drawing.Size(216, 45)
        '
        'Panel92
        '
        Me.Panel92.BackColor = System.Drawing.Color.White
        Me.Panel92.Controls.Add(Me.CmbTelKind)
        Me.Panel92.Location = New System.Drawing.Point(3, 3)
        Me.Panel92.Name = "Panel92"
        Me.Panel92.Size = New System.Drawing.Size(210, 39)
        '
        'CmbTelKind
        '
        Me.CmbTelKind.Location = New System.Drawing.Point(8, 13)
        Me.CmbTelKind.Name = "CmbTelKind"
        Me.CmbTelKind.Size = New System.Drawing.Size(194, 23)
        Me.CmbTelKind.TabIndex = 0
        '
        'BtnTelKind_Close
        '
        Me.BtnTelKind_Close.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnTelKind_Close.Location = New System.Drawing.Point(181, 272)
        Me.BtnTelKind_Close.Name = "BtnTelKind_Close"
        Me.BtnTelKind_Close.Size = New System.Drawing.Size(54, 21)
        Me.BtnTelKind_Close.TabIndex = 3
        Me.BtnTelKind_Close.Text = "닫기"
        '
        'pnlBuySell
        '
        Me.pnlBuySell.BackColor = System.Drawing.Color.White
        Me.pnlBuySell.Controls.Add(Me.BtnSave2)
        Me.pnlBuySell.Controls.Add(Me.Panel16)
        Me.pnlBuySell.Controls.Add(Me.btnClose2)
        Me.pnlBuySell.Location = New System.Drawing.Point(276, 318)
        Me.pnlBuySell.Name = "pnlBuySell"
        Me.pnlBuySell.Size = New System.Drawing.Size(240, 311)
        Me.pnlBuySell.Visible = False
        '
        'BtnSave2
        '
        Me.BtnSave2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnSave2.ForeColor = System.Drawing.Color.Black
        Me.BtnSave2.Location = New System.Drawing.Point(123, 272)
        Me.BtnSave2.Name = "BtnSave2"
        Me.BtnSave2.Size = New System.Drawing.Size(54, 21)
        Me.BtnSave2.TabIndex = 29
        Me.BtnSave2.Text = "저장"
        '
        'Panel16
        '
        Me.Panel16.AutoScroll = True
        Me.Panel16.BackColor = System.Drawing.Color.White
        Me.Panel16.Controls.Add(Me.Panel36)
        Me.Panel16.Controls.Add(Me.Panel37)
        Me.Panel16.Controls.Add(Me.Panel32)
        Me.Panel16.Controls.Add(Me.Panel30)
        Me.Panel16.Controls.Add(Me.Label20)
        Me.Panel16.Controls.Add(Me.Panel23)
        Me.Panel16.Controls.Add(Me.Panel24)
        Me.Panel16.Controls.Add(Me.Panel22)
        Me.Panel16.Controls.Add(Me.Panel20)
        Me.Panel16.Controls.Add(Me.Panel19)
        Me.Panel16.Controls.Add(Me.Panel17)
        Me.Panel16.Location = New System.Drawing.Point(2, 26)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(237, 241)
        '
        'Panel36
        '
        Me.Panel36.BackColor = System.Drawing.Color.White
        Me.Panel36.Controls.Add(Me.Label35)
        Me.Panel36.Location = New System.Drawing.Point(15, 665)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(66, 21)
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(5, 3)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(65, 14)
        Me.Label35.Text = "관리창고"
        '
        'Panel37
        '
        Me.Panel37.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel37.Controls.Add(Me.Panel38)
        Me.Panel37.Location = New System.Drawing.Point(3, 673)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(216, 69)
        '
        'Panel38
        '
        Me.Panel38.BackColor = System.Drawing.Color.White
        Me.Panel38.Controls.Add(Me.ChkJego)
        Me.Panel38.Controls.Add(Me.CmbStore)
        Me.Panel38.Location = New System.Drawing.Point(3, 3)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(210, 63)
        '
        'ChkJego
        '
        Me.ChkJego.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.ChkJego.Location = New System.Drawing.Point(12, 42)
        Me.ChkJego.Name = "ChkJego"
        Me.ChkJego.Size = New System.Drawing.Size(185, 17)
        Me.ChkJego.TabIndex = 64
        Me.ChkJego.Text = "재고가 있는 상품만 검색"
        '
        'CmbStore
        '
        Me.CmbStore.Location = New System.Drawing.Point(9, 14)
        Me.CmbStore.Name = "CmbStore"
        Me.CmbStore.Size = New System.Drawing.Size(190, 23)
        Me.CmbStore.TabIndex = 44
        '
        'Panel32
        '
        Me.Panel32.BackColor = System.Drawing.Color.White
        Me.Panel32.Controls.Add(Me.Label25)
        Me.Panel32.Location = New System.Drawing.Point(15, 556)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(66, 21)
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(5, 3)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(65, 14)
        Me.Label25.Text = "정렬방식"
        '
        'Panel30
        '
        Me.Panel30.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel30.Controls.Add(Me.Panel31)
        Me.Panel30.Location = New System.Drawing.Point(3, 564)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(216, 94)
        '
        'Panel31
        '
        Me.Panel31.BackColor = System.Drawing.Color.White
        Me.Panel31.Controls.Add(Me.CmbArrInput)
        Me.Panel31.Controls.Add(Me.Label44)
        Me.Panel31.Controls.Add(Me.CmbProLine)
        Me.Panel31.Controls.Add(Me.CmbCustLine)
        Me.Panel31.Controls.Add(Me.Label31)
        Me.Panel31.Controls.Add(Me.Label27)
        Me.Panel31.Location = New System.Drawing.Point(3, 3)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(210, 88)
        '
        'CmbArrInput
        '
        Me.CmbArrInput.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.CmbArrInput.Location = New System.Drawing.Point(90, 60)
        Me.CmbArrInput.Name = "CmbArrInput"
        Me.CmbArrInput.Size = New System.Drawing.Size(108, 21)
        Me.CmbArrInput.TabIndex = 8
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Label44.Location = New System.Drawing.Point(24, 62)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(74, 16)
        Me.Label44.Text = "등록관리 : "
        '
        'CmbProLine
        '
        Me.CmbProLine.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.CmbProLine.Location = New System.Drawing.Point(90, 37)
        Me.CmbProLine.Name = "CmbProLine"
        Me.CmbProLine.Size = New System.Drawing.Size(108, 21)
        Me.CmbProLine.TabIndex = 4
        '
        'CmbCustLine
        '
        Me.CmbCustLine.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.CmbCustLine.Location = New System.Drawing.Point(90, 14)
        Me.CmbCustLine.Name = "CmbCustLine"
        Me.CmbCustLine.Size = New System.Drawing.Size(108, 21)
        Me.CmbCustLine.TabIndex = 3
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Label31.Location = New System.Drawing.Point(24, 39)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(74, 16)
        Me.Label31.Text = "상품검색 : "
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Label27.Location = New System.Drawing.Point(11, 16)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(87, 16)
        Me.Label27.Text = "거래처검색 : "
        '
        'Label20
        '
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(5, 837)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(211, 16)
        Me.Label20.Text = "www.velmetor.example"
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.White
        Me.Panel23.Controls.Add(Me.Label40)
        Me.Panel23.Location = New System.Drawing.Point(15, 189)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(34, 21)
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(3, 3)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(35, 14)
        Me.Label40.Text = "기타"
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel24.Controls.Add(Me.Panel25)
        Me.Panel24.Location = New System.Drawing.Point(3, 197)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(216, 350)
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.Color.White
        Me.Panel25.Controls.Add(Me.ChkPclDC)
        Me.Panel25.Controls.Add(Me.BtnHelp)
        Me.Panel25.Controls.Add(Me.CmbDCGubun)
        Me.Panel25.Controls.Add(Me.Label14)
        Me.Panel25.Controls.Add(Me.ChkSpePriceNow)
        Me.Panel25.Controls.Add(Me.CmbDCKind)
        Me.Panel25.Controls.Add(Me.Label34)
        Me.Panel25.Controls.Add(Me.ChkPiceSave)
        Me.Panel25.Controls.Add(Me.ChkBoxSave)
        Me.Panel25.Controls.Add(Me.ChkBoxUse)
        Me.Panel25.Controls.Add(Me.ChkProdQuc)
        Me.Panel25.Controls.Add(Me.ChkCusPro)
        Me.Panel25.Controls.Add(Me.ChkMultyPro)
        Me.Panel25.Controls.Add(Me.ChkCusDC)
        Me.Panel25.Controls.Add(Me.ChkQntUse)
        Me.Panel25.Controls.Add(Me.cmbBasicNum)
        Me.Panel25.Controls.Add(Me.ChkStockMsg)
        Me.Panel25.Controls.Add(Me.ChkmeltyNO)
        Me.Panel25.Controls.Add(Me.chkStartSave)
        Me.Panel25.Controls.Add(Me.Label22)
        Me.Panel25.Location = New System.Drawing.Point(3, 3)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(210, 344)
        '
        'BtnHelp
        '
        Me.BtnHelp.Location = New System.Drawing.Point(120, 240)
        Me.BtnHelp.Name = "BtnHelp"
        Me.BtnHelp.Size = New System.Drawing.Size(19, 19)
        Me.BtnHelp.TabIndex = 85
        Me.BtnHelp.Text = "?"
        '
        'CmbDCGubun
        '
        Me.CmbDCGubun.Location = New System.Drawing.Point(82, 64)
        Me.CmbDCGubun.Name = "CmbDCGubun"
        Me.CmbDCGubun.Size = New System.Drawing.Size(117, 23)
        Me.CmbDCGubun.TabIndex = 80
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(4, 68)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(88, 21)
        Me.Label14.Text = "◎ 할인방식 :"
        '
        'ChkSpePriceNow
        '
        Me.ChkSpePriceNow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.ChkSpePriceNow.Location = New System.Drawing.Point(7, 319)
        Me.ChkSpePriceNow.Name = "ChkSpePriceNow"
        Me.ChkSpePriceNow.Size = New System.Drawing.Size(195, 17)
        Me.ChkSpePriceNow.TabIndex = 75
        Me.ChkSpePriceNow.Text = "특별단가 PDA에 바로 적용"
        '
        'CmbDCKind
        '
        Me.CmbDCKind.Location = New System.Drawing.Point(82, 39)
        Me.CmbDCKind.Name = "CmbDCKind"
        Me.CmbDCKind.Size = New System.Drawing.Size(117, 23)
        Me.CmbDCKind.TabIndex = 70
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Label34.ForeColor = System.Drawing.Color.Blue
        Me.Label34.Location = New System.Drawing.Point(4, 43)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(88, 21)
        Me.Label34.Text = "◎ 할인기준 :"
        '
        'ChkPiceSave
        '
        Me.ChkPiceSave.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.ChkPiceSave.Location = New System.Drawing.Point(7, 299)
        Me.ChkPiceSave.Name = "ChkPiceSave"
        Me.ChkPiceSave.Size = New System.Drawing.Size(223, 17)
        Me.ChkPiceSave.TabIndex = 63
        Me.ChkPiceSave.Text = "숫자판 낱개수량 적용시 자동저장"
        '
        'ChkBoxSave
        '
        Me.ChkBoxSave.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.ChkBoxSave.Location = New System.Drawing.Point(7, 280)
        Me.ChkBoxSave.Name = "ChkBoxSave"
        Me.ChkBoxSave.Size = New System.Drawing.Size(229, 17)
        Me.ChkBoxSave.TabIndex = 62
        Me.ChkBoxSave.Text = "숫자판 박스수량 적용시 자동저장"
        '
        'ChkBoxUse
        '
        Me.ChkBoxUse.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.ChkBoxUse.Location = New System.Drawing.Point(7, 261)
        Me.ChkBoxUse.Name = "ChkBoxUse"
        Me.ChkBoxUse.Size = New System.Drawing.Size(195, 17)
        Me.ChkBoxUse.TabIndex = 57
        Me.ChkBoxUse.Text = "등록처리 시 박스 사용"
        '
        'ChkProdQuc
        '
        Me.ChkProdQuc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.ChkProdQuc.Location = New System.Drawing.Point(7, 242)
        Me.ChkProdQuc.Name = "ChkProdQuc"
        Me.ChkProdQuc.Size = New System.Drawing.Size(113, 17)
        Me.ChkProdQuc.TabIndex = 54
        Me.ChkProdQuc.Text = "상품 빠른검색"
        '
        'ChkCusPro
        '
        Me.ChkCusPro.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.ChkCusPro.Location = New System.Drawing.Point(7, 204)
        Me.ChkCusPro.Name = "ChkCusPro"
        Me.ChkCusPro.Size = New System.Drawing.Size(195, 17)
        Me.ChkCusPro.TabIndex = 51
        Me.ChkCusPro.Text = "거래처별 상품 검색 사용"
        '
        'ChkMultyPro
        '
        Me.ChkMultyPro.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.ChkMultyPro.Location = New System.Drawing.Point(7, 223)
        Me.ChkMultyPro.Name = "ChkMultyPro"
        Me.ChkMultyPro.Size = New System.Drawing.Size(141, 17)
        Me.ChkMultyPro.TabIndex = 48
        Me.ChkMultyPro.Text = "매입매출 다중처리"
        '
        'ChkCusDC
        '
        Me.ChkCusDC.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.ChkCusDC.Location = New System.Drawing.Point(7, 166)
        Me.ChkCusDC.Name = "ChkCusDC"
        Me.ChkCusDC.Size = New System.Drawing.Size(195, 17)
        Me.ChkCusDC.TabIndex = 45
        Me.ChkCusDC.Text = "거래처별 할인 사용"
        '
        'ChkQntUse
        '
        Me.ChkQntUse.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.ChkQntUse.Location = New System.Drawing.Point(7, 147)
        Me.ChkQntUse.Name = "ChkQntUse"
        Me.ChkQntUse.Size = New System.Drawing.Size(201, 17)
        Me.ChkQntUse.TabIndex = 38
        Me.ChkQntUse.Text = "등록 처리 시 수량 누적 사용"
        '
        'cmbBasicNum
        '
        Me.cmbBasicNum.Location = New System.Drawing.Point(118, 14)
        Me.cmbBasicNum.Name = "cmbBasicNum"
        Me.cmbBasicNum.Size = New System.Drawing.Size(81, 23)
        Me.cmbBasicNum.TabIndex = 33
        '
        'ChkStockMsg
        '
        Me.ChkStockMsg.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.ChkStockMsg.Location = New System.Drawing.Point(7, 128)
        Me.ChkStockMsg.Name = "ChkStockMsg"
        Me.ChkStockMsg.Size = New System.Drawing.Size(201, 17)
        Me.ChkStockMsg.TabIndex = 36
        Me.ChkStockMsg.Text = "재고부족 메시지 사용"
        '
        'ChkmeltyNO
        '
        Me.ChkmeltyNO.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.ChkmeltyNO.Location = New System.Drawing.Point(7, 109)
        Me.ChkmeltyNO.Name = "ChkmeltyNO"
        Me.ChkmeltyNO.Size = New System.Drawing.Size(199, 17)
        Me.ChkmeltyNO.TabIndex = 35
        Me.ChkmeltyNO.Text = "다중단가 사용안함"
        '
        'chkStartSave
        '
        Me.chkStartSave.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.chkStartSave.Location = New System.Drawing.Point(7, 89)
        Me.chkStartSave.Name = "chkStartSave"
        Me.chkStartSave.Size = New System.Drawing.Size(201, 17)
        Me.chkStartSave.TabIndex = 34
        Me.chkStartSave.Text = "상품검색 후 바로 저장 사용"
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Label22.ForeColor = System.Drawing.Color.Blue
        Me.Label22.Location = New System.Drawing.Point(4, 17)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(119, 21)
        Me.Label22.Text = "◎ 낱개 기본 수량 : "
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.White
        Me.Panel22.Controls.Add(Me.Label39)
        Me.Panel22.Location = New System.Drawing.Point(15, 116)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(108, 21)
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(5, 3)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(101, 14)
        Me.Label39.Text = "거래처 검색조건"
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel20.Controls.Add(Me.Panel21)
        Me.Panel20.Location = New System.Drawing.Point(3, 124)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(216, 62)
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.White
        Me.Panel21.Controls.Add(Me.chkCcode)
        Me.Panel21.Controls.Add(Me.chkCname)
        Me.Panel21.Location = New System.Drawing.Point(3, 3)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(210, 56)
        '
        'chkCcode
        '
        Me.chkCcode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.chkCcode.Location = New System.Drawing.Point(7, 31)
        Me.chkCcode.Name = "chkCcode"
        Me.chkCcode.Size = New System.Drawing.Size(163, 21)
        Me.chkCcode.TabIndex = 8
        Me.chkCcode.Text = "거래처 코드 검색"
        '
        'chkCname
        '
        Me.chkCname.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.chkCname.Location = New System.Drawing.Point(7, 11)
        Me.chkCname.Name = "chkCname"
        Me.chkCname.Size = New System.Drawing.Size(139, 21)
        Me.chkCname.TabIndex = 7
        Me.chkCname.Text = "거래처명 검색"
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.White
        Me.Panel19.Controls.Add(Me.Label38)
        Me.Panel19.Location = New System.Drawing.Point(15, 4)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(89, 21)
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(4, 3)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(86, 14)
        Me.Label38.Text = "상품검색조건"
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel17.Controls.Add(Me.Panel18)
        Me.Panel17.Location = New System.Drawing.Point(3, 12)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(216, 101)
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.White
        Me.Panel18.Controls.Add(Me.ChkNorm)
        Me.Panel18.Controls.Add(Me.PicHelp1)
        Me.Panel18.Controls.Add(Me.chkPcode)
        Me.Panel18.Controls.Add(Me.chkProd)
        Me.Panel18.Controls.Add(Me.chkBarcode)
        Me.Panel18.Location = New System.Drawing.Point(3, 3)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(210, 95)
        '
        'ChkNorm
        '
        Me.ChkNorm.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.ChkNorm.Location = New System.Drawing.Point(7, 51)
        Me.ChkNorm.Name = "ChkNorm"
        Me.ChkNorm.Size = New System.Drawing.Size(131, 21)
        Me.ChkNorm.TabIndex = 9
        Me.ChkNorm.Text = "규격 검색"
        '
        'PicHelp1
        '
        Me.PicHelp1.Image = CType(resources.GetObject("PicHelp1.Image"), System.Drawing.Image)
        Me.PicHelp1.Location = New System.Drawing.Point(180, 48)
        Me.PicHelp1.Name = "PicHelp1"
        Me.PicHelp1.Size = New System.Drawing.Size(28, 25)
        Me.PicHelp1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'chkPcode
        '
        Me.chkPcode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.chkPcode.Location = New System.Drawing.Point(7, 74)
        Me.chkPcode.Name = "chkPcode"
        Me.chkPcode.Size = New System.Drawing.Size(131, 16)
        Me.chkPcode.TabIndex = 8
        Me.chkPcode.Text = "상품코드 검색"
        '
        'chkProd
        '
        Me.chkProd.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.chkProd.Location = New System.Drawing.Point(7, 31)
        Me.chkProd.Name = "chkProd"
        Me.chkProd.Size = New System.Drawing.Size(131, 21)
        Me.chkProd.TabIndex = 7
        Me.chkProd.Text = "상품명 검색"
        '
        'chkBarcode
        '
        Me.chkBarcode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.chkBarcode.Location = New System.Drawing.Point(7, 11)
        Me.chkBarcode.Name = "chkBarcode"
        Me.chkBarcode.Size = New System.Drawing.Size(151, 21)
        Me.chkBarcode.TabIndex = 6
        Me.chkBarcode.Text = "상품 바코드 검색"
        '
        'btnClose2
        '
        Me.btnClose2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnClose2.ForeColor = System.Drawing.Color.Black
        Me.btnClose2.Location = New System.Drawing.Point(181, 272)
        Me.btnClose2.Name = "btnClose2"
        Me.btnClose2.Size = New System.Drawing.Size(54, 21)
        Me.btnClose2.TabIndex = 3
        Me.btnClose2.Text = "닫기"
        '
        'pnlEtcOpt
        '
        Me.pnlEtcOpt.BackColor = System.Drawing.Color.White
        Me.pnlEtcOpt.Controls.Add(Me.BtnSave4)
        Me.pnlEtcOpt.Controls.Add(Me.Panel10)
        Me.pnlEtcOpt.Controls.Add(Me.btnClose4)
        Me.pnlEtcOpt.Location = New System.Drawing.Point(524, 1)
        Me.pnlEtcOpt.Name = "pnlEtcOpt"
        Me.pnlEtcOpt.Size = New System.Drawing.Size(240, 311)
        Me.pnlEtcOpt.Visible = False
        '
        'BtnSave4
        '
        Me.BtnSave4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnSave4.ForeColor = System.Drawing.Color.Black
        Me.BtnSave4.Location = New System.Drawing.Point(124, 272)
        Me.BtnSave4.Name = "BtnSave4"
        Me.BtnSave4.Size = New System.Drawing.Size(54, 21)
        Me.BtnSave4.TabIndex = 28
        Me.BtnSave4.Text = "저장"
        '
        'Panel10
        '
        Me.Panel10.AutoScroll = True
        Me.Panel10.BackColor = System.Drawing.Color.White
        Me.Panel10.Controls.Add(Me.Panel39)
        Me.Panel10.Controls.Add(Me.Panel40)
        Me.Panel10.Location = New System.Drawing.Point(2, 26)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(237, 242)
        '
        'Panel39
        '
        Me.Panel39.BackColor = System.Drawing.Color.White
        Me.Panel39.Controls.Add(Me.Label42)
        Me.Panel39.Location = New System.Drawing.Point(15, 4)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(34, 21)
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.White
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(2, 3)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(35, 15)
        Me.Label42.Text = "기타"
        '
        'Panel40
        '
        Me.Panel40.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel40.Controls.Add(Me.Panel41)
        Me.Panel40.Location = New System.Drawing.Point(3, 12)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(216, 66)
        '
        'Panel41
        '
        Me.Panel41.BackColor = System.Drawing.Color.White
        Me.Panel41.Controls.Add(Me.ChkKeyNum)
        Me.Panel41.Controls.Add(Me.ChkKeyBoard)
        Me.Panel41.Location = New System.Drawing.Point(3, 3)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(210, 60)
        '
        'ChkKeyNum
        '
        Me.ChkKeyNum.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.ChkKeyNum.Location = New System.Drawing.Point(9, 35)
        Me.ChkKeyNum.Name = "ChkKeyNum"
        Me.ChkKeyNum.Size = New System.Drawing.Size(183, 20)
        Me.ChkKeyNum.TabIndex = 27
        Me.ChkKeyNum.Text = "숫자판 사용"
        '
        'ChkKeyBoard
        '
        Me.ChkKeyBoard.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.ChkKeyBoard.Location = New System.Drawing.Point(9, 13)
        Me.ChkKeyBoard.Name = "ChkKeyBoard"
        Me.ChkKeyBoard.Size = New System.Drawing.Size(183, 20)
        Me.ChkKeyBoard.TabIndex = 26
        Me.ChkKeyBoard.Text = "화면 키보드 자동 활성화"
        '
        'btnClose4
        '
        Me.btnClose4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnClose4.ForeColor = System.Drawing.Color.Black
        Me.btnClose4.Location = New System.Drawing.Point(181, 272)
        Me.btnClose4.Name = "btnClose4"
        Me.btnClose4.Size = New System.Drawing.Size(54, 21)
        Me.btnClose4.TabIndex = 3
        Me.btnClose4.Text = "닫기"
        '
        'pnlPrint
        '
        Me.pnlPrint.BackColor = System.Drawing.Color.White
        Me.pnlPrint.Controls.Add(Me.BtnTelKind)
        Me.pnlPrint.Controls.Add(Me.BtnPortiTest)
        Me.pnlPrint.Controls.Add(Me.BtnSave)
        Me.pnlPrint.Controls.Add(Me.Panel26)
        Me.pnlPrint.Controls.Add(Me.btnClose)
        Me.pnlPrint.Location = New System.Drawing.Point(278, 1)
        Me.pnlPrint.Name = "pnlPrint"
        Me.pnlPrint.Size = New System.Drawing.Size(240, 311)
        Me.pnlPrint.Visible = False
        '
        'BtnTelKind
        '
        Me.BtnTelKind.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnTelKind.ForeColor = System.Drawing.Color.Black
        Me.BtnTelKind.Location = New System.Drawing.Point(10, 271)
        Me.BtnTelKind.Name = "BtnTelKind"
        Me.BtnTelKind.Size = New System.Drawing.Size(54, 21)
        Me.BtnTelKind.TabIndex = 8
        Me.BtnTelKind.Text = "KIND"
        Me.BtnTelKind.Visible = False
        '
        'BtnPortiTest
        '
        Me.BtnPortiTest.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnPortiTest.ForeColor = System.Drawing.Color.Black
        Me.BtnPortiTest.Location = New System.Drawing.Point(67, 271)
        Me.BtnPortiTest.Name = "BtnPortiTest"
        Me.BtnPortiTest.Size = New System.Drawing.Size(54, 21)
        Me.BtnPortiTest.TabIndex = 5
        Me.BtnPortiTest.Text = "TEST"
        Me.BtnPortiTest.Visible = False
        '
        'BtnSave
        '
        Me.BtnSave.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnSave.ForeColor = System.Drawing.Color.Black
        Me.BtnSave.Location = New System.Drawing.Point(124, 271)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(54, 21)
        Me.BtnSave.TabIndex = 2
        Me.BtnSave.Text = "저장"
        '
        'Panel26
        '
        Me.Panel26.AutoScroll = True
        Me.Panel26.BackColor = System.Drawing.Color.White
        Me.Panel26.Controls.Add(Me.Panel42)
        Me.Panel26.Controls.Add(Me.Panel43)
        Me.Panel26.Controls.Add(Me.Label18)
        Me.Panel26.Controls.Add(Me.Panel27)
        Me.Panel26.Controls.Add(Me.Panel28)
        Me.Panel26.Controls.Add(Me.Panel33)
        Me.Panel26.Controls.Add(Me.Panel34)
        Me.Panel26.Location = New System.Drawing.Point(2, 26)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(237, 240)
        '
        'Panel42
        '
        Me.Panel42.BackColor = System.Drawing.Color.White
        Me.Panel42.Controls.Add(Me.Label37)
        Me.Panel42.Location = New System.Drawing.Point(15, 603)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(83, 21)
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(3, 3)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(78, 15)
        Me.Label37.Text = "영수증 양식"
        '
        'Panel43
        '
        Me.Panel43.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel43.Controls.Add(Me.Panel44)
        Me.Panel43.Location = New System.Drawing.Point(3, 611)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(216, 382)
        '
        'Panel44
        '
        Me.Panel44.BackColor = System.Drawing.Color.White
        Me.Panel44.Controls.Add(Me.ChkAT970Prt_Sale4)
        Me.Panel44.Controls.Add(Me.ChkAT970Prt_Time)
        Me.Panel44.Controls.Add(Me.ChkAT970Prt_Sign)
        Me.Panel44.Controls.Add(Me.ChkAT970Prt_Memo)
        Me.Panel44.Controls.Add(Me.ChkAT970Prt_Bank)
        Me.Panel44.Controls.Add(Me.ChkAT970Prt_Nmisu)
        Me.Panel44.Controls.Add(Me.ChkAT970Prt_Omisu)
        Me.Panel44.Controls.Add(Me.ChkAT970Prt_Remo)
        Me.Panel44.Controls.Add(Me.ChkAT970Prt_Total)
        Me.Panel44.Controls.Add(Me.ChkAT970Prt_BuyT2)
        Me.Panel44.Controls.Add(Me.ChkAT970Prt_BuyT1)
        Me.Panel44.Controls.Add(Me.ChkAT970Prt_Sale3)
        Me.Panel44.Controls.Add(Me.ChkAT970Prt_Sale2)
        Me.Panel44.Controls.Add(Me.ChkAT970Prt_Sale1)
        Me.Panel44.Controls.Add(Me.ChkAT970Prt_Recive)
        Me.Panel44.Controls.Add(Me.ChkAT970Prt_Give)
        Me.Panel44.Controls.Add(Me.ChkAT970Prt_Title)
        Me.Panel44.Location = New System.Drawing.Point(3, 3)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(210, 376)
        '
        'ChkAT970Prt_Sale4
        '
        Me.ChkAT970Prt_Sale4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.ChkAT970Prt_Sale4.Location = New System.Drawing.Point(5, 163)
        Me.ChkAT970Prt_Sale4.Name = "ChkAT970Prt_Sale4"
        Me.ChkAT970Prt_Sale4.Size = New System.Drawing.Size(210, 20)
        Me.ChkAT970Prt_Sale4.TabIndex = 16
        Me.ChkAT970Prt_Sale4.Text = "판매 4 라인"
        '
        'ChkAT970Prt_Time
        '
        Me.ChkAT970Prt_Time.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.ChkAT970Prt_Time.Location = New System.Drawing.Point(5, 38)
        Me.ChkAT970Prt_Time.Name = "ChkAT970Prt_Time"
        Me.ChkAT970Prt_Time.Size = New System.Drawing.Size(189, 20)
        Me.ChkAT970Prt_Time.TabIndex = 15
        Me.ChkAT970Prt_Time.Text = "발행일시"
        '
        'ChkAT970Prt_Sign
        '
        Me.ChkAT970Prt_Sign.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.ChkAT970Prt_Sign.Location = New System.Drawing.Point(5, 351)
        Me.ChkAT970Prt_Sign.Name = "ChkAT970Prt_Sign"
        Me.ChkAT970Prt_Sign.Size = New System.Drawing.Size(189, 20)
        Me.ChkAT970Prt_Sign.TabIndex = 14
        Me.ChkAT970Prt_Sign.Text = "서명"
        '
        'ChkAT970Prt_Memo
        '
        Me.ChkAT970Prt_Memo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.ChkAT970Prt_Memo.Location = New System.Drawing.Point(5, 330)
        Me.ChkAT970Prt_Memo.Name = "ChkAT970Prt_Memo"
        Me.ChkAT970Prt_Memo.Size = New System.Drawing.Size(189, 20)
        Me.ChkAT970Prt_Memo.TabIndex = 13
        Me.ChkAT970Prt_Memo.Text = "메모"
        '
        'ChkAT970Prt_Bank
        '
        Me.ChkAT970Prt_Bank.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.ChkAT970Prt_Bank.Location = New System.Drawing.Point(5, 309)
        Me.ChkAT970Prt_Bank.Name = "ChkAT970Prt_Bank"
        Me.ChkAT970Prt_Bank.Size = New System.Drawing.Size(189, 20)
        Me.ChkAT970Prt_Bank.TabIndex = 12
        Me.ChkAT970Prt_Bank.Text = "계좌번호"
        '
        'ChkAT970Prt_Nmisu
        '
        Me.ChkAT970Prt_Nmisu.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.ChkAT970Prt_Nmisu.Location = New System.Drawing.Point(5, 288)
        Me.ChkAT970Prt_Nmisu.Name = "ChkAT970Prt_Nmisu"
        Me.ChkAT970Prt_Nmisu.Size = New System.Drawing.Size(189, 20)
        Me.ChkAT970Prt_Nmisu.TabIndex = 11
        Me.ChkAT970Prt_Nmisu.Text = "현 미수액"
        '
        'ChkAT970Prt_Omisu
        '
        Me.ChkAT970Prt_Omisu.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.ChkAT970Prt_Omisu.Location = New System.Drawing.Point(5, 267)
        Me.ChkAT970Prt_Omisu.Name = "ChkAT970Prt_Omisu"
        Me.ChkAT970Prt_Omisu.Size = New System.Drawing.Size(189, 20)
        Me.ChkAT970Prt_Omisu.TabIndex = 10
        Me.ChkAT970Prt_Omisu.Text = "전 미수액"
        '
        'ChkAT970Prt_Remo
        '
        Me.ChkAT970Prt_Remo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.ChkAT970Prt_Remo.Location = New System.Drawing.Point(5, 246)
        Me.ChkAT970Prt_Remo.Name = "ChkAT970Prt_Remo"
        Me.ChkAT970Prt_Remo.Size = New System.Drawing.Size(189, 20)
        Me.ChkAT970Prt_Remo.TabIndex = 9
        Me.ChkAT970Prt_Remo.Text = "당일입금액"
        '
        'ChkAT970Prt_Total
        '
        Me.ChkAT970Prt_Total.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.ChkAT970Prt_Total.Location = New System.Drawing.Point(5, 225)
        Me.ChkAT970Prt_Total.Name = "ChkAT970Prt_Total"
        Me.ChkAT970Prt_Total.Size = New System.Drawing.Size(189, 20)
        Me.ChkAT970Prt_Total.TabIndex = 8
        Me.ChkAT970Prt_Total.Text = "합계"
        '
        'ChkAT970Prt_BuyT2
        '
        Me.ChkAT970Prt_BuyT2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.ChkAT970Prt_BuyT2.Location = New System.Drawing.Point(5, 204)
        Me.ChkAT970Prt_BuyT2.Name = "ChkAT970Prt_BuyT2"
        Me.ChkAT970Prt_BuyT2.Size = New System.Drawing.Size(189, 20)
        Me.ChkAT970Prt_BuyT2.TabIndex = 7
        Me.ChkAT970Prt_BuyT2.Text = "반품매출액"
        '
        'ChkAT970Prt_BuyT1
        '
        Me.ChkAT970Prt_BuyT1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.ChkAT970Prt_BuyT1.Location = New System.Drawing.Point(5, 183)
        Me.ChkAT970Prt_BuyT1.Name = "ChkAT970Prt_BuyT1"
        Me.ChkAT970Prt_BuyT1.Size = New System.Drawing.Size(189, 20)
        Me.ChkAT970Prt_BuyT1.TabIndex = 6
        Me.ChkAT970Prt_BuyT1.Text = "정상매출액"
        '
        'ChkAT970Prt_Sale3
        '
        Me.ChkAT970Prt_Sale3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.ChkAT970Prt_Sale3.Location = New System.Drawing.Point(5, 143)
        Me.ChkAT970Prt_Sale3.Name = "ChkAT970Prt_Sale3"
        Me.ChkAT970Prt_Sale3.Size = New System.Drawing.Size(196, 20)
        Me.ChkAT970Prt_Sale3.TabIndex = 5
        Me.ChkAT970Prt_Sale3.Text = "판매 3 라인"
        '
        'ChkAT970Prt_Sale2
        '
        Me.ChkAT970Prt_Sale2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.ChkAT970Prt_Sale2.Location = New System.Drawing.Point(5, 122)
        Me.ChkAT970Prt_Sale2.Name = "ChkAT970Prt_Sale2"
        Me.ChkAT970Prt_Sale2.Size = New System.Drawing.Size(189, 20)
        Me.ChkAT970Prt_Sale2.TabIndex = 4
        Me.ChkAT970Prt_Sale2.Text = "판매 2 라인"
        '
        'ChkAT970Prt_Sale1
        '
        Me.ChkAT970Prt_Sale1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.ChkAT970Prt_Sale1.Location = New System.Drawing.Point(5, 101)
        Me.ChkAT970Prt_Sale1.Name = "ChkAT970Prt_Sale1"
        Me.ChkAT970Prt_Sale1.Size = New System.Drawing.Size(189, 20)
        Me.ChkAT970Prt_Sale1.TabIndex = 3
        Me.ChkAT970Prt_Sale1.Text = "판매 1 라인"
        '
        'ChkAT970Prt_Recive
        '
        Me.ChkAT970Prt_Recive.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.ChkAT970Prt_Recive.Location = New System.Drawing.Point(5, 80)
        Me.ChkAT970Prt_Recive.Name = "ChkAT970Prt_Recive"
        Me.ChkAT970Prt_Recive.Size = New System.Drawing.Size(189, 20)
        Me.ChkAT970Prt_Recive.TabIndex = 2
        Me.ChkAT970Prt_Recive.Text = "공급받는자"
        '
        'ChkAT970Prt_Give
        '
        Me.ChkAT970Prt_Give.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.ChkAT970Prt_Give.Location = New System.Drawing.Point(5, 59)
        Me.ChkAT970Prt_Give.Name = "ChkAT970Prt_Give"
        Me.ChkAT970Prt_Give.Size = New System.Drawing.Size(189, 20)
        Me.ChkAT970Prt_Give.TabIndex = 1
        Me.ChkAT970Prt_Give.Text = "공급자"
        '
        'ChkAT970Prt_Title
        '
        Me.ChkAT970Prt_Title.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.ChkAT970Prt_Title.Location = New System.Drawing.Point(5, 17)
        Me.ChkAT970Prt_Title.Name = "ChkAT970Prt_Title"
        Me.ChkAT970Prt_Title.Size = New System.Drawing.Size(189, 20)
        Me.ChkAT970Prt_Title.TabIndex = 0
        Me.ChkAT970Prt_Title.Text = "영수증 제목"
        '
        'Label18
        '
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(5, 1074)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(211, 16)
        Me.Label18.Text = "www.velmetor.example"
        '
        'Panel27
        '
        Me.Panel27.BackColor = System.Drawing.Color.White
        Me.Panel27.Controls.Add(Me.Label16)
        Me.Panel27.Location = New System.Drawing.Point(15, 169)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(34, 21)
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(3, 3)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(35, 14)
        Me.Label16.Text = "기타"
        '
        'Panel28
        '
        Me.Panel28.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel28.Controls.Add(Me.Panel29)
        Me.Panel28.Location = New System.Drawing.Point(3, 177)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(216, 418)
        '
        'Panel29
        '
        Me.Panel29.BackColor = System.Drawing.Color.White
        Me.Panel29.Controls.Add(Me.ChkDivLine)
        Me.Panel29.Controls.Add(Me.CmbOffice)
        Me.Panel29.Controls.Add(Me.Label1)
        Me.Panel29.Controls.Add(Me.CmbPrintNum)
        Me.Panel29.Controls.Add(Me.Label33)
        Me.Panel29.Controls.Add(Me.CmbPrintBlank)
        Me.Panel29.Controls.Add(Me.Label32)
        Me.Panel29.Controls.Add(Me.CmbReceipt)
        Me.Panel29.Controls.Add(Me.chkBarcodeUse)
        Me.Panel29.Controls.Add(Me.txtAccnum)
        Me.Panel29.Controls.Add(Me.Label41)
        Me.Panel29.Controls.Add(Me.txtPrintTitle)
        Me.Panel29.Controls.Add(Me.Label30)
        Me.Panel29.Controls.Add(Me.Label29)
        Me.Panel29.Controls.Add(Me.TxtPrintMemo)
        Me.Panel29.Controls.Add(Me.Label28)
        Me.Panel29.Controls.Add(Me.chkDanga)
        Me.Panel29.Controls.Add(Me.chkQut)
        Me.Panel29.Controls.Add(Me.chkFont)
        Me.Panel29.Controls.Add(Me.chkPpreview)
        Me.Panel29.Controls.Add(Me.Label2)
        Me.Panel29.Location = New System.Drawing.Point(3, 3)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(210, 412)
        '
        'ChkDivLine
        '
        Me.ChkDivLine.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.ChkDivLine.Location = New System.Drawing.Point(7, 113)
        Me.ChkDivLine.Name = "ChkDivLine"
        Me.ChkDivLine.Size = New System.Drawing.Size(197, 20)
        Me.ChkDivLine.TabIndex = 94
        Me.ChkDivLine.Text = "판매 내역 구분 선 출력"
        '
        'CmbOffice
        '
        Me.CmbOffice.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.CmbOffice.Location = New System.Drawing.Point(88, 186)
        Me.CmbOffice.Name = "CmbOffice"
        Me.CmbOffice.Size = New System.Drawing.Size(117, 21)
        Me.CmbOffice.TabIndex = 85
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(9, 189)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 15)
        Me.Label1.Text = "공급자 선택 :"
        '
        'CmbPrintNum
        '
        Me.CmbPrintNum.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.CmbPrintNum.Location = New System.Drawing.Point(57, 137)
        Me.CmbPrintNum.Name = "CmbPrintNum"
        Me.CmbPrintNum.Size = New System.Drawing.Size(55, 21)
        Me.CmbPrintNum.TabIndex = 75
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Label33.Location = New System.Drawing.Point(9, 141)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(191, 16)
        Me.Label33.Text = "영수증                   장 인쇄"
        '
        'CmbPrintBlank
        '
        Me.CmbPrintBlank.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.CmbPrintBlank.Location = New System.Drawing.Point(118, 161)
        Me.CmbPrintBlank.Name = "CmbPrintBlank"
        Me.CmbPrintBlank.Size = New System.Drawing.Size(55, 21)
        Me.CmbPrintBlank.TabIndex = 68
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Label32.Location = New System.Drawing.Point(9, 164)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(116, 14)
        Me.Label32.Text = "영수증 하단 여백 :"
        '
        'CmbReceipt
        '
        Me.CmbReceipt.Items.Add("영 수 증")
        Me.CmbReceipt.Items.Add("거래명세서")
        Me.CmbReceipt.Items.Add("납 품 서")
        Me.CmbReceipt.Items.Add("입 금 표")
        Me.CmbReceipt.Location = New System.Drawing.Point(72, 342)
        Me.CmbReceipt.Name = "CmbReceipt"
        Me.CmbReceipt.Size = New System.Drawing.Size(132, 23)
        Me.CmbReceipt.TabIndex = 61
        '
        'chkBarcodeUse
        '
        Me.chkBarcodeUse.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.chkBarcodeUse.Location = New System.Drawing.Point(7, 92)
        Me.chkBarcodeUse.Name = "chkBarcodeUse"
        Me.chkBarcodeUse.Size = New System.Drawing.Size(211, 20)
        Me.chkBarcodeUse.TabIndex = 51
        Me.chkBarcodeUse.Text = "영수증 양식에 바코드 표시 안함"
        '
        'txtAccnum
        '
        Me.txtAccnum.Location = New System.Drawing.Point(10, 383)
        Me.txtAccnum.Name = "txtAccnum"
        Me.txtAccnum.Size = New System.Drawing.Size(194, 23)
        Me.txtAccnum.TabIndex = 46
        '
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label41.ForeColor = System.Drawing.Color.Blue
        Me.Label41.Location = New System.Drawing.Point(11, 367)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(191, 14)
        Me.Label41.Text = "◎ 계좌번호"
        '
        'txtPrintTitle
        '
        Me.txtPrintTitle.Location = New System.Drawing.Point(10, 316)
        Me.txtPrintTitle.MaxLength = 40
        Me.txtPrintTitle.Name = "txtPrintTitle"
        Me.txtPrintTitle.Size = New System.Drawing.Size(194, 23)
        Me.txtPrintTitle.TabIndex = 42
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label30.ForeColor = System.Drawing.Color.Blue
        Me.Label30.Location = New System.Drawing.Point(11, 300)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(191, 14)
        Me.Label30.Text = "◎ 영수증 제목 설정"
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label29.ForeColor = System.Drawing.Color.Red
        Me.Label29.Location = New System.Drawing.Point(10, 280)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(193, 16)
        Me.Label29.Text = "(한글,영문 띄어쓰기 포함 30자)"
        '
        'TxtPrintMemo
        '
        Me.TxtPrintMemo.Location = New System.Drawing.Point(10, 229)
        Me.TxtPrintMemo.MaxLength = 35
        Me.TxtPrintMemo.Multiline = True
        Me.TxtPrintMemo.Name = "TxtPrintMemo"
        Me.TxtPrintMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtPrintMemo.Size = New System.Drawing.Size(194, 47)
        Me.TxtPrintMemo.TabIndex = 38
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label28.ForeColor = System.Drawing.Color.Blue
        Me.Label28.Location = New System.Drawing.Point(10, 212)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(196, 16)
        Me.Label28.Text = "◎ 영수증 하단 메모 추가 작성"
        '
        'chkDanga
        '
        Me.chkDanga.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.chkDanga.Location = New System.Drawing.Point(7, 72)
        Me.chkDanga.Name = "chkDanga"
        Me.chkDanga.Size = New System.Drawing.Size(211, 20)
        Me.chkDanga.TabIndex = 35
        Me.chkDanga.Text = "영수증 양식에 단가 표시 안함"
        '
        'chkQut
        '
        Me.chkQut.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.chkQut.Location = New System.Drawing.Point(7, 52)
        Me.chkQut.Name = "chkQut"
        Me.chkQut.Size = New System.Drawing.Size(209, 20)
        Me.chkQut.TabIndex = 34
        Me.chkQut.Text = "영수증 양식에 수량 표시 안함"
        '
        'chkFont
        '
        Me.chkFont.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.chkFont.Location = New System.Drawing.Point(7, 32)
        Me.chkFont.Name = "chkFont"
        Me.chkFont.Size = New System.Drawing.Size(163, 19)
        Me.chkFont.TabIndex = 33
        Me.chkFont.Text = "폰트 진하게 출력"
        '
        'chkPpreview
        '
        Me.chkPpreview.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.chkPpreview.Location = New System.Drawing.Point(7, 12)
        Me.chkPpreview.Name = "chkPpreview"
        Me.chkPpreview.Size = New System.Drawing.Size(164, 20)
        Me.chkPpreview.TabIndex = 32
        Me.chkPpreview.Text = "영수증 미리보기 사용"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(10, 345)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 18)
        Me.Label2.Text = "자동변경:"
        '
        'Panel33
        '
        Me.Panel33.BackColor = System.Drawing.Color.White
        Me.Panel33.Controls.Add(Me.Label43)
        Me.Panel33.Location = New System.Drawing.Point(15, 4)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(89, 21)
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label43.Location = New System.Drawing.Point(7, 3)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(79, 14)
        Me.Label43.Text = "영수증 양식"
        '
        'Panel34
        '
        Me.Panel34.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel34.Controls.Add(Me.Panel35)
        Me.Panel34.Location = New System.Drawing.Point(3, 12)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(216, 151)
        '
        'Panel35
        '
        Me.Panel35.BackColor = System.Drawing.Color.White
        Me.Panel35.Controls.Add(Me.CmbPda)
        Me.Panel35.Controls.Add(Me.Label36)
        Me.Panel35.Controls.Add(Me.m_cboCtrlSetPrinter)
        Me.Panel35.Controls.Add(Me.m_cboCtrlProtocol)
        Me.Panel35.Controls.Add(Me.m_cboCtrlBaud)
        Me.Panel35.Controls.Add(Me.m_cboCtrlSetPort)
        Me.Panel35.Controls.Add(Me.Label11)
        Me.Panel35.Controls.Add(Me.Label8)
        Me.Panel35.Controls.Add(Me.Label9)
        Me.Panel35.Controls.Add(Me.Label10)
        Me.Panel35.Location = New System.Drawing.Point(3, 3)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(210, 145)
        '
        'CmbPda
        '
        Me.CmbPda.Location = New System.Drawing.Point(55, 19)
        Me.CmbPda.Name = "CmbPda"
        Me.CmbPda.Size = New System.Drawing.Size(153, 23)
        Me.CmbPda.TabIndex = 24
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Label36.Location = New System.Drawing.Point(28, 22)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(32, 20)
        Me.Label36.Text = "PDA:"
        '
        'm_cboCtrlSetPrinter
        '
        Me.m_cboCtrlSetPrinter.Location = New System.Drawing.Point(55, 43)
        Me.m_cboCtrlSetPrinter.Name = "m_cboCtrlSetPrinter"
        Me.m_cboCtrlSetPrinter.Size = New System.Drawing.Size(153, 23)
        Me.m_cboCtrlSetPrinter.TabIndex = 19
        '
        'm_cboCtrlProtocol
        '
        Me.m_cboCtrlProtocol.Location = New System.Drawing.Point(55, 115)
        Me.m_cboCtrlProtocol.Name = "m_cboCtrlProtocol"
        Me.m_cboCtrlProtocol.Size = New System.Drawing.Size(153, 23)
        Me.m_cboCtrlProtocol.TabIndex = 16
        '
        'm_cboCtrlBaud
        '
        Me.m_cboCtrlBaud.Location = New System.Drawing.Point(55, 91)
        Me.m_cboCtrlBaud.Name = "m_cboCtrlBaud"
        Me.m_cboCtrlBaud.Size = New System.Drawing.Size(153, 23)
        Me.m_cboCtrlBaud.TabIndex = 17
        '
        'm_cboCtrlSetPort
        '
        Me.m_cboCtrlSetPort.Location = New System.Drawing.Point(55, 67)
        Me.m_cboCtrlSetPort.Name = "m_cboCtrlSetPort"
        Me.m_cboCtrlSetPort.Size = New System.Drawing.Size(153, 23)
        Me.m_cboCtrlSetPort.TabIndex = 18
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Label11.Location = New System.Drawing.Point(26, 46)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(36, 20)
        Me.Label11.Text = "양식:"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Label8.Location = New System.Drawing.Point(1, 117)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 20)
        Me.Label8.Text = "프로토콜: "
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Label9.Location = New System.Drawing.Point(1, 94)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 20)
        Me.Label9.Text = "전송속도:"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Label10.Location = New System.Drawing.Point(1, 71)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(67, 20)
        Me.Label10.Text = "전송포트:"
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Location = New System.Drawing.Point(181, 271)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(54, 21)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "닫기"
        '
        'DGOptions
        '
        Me.DGOptions.BackgroundColor = System.Drawing.Color.White
        Me.DGOptions.Location = New System.Drawing.Point(772, 3)
        Me.DGOptions.Name = "DGOptions"
        Me.DGOptions.Size = New System.Drawing.Size(228, 161)
        Me.DGOptions.TabIndex = 19
        Me.DGOptions.Visible = False
        '
        'PnlSave
        '
        Me.PnlSave.BackColor = System.Drawing.Color.White
        Me.PnlSave.Controls.Add(Me.PicSave)
        Me.PnlSave.Location = New System.Drawing.Point(778, 188)
        Me.PnlSave.Name = "PnlSave"
        Me.PnlSave.Size = New System.Drawing.Size(150, 42)
        Me.PnlSave.Visible = False
        '
        'PicSave
        '
        Me.PicSave.Image = CType(resources.GetObject("PicSave.Image"), System.Drawing.Image)
        Me.PicSave.Location = New System.Drawing.Point(0, 0)
        Me.PicSave.Name = "PicSave"
        Me.PicSave.Size = New System.Drawing.Size(150, 42)
        Me.PicSave.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'PnlOption
        '
        Me.PnlOption.BackColor = System.Drawing.Color.White
        Me.PnlOption.Controls.Add(Me.PictureBox2)
        Me.PnlOption.Controls.Add(Me.BtnOptCard)
        Me.PnlOption.Controls.Add(Me.BtnCloseOpt)
        Me.PnlOption.Controls.Add(Me.BtnDataBase)
        Me.PnlOption.Controls.Add(Me.btnEtcOpt)
        Me.PnlOption.Controls.Add(Me.btnPritenOpt)
        Me.PnlOption.Controls.Add(Me.btnBuySellOpt)
        Me.PnlOption.Location = New System.Drawing.Point(0, 0)
        Me.PnlOption.Name = "PnlOption"
        Me.PnlOption.Size = New System.Drawing.Size(240, 311)
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(3, 28)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(232, 39)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'BtnOptCard
        '
        Me.BtnOptCard.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnOptCard.ForeColor = System.Drawing.Color.Black
        Me.BtnOptCard.Location = New System.Drawing.Point(3, 192)
        Me.BtnOptCard.Name = "BtnOptCard"
        Me.BtnOptCard.Size = New System.Drawing.Size(232, 39)
        Me.BtnOptCard.TabIndex = 17
        Me.BtnOptCard.Text = "신용카드결제 옵션"
        '
        'BtnCloseOpt
        '
        Me.BtnCloseOpt.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnCloseOpt.ForeColor = System.Drawing.Color.Black
        Me.BtnCloseOpt.Location = New System.Drawing.Point(181, 272)
        Me.BtnCloseOpt.Name = "BtnCloseOpt"
        Me.BtnCloseOpt.Size = New System.Drawing.Size(54, 21)
        Me.BtnCloseOpt.TabIndex = 15
        Me.BtnCloseOpt.Text = "닫기"
        '
        'BtnDataBase
        '
        Me.BtnDataBase.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnDataBase.ForeColor = System.Drawing.Color.Black
        Me.BtnDataBase.Location = New System.Drawing.Point(3, 234)
        Me.BtnDataBase.Name = "BtnDataBase"
        Me.BtnDataBase.Size = New System.Drawing.Size(232, 36)
        Me.BtnDataBase.TabIndex = 14
        Me.BtnDataBase.Text = "데이터베이스"
        Me.BtnDataBase.Visible = False
        '
        'btnEtcOpt
        '
        Me.btnEtcOpt.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnEtcOpt.ForeColor = System.Drawing.Color.Black
        Me.btnEtcOpt.Location = New System.Drawing.Point(3, 151)
        Me.btnEtcOpt.Name = "btnEtcOpt"
        Me.btnEtcOpt.Size = New System.Drawing.Size(232, 39)
        Me.btnEtcOpt.TabIndex = 13
        Me.btnEtcOpt.Text = "기타 옵션"
        '
        'btnPritenOpt
        '
        Me.btnPritenOpt.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnPritenOpt.ForeColor = System.Drawing.Color.Black
        Me.btnPritenOpt.Location = New System.Drawing.Point(3, 69)
        Me.btnPritenOpt.Name = "btnPritenOpt"
        Me.btnPritenOpt.Size = New System.Drawing.Size(232, 39)
        Me.btnPritenOpt.TabIndex = 10
        Me.btnPritenOpt.Text = "영수증 프린트 관련 옵션"
        '
        'btnBuySellOpt
        '
        Me.btnBuySellOpt.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnBuySellOpt.ForeColor = System.Drawing.Color.Black
        Me.btnBuySellOpt.Location = New System.Drawing.Point(3, 110)
        Me.btnBuySellOpt.Name = "btnBuySellOpt"
        Me.btnBuySellOpt.Size = New System.Drawing.Size(232, 39)
        Me.btnBuySellOpt.TabIndex = 12
        Me.btnBuySellOpt.Text = "매입/매출 관련 옵션"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1500
        '
        'PnlOptionCard
        '
        Me.PnlOptionCard.BackColor = System.Drawing.Color.White
        Me.PnlOptionCard.Controls.Add(Me.BtnOptSave)
        Me.PnlOptionCard.Controls.Add(Me.Panel3)
        Me.PnlOptionCard.Controls.Add(Me.BtnOptClose)
        Me.PnlOptionCard.Location = New System.Drawing.Point(772, 318)
        Me.PnlOptionCard.Name = "PnlOptionCard"
        Me.PnlOptionCard.Size = New System.Drawing.Size(240, 297)
        Me.PnlOptionCard.Visible = False
        '
        'BtnOptSave
        '
        Me.BtnOptSave.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnOptSave.ForeColor = System.Drawing.Color.Black
        Me.BtnOptSave.Location = New System.Drawing.Point(124, 272)
        Me.BtnOptSave.Name = "BtnOptSave"
        Me.BtnOptSave.Size = New System.Drawing.Size(54, 21)
        Me.BtnOptSave.TabIndex = 28
        Me.BtnOptSave.Text = "저장"
        '
        'Panel3
        '
        Me.Panel3.AutoScroll = True
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.Panel7)
        Me.Panel3.Controls.Add(Me.Panel8)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Controls.Add(Me.Panel5)
        Me.Panel3.Controls.Add(Me.Panel9)
        Me.Panel3.Controls.Add(Me.Panel13)
        Me.Panel3.Location = New System.Drawing.Point(2, 26)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(237, 242)
        '
        'Label19
        '
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(5, 438)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(211, 16)
        Me.Label19.Text = "www.velmetor.example"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.Controls.Add(Me.Label3)
        Me.Panel7.Location = New System.Drawing.Point(15, 139)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(67, 21)
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(2, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 15)
        Me.Label3.Text = "기타설정"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel8.Controls.Add(Me.Panel12)
        Me.Panel8.Location = New System.Drawing.Point(3, 147)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(216, 171)
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.White
        Me.Panel12.Controls.Add(Me.TxtCardMemo)
        Me.Panel12.Controls.Add(Me.Label21)
        Me.Panel12.Controls.Add(Me.Label4)
        Me.Panel12.Controls.Add(Me.Label6)
        Me.Panel12.Controls.Add(Me.CmbPrtNO)
        Me.Panel12.Controls.Add(Me.Label5)
        Me.Panel12.Controls.Add(Me.TxtDanNO)
        Me.Panel12.Controls.Add(Me.Label7)
        Me.Panel12.Location = New System.Drawing.Point(3, 3)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(210, 165)
        '
        'TxtCardMemo
        '
        Me.TxtCardMemo.Location = New System.Drawing.Point(7, 113)
        Me.TxtCardMemo.MaxLength = 35
        Me.TxtCardMemo.Multiline = True
        Me.TxtCardMemo.Name = "TxtCardMemo"
        Me.TxtCardMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtCardMemo.Size = New System.Drawing.Size(194, 47)
        Me.TxtCardMemo.TabIndex = 40
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.Location = New System.Drawing.Point(7, 96)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(196, 16)
        Me.Label21.Text = "◎ 영수증 하단 메모 추가 작성"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(4, 46)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(195, 20)
        Me.Label4.Text = "※ 단말기번호 대소문자 구분!!!"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(102, 72)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 16)
        Me.Label6.Text = "부 인쇄"
        '
        'CmbPrtNO
        '
        Me.CmbPrtNO.Location = New System.Drawing.Point(57, 68)
        Me.CmbPrtNO.Name = "CmbPrtNO"
        Me.CmbPrtNO.Size = New System.Drawing.Size(45, 23)
        Me.CmbPrtNO.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(5, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 16)
        Me.Label5.Text = "영수증"
        '
        'TxtDanNO
        '
        Me.TxtDanNO.Location = New System.Drawing.Point(91, 16)
        Me.TxtDanNO.MaxLength = 10
        Me.TxtDanNO.Name = "TxtDanNO"
        Me.TxtDanNO.Size = New System.Drawing.Size(110, 23)
        Me.TxtDanNO.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(4, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 20)
        Me.Label7.Text = "단말기번호:"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Location = New System.Drawing.Point(15, 72)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(67, 21)
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(2, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 15)
        Me.Label12.Text = "장치선택"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Location = New System.Drawing.Point(3, 80)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(216, 54)
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.Controls.Add(Me.CmbPrtKind)
        Me.Panel6.Location = New System.Drawing.Point(3, 3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(210, 48)
        '
        'CmbPrtKind
        '
        Me.CmbPrtKind.Location = New System.Drawing.Point(9, 15)
        Me.CmbPrtKind.Name = "CmbPrtKind"
        Me.CmbPrtKind.Size = New System.Drawing.Size(190, 23)
        Me.CmbPrtKind.TabIndex = 0
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.White
        Me.Panel9.Controls.Add(Me.Label13)
        Me.Panel9.Location = New System.Drawing.Point(15, 4)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(67, 21)
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(2, 3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 15)
        Me.Label13.Text = "결제방식"
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel13.Controls.Add(Me.Panel14)
        Me.Panel13.Location = New System.Drawing.Point(3, 12)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(216, 54)
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.White
        Me.Panel14.Controls.Add(Me.CmbCardKind)
        Me.Panel14.Location = New System.Drawing.Point(3, 3)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(210, 48)
        '
        'CmbCardKind
        '
        Me.CmbCardKind.Location = New System.Drawing.Point(9, 15)
        Me.CmbCardKind.Name = "CmbCardKind"
        Me.CmbCardKind.Size = New System.Drawing.Size(190, 23)
        Me.CmbCardKind.TabIndex = 0
        '
        'BtnOptClose
        '
        Me.BtnOptClose.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnOptClose.ForeColor = System.Drawing.Color.Black
        Me.BtnOptClose.Location = New System.Drawing.Point(181, 272)
        Me.BtnOptClose.Name = "BtnOptClose"
        Me.BtnOptClose.Size = New System.Drawing.Size(54, 21)
        Me.BtnOptClose.TabIndex = 3
        Me.BtnOptClose.Text = "닫기"
        '
        'ChkPclDC
        '
        Me.ChkPclDC.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.ChkPclDC.Location = New System.Drawing.Point(7, 185)
        Me.ChkPclDC.Name = "ChkPclDC"
        Me.ChkPclDC.Size = New System.Drawing.Size(195, 17)
        Me.ChkPclDC.TabIndex = 89
        Me.ChkPclDC.Text = "소분류별 할인 사용"
        '
        'FrmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1034, 641)
        Me.Controls.Add(Me.PnlOptionCard)
        Me.Controls.Add(Me.PnlSave)
        Me.Controls.Add(Me.pnlDataBase)
        Me.Controls.Add(Me.pnlTelKind)
        Me.Controls.Add(Me.pnlBuySell)
        Me.Controls.Add(Me.pnlEtcOpt)
        Me.Controls.Add(Me.pnlPrint)
        Me.Controls.Add(Me.DGOptions)
        Me.Controls.Add(Me.PnlOption)
        Me.MaximizeBox = False
        Me.Menu = Me.mainMenu1
        Me.MinimizeBox = False
        Me.Name = "FrmOptions"
        Me.Text = "환경설정"
        Me.pnlDataBase.ResumeLayout(False)
        Me.Panel86.ResumeLayout(False)
        Me.pnlTelKind.ResumeLayout(False)
        Me.Panel89.ResumeLayout(False)
        Me.Panel90.ResumeLayout(False)
        Me.Panel91.ResumeLayout(False)
        Me.Panel92.ResumeLayout(False)
        Me.pnlBuySell.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel36.ResumeLayout(False)
        Me.Panel37.ResumeLayout(False)
        Me.Panel38.ResumeLayout(False)
        Me.Panel32.ResumeLayout(False)
        Me.Panel30.ResumeLayout(False)
        Me.Panel31.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me.Panel24.ResumeLayout(False)
        Me.Panel25.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.pnlEtcOpt.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel39.ResumeLayout(False)
        Me.Panel40.ResumeLayout(False)
        Me.Panel41.ResumeLayout(False)
        Me.pnlPrint.ResumeLayout(False)
        Me.Panel26.ResumeLayout(False)
        Me.Panel42.ResumeLayout(False)
        Me.Panel43.ResumeLayout(False)
        Me.Panel44.ResumeLayout(False)
        Me.Panel27.ResumeLayout(False)
        Me.Panel28.ResumeLayout(False)
        Me.Panel29.ResumeLayout(False)
        Me.Panel33.ResumeLayout(False)
        Me.Panel34.ResumeLayout(False)
        Me.Panel35.ResumeLayout(False)
        Me.PnlSave.ResumeLayout(False)
        Me.PnlOption.ResumeLayout(False)
        Me.PnlOptionCard.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlDataBase As System.Windows.Forms.Panel
    Friend WithEvents BtnDataBaseExle As System.Windows.Forms.Button
    Friend WithEvents BtnDataQurry As System.Windows.Forms.Button
    Friend WithEvents CmbDataBase As System.Windows.Forms.ComboBox
    Friend WithEvents Panel86 As System.Windows.Forms.Panel
    Friend WithEvents DGDataBase As System.Windows.Forms.DataGrid
    Friend WithEvents BtnDataBase_Close As System.Windows.Forms.Button
    Friend WithEvents pnlTelKind As System.Windows.Forms.Panel
    Friend WithEvents BtnTelKind_Save As System.Windows.Forms.Button
    Friend WithEvents Panel89 As System.Windows.Forms.Panel
    Friend WithEvents TxtTelkind_Detail As System.Windows.Forms.TextBox
    Friend WithEvents Panel90 As System.Windows.Forms.Panel
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Panel91 As System.Windows.Forms.Panel
    Friend WithEvents Panel92 As System.Windows.Forms.Panel
    Friend WithEvents CmbTelKind As System.Windows.Forms.ComboBox
    Friend WithEvents BtnTelKind_Close As System.Windows.Forms.Button
    Friend WithEvents pnlBuySell As System.Windows.Forms.Panel
    Friend WithEvents BtnSave2 As System.Windows.Forms.Button
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents ChkQntUse As System.Windows.Forms.CheckBox
    Friend WithEvents cmbBasicNum As System.Windows.Forms.ComboBox
    Friend WithEvents ChkStockMsg As System.Windows.Forms.CheckBox
    Friend WithEvents ChkmeltyNO As System.Windows.Forms.CheckBox
    Friend WithEvents chkStartSave As System.Windows.Forms.CheckBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents chkCcode As System.Windows.Forms.CheckBox
    Friend WithEvents chkCname As System.Windows.Forms.CheckBox
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents PicHelp1 As System.Windows.Forms.PictureBox
    Friend WithEvents chkPcode As System.Windows.Forms.CheckBox
    Friend WithEvents chkProd As System.Windows.Forms.CheckBox
    Friend WithEvents chkBarcode As System.Windows.Forms.CheckBox
    Friend WithEvents btnClose2 As System.Windows.Forms.Button
    Friend WithEvents pnlEtcOpt As System.Windows.Forms.Panel
    Friend WithEvents BtnSave4 As System.Windows.Forms.Button
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel39 As System.Windows.Forms.Panel
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Panel40 As System.Windows.Forms.Panel
    Friend WithEvents Panel41 As System.Windows.Forms.Panel
    Friend WithEvents ChkKeyNum As System.Windows.Forms.CheckBox
    Friend WithEvents ChkKeyBoard As System.Windows.Forms.CheckBox
    Friend WithEvents btnClose4 As System.Windows.Forms.Button
    Friend WithEvents pnlPrint As System.Windows.Forms.Panel
    Friend WithEvents BtnTelKind As System.Windows.Forms.Button
    Friend WithEvents BtnPortiTest As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents chkBarcodeUse As System.Windows.Forms.CheckBox
    Friend WithEvents txtAccnum As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtPrintTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TxtPrintMemo As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents chkDanga As System.Windows.Forms.CheckBox
    Friend WithEvents chkQut As System.Windows.Forms.CheckBox
    Friend WithEvents chkFont As System.Windows.Forms.CheckBox
    Friend WithEvents chkPpreview As System.Windows.Forms.CheckBox
    Friend WithEvents Panel33 As System.Windows.Forms.Panel
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Panel34 As System.Windows.Forms.Panel
    Friend WithEvents Panel35 As System.Windows.Forms.Panel
    Friend WithEvents m_cboCtrlSetPrinter As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents m_cboCtrlProtocol As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents m_cboCtrlBaud As System.Windows.Forms.ComboBox
    Friend WithEvents m_cboCtrlSetPort As System.Windows.Forms.ComboBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents DGOptions As System.Windows.Forms.DataGrid
    Friend WithEvents PnlSave As System.Windows.Forms.Panel
    Friend WithEvents PicSave As System.Windows.Forms.PictureBox
    Friend WithEvents PnlOption As System.Windows.Forms.Panel
    Friend WithEvents BtnDataBase As System.Windows.Forms.Button
    Friend WithEvents btnEtcOpt As System.Windows.Forms.Button
    Friend WithEvents btnPritenOpt As System.Windows.Forms.Button
    Friend WithEvents btnBuySellOpt As System.Windows.Forms.Button
    Friend WithEvents BtnCloseOpt As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents InputPanel1 As Microsoft.WindowsCE.Forms.InputPanel
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents ChkCusDC As System.Windows.Forms.CheckBox
    Friend WithEvents ChkMultyPro As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCusPro As System.Windows.Forms.CheckBox
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents ChkProdQuc As System.Windows.Forms.CheckBox
    Friend WithEvents CmbReceipt As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnOptCard As System.Windows.Forms.Button
    Friend WithEvents PnlOptionCard As System.Windows.Forms.Panel
    Friend WithEvents BtnOptSave As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CmbPrtNO As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtDanNO As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents CmbPrtKind As System.Windows.Forms.ComboBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents CmbCardKind As System.Windows.Forms.ComboBox
    Friend WithEvents BtnOptClose As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TxtCardMemo As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents CmbProLine As System.Windows.Forms.ComboBox
    Friend WithEvents CmbCustLine As System.Windows.Forms.ComboBox
    Friend WithEvents ChkBoxUse As System.Windows.Forms.CheckBox
    Friend WithEvents CmbPrintBlank As System.Windows.Forms.ComboBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents ChkPiceSave As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBoxSave As System.Windows.Forms.CheckBox
    Friend WithEvents CmbPrintNum As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents CmbDCKind As System.Windows.Forms.ComboBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Panel36 As System.Windows.Forms.Panel
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Panel37 As System.Windows.Forms.Panel
    Friend WithEvents Panel38 As System.Windows.Forms.Panel
    Friend WithEvents CmbStore As System.Windows.Forms.ComboBox
    Friend WithEvents ChkJego As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CmbOffice As System.Windows.Forms.ComboBox
    Friend WithEvents ChkSpePriceNow As System.Windows.Forms.CheckBox
    Friend WithEvents ChkNorm As System.Windows.Forms.CheckBox
    Friend WithEvents CmbPda As System.Windows.Forms.ComboBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Panel42 As System.Windows.Forms.Panel
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Panel43 As System.Windows.Forms.Panel
    Friend WithEvents Panel44 As System.Windows.Forms.Panel
    Friend WithEvents ChkAT970Prt_Sign As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAT970Prt_Memo As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAT970Prt_Bank As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAT970Prt_Nmisu As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAT970Prt_Omisu As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAT970Prt_Remo As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAT970Prt_Total As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAT970Prt_BuyT2 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAT970Prt_BuyT1 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAT970Prt_Sale3 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAT970Prt_Sale2 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAT970Prt_Sale1 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAT970Prt_Recive As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAT970Prt_Give As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAT970Prt_Title As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAT970Prt_Time As System.Windows.Forms.CheckBox
    Friend WithEvents CmbArrInput As System.Windows.Forms.ComboBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
End Class
