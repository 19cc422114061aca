<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBasic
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

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBasic))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem11 = New System.Windows.Forms.MenuItem()
        Me.MenuItem12 = New System.Windows.Forms.MenuItem()
        Me.MenuItem13 = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.MenuItem8 = New System.Windows.Forms.MenuItem()
        Me.MenuItem9 = New System.Windows.Forms.MenuItem()
        Me.MenuItem10 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.pnlBproduct = New System.Windows.Forms.Panel()
        Me.Panel38 = New System.Windows.Forms.Panel()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtBox = New System.Windows.Forms.TextBox()
        Me.TxtPice = New System.Windows.Forms.TextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtPackQnt = New System.Windows.Forms.TextBox()
        Me.DGStorage = New System.Windows.Forms.DataGrid()
        Me.txtBSprice = New System.Windows.Forms.TextBox()
        Me.txtBbprice = New System.Windows.Forms.TextBox()
        Me.txtBPnorm = New System.Windows.Forms.TextBox()
        Me.txtBPname = New System.Windows.Forms.TextBox()
        Me.btnBPclose = New System.Windows.Forms.Button()
        Me.pnlBCustomer = New System.Windows.Forms.Panel()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtDC = New System.Windows.Forms.TextBox()
        Me.txtOffCode = New System.Windows.Forms.TextBox()
        Me.BtnMisuDetail = New System.Windows.Forms.Button()
        Me.txtAddress2 = New System.Windows.Forms.TextBox()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.txtZip = New System.Windows.Forms.TextBox()
        Me.txtDep = New System.Windows.Forms.TextBox()
        Me.txtBnum = New System.Windows.Forms.TextBox()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.txtTel = New System.Windows.Forms.TextBox()
        Me.txtBname = New System.Windows.Forms.TextBox()
        Me.txtOffName = New System.Windows.Forms.TextBox()
        Me.btnBCclose = New System.Windows.Forms.Button()
        Me.PnlMain2 = New System.Windows.Forms.Panel()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.BtnDetail = New System.Windows.Forms.Button()
        Me.PnlDGBProduct = New System.Windows.Forms.Panel()
        Me.DGBProduct = New System.Windows.Forms.DataGrid()
        Me.PnlDGBCustomer = New System.Windows.Forms.Panel()
        Me.DGBCustomer = New System.Windows.Forms.DataGrid()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.BtnTxtClear1 = New System.Windows.Forms.Button()
        Me.txtBSearch = New System.Windows.Forms.TextBox()
        Me.cboGu = New System.Windows.Forms.ComboBox()
        Me.btnBSearch = New System.Windows.Forms.Button()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.InputPanel1 = New Microsoft.WindowsCE.Forms.InputPanel()
        Me.PnlSelect = New System.Windows.Forms.Panel()
        Me.PicSelect = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer()
        Me.pnlBproduct.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.pnlBCustomer.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.PnlMain2.SuspendLayout()
        Me.PnlDGBProduct.SuspendLayout()
        Me.PnlDGBCustomer.SuspendLayout()
        Me.pnlMain.SuspendLayout()
        Me.PnlSelect.SuspendLayout()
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
        Me.MenuItem1.MenuItems.Add(Me.MenuItem11)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem4)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem5)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem6)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem7)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem8)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem9)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem10)
        Me.MenuItem1.Text = "기초관리"
        '
        'MenuItem11
        '
        Me.MenuItem11.MenuItems.Add(Me.MenuItem12)
        Me.MenuItem11.MenuItems.Add(Me.MenuItem13)
        Me.MenuItem11.Text = "기초등록"
        '
        'MenuItem12
        '
        Me.MenuItem12.Text = "거래처등록"
        '
        'MenuItem13
        '
        Me.MenuItem13.Text = "상품등록"
        '
        'MenuItem4
        '
        Me.MenuItem4.Text = "등록관리"
        '
        'MenuItem5
        '
        Me.MenuItem5.Text = "처리내역"
        '
        'MenuItem6
        '
        Me.MenuItem6.Text = "-"
        '
        'MenuItem7
        '
        Me.MenuItem7.Text = "재고실사"
        '
        'MenuItem8
        '
        Me.MenuItem8.Text = "창고이동"
        '
        'MenuItem9
        '
        Me.MenuItem9.Text = "-"
        '
        'MenuItem10
        '
        Me.MenuItem10.Text = "현황출력"
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = "키보드"
        '
        'MenuItem3
        '
        Me.MenuItem3.Text = "닫기"
        '
        'pnlBproduct
        '
        Me.pnlBproduct.BackColor = System.Drawing.Color.White
        Me.pnlBproduct.Controls.Add(Me.Panel38)
        Me.pnlBproduct.Controls.Add(Me.btnBPclose)
        Me.pnlBproduct.Location = New System.Drawing.Point(492, 0)
        Me.pnlBproduct.Name = "pnlBproduct"
        Me.pnlBproduct.Size = New System.Drawing.Size(240, 309)
        Me.pnlBproduct.Visible = False
        '
        'Panel38
        '
        Me.Panel38.BackColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.Panel38.Controls.Add(Me.Panel16)
        Me.Panel38.Controls.Add(Me.Panel12)
        Me.Panel38.Controls.Add(Me.Panel10)
        Me.Panel38.Controls.Add(Me.Panel8)
        Me.Panel38.Controls.Add(Me.TxtBox)
        Me.Panel38.Controls.Add(Me.TxtPice)
        Me.Panel38.Controls.Add(Me.Panel6)
        Me.Panel38.Controls.Add(Me.Panel2)
        Me.Panel38.Controls.Add(Me.Panel13)
        Me.Panel38.Controls.Add(Me.TxtPackQnt)
        Me.Panel38.Controls.Add(Me.DGStorage)
        Me.Panel38.Controls.Add(Me.txtBSprice)
        Me.Panel38.Controls.Add(Me.txtBbprice)
        Me.Panel38.Controls.Add(Me.txtBPnorm)
        Me.Panel38.Controls.Add(Me.txtBPname)
        Me.Panel38.Location = New System.Drawing.Point(4, 29)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(232, 240)
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.Black
        Me.Panel16.Controls.Add(Me.Panel17)
        Me.Panel16.Location = New System.Drawing.Point(3, 141)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(68, 21)
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel17.Controls.Add(Me.Label8)
        Me.Panel17.Location = New System.Drawing.Point(1, 1)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(66, 19)
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(3, 2)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 14)
        Me.Label8.Text = "매출금액"
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.Black
        Me.Panel12.Controls.Add(Me.Panel15)
        Me.Panel12.Location = New System.Drawing.Point(3, 118)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(68, 21)
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel15.Controls.Add(Me.Label7)
        Me.Panel15.Location = New System.Drawing.Point(1, 1)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(66, 19)
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(3, 2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 14)
        Me.Label7.Text = "매입금액"
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Black
        Me.Panel10.Controls.Add(Me.Panel11)
        Me.Panel10.Location = New System.Drawing.Point(3, 95)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(68, 21)
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel11.Controls.Add(Me.Label6)
        Me.Panel11.Location = New System.Drawing.Point(1, 1)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(66, 19)
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(3, 2)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 14)
        Me.Label6.Text = "박스바코드"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Black
        Me.Panel8.Controls.Add(Me.Panel9)
        Me.Panel8.Location = New System.Drawing.Point(3, 72)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(68, 21)
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel9.Controls.Add(Me.Label4)
        Me.Panel9.Location = New System.Drawing.Point(1, 1)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(66, 19)
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(3, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 14)
        Me.Label4.Text = "낱개바코드"
        '
        'TxtBox
        '
        Me.TxtBox.BackColor = System.Drawing.Color.White
        Me.TxtBox.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.TxtBox.ForeColor = System.Drawing.Color.Black
        Me.TxtBox.Location = New System.Drawing.Point(73, 95)
        Me.TxtBox.Name = "TxtBox"
        Me.TxtBox.Size = New System.Drawing.Size(156, 21)
        Me.TxtBox.TabIndex = 32
        Me.TxtBox.Text = "7"
        '
        'TxtPice
        '
        Me.TxtPice.BackColor = System.Drawing.Color.White
        Me.TxtPice.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.TxtPice.ForeColor = System.Drawing.Color.Black
        Me.TxtPice.Location = New System.Drawing.Point(73, 72)
        Me.TxtPice.Name = "TxtPice"
        Me.TxtPice.Size = New System.Drawing.Size(156, 21)
        Me.TxtPice.TabIndex = 31
        Me.TxtPice.Text = "6"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Black
        Me.Panel6.Controls.Add(Me.Panel7)
        Me.Panel6.Location = New System.Drawing.Point(3, 49)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(68, 21)
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel7.Controls.Add(Me.Label3)
        Me.Panel7.Location = New System.Drawing.Point(1, 1)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(66, 19)
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(3, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 14)
        Me.Label3.Text = "내품수량"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Location = New System.Drawing.Point(3, 26)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(68, 21)
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Location = New System.Drawing.Point(1, 1)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(66, 19)
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(3, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 14)
        Me.Label2.Text = "규격"
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.Black
        Me.Panel13.Controls.Add(Me.Panel14)
        Me.Panel13.Location = New System.Drawing.Point(3, 3)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(68, 21)
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel14.Controls.Add(Me.Label5)
        Me.Panel14.Location = New System.Drawing.Point(1, 1)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(66, 19)
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(3, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 14)
        Me.Label5.Text = "상품명"
        '
        'TxtPackQnt
        '
        Me.TxtPackQnt.BackColor = System.Drawing.Color.White
        Me.TxtPackQnt.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.TxtPackQnt.ForeColor = System.Drawing.Color.Black
        Me.TxtPackQnt.Location = New System.Drawing.Point(73, 49)
        Me.TxtPackQnt.Multiline = True
        Me.TxtPackQnt.Name = "TxtPackQnt"
        Me.TxtPackQnt.Size = New System.Drawing.Size(156, 21)
        Me.TxtPackQnt.TabIndex = 20
        Me.TxtPackQnt.Text = "5"
        Me.TxtPackQnt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DGStorage
        '
        Me.DGStorage.BackgroundColor = System.Drawing.Color.White
        Me.DGStorage.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular)
        Me.DGStorage.Location = New System.Drawing.Point(3, 164)
        Me.DGStorage.Name = "DGStorage"
        Me.DGStorage.Size = New System.Drawing.Size(226, 73)
        Me.DGStorage.TabIndex = 14
        '
        'txtBSprice
        '
        Me.txtBSprice.BackColor = System.Drawing.Color.White
        Me.txtBSprice.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.txtBSprice.ForeColor = System.Drawing.Color.Black
        Me.txtBSprice.Location = New System.Drawing.Point(73, 141)
        Me.txtBSprice.Multiline = True
        Me.txtBSprice.Name = "txtBSprice"
        Me.txtBSprice.Size = New System.Drawing.Size(156, 21)
        Me.txtBSprice.TabIndex = 15
        Me.txtBSprice.Text = "4"
        Me.txtBSprice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBbprice
        '
        Me.txtBbprice.BackColor = System.Drawing.Color.White
        Me.txtBbprice.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.txtBbprice.ForeColor = System.Drawing.Color.Black
        Me.txtBbprice.Location = New System.Drawing.Point(73, 118)
        Me.txtBbprice.Multiline = True
        Me.txtBbprice.Name = "txtBbprice"
        Me.txtBbprice.Size = New System.Drawing.Size(156, 21)
        Me.txtBbprice.TabIndex = 16
        Me.txtBbprice.Text = "3"
        Me.txtBbprice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBPnorm
        '
        Me.txtBPnorm.BackColor = System.Drawing.Color.White
        Me.txtBPnorm.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.txtBPnorm.ForeColor = System.Drawing.Color.Black
        Me.txtBPnorm.Location = New System.Drawing.Point(73, 26)
        Me.txtBPnorm.Name = "txtBPnorm"
        Me.txtBPnorm.Size = New System.Drawing.Size(156, 21)
        Me.txtBPnorm.TabIndex = 17
        Me.txtBPnorm.Text = "2"
        '
        'txtBPname
        '
        Me.txtBPname.BackColor = System.Drawing.Color.White
        Me.txtBPname.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.txtBPname.ForeColor = System.Drawing.Color.Black
        Me.txtBPname.Location = New System.Drawing.Point(73, 3)
        Me.txtBPname.Name = "txtBPname"
        Me.txtBPname.Size = New System.Drawing.Size(156, 21)
        Me.txtBPname.TabIndex = 18
        Me.txtBPname.Text = "1"
        '
        'btnBPclose
        '
        Me.btnBPclose.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnBPclose.ForeColor = System.Drawing.Color.Black
        Me.btnBPclose.Location = New System.Drawing.Point(181, 272)
        Me.btnBPclose.Name = "btnBPclose"
        Me.btnBPclose.Size = New System.Drawing.Size(54, 21)
        Me.btnBPclose.TabIndex = 0
        Me.btnBPclose.Text = "닫기"
        '
        'pnlBCustomer
        '
        Me.pnlBCustomer.BackColor = System.Drawing.Color.White
        Me.pnlBCustomer.Controls.Add(Me.Panel27)
        Me.pnlBCustomer.Controls.Add(Me.Panel37)
        Me.pnlBCustomer.Controls.Add(Me.btnBCclose)
        Me.pnlBCustomer.Location = New System.Drawing.Point(248, 0)
        Me.pnlBCustomer.Name = "pnlBCustomer"
        Me.pnlBCustomer.Size = New System.Drawing.Size(240, 311)
        Me.pnlBCustomer.Visible = False
        '
        'Panel27
        '
        Me.Panel27.BackColor = System.Drawing.Color.Black
        Me.Panel27.Controls.Add(Me.Panel28)
        Me.Panel27.Location = New System.Drawing.Point(7, 147)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(68, 21)
        '
        'Panel28
        '
        Me.Panel28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel28.Controls.Add(Me.Label13)
        Me.Panel28.Location = New System.Drawing.Point(1, 1)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(66, 19)
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(3, 2)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(63, 14)
        Me.Label13.Text = "미수(불)금"
        '
        'Panel37
        '
        Me.Panel37.AutoScroll = True
        Me.Panel37.BackColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.Panel37.Controls.Add(Me.Panel33)
        Me.Panel37.Controls.Add(Me.Panel31)
        Me.Panel37.Controls.Add(Me.Panel29)
        Me.Panel37.Controls.Add(Me.Panel25)
        Me.Panel37.Controls.Add(Me.Panel23)
        Me.Panel37.Controls.Add(Me.Panel21)
        Me.Panel37.Controls.Add(Me.Panel19)
        Me.Panel37.Controls.Add(Me.Panel1)
        Me.Panel37.Controls.Add(Me.TxtDC)
        Me.Panel37.Controls.Add(Me.txtOffCode)
        Me.Panel37.Controls.Add(Me.BtnMisuDetail)
        Me.Panel37.Controls.Add(Me.txtAddress2)
        Me.Panel37.Controls.Add(Me.txtAddress)
        Me.Panel37.Controls.Add(Me.txtZip)
        Me.Panel37.Controls.Add(Me.txtDep)
        Me.Panel37.Controls.Add(Me.txtBnum)
        Me.Panel37.Controls.Add(Me.txtFax)
        Me.Panel37.Controls.Add(Me.txtTel)
        Me.Panel37.Controls.Add(Me.txtBname)
        Me.Panel37.Controls.Add(Me.txtOffName)
        Me.Panel37.Location = New System.Drawing.Point(4, 29)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(232, 234)
        '
        'Panel33
        '
        Me.Panel33.BackColor = System.Drawing.Color.Black
        Me.Panel33.Controls.Add(Me.Panel34)
        Me.Panel33.Location = New System.Drawing.Point(3, 210)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(68, 21)
        '
        'Panel34
        '
        Me.Panel34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel34.Controls.Add(Me.Label16)
        Me.Panel34.Location = New System.Drawing.Point(1, 1)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(66, 19)
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(3, 2)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(63, 14)
        Me.Label16.Text = "할인율"
        '
        'Panel31
        '
        Me.Panel31.BackColor = System.Drawing.Color.Black
        Me.Panel31.Controls.Add(Me.Panel32)
        Me.Panel31.Location = New System.Drawing.Point(3, 164)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(68, 21)
        '
        'Panel32
        '
        Me.Panel32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel32.Controls.Add(Me.Label15)
        Me.Panel32.Location = New System.Drawing.Point(1, 1)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(66, 19)
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(3, 2)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(63, 14)
        Me.Label15.Text = "주소"
        '
        'Panel29
        '
        Me.Panel29.BackColor = System.Drawing.Color.Black
        Me.Panel29.Controls.Add(Me.Panel30)
        Me.Panel29.Location = New System.Drawing.Point(3, 141)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(68, 21)
        '
        'Panel30
        '
        Me.Panel30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel30.Controls.Add(Me.Label14)
        Me.Panel30.Location = New System.Drawing.Point(1, 1)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(66, 19)
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(3, 2)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(63, 14)
        Me.Label14.Text = "우편번호"
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.Color.Black
        Me.Panel25.Controls.Add(Me.Panel26)
        Me.Panel25.Location = New System.Drawing.Point(3, 95)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(68, 21)
        '
        'Panel26
        '
        Me.Panel26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel26.Controls.Add(Me.Label12)
        Me.Panel26.Location = New System.Drawing.Point(1, 1)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(66, 19)
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(3, 2)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(63, 14)
        Me.Label12.Text = "사업자NO"
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.Black
        Me.Panel23.Controls.Add(Me.Panel24)
        Me.Panel23.Location = New System.Drawing.Point(3, 72)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(68, 21)
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel24.Controls.Add(Me.Label11)
        Me.Panel24.Location = New System.Drawing.Point(1, 1)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(66, 19)
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(3, 2)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(63, 14)
        Me.Label11.Text = "팩스번호"
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.Black
        Me.Panel21.Controls.Add(Me.Panel22)
        Me.Panel21.Location = New System.Drawing.Point(3, 49)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(68, 21)
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel22.Controls.Add(Me.Label10)
        Me.Panel22.Location = New System.Drawing.Point(1, 1)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(66, 19)
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(3, 2)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 14)
        Me.Label10.Text = "전화번호"
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.Black
        Me.Panel19.Controls.Add(Me.Panel20)
        Me.Panel19.Location = New System.Drawing.Point(3, 26)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(68, 21)
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel20.Controls.Add(Me.Label9)
        Me.Panel20.Location = New System.Drawing.Point(1, 1)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(66, 19)
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(3, 2)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(63, 14)
        Me.Label9.Text = "대표자명"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.Panel18)
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(68, 21)
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel18.Controls.Add(Me.Label1)
        Me.Panel18.Location = New System.Drawing.Point(1, 1)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(66, 19)
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(3, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 14)
        Me.Label1.Text = "상호명"
        '
        'TxtDC
        '
        Me.TxtDC.BackColor = System.Drawing.Color.White
        Me.TxtDC.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.TxtDC.ForeColor = System.Drawing.Color.Black
        Me.TxtDC.Location = New System.Drawing.Point(73, 210)
        Me.TxtDC.Multiline = True
        Me.TxtDC.Name = "TxtDC"
        Me.TxtDC.Size = New System.Drawing.Size(156, 21)
        Me.TxtDC.TabIndex = 73
        Me.TxtDC.Text = "10"
        Me.TxtDC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOffCode
        '
        Me.txtOffCode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.txtOffCode.Location = New System.Drawing.Point(201, 3)
        Me.txtOffCode.Name = "txtOffCode"
        Me.txtOffCode.Size = New System.Drawing.Size(27, 21)
        Me.txtOffCode.TabIndex = 63
        Me.txtOffCode.Visible = False
        '
        'BtnMisuDetail
        '
        Me.BtnMisuDetail.BackColor = System.Drawing.Color.SkyBlue
        Me.BtnMisuDetail.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.BtnMisuDetail.ForeColor = System.Drawing.Color.Black
        Me.BtnMisuDetail.Location = New System.Drawing.Point(199, 118)
        Me.BtnMisuDetail.Name = "BtnMisuDetail"
        Me.BtnMisuDetail.Size = New System.Drawing.Size(30, 21)
        Me.BtnMisuDetail.TabIndex = 54
        Me.BtnMisuDetail.Text = "상세"
        '
        'txtAddress2
        '
        Me.txtAddress2.BackColor = System.Drawing.Color.White
        Me.txtAddress2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.txtAddress2.ForeColor = System.Drawing.Color.Black
        Me.txtAddress2.Location = New System.Drawing.Point(3, 187)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(226, 21)
        Me.txtAddress2.TabIndex = 45
        Me.txtAddress2.Text = "9"
        '
        'txtAddress
        '
        Me.txtAddress.BackColor = System.Drawing.Color.White
        Me.txtAddress.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.txtAddress.ForeColor = System.Drawing.Color.Black
        Me.txtAddress.Location = New System.Drawing.Point(73, 164)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(156, 21)
        Me.txtAddress.TabIndex = 29
        Me.txtAddress.Text = "8"
        '
        'txtZip
        '
        Me.txtZip.BackColor = System.Drawing.Color.White
        Me.txtZip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.txtZip.ForeColor = System.Drawing.Color.Black
        Me.txtZip.Location = New System.Drawing.Point(73, 141)
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Size = New System.Drawing.Size(156, 21)
        Me.txtZip.TabIndex = 30
        Me.txtZip.Text = "7"
        '
        'txtDep
        '
        Me.txtDep.BackColor = System.Drawing.Color.White
        Me.txtDep.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.txtDep.ForeColor = System.Drawing.Color.Black
        Me.txtDep.Location = New System.Drawing.Point(73, 118)
        Me.txtDep.Multiline = True
        Me.txtDep.Name = "txtDep"
        Me.txtDep.Size = New System.Drawing.Size(125, 21)
        Me.txtDep.TabIndex = 31
        Me.txtDep.Text = "6"
        Me.txtDep.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBnum
        '
        Me.txtBnum.BackColor = System.Drawing.Color.White
        Me.txtBnum.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.txtBnum.ForeColor = System.Drawing.Color.Black
        Me.txtBnum.Location = New System.Drawing.Point(73, 95)
        Me.txtBnum.Name = "txtBnum"
        Me.txtBnum.Size = New System.Drawing.Size(156, 21)
        Me.txtBnum.TabIndex = 32
        Me.txtBnum.Text = "5"
        '
        'txtFax
        '
        Me.txtFax.BackColor = System.Drawing.Color.White
        Me.txtFax.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.txtFax.ForeColor = System.Drawing.Color.Black
        Me.txtFax.Location = New System.Drawing.Point(73, 72)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(156, 21)
        Me.txtFax.TabIndex = 33
        Me.txtFax.Text = "4"
        '
        'txtTel
        '
        Me.txtTel.BackColor = System.Drawing.Color.White
        Me.txtTel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.txtTel.ForeColor = System.Drawing.Color.Black
        Me.txtTel.Location = New System.Drawing.Point(73, 49)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(156, 21)
        Me.txtTel.TabIndex = 34
        Me.txtTel.Text = "3"
        '
        'txtBname
        '
        Me.txtBname.BackColor = System.Drawing.Color.White
        Me.txtBname.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.txtBname.ForeColor = System.Drawing.Color.Black
        Me.txtBname.Location = New System.Drawing.Point(73, 26)
        Me.txtBname.Name = "txtBname"
        Me.txtBname.Size = New System.Drawing.Size(156, 21)
        Me.txtBname.TabIndex = 35
        Me.txtBname.Text = "2"
        '
        'txtOffName
        '
        Me.txtOffName.BackColor = System.Drawing.Color.White
        Me.txtOffName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.txtOffName.ForeColor = System.Drawing.Color.Black
        Me.txtOffName.Location = New System.Drawing.Point(73, 3)
        Me.txtOffName.Name = "txtOffName"
        Me.txtOffName.Size = New System.Drawing.Size(156, 21)
        Me.txtOffName.TabIndex = 36
        Me.txtOffName.Text = "1"
        '
        'btnBCclose
        '
        Me.btnBCclose.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnBCclose.ForeColor = System.Drawing.Color.Black
        Me.btnBCclose.Location = New System.Drawing.Point(181, 272)
        Me.btnBCclose.Name = "btnBCclose"
        Me.btnBCclose.Size = New System.Drawing.Size(54, 21)
        Me.btnBCclose.TabIndex = 0
        Me.btnBCclose.Text = "닫기"
        '
        'PnlMain2
        '
        Me.PnlMain2.BackColor = System.Drawing.Color.White
        Me.PnlMain2.Controls.Add(Me.BtnClose)
        Me.PnlMain2.Controls.Add(Me.BtnDetail)
        Me.PnlMain2.Controls.Add(Me.PnlDGBProduct)
        Me.PnlMain2.Controls.Add(Me.PnlDGBCustomer)
        Me.PnlMain2.Controls.Add(Me.pnlMain)
        Me.PnlMain2.Controls.Add(Me.Label57)
        Me.PnlMain2.Location = New System.Drawing.Point(0, 0)
        Me.PnlMain2.Name = "PnlMain2"
        Me.PnlMain2.Size = New System.Drawing.Size(240, 558)
        '
        'BtnClose
        '
        Me.BtnClose.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnClose.ForeColor = System.Drawing.Color.Black
        Me.BtnClose.Location = New System.Drawing.Point(181, 272)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(54, 21)
        Me.BtnClose.TabIndex = 10
        Me.BtnClose.Text = "닫기"
        '
        'BtnDetail
        '
        Me.BtnDetail.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnDetail.ForeColor = System.Drawing.Color.Black
        Me.BtnDetail.Location = New System.Drawing.Point(125, 272)
        Me.BtnDetail.Name = "BtnDetail"
        Me.BtnDetail.Size = New System.Drawing.Size(54, 21)
        Me.BtnDetail.TabIndex = 4
        Me.BtnDetail.Text = "상세"
        '
        'PnlDGBProduct
        '
        Me.PnlDGBProduct.BackColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PnlDGBProduct.Controls.Add(Me.DGBProduct)
        Me.PnlDGBProduct.Location = New System.Drawing.Point(3, 339)
        Me.PnlDGBProduct.Name = "PnlDGBProduct"
        Me.PnlDGBProduct.Size = New System.Drawing.Size(232, 216)
        Me.PnlDGBProduct.Visible = False
        '
        'DGBProduct
        '
        Me.DGBProduct.BackgroundColor = System.Drawing.Color.White
        Me.DGBProduct.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular)
        Me.DGBProduct.Location = New System.Drawing.Point(2, 2)
        Me.DGBProduct.Name = "DGBProduct"
        Me.DGBProduct.ReadOnly = True
        Me.DGBProduct.Size = New System.Drawing.Size(228, 212)
        Me.DGBProduct.TabIndex = 4
        '
        'PnlDGBCustomer
        '
        Me.PnlDGBCustomer.BackColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PnlDGBCustomer.Controls.Add(Me.DGBCustomer)
        Me.PnlDGBCustomer.Location = New System.Drawing.Point(4, 53)
        Me.PnlDGBCustomer.Name = "PnlDGBCustomer"
        Me.PnlDGBCustomer.Size = New System.Drawing.Size(232, 216)
        Me.PnlDGBCustomer.Visible = False
        '
        'DGBCustomer
        '
        Me.DGBCustomer.BackgroundColor = System.Drawing.Color.White
        Me.DGBCustomer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular)
        Me.DGBCustomer.Location = New System.Drawing.Point(2, 2)
        Me.DGBCustomer.Name = "DGBCustomer"
        Me.DGBCustomer.Size = New System.Drawing.Size(228, 212)
        Me.DGBCustomer.TabIndex = 6
        '
        'pnlMain
        '
        Me.pnlMain.BackColor = System.Drawing.Color.White
        Me.pnlMain.Controls.Add(Me.BtnTxtClear1)
        Me.pnlMain.Controls.Add(Me.txtBSearch)
        Me.pnlMain.Controls.Add(Me.cboGu)
        Me.pnlMain.Controls.Add(Me.btnBSearch)
        Me.pnlMain.Location = New System.Drawing.Point(0, 26)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(240, 26)
        '
        'BtnTxtClear1
        '
        Me.BtnTxtClear1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnTxtClear1.ForeColor = System.Drawing.Color.Red
        Me.BtnTxtClear1.Location = New System.Drawing.Point(176, 3)
        Me.BtnTxtClear1.Name = "BtnTxtClear1"
        Me.BtnTxtClear1.Size = New System.Drawing.Size(15, 21)
        Me.BtnTxtClear1.TabIndex = 3
        Me.BtnTxtClear1.Text = "C"
        '
        'txtBSearch
        '
        Me.txtBSearch.BackColor = System.Drawing.Color.White
        Me.txtBSearch.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.txtBSearch.ForeColor = System.Drawing.Color.Black
        Me.txtBSearch.Location = New System.Drawing.Point(71, 3)
        Me.txtBSearch.Name = "txtBSearch"
        Me.txtBSearch.Size = New System.Drawing.Size(103, 21)
        Me.txtBSearch.TabIndex = 0
        '
        'cboGu
        '
        Me.cboGu.Items.Add("거래처")
        Me.cboGu.Items.Add("상   품")
        Me.cboGu.Location = New System.Drawing.Point(4, 3)
        Me.cboGu.Name = "cboGu"
        Me.cboGu.Size = New System.Drawing.Size(66, 23)
        Me.cboGu.TabIndex = 1
        '
        'btnBSearch
        '
        Me.btnBSearch.BackColor = System.Drawing.Color.SkyBlue
        Me.btnBSearch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular)
        Me.btnBSearch.ForeColor = System.Drawing.Color.Black
        Me.btnBSearch.Location = New System.Drawing.Point(193, 3)
        Me.btnBSearch.Name = "btnBSearch"
        Me.btnBSearch.Size = New System.Drawing.Size(43, 21)
        Me.btnBSearch.TabIndex = 2
        Me.btnBSearch.Text = "검색"
        '
        'Label57
        '
        Me.Label57.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Label57.ForeColor = System.Drawing.Color.Blue
        Me.Label57.Location = New System.Drawing.Point(11, 275)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(119, 17)
        Me.Label57.Text = "상세보기:더블클릭"
        '
        'InputPanel1
        '
        '
        'PnlSelect
        '
        Me.PnlSelect.BackColor = System.Drawing.Color.White
        Me.PnlSelect.Controls.Add(Me.PicSelect)
        Me.PnlSelect.Location = New System.Drawing.Point(335, 341)
        Me.PnlSelect.Name = "PnlSelect"
        Me.PnlSelect.Size = New System.Drawing.Size(150, 42)
        Me.PnlSelect.Visible = False
        '
        'PicSelect
        '
        Me.PicSelect.Image = CType(resources.GetObject("PicSelect.Image"), System.Drawing.Image)
        Me.PicSelect.Location = New System.Drawing.Point(0, 0)
        Me.PicSelect.Name = "PicSelect"
        Me.PicSelect.Size = New System.Drawing.Size(150, 42)
        Me.PicSelect.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'Timer1
        '
        '
        'FrmBasic
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(821, 561)
        Me.Controls.Add(Me.PnlSelect)
        Me.Controls.Add(Me.pnlBproduct)
        Me.Controls.Add(Me.pnlBCustomer)
        Me.Controls.Add(Me.PnlMain2)
        Me.MaximizeBox = False
        Me.Menu = Me.mainMenu1
        Me.MinimizeBox = False
        Me.Name = "FrmBasic"
        Me.Text = "기초관리"
        Me.pnlBproduct.ResumeLayout(False)
        Me.Panel38.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.pnlBCustomer.ResumeLayout(False)
        Me.Panel27.ResumeLayout(False)
        Me.Panel28.ResumeLayout(False)
        Me.Panel37.ResumeLayout(False)
        Me.Panel33.ResumeLayout(False)
        Me.Panel34.ResumeLayout(False)
        Me.Panel31.ResumeLayout(False)
        Me.Panel32.ResumeLayout(False)
        Me.Panel29.ResumeLayout(False)
        Me.Panel30.ResumeLayout(False)
        Me.Panel25.ResumeLayout(False)
        Me.Panel26.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me.Panel24.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.PnlMain2.ResumeLayout(False)
        Me.PnlDGBProduct.ResumeLayout(False)
        Me.PnlDGBCustomer.ResumeLayout(False)
        Me.pnlMain.ResumeLayout(False)
        Me.PnlSelect.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlBproduct As System.Windows.Forms.Panel
    Friend WithEvents Panel38 As System.Windows.Forms.Panel
    Friend WithEvents DGStorage As System.Windows.Forms.DataGrid
    Friend WithEvents txtBSprice As System.Windows.Forms.TextBox
    Friend WithEvents txtBbprice As System.Windows.Forms.TextBox
    Friend WithEvents txtBPnorm As System.Windows.Forms.TextBox
    Friend WithEvents txtBPname As System.Windows.Forms.TextBox
    Friend WithEvents btnBPclose As System.Windows.Forms.Button
    Friend WithEvents pnlBCustomer As System.Windows.Forms.Panel
    Friend WithEvents Panel37 As System.Windows.Forms.Panel
    Friend WithEvents txtOffCode As System.Windows.Forms.TextBox
    Friend WithEvents BtnMisuDetail As System.Windows.Forms.Button
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtZip As System.Windows.Forms.TextBox
    Friend WithEvents txtDep As System.Windows.Forms.TextBox
    Friend WithEvents txtBnum As System.Windows.Forms.TextBox
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents txtTel As System.Windows.Forms.TextBox
    Friend WithEvents txtBname As System.Windows.Forms.TextBox
    Friend WithEvents txtOffName As System.Windows.Forms.TextBox
    Friend WithEvents btnBCclose As System.Windows.Forms.Button
    Friend WithEvents PnlMain2 As System.Windows.Forms.Panel
    Friend WithEvents BtnDetail As System.Windows.Forms.Button
    Friend WithEvents PnlDGBProduct As System.Windows.Forms.Panel
    Friend WithEvents DGBProduct As System.Windows.Forms.DataGrid
    Friend WithEvents PnlDGBCustomer As System.Windows.Forms.Panel
    Friend WithEvents DGBCustomer As System.Windows.Forms.DataGrid
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents BtnTxtClear1 As System.Windows.Forms.Button
    Friend WithEvents txtBSearch As System.Windows.Forms.TextBox
    Friend WithEvents cboGu As System.Windows.Forms.ComboBox
    Friend WithEvents btnBSearch As System.Windows.Forms.Button
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents InputPanel1 As Microsoft.WindowsCE.Forms.InputPanel
    Friend WithEvents PnlSelect As System.Windows.Forms.Panel
    Friend WithEvents PicSelect As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TxtDC As System.Windows.Forms.TextBox
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents TxtPackQnt As System.Windows.Forms.TextBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtBox As System.Windows.Forms.TextBox
    Friend WithEvents TxtPice As System.Windows.Forms.TextBox
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel33 As System.Windows.Forms.Panel
    Friend WithEvents Panel34 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
