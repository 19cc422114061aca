''' <summary>등록관리 (FrmMain): entry, 입금, receipts, printer options, 전송.</summary>
<Collection("UI")>
Public Class EntryTests
    Implements IDisposable

    Private ReadOnly m_Printed As String = IO.Path.GetTempFileName()
    Private ReadOnly m_Entry As FrmMain
    Private ReadOnly catcher As New MessageCatcher

    ''' <summary>
    ''' Partners: C1 (sale, tax on top), C2 (purchase, tax included), C3 and C4 (sale, for
    ''' several matches). Products: P1 taxed with a special price 950 for C1, P2 tax free.
    ''' </summary>
    Public Sub New()
        NewDatabase()
        Environment.SetEnvironmentVariable("IXROTO_PRINTER_OUT", m_Printed)
        SQLEXECUTE("INSERT INTO customer (code, compname, ceoname, addr1, addr2, telno1, compsn, part, taxmode) VALUES ('C1', '한빛상사', '홍길동', '', '', '', '', 1, 2), ('C2', '동해유통', '', '', '', '', '', 0, 1), ('C3', '서해마트', '', '', '', '', '', 1, 2), ('C4', '서해상회', '', '', '', '', '', 1, 2)")
        ' The part 9 row holds the supplier's own details; the preview print needs it, as the last
        ' steps of the preview test show.
        SQLEXECUTE("INSERT INTO customer (code, compname, ceoname, addr1, addr2, telno1, compsn, part) VALUES ('ME', '우리식품', '박사장', '서울시', '2층', '02-000-0000', '111-22-33333', 9)")
        SQLEXECUTE("INSERT INTO product_m (code, bcode, name, norm, buyprice, saleprice, taxmode) VALUES ('P1', '8801234567893', '라면', '120g', 700, 10000, 1), ('P2', '8809999999999', '생수', '2L', 400, 600, 0)")
        ' This product_d row gives C1 the price 950 for P1 in place of its saleprice of 10000.
        SQLEXECUTE("INSERT INTO product_d (pcode, ccode, price, part) VALUES ('P1', 'C1', 950, 1)")
        SQLEXECUTE("INSERT INTO storehouse (code, name) VALUES (1, '본창고'), (5, '차량')")
        g_sUsernm = "김영업"
        ' With KeyNumView off, the number pad does not open when a product is chosen; Option_Check
        ' follows the change, as in the tests that turn options on.
        SetOptionValue("KeyNumView", "False")
        Option_Check()
        m_Entry = New FrmMain
        m_Entry.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_Entry.Dispose()
        catcher.Dispose()
        ' Clearing the variable sends later writes back to printer_output.txt beside the program.
        Environment.SetEnvironmentVariable("IXROTO_PRINTER_OUT", Nothing)
    End Sub

    Private Sub Enter(ByVal box As TextBox)
        ' OnKeyDown is protected, so reflection raises it to act as the Enter key in the box.
        box.GetType().GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, New Object() {New KeyEventArgs(Keys.Enter)})
    End Sub

    ''' <summary>Chooses the partner and the product, types the quantity and saves the line.</summary>
    Private Sub SaveLine(ByVal partner As String, ByVal product As String, ByVal qty As String, Optional ByVal price As String = Nothing)
        ' The partner is chosen before the product; the other way round, the product search only
        ' asks for a partner first.
        m_Entry.txtCName.Text = partner
        Click(m_Entry.imgBtnCSearch)
        m_Entry.txtPName.Text = product
        Enter(m_Entry.txtPName)
        m_Entry.txtQty.Text = qty
        ' Leaving the price as Nothing keeps the price the form filled in from the product and the
        ' partner.
        If price IsNot Nothing Then m_Entry.DdPrice.Text = price
        Click(m_Entry.imgBtnSave)
    End Sub

    <Fact>
    Public Sub SaleWithSpecialPriceAndVatIsSavedListedAndDeleted()
        ' P1 for C1 takes the special 950, not 10000: 2 × 950 = 1900, the 10% tax on top is 190,
        ' and the total is 2090.
        SaveLine("한빛", "라면", "2")
        Assert.Empty(catcher.Messages)
        Assert.Equal("950", Scalar("SELECT price FROM sale").ToString)
        Assert.Equal(1900.0, Scalar("SELECT amount FROM sale"))
        Assert.Equal(190.0, Scalar("SELECT tax FROM sale"))
        Assert.Equal(2090.0, Scalar("SELECT total FROM sale"))
        Assert.Equal("한빛상사", Scalar("SELECT cname FROM sale"))
        ' After a save the line is listed, and the quantity goes back to 1 for the next line.
        Assert.Equal(1, m_Entry.DGTrade.VisibleRowCount)
        Assert.Equal("1", m_Entry.txtQty.Text)

        ' Deleting the only line empties both the sale table and the grid.
        Click(m_Entry.imgBtnDel)
        Assert.Equal(0, GetSQLCount("sale", "1 = 1"))
        Assert.Equal(0, m_Entry.DGTrade.VisibleRowCount)
        ' 신규 starts over without the partner.
        Click(m_Entry.imgBtnTrans)
        Assert.Equal("", m_Entry.txtCcode.Text)
        Assert.Null(m_Entry.DGTrade.DataSource)
    End Sub

    <Fact>
    Public Sub VatFollowsProductAndPartnerTaxModes()
        Dim amount, tax As Double
        ' C1 adds the tax on top, so 10000 gives 10000 and 1000.
        GetCalcVat("C1", "P1", 1, 10000, amount, tax)
        Assert.Equal({10000.0, 1000.0}, {amount, tax})
        ' C2's price includes the tax, so 11000 splits into 10000 and 1000.
        GetCalcVat("C2", "P1", 1, 11000, amount, tax)
        Assert.Equal({10000.0, 1000.0}, {amount, tax})
        ' P2 is tax free whoever the partner is, so 3 × 600 = 1800 with no tax.
        GetCalcVat("C1", "P2", 3, 600, amount, tax)
        Assert.Equal({1800.0, 0.0}, {amount, tax})
    End Sub

    <Fact>
    Public Sub OrderAndPurchaseGoToTheirTables()
        ' Index 0 of cbWhere is the order, 1 the purchase and 2 the sale, as the transfer test
        ' also shows.
        m_Entry.cbWhere.SelectedIndex = 0
        m_Entry.dtODate.Value = New Date(2026, 12, 1)
        m_Entry.dtPDate.Value = New Date(2026, 12, 3)
        SaveLine("한빛", "생수", "4")
        Assert.Equal("2026-12-01", Scalar("SELECT odate FROM order_m"))
        Assert.Equal("2026-12-03", Scalar("SELECT pdate FROM order_m"))
        ' 4 × 600 = 2400, with no tax because P2 is tax free.
        Assert.Equal(2400.0, Scalar("SELECT total FROM order_m"))

        m_Entry.cbWhere.SelectedIndex = 1
        ' Index 1 picks the second storehouse, code 5; SQLite returns it as a Long, hence 5L.
        m_Entry.cbStorage.SelectedIndex = 1
        SaveLine("동해", "라면", "10")
        ' A purchase uses buyprice: 10 × 700 = 7000, and C2's tax is already inside that price.
        Assert.Equal(7000.0, Scalar("SELECT total FROM buy"))
        Assert.Equal(5L, Scalar("SELECT scode FROM buy"))
    End Sub

    <Fact>
    Public Sub OrderDateIsPickedUnderItsKind()
        m_Entry.cbWhere.SelectedIndex = 0
        ' With cbDate at index 1, only one of the two pickers is visible, and its date becomes the
        ' order date.
        m_Entry.cbDate.SelectedIndex = 1
        Dim picker As DateTimePicker = {m_Entry.dtPDate, m_Entry.dtODate}.Single(Function(p) p.Visible)
        picker.Value = New Date(2026, 12, 7)
        SaveLine("한빛", "생수", "1")
        Assert.Equal("2026-12-07", Scalar("SELECT odate FROM order_m"))
    End Sub

    <Fact>
    Public Sub PartnerAndProductSearchesPickOrSay()
        ' The product search is tried before any partner is chosen. Then a partner with no match
        ' is reported, and one with two matches (C3 and C4) opens the list.
        m_Entry.txtPName.Text = "라면"
        Enter(m_Entry.txtPName)
        m_Entry.txtCName.Text = "없는거래처"
        Click(m_Entry.imgBtnCSearch)
        m_Entry.txtCName.Text = "서해"
        Click(m_Entry.imgBtnCSearch)
        Assert.True(m_Entry.pnlCustomer.Visible)
        ' Row 1, column 0 is the second match, C4.
        m_Entry.DGCustomer.CurrentCell = New DataGridCell(1, 0)
        Click(m_Entry.DGCustomer)
        Assert.Equal("C4", m_Entry.txtCcode.Text)
        m_Entry.txtPName.Text = "없는상품"
        Enter(m_Entry.txtPName)
        ' The three messages come in the same order as the failed searches.
        Assert.Equal({"거래처를 먼저 선택해 주세요", "검색된 거래처가 없습니다", "검색된 상품이 없습니다"}, catcher.Messages)
        ' A zero quantity is refused at save.
        m_Entry.txtQty.Text = "0"
        Click(m_Entry.imgBtnSave)
        Assert.Equal("수량을 입력하세요.", catcher.Messages.Last())
        ' Several products: the picker; a row taken gives its price.
        SQLEXECUTE("INSERT INTO product_m (code, name, norm, saleprice) VALUES ('P3', '라면큰컵', '', 1500)")
        m_Entry.txtPName.Text = "라면"
        Enter(m_Entry.txtPName)
        Assert.True(m_Entry.pnlProduct.Visible)
        m_Entry.DGProduct.CurrentCell = New DataGridCell(1, 0)
        Assert.Equal("P3", m_Entry.txtPCode.Text)
        Assert.Equal("1500", m_Entry.DdPrice.Text)
    End Sub

    <Fact>
    Public Sub NumberPadGivesTheQuantityWhenItsOptionIsOn()
        ' With KeyNumView on, choosing the product opens FrmNum. WhenShown runs the clicks on it:
        ' 1, then 2, then apply, giving 12.
        SetOptionValue("KeyNumView", "True")
        Option_Check()
        catcher.WhenShown(Of FrmNum)(Sub(f)
                                          Click(f.BtnNum1)
                                          Click(f.BtnNum2)
                                          Click(f.BtnApply)
                                      End Sub)
        m_Entry.txtCName.Text = "한빛"
        Click(m_Entry.imgBtnCSearch)
        m_Entry.txtPName.Text = "라면"
        Enter(m_Entry.txtPName)
        Assert.Equal("12", m_Entry.txtQty.Text)
    End Sub

    <Fact>
    Public Sub ReceiptsAreSavedListedDeletedAndTheKeyboardHides()
        m_Entry.txtCName.Text = "한빛"
        Click(m_Entry.imgBtnCSearch)
        Click(m_Entry.btnPrice)
        Assert.True(m_Entry.pnlReceive.Visible)
        ' Two receipts, 5000 and 3000, add up to 8000 for C1.
        m_Entry.txtInprice.Text = "5000"
        Click(m_Entry.btnIsave)
        m_Entry.txtInprice.Text = "3000"
        Click(m_Entry.btnIsave)
        Assert.Equal(2, m_Entry.DGReceive.VisibleRowCount)
        Assert.Equal(8000.0, NowInputPrice("C1"))
        Assert.Equal(1L, Scalar("SELECT type FROM receive WHERE price = 5000"))
        ' Deleting removes the 5000 receipt, leaving 3000.
        Click(m_Entry.btnIdel)
        Assert.Equal(3000.0, NowInputPrice("C1"))
        m_Entry.InputPanel1.Enabled = True
        ' A click on the panel itself puts the soft keyboard down.
        Click(m_Entry.pnlReceive)
        Assert.False(m_Entry.InputPanel1.Enabled)
        Click(m_Entry.btnIclose)
        Assert.False(m_Entry.pnlReceive.Visible)
    End Sub

    <Fact>
    Public Sub PrinterOptionsAreShownAndSaved()
        ' Printer option 2 shows as the third printer entry, and the port list has 10 entries.
        SetOptionValue("Printer", "2")
        Click(m_Entry.btnPritenOpt)
        Assert.Equal(10, m_Entry.m_cboCtrlSetPort.Items.Count)
        Assert.Equal("COM2", m_Entry.m_cboCtrlSetPort.Text)
        Assert.Equal("Woosim", m_Entry.m_cboCtrlSetPrinter.Text)
        m_Entry.m_cboCtrlSetPort.SelectedIndex = 3
        m_Entry.m_cboCtrlBaud.SelectedIndex = 4
        m_Entry.m_cboCtrlSetPrinter.SelectedIndex = 1
        m_Entry.txtAccnum.Text = "국민 123-456"
        ' Closing saves the combo indexes: port 3, baud 4, printer 1 and the untouched protocol 0.
        ' It also saves the account text.
        Click(m_Entry.btnClose)
        Assert.False(m_Entry.pnlPrint.Visible)
        Assert.Equal({"3", "4", "0", "1", "국민 123-456"},
                     {GetOptionValue("SetPort"), GetOptionValue("BaudRate"), GetOptionValue("SetProtcol"), GetOptionValue("Printer"), GetOptionValue("AccountNum")})
    End Sub

    <Theory>
    <InlineData("0", "[BIP] ")>
    <InlineData("1", "[BIP] ")>
    <InlineData("2", "[IRDA] ")>
    Public Sub ReceiptPrintsThePartnersLinesOnTheChosenPrinter(ByVal printer As String, ByVal device As String)
        SetOptionValue("Printer", printer)
        SetOptionValue("AccountNum", "국민 123-456")
        SaveLine("한빛", "라면", "2")
        SaveLine("한빛", "생수", "1")
        Click(m_Entry.imgBtnCashPrint)
        FrmInput.Close_Printer()
        If printer = "2" Then Assert.StartsWith("출력 데이타 전송", catcher.Messages.Single()) Else Assert.Empty(catcher.Messages)
        Dim lines() As String = IO.File.ReadAllLines(m_Printed)
        Assert.Contains(device & "거래처: 한빛상사", lines)
        ' 2,090 is 2 × 950 plus 10% tax; adding 600 for the tax-free water brings the total to
        ' 2,690.
        Assert.Contains(device & "라면/120g             2    2,090", lines)
        Assert.Contains(device & "합  계:                    2,690", lines)
        Assert.Contains(device & "계  좌: 국민 123-456", lines)
    End Sub

    <Theory>
    <InlineData("0")>
    <InlineData("2")>
    Public Sub ReceiptAfterNewSaysThereIsNothingToPrint(ByVal printer As String)
        SetOptionValue("Printer", printer)
        SaveLine("한빛", "라면", "2")
        ' 신규 clears the entry, so there is nothing to print and the file stays empty.
        Click(m_Entry.imgBtnTrans)
        Click(m_Entry.imgBtnCashPrint)
        Assert.Equal({"출력할 데이터가 없습니다."}, catcher.Messages)
        Assert.Equal("", IO.File.ReadAllText(m_Printed))
    End Sub

    <Fact>
    Public Sub PrinterPanelKeepsAnotherScreensPrinterKindAndTheReceiptPrintsNothing()
        ' Printer 7, set on tab 3, has no entry in this panel's list. Nothing is selected, closing
        ' leaves 7 unchanged, and the receipt prints nothing and shows no message.
        SetOptionValue("Printer", "7")
        m_Entry.TabSelect.SelectedIndex = 3
        Click(m_Entry.btnPritenOpt)
        Assert.True(m_Entry.pnlPrint.Visible)
        Assert.Equal(-1, m_Entry.m_cboCtrlSetPrinter.SelectedIndex)
        Click(m_Entry.btnClose)
        Assert.Equal("7", GetOptionValue("Printer"))
        SaveLine("한빛", "라면", "2")
        Click(m_Entry.imgBtnCashPrint)
        Assert.Empty(catcher.Messages)
        Assert.Equal("", IO.File.ReadAllText(m_Printed))
    End Sub

    <Fact>
    Public Sub PreviewShowsTheSaleAndPrintsItOnTheTalbevanPrinter()
        SetOptionValue("PrintPreviewUse", "True")
        Option_Check()
        SaveLine("한빛", "라면", "2")
        SaveLine("한빛", "생수", "1")
        ' Five Hangul in 상품명/규격 fill the receipt's column.
        SQLEXECUTE("INSERT INTO product_m (code, bcode, name, norm, buyprice, saleprice, taxmode) VALUES ('P3', '', '고등어', '1마리', 2000, 3000, 1)")
        ' 4 × 3000 = 12000 for C1, because P3 has no special price.
        SaveLine("한빛", "고등어", "4")
        Click(m_Entry.imgBtnCashPrint)
        Dim preview As FrmTalbevan_Print = Application.OpenForms.OfType(Of FrmTalbevan_Print)().Single()
        Assert.Contains("라면", preview.txtPreview.Text)
        Click(preview.btnPrints)
        ' Printing shows 인쇄시작 and then 인쇄끝, and the preview hides afterwards.
        Assert.Equal({"인쇄시작", "인쇄끝"}, catcher.Messages)
        Dim printed As String = IO.File.ReadAllText(m_Printed)
        Assert.Contains("8801234567893", printed)
        Assert.Contains("주       소: 서울시2층", printed)
        Assert.Contains("고등어/1마리", printed)
        ' 14,500 is 1,900 + 600 + 12,000, the sum of the lines' amounts before tax.
        Assert.Matches("합계: +14,500", printed)
        Assert.False(preview.Visible)
        ' With the price shown and the quantity hidden, each line keeps its unit price.
        SetOptionValue("PrintQutNot", "True")
        Option_Check()
        ' The file is emptied so that only this print is matched.
        IO.File.WriteAllText(m_Printed, "")
        Click(preview.btnPrints)
        Assert.Matches("라면/120g +950", IO.File.ReadAllText(m_Printed))
        ' Without the supplier's own row nothing prints, and the receipt says why.
        SQLEXECUTE("DELETE FROM customer WHERE part = 9")
        Click(preview.btnPrints)
        ' Five messages in all: this print adds its reason to those from the two prints before it.
        Assert.Equal(5, catcher.Messages.Count)
        preview.Dispose()
    End Sub

    <Fact>
    Public Sub TransferSendsEachPartnersRowsToThePcAndKeepsThem()
        m_Entry.cbWhere.SelectedIndex = 0
        ' Four lines go out: one order, two sales and one purchase, hence 4건.
        SaveLine("한빛", "생수", "3")
        m_Entry.cbWhere.SelectedIndex = 2
        SaveLine("한빛", "라면", "2")
        SaveLine("서해마트", "생수", "1")
        m_Entry.cbWhere.SelectedIndex = 1
        SaveLine("동해", "라면", "10")
        Using pc As New PcLink("10", "9")
            Click(m_Entry.btnTTrans)
            Assert.Equal({"전송되었습니다 (4건)"}, catcher.Messages)
            ' On the PC the sales land in sale (2 rows, with C1 at 950), the purchase in buy, and
            ' the order in ordbook_m and ordbook_d with quantity 3.
            Assert.Equal("2", pc.Scalar("SELECT COUNT(*) FROM sale"))
            Assert.Equal("950", pc.Scalar("SELECT price FROM sale WHERE ccode = 'C1'"))
            Assert.Equal("C2", pc.Scalar("SELECT ccode FROM buy"))
            Assert.Equal("라면", pc.Scalar("SELECT pname FROM buy"))
            Assert.Equal("C1", pc.Scalar("SELECT ccode FROM ordbook_m"))
            Assert.Equal("3", pc.Scalar("SELECT qnt FROM ordbook_d"))
        End Using
        ' After sending, the local sales are still there.
        Assert.Equal(2, GetSQLCount("sale", "1 = 1"))
    End Sub

    <Fact>
    Public Sub BasicAndProductReceiveLoadFromThePc()
        Using pc As New PcLink("10", "9")
            chkalldate = "0"
            Click(m_Entry.btnBRecept)
            ' Basic receive runs first, then product receive, and neither shows a message.
            Click(m_Entry.btnPRecept)
            Assert.Empty(catcher.Messages)
        End Using
        Assert.Equal(2, GetSQLCount("local_user", "1 = 1"))
        ' C1 and product_d each end with one row, so what is loaded does not pile on top of the
        ' seeded rows.
        Assert.Equal(1, GetSQLCount("customer", "code = 'C1'"))
        Assert.Equal(40.0, Scalar("SELECT packqnt FROM product_m WHERE code = 'P1'"))
        Assert.Equal(1, GetSQLCount("product_d", "1 = 1"))
    End Sub

End Class
