Imports System.Data.SqlServerCe

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnPRecept As System.Windows.Forms.Button
    Friend WithEvents pnlPrint As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' The four m_cboCtrl combo boxes hold the printer port, baud rate, protocol and printer
    ''' choice. Their selected indices are what btnClose_Click stores as option values and what
    ''' Connect_Printer maps back to settings.
    ''' </summary>
    Friend WithEvents m_cboCtrlProtocol As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents m_cboCtrlBaud As System.Windows.Forms.ComboBox
    Friend WithEvents m_cboCtrlSetPort As System.Windows.Forms.ComboBox
    Friend WithEvents pnlReceive As System.Windows.Forms.Panel
    Friend WithEvents DGReceive As System.Windows.Forms.DataGrid
    Friend WithEvents pnlInprice As System.Windows.Forms.Label
    Friend WithEvents txtInprice As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnPrice As System.Windows.Forms.Button
    Friend WithEvents btnIsave As IXROTO.ImageButton
    Friend WithEvents btnIclose As IXROTO.ImageButton
    Friend WithEvents btnIdel As IXROTO.ImageButton
    Friend WithEvents m_cboCtrlSetPrinter As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtAccnum As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label

    ''' <summary>
    ''' cbWhere sets this. It is passed to Load_Product and is the part filter in Load_MultiPrice.
    ''' </summary>
    Private m_iPricenm As Integer       '단가 구분 (0 매입, 1 매출)
    ''' <summary>
    ''' Only the purchase and sale modes set this. Choosing order mode keeps the previous value, and
    ''' that value then goes to Load_Customer as the partner filter.
    ''' </summary>
    Private m_sTranBuySale As Integer   '거래처 구분 (2 매입처, 3 매출처)
    ''' <summary>
    ''' This is joined into SQL as a table name by the save, the delete and Load_Trader, so it must
    ''' be one of the three table names that cbWhere sets.
    ''' </summary>
    Private m_sTblnm As String          '저장 테이블 (order_m, buy, sale)
    ''' <summary>
    ''' Refresh_Trader sets this from Load_Trader. Receipt_Lines reads DGTrade rows 0 to m_RowCount
    ''' - 1, and a value of 0 stops both print paths before any printer work.
    ''' </summary>
    Private m_RowCount As Integer       '거래처의 거래내역 줄 수

