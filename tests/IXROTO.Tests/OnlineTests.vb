''' <summary>처리내역, 기초정보 and 실시간 입력: the online screens against the PC stand-in.</summary>
<Collection("UI")>
Public Class OnlineTests
    Implements IDisposable

    ''' <summary>
    ''' Computed once per test run in the same yyyy-MM-dd form as the dealdate and order date
    ''' strings, so it matches the rows dated today on the PC.
    ''' </summary>
    Private Shared ReadOnly Today As String = Format(Now, "yyyy-MM-dd")
    Private ReadOnly catcher As New MessageCatcher
    ''' <summary>
    ''' One PC server process per test case; each case reads its database through Scalar to check
    ''' what the screens sent or deleted.
    ''' </summary>
    Private ReadOnly pc As PcLink

    ''' <summary>
    ''' The PC holds the sample rows plus two sales and a purchase of today and two orders; the
    ''' PDA holds the partners and products (as after a receive).
    ''' </summary>
    Public Sub New()
        NewDatabase()
        ' User "10" and version "9" are the login and version the program expects. The rows give
        ' two sales and one purchase dated today, plus an old sale that the today searches skip.
        ' Order 1 is ordered today, order 2 is delivered today, so the order-date and
        ' delivery-date searches each find exactly one order.
        pc = New PcLink("10", "9",
            "INSERT INTO sale (scode, ccode, pcode, pname, pnorm, qnt, price, amount, tax, total, dealdate) VALUES " &
            "(1, 'C1', 'P1', '라면', '120g', 2, 1000, 2000, 200, 2200, '" & Today & "'), (2, 'C2', 'P2', '생수', '2L', 5, 600, 3000, 0, 3000, '" & Today & "'), " &
            "(1, 'C1', 'P2', '생수', '2L', 1, 600, 600, 0, 600, '2000-01-01');" &
            "INSERT INTO buy (scode, ccode, pcode, pname, pnorm, qnt, price, amount, tax, total, dealdate) VALUES (1, 'C2', 'P1', '라면', '120g', 40, 700, 28000, 0, 28000, '" & Today & "');" &
            "INSERT INTO ordbook_m (ordno, ccode, orddate, deldate) VALUES (1, 'C1', '" & Today & "', '2099-01-02'), (2, 'C2', '2000-01-01', '" & Today & "');" &
            "INSERT INTO ordbook_d (ordno, pcode, pname, pnorm, qnt, price, amount) VALUES (1, 'P1', '라면', '120g', 3, 1000, 3000), (1, 'P2', '생수', '2L', 1, 600, 600), (2, 'P2', '생수', '2L', 9, 600, 5400);")
        ' The local copy holds only code, name and kind for the partners. Details such as business
        ' name and address can therefore only reach the info screen from the PC.
        SQLEXECUTE("INSERT INTO customer (code, compname, part) VALUES ('C1', '한빛상사', 1), ('C2', '동해유통', 0), ('C3', '한빛마트', 1)")
        SQLEXECUTE("INSERT INTO product_m (code, bcode, name, norm, buyprice, saleprice) VALUES ('P1', '8801234567893', '라면', '120g', 700, 1000), ('P2', '', '생수', '2L', 400, 600)")
        SQLEXECUTE("INSERT INTO storehouse (code, name) VALUES (1, '본창고'), (2, '차량')")
        ' P1 has stock 100 in storehouse 1 and 10 in storehouse 2.
        SQLEXECUTE("INSERT INTO invn_real (scode, pcode, qnt) VALUES (1, 'P1', 100), (2, 'P1', 10)")
        ' The screens switch to one another through these globals, so the tests set them to fresh
        ' instances and check the globals' Visible flags after each menu click.
        g_Info = New FrmInfo
        g_Input = New FrmInput
        g_Tradeinfo = New FrmTradeInfo
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList copies OpenForms first, because disposing a form removes it from the collection
        ' being walked. Only the three online screen types are disposed.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If TypeOf f Is FrmTradeInfo OrElse TypeOf f Is FrmInfo OrElse TypeOf f Is FrmInput Then f.Dispose()
        Next
        catcher.Dispose()
        pc.Dispose()
    End Sub

    ''' <summary>
    ''' Returns one grid column as strings in row order. It reads the DataTable bound to the grid,
    ''' not the cells drawn, and the cast throws if the grid is bound to anything else.
    ''' </summary>
    Private Shared Function Cells(ByVal grid As DataGrid, ByVal column As Integer) As String()
        Return CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) r(column).ToString()).ToArray()
    End Function

    <Fact>
    Public Sub TradeInfoFindsSalesAndPurchasesShowsADealAndDeletesIt()
        Dim menu As New FrmMain2
        Click(menu.BtnTrade)
        Dim trade As FrmTradeInfo = Application.OpenForms.OfType(Of FrmTradeInfo)().Single()
        ' Index 3 searches today's sales, which gives the two partners of today's two sales and
        ' leaves out the old sale.
        trade.cboWhere.SelectedIndex = 3
        Click(trade.btnSearch)
        Assert.Equal({"한빛상사", "동해유통"}, Cells(trade.DGTradeSearch, 1))
        ' A partial partner name narrows the sales search to the one partner whose name contains
        ' it.
        trade.txtCName.Text = "동해"
        Click(trade.btnSearch)
        Assert.Equal({"동해유통"}, Cells(trade.DGTradeSearch, 1))
        ' Index 2 searches today's purchases. The single purchase row shows the product in column
        ' 2.
        trade.cboWhere.SelectedIndex = 2
        Click(trade.btnSearch)
        Assert.Equal({"라면"}, Cells(trade.DGTradeSearch, 2))

        ' Shows the first row of the purchase result. The storehouse name comes from scode 1, and
        ' the total 28,000 is shown with a thousands separator.
        Click(trade.btnSearch_Detail)
        Assert.True(trade.pnlTrade.Visible)
        Assert.Equal({"1", "동해유통", "본창고", "라면", "28,000"},
                     {trade.txtScode.Text, trade.txtScname.Text, trade.txtSstorage.Text, trade.txtSpname.Text, trade.txtStotal.Text})
        ' Answering Yes makes the detail delete go ahead. The catcher records the confirmation and
        ' then the done message.
        catcher.Answer = DialogResult.Yes
        Click(trade.btnDel)
        Assert.Equal("0", pc.Scalar("SELECT COUNT(*) FROM buy"))
        Assert.Equal({"정말로 삭제하시겠습니까", "삭제 되었습니다"}, catcher.Messages)

        trade.cboWhere.SelectedIndex = 3
        trade.txtCName.Text = ""
        Click(trade.btnSearch)
        ' Answer is still Yes, so this delete removes one of today's two sales. Answering No
        ' afterwards must leave the count at 1.
        Click(trade.btnDelete)
        Assert.Equal("1", pc.Scalar("SELECT COUNT(*) FROM sale WHERE dealdate = '" & Today & "'"))
        catcher.Answer = DialogResult.No
        Click(trade.btnDelete)
        Assert.Equal("1", pc.Scalar("SELECT COUNT(*) FROM sale WHERE dealdate = '" & Today & "'"))
    End Sub

    <Fact>
    Public Sub TradeInfoDeletesTheRowPickedAfterASecondSearch()
        Dim trade As FrmTradeInfo = g_Tradeinfo
        trade.Show()
        ' 삭제 before any 조회 has no row to read: it says so.
        Click(trade.btnDelete)
        Assert.Single(catcher.Messages)
        trade.cboWhere.SelectedIndex = 3
        Click(trade.btnSearch)
        Click(trade.btnSearch)
        ' DataGridCell takes row then column, so this picks row 1 of the result. The PC's sale
        ' with code 2 must be deleted and code 1 kept, so the delete reads the grid as rebound by
        ' the second search.
        trade.DGTradeSearch.CurrentCell = New DataGridCell(1, 0)
        catcher.Answer = DialogResult.Yes
        Click(trade.btnDelete)
        Assert.Equal({"0", "1"}, {pc.Scalar("SELECT COUNT(*) FROM sale WHERE code = 2"), pc.Scalar("SELECT COUNT(*) FROM sale WHERE code = 1")})
    End Sub

    <Fact>
    Public Sub TradeInfoFindsOrdersByEitherDateShowsAndDeletesOne()
        Dim trade As FrmTradeInfo = g_Tradeinfo
        trade.Show()
        ' With cboWhere left as the screen opens, the search matches the order placed today. Index
        ' 1 then matches by delivery date instead.
        Click(trade.btnSearch)
        Assert.Equal({"1"}, Cells(trade.DGTradeSearch, 0))
        trade.cboWhere.SelectedIndex = 1
        Click(trade.btnSearch)
        Assert.Equal({"2"}, Cells(trade.DGTradeSearch, 0))
        trade.cboWhere.SelectedIndex = 0
        Click(trade.btnSearch)
        Click(trade.btnSearch_Detail)
        Assert.True(trade.pnlOrder.Visible)
        Assert.Equal({"1", "한빛상사", Today, "2099-01-02"}, {trade.txtOcode.Text, trade.txtOcname.Text, trade.txtOodate.Text, trade.txtOpdate.Text})
        Assert.Equal({"라면", "생수"}, Cells(trade.DGOrder, 0))
        catcher.Answer = DialogResult.Yes
        ' Deleting an order removes its header and all its lines on the PC, then hides the order
        ' panel.
        Click(trade.btnOdel)
        Assert.Equal({"정말로 삭제하시겠습니까", "삭제 되었습니다"}, catcher.Messages)
        Assert.Equal("0", pc.Scalar("SELECT COUNT(*) FROM ordbook_m WHERE ordno = 1"))
        Assert.Equal("0", pc.Scalar("SELECT COUNT(*) FROM ordbook_d WHERE ordno = 1"))
        Assert.False(trade.pnlOrder.Visible)
    End Sub

    <Fact>
    Public Sub TradeInfoPicksAPartnerAndSwitchesScreens()
        Dim trade As FrmTradeInfo = g_Tradeinfo
        trade.Show()
        trade.cboWhere.SelectedIndex = 3
        ' Two partners contain this text; picking row 0 of the partner grid and clicking it puts
        ' C1 into the code box.
        trade.txtCName.Text = "한빛"
        Click(trade.btnCSearch)
        Assert.True(trade.pnlCustomer.Visible)
        trade.DGCustomer.CurrentCell = New DataGridCell(1, 0)
        Click(trade.DGCustomer)
        Assert.Equal("C1", trade.txtCCode.Text)
        ' The menu shows the info screen and hides this one, so the test shows it again before
        ' trying the entry-screen item.
        Click(trade.mnuBase)
        Assert.True(g_Info.Visible)
        Assert.False(trade.Visible)
        trade.Visible = True
        Click(trade.mnuInput)
        Assert.True(g_Input.Visible)
    End Sub

    <Fact>
    Public Sub InfoShowsPartnerAndProductDetailsFromThePc()
        g_Info.Show()
        ' In cboGu's starting mode the search looks up partners. Index 1 switches it to products.
        g_Info.txtSearch.Text = "동해"
        Click(g_Info.btnSearch)
        Assert.True(g_Info.pnlCustomer.Visible)
        Assert.Equal({"동해유통", "김철수", "부산시"}, {g_Info.txtCname.Text, g_Info.txtBname.Text, g_Info.txtAddress.Text})
        g_Info.cboGu.SelectedIndex = 1
        g_Info.txtSearch.Text = "라면"
        Click(g_Info.btnSearch)
        Assert.True(g_Info.pnlProduct.Visible)
        ' The product's standard, supplier and pack quantity 40 come from the PC. DGStorage lists
        ' both local storehouses.
        Assert.Equal({"라면", "120g", "동해유통", "40"}, {g_Info.txtPname.Text, g_Info.txtPnorm.Text, g_Info.txtCustomer.Text, g_Info.txtPackqnt.Text})
        Assert.Equal({"본창고", "차량"}, Cells(g_Info.DGStorage, 0))
        Click(g_Info.mnuSearch)
        Assert.True(g_Tradeinfo.Visible)
        Assert.Empty(catcher.Messages)
    End Sub

    ''' <summary>Partner and product as a user picks them on the live entry screen.</summary>
    Private Sub AddLine(ByVal input As FrmInput, ByVal partner As String, ByVal product As String, ByVal qty As String)
        input.txtCName.Text = partner
        Click(input.btnCSearch)
        input.txtPName.Text = product
        Click(input.btnPSearch)
        input.txtQty.Text = qty
        Click(input.btnSave)
    End Sub

    <Fact>
    Public Sub InputSendsSalesOrdersAndPurchasesToThePc()
        Dim input As FrmInput = g_Input
        input.Show()
        ' The storehouse list shows each storehouse as its code and name.
        Assert.Equal({"1 본창고", "2 차량"}, input.cbStorage.Items.Cast(Of Object)().Select(Function(o) o.ToString()).ToArray())
        input.txtCName.Text = "한빛상사"
        Click(input.btnCSearch)
        input.txtPName.Text = "라면"
        Click(input.btnPSearch)
        ' Both price entries are 1000: P1's sale price, and the price of C1's sale of P1 on the
        ' PC. This data therefore cannot tell the two sources apart.
        Assert.Equal({"1000", "1000"}, input.cbPrice.Items.Cast(Of Object)().Select(Function(o) o.ToString()).ToArray())
        Assert.Equal("120g", input.txtPNorm.Text)
        ' A quantity the receipt can't read as a number is not saved.
        input.txtQty.Text = "2x"
        ' Saving "2x" is refused with the check message, which is the first message the later
        ' assertion expects.
        Click(input.btnSave)
        input.txtQty.Text = "2"
        Click(input.btnSave)
        AddLine(input, "한빛상사", "생수", "3")
        AddLine(input, "한빛상사", "생수", "9")
        ' Removes the third line (生수 ×9 is not used here; the line with quantity 9), leaving
        ' quantities 2 and 3 in column 3.
        input.DGTrade.CurrentCell = New DataGridCell(2, 0)
        Click(input.btnDelete)
        Assert.Equal({"2", "3"}, Cells(input.DGTrade, 3))
        Click(input.btnTrans)
        Assert.Equal({"수량과 단가를 확인해 주십시요", "전송되었습니다"}, catcher.Messages)
        ' Today's sales for C1 are the one already on the PC plus the two lines sent. The P2
        ' line's amount is 3 × 600 = 1800.
        Assert.Equal("3", pc.Scalar("SELECT COUNT(*) FROM sale WHERE ccode = 'C1' AND dealdate = '" & Today & "'"))
        Assert.Equal("1800", pc.Scalar("SELECT amount FROM sale WHERE pcode = 'P2' AND ccode = 'C1' AND dealdate = '" & Today & "'"))

        ' cbWhere index 0 sends the lines as an order. The new order, which has the highest ordno,
        ' carries today's date and quantity 7.
        input.cbWhere.SelectedIndex = 0
        AddLine(input, "한빛상사", "라면", "7")
        Click(input.btnTrans)
        Assert.Equal("7", pc.Scalar("SELECT qnt FROM ordbook_d WHERE ordno = (SELECT MAX(ordno) FROM ordbook_m)"))
        Assert.Equal(Today, pc.Scalar("SELECT orddate FROM ordbook_m WHERE ordno = (SELECT MAX(ordno) FROM ordbook_m)"))

        input.cbWhere.SelectedIndex = 1
        input.txtCName.Text = "동해유통"
        Click(input.btnCSearch)
        input.txtPName.Text = "라면"
        Click(input.btnPSearch)
        ' A purchase takes the product's buy price, then the partner's last one.
        Assert.Equal({"700", "700"}, input.cbPrice.Items.Cast(Of Object)().Select(Function(o) o.ToString()).ToArray())
        ' Index 1 sends a purchase, so the PC's buy table goes from one row to two. The messages
        ' add up to the check message plus three transmit confirmations.
        input.txtQty.Text = "40"
        Click(input.btnSave)
        Click(input.btnTrans)
        Assert.Equal("2", pc.Scalar("SELECT COUNT(*) FROM buy"))
        Assert.Equal(4, catcher.Messages.Count)
    End Sub

    <Fact>
    Public Sub InputDeleteWithNoLinesChangesNothing()
        g_Input.Show()
        Click(g_Input.btnDelete)
        ' The grid is bound to an empty DataTable even before any line is added. Deleting with no
        ' lines neither throws nor shows a message.
        Assert.Empty(CType(g_Input.DGTrade.DataSource, DataTable).Rows)
        Assert.Empty(catcher.Messages)
    End Sub

    <Fact>
    Public Sub InputPrintsAReceiptOnTheIrdaPrinterAndSwitchesScreens()
        Dim printed As String = IO.Path.GetTempFileName()
        ' This variable sends printer output to a file, so the lines the receipt prints can be
        ' read back afterwards.
        Environment.SetEnvironmentVariable("IXROTO_PRINTER_OUT", printed)
        Dim input As FrmInput = g_Input
        input.Show()
        AddLine(input, "한빛상사", "라면", "2")
        Click(input.btnOprint)
        Assert.True(input.pnlPrint.Visible)
        ' Printing before Button1 opens the printer fails with the first message. Button1 twice
        ' reports success twice, and the later print reports that data was sent.
        Click(input.btnPrint)
        Click(input.Button1)
        Click(input.Button1)
        Click(input.btnPrint)
        Click(input.Button3)
        ' Closing twice gives a success and then a failure.
        Click(input.Button3)
        Click(input.btnClose)
        ' Cleared before the assertions so that a failing assertion cannot leave later tests
        ' printing into this file.
        Environment.SetEnvironmentVariable("IXROTO_PRINTER_OUT", Nothing)
        Assert.Equal("출력에 실패했습니다.", catcher.Messages(0))
        Assert.Equal({"Success", "Success"}, catcher.Messages.Skip(1).Take(2))
        Assert.StartsWith("출력 데이타 전송", catcher.Messages(3))
        Assert.Equal({"Close success", "Close failure"}, catcher.Messages.Skip(4))
        ' The receipt line pads the name and standard with 13 spaces, then shows quantity 2 and
        ' amount 2 × 1000 = 2,000.
        Assert.Contains("[IRDA] 라면/120g" & Space(13) & "2    2,000", IO.File.ReadAllLines(printed))
        Click(input.mnuBase)
        Assert.True(g_Info.Visible)
        Click(g_Info.mnuInput)
        Click(input.mnuSearch)
        Assert.True(g_Tradeinfo.Visible)
    End Sub

    <Fact>
    Public Sub PcThatDoesNotAnswerGivesTheScreensMessages()
        ' With the PC process ended, nothing answers on its port. Both the trade search and
        ' opening the entry screen contact the PC, and each shows the connection message. The
        ' split keeps only the text before the first carriage return.
        pc.Dispose()
        g_Tradeinfo.Show()
        Click(g_Tradeinfo.btnSearch)
        g_Input.Show()
        Assert.Equal({"통신 상태가 좋지 못합니다.", "통신 상태가 좋지 못합니다."}, catcher.Messages.Take(2).Select(Function(m) m.Split(ChrW(13))(0)))
    End Sub

End Class
