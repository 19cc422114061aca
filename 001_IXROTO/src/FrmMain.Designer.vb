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