#Region "중계등록"
    ''' <summary>
    ''' Fills cbStorage with entries of the form "code name". The save later takes the text before
    ''' the first space as the storage code.
    ''' </summary>
    Private Sub Load_Storage()
        Dim cn As SqlCeConnection = Nothing
        Dim dr As SqlCeDataReader = Nothing
        Try
            ' The list is cleared first, so entering the input tab again does not add every
            ' storehouse a second time.
            cbStorage.Items.Clear()
            Dim sql As String = ""
            sql = sql & "SELECT code, name FROM storehouse "
            Call GetSQLResult(cn, sql, dr)
            If Not dr Is Nothing Then
                Do While dr.Read
                    cbStorage.Items.Add(dr.Item(0).ToString & " " & dr.Item(1).ToString)
                Loop
            End If
            ' With no storehouse rows, index 0 is out of range and throws. The empty Catch ignores
            ' it, the list stays empty, and Finally still closes the reader and connection.
            cbStorage.SelectedIndex = 0
        Catch ex As Exception
        Finally
            If dr IsNot Nothing Then dr.Close()
            If cn IsNot Nothing Then cn.Close()
        End Try
    End Sub

    Private Sub cbWhere_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbWhere.SelectedIndexChanged
        ' Clearing everything first keeps a partner or grid rows from one mode from being saved
        ' into another mode's table.
        Call Inputcleartext(True)
        ' Each mode sets the target table and the price part used by Load_MultiPrice: orders and
        ' sales read part 1, purchases part 0.
        Select Case cbWhere.SelectedIndex
            ' Order mode shows the date choice and both date pickers' toggle, and hides storage
            ' and the payment button, because order rows store dates instead of a storage code.
            Case 0  '주문
                lblCname.Text = "주문처"
                Me.Text = "주문등록"
                TabPage2.BackColor = Color.FromArgb(255, 255, 192)
                m_iPricenm = 1
                m_sTblnm = "order_m"
                cbDate.Visible = True
                ' The handler for cbDate runs only if its index actually changes. The next two
                ' lines set the pickers directly, so the state is the same either way.
                cbDate.SelectedIndex = 0
                dtPDate.Visible = True
                dtODate.Visible = False
                lblStorage.Visible = False
                cbStorage.Visible = False
                btnPrice.Visible = False
                txtCName.Focus()
            Case 1  '매입
                lblCname.Text = "매입처"
                Me.Text = "매입등록"
                TabPage2.BackColor = Color.FromArgb(247, 219, 215)
                m_iPricenm = 0
                m_sTranBuySale = 2
                m_sTblnm = "buy"
                cbDate.Visible = False
                dtPDate.Visible = False
                dtODate.Visible = False
                lblStorage.Visible = True
                cbStorage.Visible = True
                btnPrice.Visible = False
                txtCName.Focus()
            Case 2  '매출
                lblCname.Text = "매출처"
                Me.Text = "매출등록"
                TabPage2.BackColor = Color.FromArgb(199, 230, 199)
                m_iPricenm = 1
                m_sTranBuySale = 3
                m_sTblnm = "sale"
                cbDate.Visible = False
                dtPDate.Visible = False
                dtODate.Visible = False
                lblStorage.Visible = True
                cbStorage.Visible = True
                ' Only sale mode shows the payment button that opens the receive panel.
                btnPrice.Visible = True
                txtCName.Focus()
        End Select
    End Sub

    Private Sub cbDate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDate.SelectedIndexChanged
        ' 납품일 shows the delivery date's picker (pdate), 주문일 the order date's (odate).
        dtPDate.Visible = (cbDate.SelectedIndex = 0)
        dtODate.Visible = Not dtPDate.Visible
    End Sub
    Private Sub imgBtnCSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgBtnCSearch.Click
        ' m_sTranBuySale is passed as the kind filter, so the same name can match different
        ' partners in purchase and sale mode.
        Dim retval As Integer = Load_Customer(DGCustomer, txtCName.Text, m_sTranBuySale)

        Select Case retval
            ' More than one match opens the picker; exactly one is taken directly; none shows a
            ' message.
            Case Is > 1
                pnlCustomer.Location = New Point(0, 0)
                pnlCustomer.Visible = True
            Case 0
                MessageBox.Show("검색된 거래처가 없습니다")
            Case Else
                ' A single row with an empty code counts as no partner.
                If DGCustomer.Item(0, 0).ToString = "" Then
                    MessageBox.Show("거래처를 입력해 주십시요")
                    txtCName.Text = ""
                    txtCName.Focus()
                    Exit Sub
                End If
                ' Columns 0 and 1 of DGCustomer are the partner code and name. Both pickers read
                ' them the same way.
                txtCcode.Text = DGCustomer.Item(0, 0).ToString
                txtCName.Text = DGCustomer.Item(0, 1).ToString
                txtPName.Focus()
                ' This loads the entries the chosen partner already has in the table of the
                ' current mode.
                Call Refresh_Trader(txtCcode.Text)
        End Select
    End Sub

    Private Sub imgBtnPSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles imgBtnPSearch.KeyDown
        ' Enter on the search button runs the same search as a click.
        If e.KeyCode = Keys.Enter Then imgBtnPSearch_Click(sender, e)
    End Sub

    Private Sub imgBtnPSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgBtnPSearch.Click
        ' Partner prices are looked up by partner code, so a partner must be chosen before a
        ' product.
        If txtCcode.Text = "" Then
            MessageBox.Show("거래처를 먼저 선택해 주세요")
            Exit Sub
        End If

        ' m_iPricenm is passed so the product search works with the price part of the current
        ' mode.
        Dim retval As Integer = Load_Product(DGProduct, txtPName.Text, m_iPricenm)
        Select Case retval
            Case Is > 1
                pnlProduct.Location = New Point(0, 0)
                pnlProduct.Visible = True
            Case 0
                MessageBox.Show("검색된 상품이 없습니다")
            Case Else
                ' The price list is rebuilt from scratch so prices from the previous product do
                ' not remain.
                DdPrice.SelectedIndex = -1 ' Mono keeps the old selection through Items.Clear
                DdPrice.Items.Clear()
                DdPrice.Text = ""
                If DGProduct.Item(0, 0).ToString = "" Then
                    MessageBox.Show("상품를 입력해 주십시요")
                    txtPName.Text = ""
                    txtPName.Focus()
                    Exit Sub
                End If
                txtPCode.Text = DGProduct.Item(0, 0).ToString
                txtPName.Text = DGProduct.Item(0, 1).ToString
                txtPNorm.Text = DGProduct.Item(0, 2).ToString

                ' Column 3 of the product grid is the base price. It must be the first item,
                ' because Load_MultiPrice adds partner prices after it and reads the last one.
                DdPrice.Items.Add(DGProduct.Item(0, 3))
                DdPrice.SelectedIndex = 0
                ' Partner prices are loaded before the number pad opens, so the price is already
                ' set when the quantity is taken.
                Call Load_MultiPrice()
                txtQty.Focus()
                Call QtyNumView()
        End Select
    End Sub

    Private Sub btnCclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCclose.Click
        pnlCustomer.Visible = False
        txtCName.Focus()
    End Sub

    ''' <summary>
    ''' A picked row is taken like a single search result and the partner's entries are reloaded.
    ''' </summary>
    Private Sub DGCustomer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGCustomer.Click
        ' The row comes from the current cell, which the click has just moved to the row that was
        ' tapped.
        Dim selRow As Integer = DGCustomer.CurrentCell.RowNumber
        txtCcode.Text = DGCustomer.Item(selRow, 0).ToString
        txtCName.Text = DGCustomer.Item(selRow, 1).ToString
        pnlCustomer.Visible = False
        txtPName.Focus()
        Call Refresh_Trader(txtCcode.Text)
    End Sub
    Private Sub Load_MultiPrice()
        Dim cn As SqlCeConnection = Nothing
        Dim dr As SqlCeDataReader = Nothing
        Dim sql As String = ""
        Dim Price() As String = Nothing
        Dim Qnty() As String = Nothing
        Dim rcnt As Integer = 0

        Try
            sql = ""
            ' Partner prices are product_d rows for this partner, this product and the mode's
            ' price part. Apostrophes in both codes are doubled so that they stay inside the SQL
            ' literals.
            sql = sql & "SELECT price FROM product_d " & _
                    "WHERE ccode = '" & txtCcode.Text.Replace("'", "''") & "' AND pcode = '" & txtPCode.Text.Replace("'", "''") & _
                    "' AND part = " & m_iPricenm & ""
            Call GetSQLResult(cn, sql, dr)
            If Not dr Is Nothing Then
                Do While dr.Read
                    DdPrice.Items.Add(dr.Item(0))
                Loop
            End If
            ' The base price from the product grid is added first and partner prices after it, so
            ' the last partner price wins; with no partner price the base price stays. Example:
            ' base 1000 and one partner price 900 shows 900.
            DdPrice.Text = DdPrice.Items(DdPrice.Items.Count - 1).ToString  '가격
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            If dr IsNot Nothing Then dr.Close()
            If cn IsNot Nothing Then cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Val reads only the leading number, so "abc" gives 0 and is rejected, while "3x" is saved as
    ''' 3.
    ''' </summary>
    Private Sub imgBtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgBtnSave.Click
        Dim sql As String = ""
        Dim price, qnty As Double
        If Val(txtQty.Text) = 0 Then
            MessageBox.Show("수량을 입력하세요.")
            Exit Sub
        End If
        Dim ccode As String = txtCcode.Text
        Dim pcode As String = txtPCode.Text
        qnty = Val(txtQty.Text)
        ' The price is read from the combo's text, so a price typed over the listed ones is the
        ' one saved.
        price = Val(DdPrice.Text)

        Dim Amount As Double
        Dim tax As Double
        ' GetCalcVat fills Amount and tax through its ByRef arguments, using the partner, product,
        ' quantity and price.
        Call GetCalcVat(ccode, pcode, qnty, price, Amount, tax)

        ' Total is net plus tax, e.g. 10000 + 1000 = 11000.
        Dim Total As Double = Amount + tax
        ' The target table comes from the mode chosen in cbWhere.
        Select Case m_sTblnm
            Case "order_m"
                ' Order rows keep both picker dates, passed through DataFormatChange, plus a
                ' yyMMddHHmm stamp. Texts have their apostrophes doubled, while the numbers are
                ' joined in without quotes.
                sql = sql & " INSERT INTO order_m (ccode, cname, pcode, pname, pnorm, qnt, price, amount, tax, total, odate, pdate, otime) "
                sql = sql & " VALUES ('" & txtCcode.Text.Replace("'", "''") & "', '" & txtCName.Text.Replace("'", "''") & "', '" & txtPCode.Text.Replace("'", "''") & "', " & _
                            " '" & txtPName.Text.Replace("'", "''") & "', '" & txtPNorm.Text.Replace("'", "''") & "', " & qnty & ", " & price & ", " & _
                            Amount & ", " & tax & ", " & Total & ", '" & DataFormatChange(dtODate.Value.ToShortDateString) & "', '" & DataFormatChange(dtPDate.Value.ToShortDateString) & "', '" & Format(Now, "yyMMddHHmm") & "')"
            Case "buy"
                ' Purchase and sale rows share one layout: storage code, partner, product,
                ' amounts, today's date as yyyy-MM-dd and the time as HHmm.
                sql = sql & " INSERT INTO buy (scode, ccode, cname, pcode, pname, pnorm, qnt, price, amount, tax, total, dealdate, dealtime) "
                ' The storage code saved is the code that Load_Storage put before the name in the
                ' chosen entry ("5 차량" gives 5).
                sql = sql & " VALUES (" & Val(Split(cbStorage.Text, " ")(0)) & ", '" & txtCcode.Text.Replace("'", "''") & "', '" & txtCName.Text.Replace("'", "''") & "', '" & txtPCode.Text.Replace("'", "''") & "', " & _
                            " '" & txtPName.Text.Replace("'", "''") & "', '" & txtPNorm.Text.Replace("'", "''") & "', " & qnty & ", " & price & ", " & _
                            Amount & ", " & tax & ", " & Total & ", '" & Format(Now, "yyyy-MM-dd") & "', '" & Format(Now, "HHmm") & "')"
            Case "sale"
                sql = sql & " INSERT INTO sale (scode, ccode, cname, pcode, pname, pnorm, qnt, price, amount, tax, total, dealdate, dealtime) "
                sql = sql & " VALUES (" & Val(Split(cbStorage.Text, " ")(0)) & ", '" & txtCcode.Text.Replace("'", "''") & "', '" & txtCName.Text.Replace("'", "''") & "', '" & txtPCode.Text.Replace("'", "''") & "', " & _
                            " '" & txtPName.Text.Replace("'", "''") & "', '" & txtPNorm.Text.Replace("'", "''") & "', " & qnty & ", " & price & ", " & _
                            Amount & ", " & tax & ", " & Total & ", '" & Format(Now, "yyyy-MM-dd") & "', '" & Format(Now, "HHmm") & "')"
        End Select

        ' On failure the fields are kept as they are, so the same line can be saved again.
        If SQLEXECUTE(sql) = False Then
            MessageBox.Show("저장에 실패했습니다")
            Exit Sub
        End If
        ' After a save the partner stays selected and the quantity resets to 1, so the next line
        ' can be entered for the same partner.
        Call Inputcleartext(False)
        ' The grid is reloaded so that it shows the row just saved.
        Refresh_Trader(txtCcode.Text)
    End Sub

    ''' <summary>
    ''' allclear also drops the partner and its entries; without it only the product fields are
    ''' reset.
    ''' </summary>
    Private Sub Inputcleartext(Optional ByVal allclear As Boolean = False)
        ' Used by a mode change, a full clear, and the save with False. Only the full clear drops
        ' the partner and its grid.
        If allclear Then
            txtCcode.Text = ""
            txtCName.Text = ""
            If Not Traderdt.DataSet Is Nothing Then Traderdt.DataSet.Clear()
            DGTrade.DataSource = Nothing
            ' The row count is reset with the grid, so printing finds nothing until a partner is
            ' chosen again.
            m_RowCount = 0
            txtCName.Focus()
        Else
            txtPName.Focus()
        End If
        txtPCode.Text = ""
        txtPName.Text = ""
        txtPNorm.Text = ""
        ' The quantity starts at 1, which passes the save's nonzero check when no quantity is
        ' typed.
        txtQty.Text = "1"
        DdPrice.SelectedIndex = -1 ' Mono keeps the old selection through Items.Clear
        DdPrice.Items.Clear()
        DdPrice.Text = ""
    End Sub

    Private Sub Refresh_Trader(ByVal ccode As String)
        ' m_RowCount holds the number of rows loaded for the current table and partner.
        m_RowCount = 0
        ' Load_Trader returns the number of rows it loaded. The receipt builders rely on that
        ' count to read DGTrade.
        m_RowCount = Load_Trader(DGTrade, m_sTblnm, txtCcode.Text)
    End Sub

    Private Sub imgBtnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgBtnDel.Click
        'delete from table where code = (select grid column7)
        If DGTrade.VisibleRowCount > 0 Then
            ' Column 7 of the trade grid holds the row code used as the delete key.
            Dim sql As String = "DELETE FROM " & m_sTblnm & _
                                " WHERE code = " & DGTrade.Item(DGTrade.CurrentRowIndex, 7)
            ' The grid is reloaded only when the delete succeeded, so a failed delete leaves the
            ' row in view.
            If SQLEXECUTE(sql) Then Call Refresh_Trader(txtCcode.Text)
        Else
            MessageBox.Show("삭제할 내용이 없습니다.")
        End If
    End Sub

    Private Sub btnPclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPclose.Click
        pnlProduct.Visible = False
        txtPName.Focus()
    End Sub

    ''' <summary>
    ''' Choosing a row closes the picker and takes that product's code, name, spec and base price.
    ''' </summary>
    Private Sub DGProduct_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGProduct.CurrentCellChanged
        pnlProduct.Visible = False
        Dim selRow As Integer = DGProduct.CurrentCell.RowNumber
        txtPCode.Text = DGProduct.Item(selRow, 0).ToString
        txtPName.Text = DGProduct.Item(selRow, 1).ToString
        txtPNorm.Text = DGProduct.Item(selRow, 2).ToString
        DdPrice.SelectedIndex = -1 ' Mono keeps the old selection through Items.Clear
        DdPrice.Items.Clear()
        DdPrice.Items.Add(DGProduct.Item(selRow, 3).ToString)
        Call Load_MultiPrice()
        txtQty.Focus()
        Call QtyNumView()
    End Sub
