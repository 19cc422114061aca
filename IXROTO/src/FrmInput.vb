' Collects trade lines into the in-memory Traderdt table shown in DGTrade, sends them to the
' server through GetSQLResult, and prints a receipt through the native spool functions. The
' cbWhere mode sets m_iPricenm, m_sTranBuySale and m_sTblnm, which product lookup, price history,
' customer search and sending all read. Every request is a header line (login ID, user code,
' command code, flag, then CR) followed by a payload. A reply whose first character is "e" counts
' as failure; otherwise that character is dropped, rows are split on CR and fields on tab. Receipt
' printing expects the port opened by Button1 first.
Imports System.Runtime.InteropServices
Imports IXROTO.DateTimePickerControl

Public Class FrmInput

    ''' <summary>
    ''' btnDelete removes rows through tradeDataSet.Tables("Trader") while every other method works
    ''' on Traderdt, so the code relies on the two being the same table; both are handed to
    ''' Load_Trader together.
    ''' </summary>
    Private tradeDataSet As DataSet = New DataSet

    ''' <summary>
    ''' Columns are used by index: 0 customer name, 1 product name, 2 spec, 3 quantity text, 4
    ''' price, 5 order date or storage code, 6 second date or blank, 7 customer code, 8 product
    ''' code. btnTrans sends them in this order.
    ''' </summary>
    Private Traderdt As DataTable = New DataTable("Trader")
    ''' <summary>
    ''' Set to 2 in mode 1 and 3 in mode 2. Mode 0 never sets it, so order mode keeps whatever the
    ''' last other mode left (0 before any). It is passed to Load_Customer and sent minus one as the
    ''' request flag.
    ''' </summary>
    Private m_sTranBuySale As Integer
    ''' <summary>
    ''' Column of the product grid that holds the price to offer: 3 in mode 1, 4 in modes 0 and 2.
    ''' </summary>
    Private m_iPricenm As Integer
    ''' <summary>
    ''' Table that Load_MultiPrice reads past prices from: "buy" in mode 1, "sale" otherwise.
    ''' </summary>
    Private m_sTblnm As String

    ''' <summary>
    ''' The two pickers take the places of txtODate and txtPDate; btnSave reads m_picker1 into
    ''' column 5 and m_picker2 into column 6 in order mode.
    ''' </summary>
    Private m_picker1 As DateTimePicker
    Private m_picker2 As DateTimePicker

    ''' <summary>
    ''' btnPrint drives these imports: it sends one raw byte command, queues each receipt line with
    ''' a font value and an emphasis flag, then sends the queue and treats a positive return as
    ''' success.
    ''' </summary>
    <DllImport("Porti_IrDA.dll", EntryPoint:="Init_Printer")> _
    Public Shared Function Init_Printer(ByVal sPortName As String, ByVal BaudRate As Integer, ByVal Protocol As Boolean) As Integer
    End Function

    <DllImport("Porti_IrDA.dll", EntryPoint:="Control_Command")> _
    Public Shared Function Control_Command(ByVal Cmd() As Byte, ByVal Length As Integer) As Integer
    End Function

    <DllImport("Porti_IrDA.dll", EntryPoint:="Save_Spool")> _
    Public Shared Function Save_Spool(ByVal strData As String, ByVal FontValue As Integer, ByVal Emphasis As Boolean) As Integer
    End Function

    <DllImport("Porti_IrDA.dll", EntryPoint:="Print_Spool")> _
    Public Shared Function Print_Spool(ByVal Delete_Spool As Boolean) As Integer
    End Function

    <DllImport("Porti_IrDA.dll", EntryPoint:="CardRead")> _
    Public Shared Sub CardRead(ByVal Track2 As Boolean)
    End Sub

    <DllImport("Porti_IrDA.dll", EntryPoint:="CardCancel")> _
    Public Shared Sub CardCancel()
    End Sub

    Public Declare Function Close_Printer Lib "Porti_IrDA.dll" () As Boolean

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' This must follow InitializeComponent, because the text boxes whose position, size and
        ' parent are copied are created there. Each picker is added to the text box's own parent
        ' and the text box is removed, so only the picker occupies that spot.
        m_picker1 = New DateTimePicker

        m_picker1.Location = txtODate.Location

        m_picker1.Size = txtODate.Size

        txtODate.Parent.Controls.Add(m_picker1)

        txtODate.Parent.Controls.Remove(txtODate)

        m_picker2 = New DateTimePicker

        m_picker2.Location = txtPDate.Location

        m_picker2.Size = txtPDate.Size

        txtPDate.Parent.Controls.Add(m_picker2)

        txtPDate.Parent.Controls.Remove(txtPDate)

    End Sub

    ''' <summary>
    ''' Fills the customer fields directly. btnPSearch and btnSave both refuse to go on while
    ''' txtCcode is empty.
    ''' </summary>
    Public Sub InitForm(ByVal code As String, ByVal name As String)
        txtCcode.Text = code
        txtCName.Text = name
    End Sub

    Private Sub FrmInput_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.MinimizeBox = False

            ' If index 2 differs from the designer's value, this raises
            ' cbWhere_SelectedIndexChanged, which sets the sale-mode state and clears the form
            ' before anything below reads it.
            cbWhere.SelectedIndex = 2 '매출등록
            lblStorage.Location = New Point(6, 28)
            cbStorage.Location = New System.Drawing.Point(55, 26)
            pnlPrint.Location = New System.Drawing.Point(6, 142)
            Load_Storage()
            txtCName.Focus()
            pnlCustomer.Location = New System.Drawing.Point(4, 32)
            pnlProduct.Location = New System.Drawing.Point(4, 76)

            Call Load_Trader(DGTrade, tradeDataSet, Traderdt)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Fills cbStorage from the storehouse table with command "002". Each reply row
    ''' "code&lt;TAB&gt;name" becomes "code name", so btnSave can split the code back off at the
    ''' first space. For example, the rows "1&lt;TAB&gt;A" and "2&lt;TAB&gt;B" become the entries "1
    ''' A" and "2 B".
    ''' </summary>
    Private Sub Load_Storage()
        Try
            Dim sSQL As String = ""
            sSQL = sSQL & g_sLogginID & vbTab & g_sUsercode & vbTab & "002" & vbTab & "2" & vbCr
            sSQL = sSQL & "SELECT code, name FROM storehouse "
            Dim result As String = GetSQLResult(sSQL)
            Dim MyArray() As String
            If result.Substring(0, 1) <> "e" Then
                result = result.Substring(1)
                cbStorage.Items.Clear()
                MyArray = result.Split(Chr(13))
                Dim i As Integer
                For i = 0 To MyArray.Length - 1
                    cbStorage.Items.Add(Replace(MyArray(i), vbTab, " "))
                Next
            Else
                MessageBox.Show("통신 상태가 좋지 못합니다.")
            End If
            cbStorage.SelectedIndex = 0
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Load_Product returns how many products matched. More than one opens the picker panel, where
    ''' DGProduct_Click completes the choice. Zero shows a message. Case Else fills the fields
    ''' straight from row 0.
    ''' </summary>
    Private Sub btnPSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPSearch.Click
        If txtCcode.Text = "" Then
            MessageBox.Show("거래처를 먼저 선택해 주세요")
            Exit Sub
        End If
        Select Case Load_Product(DGProduct, txtPName.Text)
            Case Is > 1
                pnlProduct.Visible = True
            Case 0
                MessageBox.Show("검색된 상품이 없습니다")
            Case Else
                cbPrice.Items.Clear()
                If DGProduct.Item(0, 0).ToString = "" Then '정보가 없으면
                    MessageBox.Show("상품를 입력해 주십시요")
                    txtPName.Text = ""
                    txtPName.Focus()
                    Exit Sub
                End If
                txtPCode.Text = DGProduct.Item(0, 0).ToString
                txtPName.Text = DGProduct.Item(0, 1).ToString
                txtPNorm.Text = DGProduct.Item(0, 2).ToString
                ' The product's own price goes in first; Load_MultiPrice then appends the prices
                ' used before with this customer and selects the last one.
                cbPrice.Items.Add(DGProduct.Item(0, m_iPricenm))
                cbPrice.SelectedIndex = 0
                Load_MultiPrice()
                btnSave.Focus()
        End Select
    End Sub

    Private Sub txtPName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPName.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnPSearch_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Adds one line to Traderdt from the current customer, product, quantity and price, then
    ''' clears only the product fields so several lines can be entered for the same customer.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If txtCcode.Text = "" Then '정보가 없으면
                MessageBox.Show("거래처를 입력해 주십시요")
                Exit Sub
            End If
            If txtPCode.Text = "" Then '정보가 없으면
                MessageBox.Show("상품를 입력해 주십시요")
                Exit Sub
            End If
            ' The receipt reads the quantity (blank counts as 1) and the price as numbers.
            If (txtQty.Text <> "" And Not IsNumeric(txtQty.Text)) Or Not IsNumeric(cbPrice.SelectedItem) Then
                MessageBox.Show("수량과 단가를 확인해 주십시요")
                Exit Sub
            End If
            Dim dr As DataRow = Traderdt.NewRow
            dr.Item(0) = txtCName.Text
            dr.Item(1) = txtPName.Text
            dr.Item(2) = txtPNorm.Text
            dr.Item(3) = txtQty.Text
            dr.Item(4) = cbPrice.SelectedItem
            ' Index 0 is order mode. Both picker dates are stored whichever one cbDate currently
            ' shows, as short date strings in the current culture.
            If cbWhere.SelectedIndex = 0 Then
                dr.Item(5) = m_picker1.Value.ToShortDateString
                dr.Item(6) = m_picker2.Value.ToShortDateString
            Else
                ' Outside order mode, column 5 holds the storage code that Load_Storage put before
                ' the name in the chosen entry ("5 차량" gives 5).
                dr.Item(5) = Val(Split(cbStorage.Text, " ")(0))
                dr.Item(6) = ""
            End If

            dr.Item(7) = txtCcode.Text
            dr.Item(8) = txtPCode.Text

            ' The grid is off its table while the table changes: Mono's read-only DataGrid
            ' stops following clicks when its shown table changes.
            DGTrade.DataSource = Nothing
            Traderdt.Rows.Add(dr)
            DGTrade.DataSource = Traderdt
            ' With no argument, the customer stays and focus returns to the product name for the
            ' next line.
            Call cleartext()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' The row is chosen by the grid's current row number and removed, so 전송 and the receipt,
        ' which count Traderdt.Rows, no longer see it. The grid then shows its table anew.
        If DGTrade.VisibleRowCount > 0 Then tradeDataSet.Tables("Trader").Rows.RemoveAt(DGTrade.CurrentCell.RowNumber)
        DGTrade.DataSource = Nothing
        DGTrade.DataSource = Traderdt
    End Sub

    Private Sub DGTrade_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGTrade.GotFocus

    End Sub

    ''' <summary>
    ''' A full clear (after sending or a mode change) empties the customer fields and every table in
    ''' Traderdt's DataSet, then rebinds the grid through Load_Trader. Both kinds of clear empty the
    ''' product fields and the price list.
    ''' </summary>
    Private Sub cleartext(Optional ByVal allclear As Boolean = False)
        If allclear Then
            txtCcode.Text = ""
            txtCName.Text = ""
            DGTrade.DataSource = Nothing
            If Not Traderdt.DataSet Is Nothing Then Traderdt.DataSet.Clear()
            Call Load_Trader(DGTrade, tradeDataSet, Traderdt)
            txtCName.Focus()
        Else
            txtPName.Focus()
        End If
        txtPCode.Text = ""
        txtPName.Text = ""
        txtPNorm.Text = ""
        txtQty.Text = ""
        cbPrice.Items.Clear()
    End Sub

    ''' <summary>
    ''' For each distinct price, the query keeps its latest dealdate and orders by that date, so the
    ''' newest price comes last and becomes the selection. For example, with list price 1500 and
    ''' history rows 1000 (older) and 1200 (newer), cbPrice holds 1500, 1000, 1200 with 1200
    ''' selected.
    ''' </summary>
    Private Sub Load_MultiPrice()
        Try
            Dim result As String
            Dim sSQL As String
            sSQL = sSQL & ""
            sSQL = sSQL & g_sLogginID & vbTab & g_sUsercode & vbTab & "002" & vbTab & "2" & vbCr
            sSQL = sSQL & "SELECT MAX(dealdate) AS mdate, price FROM " & m_sTblnm
            ' Single quotes in both codes are doubled before being placed inside the SQL literals.
            sSQL = sSQL & " WHERE ccode = '" & Replace(txtCcode.Text, "'", "''") & "' and pcode = '" & Replace(txtPCode.Text, "'", "''")
            sSQL = sSQL & "' GROUP BY price ORDER BY mdate"

            result = GetSQLResult(sSQL)

            ' An empty payload after the status character means there is no history; only the list
            ' price stays.
            If result.Substring(0, 1) <> "e" And result.Substring(1) <> "" Then
                Dim MyArray() As String
                Dim MyArray1() As String
                result = result.Substring(1)
                MyArray = result.Split(Chr(13))
                Dim i As Integer
                For i = 0 To MyArray.Length - 1
                    MyArray1 = MyArray(i).Split(Chr(9))
                    ' Field 0 of each row is mdate, so field 1 is the price.
                    cbPrice.Items.Add(MyArray1(1))
                Next
            End If

            ' Selects the last entry. With an empty list this is -1, which leaves nothing
            ' selected.
            cbPrice.SelectedIndex = cbPrice.Items.Count - 1
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sends every line in Traderdt in one request. The command is "004" for orders and "003" for
    ''' purchases and sales, and the flag is m_sTranBuySale minus one (sale mode sends 2).
    ''' </summary>
    Private Sub btnTrans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTrans.Click
        Dim sCode As String
        Dim i As Integer
        Dim k As Integer

        Select Case cbWhere.SelectedIndex
            Case 0 '주문
                sCode = "004"
            Case 1, 2 '매입, 매출
                sCode = "003"
        End Select
        Dim sSQL As String = ""
        sSQL = sSQL & g_sLogginID & vbTab & g_sUsercode & vbTab & sCode & vbTab & (m_sTranBuySale - 1) & vbCr
        ' Values are read from the grid cells by row index, so the grid must be bound to Traderdt
        ' in the same row order. Each row is nine tab-separated fields, and rows are joined by CR
        ' with no CR after the last; two rows give "r1f0<TAB>…r1f8<CR>r2f0<TAB>…r2f8".
        For i = 0 To Traderdt.Rows.Count - 1
            For k = 0 To 8
                If k <> 8 Then
                    sSQL = sSQL & DGTrade(i, k).ToString & vbTab
                Else
                    If i <> Traderdt.Rows.Count - 1 Then
                        sSQL = sSQL & DGTrade(i, k).ToString & vbCr
                    Else
                        sSQL = sSQL & DGTrade(i, k).ToString
                    End If
                End If

            Next
        Next

        Dim Result As String = GetSQLResult(sSQL)
        If Result.Substring(0, 1) <> "e" Then
            MessageBox.Show("전송되었습니다")
            ' On success the table is emptied. On failure the lines stay, so sending can be tried
            ' again.
            Call cleartext(True)
        Else
            MessageBox.Show("전송에 실패하였습니다.")
        End If
    End Sub

    Private Sub mnuTradeInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSearch.Click
        ' Switches to the g_Tradeinfo form by hiding this one rather than closing it, so the
        ' entered lines survive.
        g_Tradeinfo.Visible = True
        Me.Visible = False
    End Sub

    Private Sub cbWhere_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbWhere.SelectedIndexChanged
        ' Clearing first means lines entered under one mode are never sent with another mode's
        ' command code or flag.
        cleartext(True)
        Select Case cbWhere.SelectedIndex
            Case 0
                lblCname.Text = "주문처"
                Me.Text = "주문등록"
                Me.BackColor = Color.FromArgb(255, 255, 192)
                ' Order mode shows the date pickers and hides the storage choice; modes 1 and 2 do
                ' the reverse, since column 5 holds either a date or a storage code.
                m_iPricenm = 4
                m_sTblnm = "sale"
                cbDate.Visible = True
                cbDate.SelectedIndex = 0
                m_picker1.Visible = True
                m_picker2.Visible = False
                lblStorage.Visible = False
                cbStorage.Visible = False
                txtCName.Focus()
            Case 1
                lblCname.Text = "매입처"
                Me.Text = "매입등록"
                Me.BackColor = Color.FromArgb(192, 255, 192)
                m_iPricenm = 3
                m_sTranBuySale = 2  '매입
                m_sTblnm = "buy"
                cbDate.Visible = False
                m_picker1.Visible = False
                m_picker2.Visible = False
                lblStorage.Visible = True
                cbStorage.Visible = True
                txtCName.Focus()
            Case 2
                lblCname.Text = "매출처"
                Me.Text = "매출등록"
                Me.BackColor = Color.FromArgb(255, 192, 255)
                m_iPricenm = 4
                m_sTranBuySale = 3   '매출
                m_sTblnm = "sale"
                cbDate.Visible = False
                m_picker1.Visible = False
                m_picker2.Visible = False
                lblStorage.Visible = True
                cbStorage.Visible = True
                txtCName.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Only one picker is visible at a time, but btnSave still stores both values.
    ''' </summary>
    Private Sub cbDate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDate.SelectedIndexChanged
        If cbDate.SelectedIndex = 0 Then
            m_picker1.Visible = True
            m_picker2.Visible = False
        Else
            m_picker1.Visible = False
            m_picker2.Visible = True
        End If
    End Sub

    Private Sub btnCsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCSearch.Click
        ' Uses the same count convention as btnPSearch. The current buy/sale flag is passed so the
        ' search can depend on the mode.
        Select Case Load_Customer(DGCustomer, txtCName.Text, m_sTranBuySale)
            Case Is > 1
                pnlCustomer.Visible = True
            Case 0
                MessageBox.Show("검색된 거래처가 없습니다")
            Case Else
                If DGCustomer.Item(0, 0).ToString = "" Then '정보가 없으면
                    MessageBox.Show("거래처를 입력해 주십시요")
                    txtCName.Text = ""
                    txtCName.Focus()
                    Exit Sub
                End If
                txtCcode.Text = DGCustomer.Item(0, 0).ToString
                txtCName.Text = DGCustomer.Item(0, 1).ToString
                txtPName.Focus()
        End Select

    End Sub

    Private Sub mnuInput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInput.Click
    End Sub

    Private Sub mnuBase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBase.Click
        ' Switches to the g_Info form the same way, by hiding rather than closing.
        g_Info.Visible = True
        Me.Visible = False
    End Sub

    Private Sub btnPclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPclose.Click
        pnlProduct.Visible = False
    End Sub

    Private Sub btnCclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCclose.Click
        pnlCustomer.Visible = False
    End Sub

    ''' <summary>
    ''' Takes the clicked row of the search grid and fills the product fields and price list the
    ''' same way the single-match path in btnPSearch does.
    ''' </summary>
    Private Sub DGProduct_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGProduct.Click
        Dim ir As Long
        ir = DGProduct.CurrentCell.RowNumber
        txtPCode.Text = DGProduct.Item(CInt(ir), 0).ToString
        txtPName.Text = DGProduct.Item(CInt(ir), 1).ToString
        txtPNorm.Text = DGProduct.Item(CInt(ir), 2).ToString
        cbPrice.Items.Clear()
        cbPrice.Items.Add(DGProduct.Item(CInt(ir), m_iPricenm))
        Load_MultiPrice()
        pnlProduct.Visible = False
    End Sub

    ''' <summary>
    ''' Takes the clicked row of the customer search grid, copies its code and name, and moves focus
    ''' on to product entry.
    ''' </summary>
    Private Sub DGCustomer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGCustomer.Click
        Dim ir As Long
        ir = DGCustomer.CurrentCell.RowNumber
        txtCcode.Text = DGCustomer.Item(CInt(ir), 0).ToString
        txtCName.Text = DGCustomer.Item(CInt(ir), 1).ToString
        pnlCustomer.Visible = False
        txtPName.Focus()

    End Sub

    ''' <summary>
    ''' Rebuilds the connection choices each time the panel opens. The port entries COM1 to COM10
    ''' and the baud and protocol entries are in the index order that Button1 maps back to values;
    ''' COM2 and 9600 BPS are the defaults.
    ''' </summary>
    Private Sub btnOprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOprint.Click
        Dim i As Integer
        Me.m_cboCtrlSetPort.Items.Clear()
        Me.m_cboCtrlBaud.Items.Clear()
        Me.m_cboCtrlProtocol.Items.Clear()
        For i = 1 To 10
            Me.m_cboCtrlSetPort.Items.Add("COM" & i)
        Next
        Me.m_cboCtrlSetPort.SelectedIndex = 1
        Me.m_cboCtrlBaud.Items.Add("9600 BPS")
        Me.m_cboCtrlBaud.Items.Add("19200 BPS")
        Me.m_cboCtrlBaud.Items.Add("38400 BPS")
        Me.m_cboCtrlBaud.Items.Add("57600 BPS")
        Me.m_cboCtrlBaud.SelectedIndex = 0
        Me.m_cboCtrlProtocol.Items.Add("USE")
        Me.m_cboCtrlProtocol.Items.Add("NOT USE")
        Me.m_cboCtrlProtocol.SelectedIndex = 0

        pnlPrint.Visible = True
    End Sub

    Private Function DisConnect_printer() As Integer

        Dim Ret As Boolean
        Dim ssg_prt_status As String = ""

        Ret = Close_Printer()

        If Ret = True Then
            ssg_prt_status = "Close success"
        Else
            ssg_prt_status = "Close failure"
        End If

    End Function

    ''' <summary>
    ''' Builds the receipt in the native spool (header, one line per trade row, then the total) and
    ''' sends it. The connection must already have been opened with Button1.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim nStatus As Integer = 0
        Dim bteCommand() As Byte
        Dim dTotal As Double
        Dim sLine As String
        Dim dAmount As Double
        Dim i As Integer


        ' A fixed three-byte command goes to the printer before any text is queued.
        bteCommand = New System.Byte(2) {}
        bteCommand(0) = 27
        bteCommand(1) = &H20
        bteCommand(2) = &H0
        nStatus = Control_Command(bteCommand, 3)
        nStatus = Save_Spool(vbLf, 0, False)

        ' The title uses font value 2 with emphasis; every other line uses font 0 without
        ' emphasis, except the total.
        nStatus = Save_Spool("    영 수 증" & vbLf, 2, True)
        nStatus = Save_Spool("--------------------------------" & vbLf, 0, False)
        nStatus = Save_Spool("예시상점          대  표:가나다 " & vbLf, 0, False)
        nStatus = Save_Spool("예시 예시구 예시동 100-10번지   " & vbLf, 0, False)
        nStatus = Save_Spool("TEL:000-0000      담당자:홍길동 " & vbLf, 0, False)
        nStatus = Save_Spool("발행시간: " & Format(Now, "yyyy-MM-dd  hh:mm:ss") & vbLf, 0, False)
        nStatus = Save_Spool("--------------------------------" & vbLf, 0, False)
        dTotal = 0
        dAmount = 0
        Dim sPprice As String      '단가
        Dim sPqty As String           '수량
        For i = 0 To Traderdt.Rows.Count - 1
            ' A blank quantity counts as 1, matching the rule btnSave checks.
            sPqty = IIf(Trim(DGTrade.Item(i, 3).ToString) = "", "1", DGTrade.Item(i, 3).ToString)
            sPprice = Trim(DGTrade.Item(i, 4).ToString)
            ' The amount is rounded to whole units by formatting with "#,##0" and parsing back,
            ' and the total adds those rounded amounts. For example, quantity 2 at price 1234.4
            ' gives 2468.8, formatted "2,469", which adds 2469.
            dAmount = CDbl(Format(CDbl(sPqty) * CDbl(sPprice), "#,##0"))
            dTotal = dTotal + dAmount

            ' "name/spec" is cut or padded to 10 characters. The next line pads it to 20 bytes in
            ' the default encoding, so double-byte characters take two columns; 10 characters of
            ' which 4 are double-byte give 14 bytes plus 6 spaces.
            sLine = (DGTrade.Item(i, 1).ToString + "/" + DGTrade.Item(i, 2)).ToString.PadRight(10).Substring(0, 10)
            sLine = sLine & New String(Convert.ToChar(" "), 20 - System.Text.Encoding.Default.GetByteCount(sLine))
            ' 20 bytes of name, 3 columns of quantity and 9 of amount make 32 columns, the same
            ' width as the dashed rules.
            nStatus = Save_Spool(sLine & sPqty.PadLeft(3).Substring(0, 3) & Format(dAmount, "#,##0").PadLeft(9).Substring(0, 9) & vbLf, 0, False)

        Next
        nStatus = Save_Spool("--------------------------------" & vbLf, 0, False)
        ' The total is right-aligned in 20 columns after the label and printed emphasized. The
        ' trailing line feeds move the paper past the text.
        nStatus = Save_Spool("총합금액:" & Format(dTotal, "#,##0").PadLeft(20) & vbLf & vbLf & vbLf, 0, True)

        If Print_Spool(False) > 0 Then
            ' The byte count shown is nStatus, the return of the last Save_Spool call, not of
            ' Print_Spool.
            MessageBox.Show("출력 데이타 전송" & nStatus.ToString & "Byte")
        Else
            MessageBox.Show("출력에 실패했습니다.")
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        pnlPrint.Visible = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '
        '------------------------------------------------------------------------------------------------
        '  FunctionName : Button1_Click
        '  Descrition   : Initialize the printer
        '  Return type  : void
        '------------------------------------------------------------------------------------------------
        '
        Dim Ret As Integer
        ' The combo indices from btnOprint are mapped to the port name with a trailing colon, the
        ' baud rate and the protocol flag.
        Dim nBaud As Integer
        Dim sPort As String
        Dim bProtocol As Boolean
        Dim ssg_prt_status As String = ""
        Dim ds_prt As Boolean


        ' Any open connection is closed before a new one is opened; its result is ignored.
        ds_prt = Close_Printer()

        '
        '==================================================
        '통신설정해서 연결하기
        '==================================================
        '
        Select Case Me.m_cboCtrlSetPort.SelectedIndex
            Case 0
                sPort = "COM1:"
            Case 1
                sPort = "COM2:"
            Case 2
                sPort = "COM3:"
            Case 3
                sPort = "COM4:"
            Case 4
                sPort = "COM5:"
            Case 5
                sPort = "COM6:"
            Case 6
                sPort = "COM7:"
            Case 7
                sPort = "COM8:"
            Case 8
                sPort = "COM9:"
            Case 9
                sPort = "COM10:"
        End Select

        Select Case Me.m_cboCtrlBaud.SelectedIndex
            Case 0
                nBaud = 9600
            Case 1
                nBaud = 19200
            Case 2
                nBaud = 38400
            Case 3
                nBaud = 57600
            Case 4
                nBaud = 115200
        End Select

        Select Case Me.m_cboCtrlProtocol.SelectedIndex
            Case 0
                bProtocol = True
            Case 1
                bProtocol = False
        End Select

        Ret = Init_Printer(sPort, nBaud, bProtocol)

        ' The return code is mapped to a status message. A code not listed here shows an empty
        ' message.
        Select Case Ret
            Case 1
                ssg_prt_status = "Success"
            Case -1
                ssg_prt_status = "Already opened"
            Case -2
                ssg_prt_status = "Unable to open the port"
            Case -3
                ssg_prt_status = "Unable to configure the serial port"
            Case -4
                ssg_prt_status = "Unable to set the timeout parameters"
            Case -5
                ssg_prt_status = "No response from printer"
        End Select
        MessageBox.Show(ssg_prt_status)

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim Ret As Boolean
        Dim ssg_prt_status As String = ""

        ' Closes the printer connection on demand and reports whether the close succeeded.
        Ret = Close_Printer()

        If Ret = True Then
            ssg_prt_status = "Close success"
        Else
            ssg_prt_status = "Close failure"
        End If
        MessageBox.Show(ssg_prt_status)

    End Sub

    Private Sub FrmInput_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    End Sub

End Class