#End Region

#Region "입금, 프린터 옵션, 전송"
    ''' <summary>
    ''' All three tabs and the receive panel share this handler, so a tap on empty space hides the
    ''' soft keyboard.
    ''' </summary>
    Private Sub TabPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.Click, TabPage2.Click, TabPage3.Click, pnlReceive.Click
        ' 화면을 누르면 키보드를 내린다.
        InputPanel1.Enabled = False
    End Sub

    ''' <summary>
    ''' Enter in the product name runs the same search as the search button.
    ''' </summary>
    Private Sub txtPName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPName.KeyDown
        If e.KeyCode = Keys.Enter Then imgBtnPSearch_Click(sender, e)
    End Sub

    ''' <summary>
    ''' With the 숫자판 option (KeyNumView) the quantity is taken on the number pad.
    ''' </summary>
    Private Sub QtyNumView()
        If KeyNumView_Opt <> "True" Then Exit Sub
        ' g_sNum carries the current quantity into FrmNum and the result back out. ShowDialog
        ' blocks until the pad closes, so txtQty is set only after that.
        g_sNum = txtQty.Text
        g_bNumView = True
        Dim frm As New FrmNum
        frm.ShowDialog()
        txtQty.Text = g_sNum
    End Sub

    Private Sub btnPritenOpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPritenOpt.Click
        Dim i As Integer
        m_cboCtrlSetPort.Items.Clear()
        m_cboCtrlBaud.Items.Clear()
        m_cboCtrlProtocol.Items.Clear()
        m_cboCtrlSetPrinter.Items.Clear()
        ' Items COM1 to COM10 sit at indices 0 to 9, the same values that Connect_Printer maps
        ' back to port names.
        For i = 1 To 10
            m_cboCtrlSetPort.Items.Add("COM" & i)
        Next
        m_cboCtrlBaud.Items.AddRange(New Object() {"9600 BPS", "19200 BPS", "38400 BPS", "57600 BPS", "115200 BPS"})
        m_cboCtrlProtocol.Items.AddRange(New Object() {"USE", "NOT USE"})
        m_cboCtrlSetPrinter.Items.AddRange(New Object() {"Bluebird 1250", "Bluebird 1300", "Woosim"})
        ' The stored options are combo indices kept as text. Val turns them back into numbers, and
        ' a missing key gives the default shown.
        m_cboCtrlSetPort.SelectedIndex = Val(GetOptionValue("SetPort", "1"))
        m_cboCtrlBaud.SelectedIndex = Val(GetOptionValue("BaudRate", "0"))
        m_cboCtrlProtocol.SelectedIndex = Val(GetOptionValue("SetProtcol", "0"))
        ' 환경설정 keeps its own printer kinds under the same key: none of these three is chosen then.
        Dim iPrinter As Integer = Val(GetOptionValue("Printer", "0"))
        m_cboCtrlSetPrinter.SelectedIndex = If(iPrinter < m_cboCtrlSetPrinter.Items.Count, iPrinter, -1)
        txtAccnum.Text = GetOptionValue("AccountNum", "")
        pnlPrint.Location = New Point(0, 0)
        pnlPrint.Visible = True
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Each index is saved as text, so a combo with nothing selected saves "-1", which
        ' Connect_Printer maps to no port or rate.
        SetOptionValue("SetPort", m_cboCtrlSetPort.SelectedIndex.ToString)
        SetOptionValue("BaudRate", m_cboCtrlBaud.SelectedIndex.ToString)
        SetOptionValue("SetProtcol", m_cboCtrlProtocol.SelectedIndex.ToString)
        ' The printer key is written only when a listed printer is chosen, so a value set in 환경설정
        ' outside this list is kept.
        If m_cboCtrlSetPrinter.SelectedIndex >= 0 Then SetOptionValue("Printer", m_cboCtrlSetPrinter.SelectedIndex.ToString)
        SetOptionValue("AccountNum", txtAccnum.Text)
        pnlPrint.Visible = False
    End Sub

    Private Sub Load_Receive()
        ' LoadGrid receives the grid, a table name, the column headers in select order, and the
        ' query with the partner code as @p0.
        LoadGrid(DGReceive, "receive", New String() {"코드", "일자", "입금액"}, _
                 "SELECT code, dealdate, price FROM receive WHERE ccode = @p0 ORDER BY code", txtCcode.Text)
    End Sub

    Private Sub btnPrice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrice.Click
        ' Payments are stored under the partner code, so a partner must be chosen first.
        If txtCcode.Text = "" Then
            MessageBox.Show("거래처를 먼저 선택해 주세요")
            Exit Sub
        End If
        Call Load_Receive()
        txtInprice.Text = ""
        pnlReceive.Location = New Point(0, 0)
        pnlReceive.Visible = True
        txtInprice.Focus()
    End Sub

    Private Sub btnIsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIsave.Click
        ' Val gives 0 for empty or non-numeric text, so both are rejected here.
        If Val(txtInprice.Text) = 0 Then
            MessageBox.Show("입금액을 입력하세요.")
            Exit Sub
        End If
        ' 현금(type 1) 입금, 오늘 날짜
        If Not SQLEXECUTE("INSERT INTO receive (ccode, cname, price, type, dealdate, dealtime) VALUES (@p0, @p1, @p2, 1, @p3, @p4)", _
                          txtCcode.Text, txtCName.Text, Val(txtInprice.Text), Format(Now, "yyyy-MM-dd"), Format(Now, "HHmm")) Then
            ' On failure the amount stays in the box so it can be saved again.
            MessageBox.Show("저장에 실패했습니다")
            Exit Sub
        End If
        ' The box is cleared and the list reloaded only after a successful insert.
        txtInprice.Text = ""
        Call Load_Receive()
    End Sub

    Private Sub btnIdel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIdel.Click
        If DGReceive.VisibleRowCount > 0 Then
            ' Column 0 of DGReceive is the receive code, used as the delete key. The list reloads
            ' only when the delete succeeds.
            If SQLEXECUTE("DELETE FROM receive WHERE code = @p0", DGReceive.Item(DGReceive.CurrentRowIndex, 0).ToString) Then Call Load_Receive()
        Else
            MessageBox.Show("삭제할 내용이 없습니다.")
        End If
    End Sub

    Private Sub btnIclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIclose.Click
        pnlReceive.Visible = False
    End Sub

    ''' <summary>
    ''' Sends the local orders (004), purchases (003, 1) and sales (003, 2) to the PC, one request
    ''' per partner and table, each line as the nine fields of the live entry screen. The local
    ''' rows stay for the reports.
    ''' </summary>
    Private Sub btnTTrans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTTrans.Click
        ' One reader and one connection are reused for each table in turn. Each is closed before
        ' the next job opens its own.
        Dim cn As SqlCeConnection = Nothing
        Dim dr As SqlCeDataReader = Nothing
        Dim nSent As Integer = 0
        Dim nFailed As Integer = 0

        Try
            Cursor.Current = Cursors.WaitCursor
            ' Each job lists the table, the request code, the subtype and the two columns that
            ' fill the sixth and seventh fields. For buy and sale the second of these is the
            ' literal '', so that field is sent empty.
            For Each sJob As String() In New String()() { _
                    New String() {"order_m", "004", "0", "odate", "pdate"}, _
                    New String() {"buy", "003", "1", "scode", "''"}, _
                    New String() {"sale", "003", "2", "scode", "''"}}
                ' Lines are grouped by partner code, so each partner becomes one request for each
                ' table.
                Dim lines As New Dictionary(Of String, String)
                ' Ordering by ccode and then code keeps each partner's lines in the order they
                ' were entered.
                GetSQLResult(cn, "SELECT ccode, cname, pname, pnorm, qnt, price, " & sJob(3) & ", " & sJob(4) & ", ccode, pcode FROM " & sJob(0) & " ORDER BY ccode, code", dr)
                ' A missing reader ends the whole transmission through the Catch. Requests already
                ' sent for earlier tables are not undone.
                If dr Is Nothing Then Throw New Exception(sJob(0) & " 자료를 읽지 못했습니다.")
                Do While dr.Read
                    Dim sLine As String = ""
                    ' Columns 1 to 9 are joined with tabs and no tab follows the last one. Column
                    ' 0 serves only as the grouping key, and the code is sent again as field 8.
                    For k As Integer = 1 To 9
                        sLine = sLine & dr.Item(k).ToString & IIf(k < 9, vbTab, "")
                    Next
                    Dim sCcode As String = dr.Item(0).ToString
                    ' A later line for the same partner is added after a carriage return. The
                    ' first line gets no leading separator.
                    lines(sCcode) = If(lines.ContainsKey(sCcode), lines(sCcode) & vbCr, "") & sLine
                Loop
                dr.Close()
                cn.Close()
                For Each sLines As String In lines.Values
                    ' The request is a tab-separated header of login id, user code, request code
                    ' and subtype, then a carriage return and the lines. A reply starting with "e"
                    ' counts as a failure.
                    If GetSQLResult(g_sLogginID & vbTab & g_sUsercode & vbTab & sJob(1) & vbTab & sJob(2) & vbCr & sLines).Substring(0, 1) <> "e" Then
                        nSent = nSent + 1
                    Else
                        nFailed = nFailed + 1
                    End If
                Next
            Next
            Cursor.Current = Cursors.Default
            ' The counts are requests, not lines. For example, two partners with sales and one
            ' with purchases give 3.
            If nSent + nFailed = 0 Then
                MessageBox.Show("전송할 자료가 없습니다.")
            ElseIf nFailed = 0 Then
                MessageBox.Show("전송되었습니다 (" & nSent & "건)")
            Else
                MessageBox.Show("전송에 실패하였습니다. (" & nFailed & "건)")
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region

#Region "영수증"
    ''' <summary>
    ''' 영수증 미리보기 (PrintPreviewUse): the partner's sale lines in the preview's twelve columns.
    ''' </summary>
    Private Sub Talbevan_Preview()
        ' The preview form takes its rows from this grid, which is loaded before the form is
        ' shown.
        Dim frm As New FrmTalbevan_Print
        ' The twelve headers follow the twelve selected columns in order, with the sale code last.
        LoadGrid(frm.DGTrade, "sale", New String() {"상품명", "규격", "박스", "낱개", "총수량", "단가", "할인액", "합계", "창고", "일자", "상품코드", "거래코드"}, _
                 "SELECT pname, pnorm, boxqnt, piceqnt, qnt, price, dc, total, scode, dealdate, pcode, code FROM sale WHERE ccode = @p0 ORDER BY code", txtCcode.Text)
        ' g_Ccode is set and the form shown before the preview call, so the preview has both the
        ' partner and the filled grid.
        frm.g_Ccode = txtCcode.Text
        frm.Show()
        frm.Talbevan_Print_Prevew()
    End Sub

    ''' <summary>The partner's lines in DGTrade as receipt lines of 32 columns.</summary>
    Private Function Receipt_Lines(ByRef dTotal As Double) As List(Of String)
        ' dTotal is ByRef, so callers get the sum of the line amounts along with the lines.
        Dim lines As New List(Of String)
        dTotal = 0
        lines.Add("      " & PrintTitle_Opt)
        lines.Add("--------------------------------")
        lines.Add("거래처: " & txtCName.Text)
        lines.Add("일  시: " & Format(Now, "yyyy-MM-dd HH:mm"))
        lines.Add("--------------------------------")
        ' The header follows the line layout: a 19-column name part, 4 for quantity and 9 for
        ' amount, making 32 columns.
        lines.Add(" 상품명             수량     금액")
        For i As Integer = 0 To m_RowCount - 1
            ' Column 6 of DGTrade is the line amount and is added to the total. Column 2 is the
            ' quantity and columns 0 and 1 are the name and spec.
            Dim dAmt As Double = Val(DGTrade.Item(i, 6).ToString)
            dTotal = dTotal + dAmt
            ' For example, a quantity of 12 and an amount of 15000 become "  12" and "   15,000"
            ' after the name part.
            lines.Add(HLeft(DGTrade.Item(i, 0).ToString & "/" & DGTrade.Item(i, 1).ToString, 19, False) & _
                      Format(Val(DGTrade.Item(i, 2).ToString), "#,##0").PadLeft(4) & Format(dAmt, "#,##0").PadLeft(9))
        Next
        lines.Add("--------------------------------")
        ' The 7-column label plus a 25-column right-aligned total fills the 32 columns.
        lines.Add("합  계:" & Format(dTotal, "#,##0").PadLeft(25))
        ' The account line is printed only when the AccountNum option is not empty.
        If GetOptionValue("AccountNum", "") <> "" Then lines.Add("계  좌: " & GetOptionValue("AccountNum", ""))
        ' g_sUsernm is the name FrmLogin set at login.
        lines.Add("담  당: " & g_sUsernm)
        Return lines
    End Function

    Private Sub Blue_Print(ByVal iFontType As Integer)
        Dim Prt As New Bluebird.BIP.Printer.Printer
        Dim dTotal As Double

        ' The row check comes before the printer is opened, so an empty grid leaves the printer
        ' untouched.
        If m_RowCount = 0 Then
            MessageBox.Show("출력할 데이터가 없습니다.")
            Exit Sub
        End If
        Try
            ' Leaving here still runs Finally, so WaitUntilPrintEnd and Close are called even when
            ' Open failed.
            If Not Prt.Open(0) Then '프린터 열기 실패
                MessageBox.Show("Open Error")
                Exit Sub
            End If
            Prt.SetDensity(4)
            Prt.SetLineSpacing(24)
            Prt.RegisterFontType(iFontType)
            For Each sLine As String In Receipt_Lines(dTotal)
                Prt.PrintText(sLine & vbCrLf, 0)
            Next
            ' The loop runs from 0 to the option value, so it feeds one line more than the
            ' setting. For example, "3" prints four blank lines.
            For iLineFeed As Integer = 0 To Val(OPT_PrtBlank)
                Prt.PrintText("" & vbCrLf, 0)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            Prt.WaitUntilPrintEnd()
            Prt.Close()
        End Try
    End Sub

    Private Sub Blue_Print1250()
        Call Blue_Print(&H1)
    End Sub

    Private Sub Blue_Print1300()
        Call Blue_Print(&H2)
    End Sub

    Private Sub Woosim_Print()
        Dim nStatus As Integer = 0
        Dim dTotal As Double

        If m_RowCount = 0 Then
            MessageBox.Show("출력할 데이터가 없습니다.")
            Exit Sub
        End If
        Try
            ' 1 연결, -1 이미 연결됨
            Dim RetVal As Integer = Connect_Printer()
            ' Any return value other than 1 or -1 stops before anything is spooled.
            If RetVal <> 1 And RetVal <> -1 Then
                MessageBox.Show("프린터 연결에 실패했습니다.")
                Exit Sub
            End If
            For Each sLine As String In Receipt_Lines(dTotal)
                ' Each receipt line is spooled with a line feed, and two more feeds follow the
                ' last line before printing.
                nStatus = FrmInput.Save_Spool(sLine & vbLf, 0, False)
            Next
            nStatus = FrmInput.Save_Spool(vbLf & vbLf, 0, False)
            ' A Print_Spool result above 0 counts as success.
            If FrmInput.Print_Spool(False) > 0 Then
                MessageBox.Show("출력 데이타 전송" & nStatus.ToString & "Byte")
            Else
                MessageBox.Show("출력에 실패했습니다.")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region

End Class
