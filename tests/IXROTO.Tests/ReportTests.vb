''' <summary>기초관리 (FrmBasic), 현황출력 (FrmDetailPrint) and 미수현황 (FrmMisu).</summary>
<Collection("UI")>
Public Class ReportTests
    Implements IDisposable

    ''' <summary>
    ''' Every seeded row is dated with this value, and the report and balance figures below count
    ''' only these rows. It is shared and read-only, so it is worked out once for the class and not
    ''' once per test.
    ''' </summary>
    Private Shared ReadOnly Today As String = Format(Now, "yyyy-MM-dd")
    ''' <summary>
    ''' The catcher is made for each test instance and its timer starts at once, so any message box
    ''' a test causes is answered and its text recorded.
    ''' </summary>
    Private ReadOnly catcher As New MessageCatcher
    ''' <summary>
    ''' GetTempFileName creates the empty file at once. The print test reads the printer output back
    ''' from this one path.
    ''' </summary>
    Private ReadOnly m_Printed As String = IO.Path.GetTempFileName()

    ''' <summary>
    ''' 한빛상사 (sale partner, opening balance 50000): sales 11000 + 2200 today, 5000 received,
    ''' 300 discount. 동해유통 (purchase partner, opening 20000): a purchase of 28000, 10000 paid.
    ''' </summary>
    Public Sub New()
        ' This must run first: NewProgramFolder sets APP_Path, and the Detail folder below is
        ' combined from it.
        NewDatabase()
        ' Creating the folder empty in each new program folder lets the report test expect exactly
        ' one file in it afterwards.
        IO.Directory.CreateDirectory(IO.Path.Combine(APP_Path, "Detail"))
        Environment.SetEnvironmentVariable("IXROTO_PRINTER_OUT", m_Printed)
        SetOptionValue("PrintBlank", "0")
        ' Option_Check reloads the options into module values, so it has to follow SetOptionValue
        ' for PrintBlank to take effect.
        Option_Check()
        SQLEXECUTE("INSERT INTO customer (code, compname, ceoname, part, curn_baln_buy, curn_baln_sale) VALUES ('C1', '한빛상사', '홍길동', 1, 0, 50000), ('C2', '동해유통', '김철수', 0, 20000, 0), ('C3', '서해마트', '', 1, 0, 0)")
        SQLEXECUTE("INSERT INTO product_m (code, bcode, bcode2, name, norm, buyprice, saleprice, packqnt) VALUES ('P1', '8801234567893', '8801234567000', '라면', '120g', 700, 1000, 40), ('P2', '', '', '생수', '2L', 400, 600, 6)")
        SQLEXECUTE("INSERT INTO storehouse (code, name) VALUES (1, '본창고'), (2, '차량')")
        SQLEXECUTE("INSERT INTO invn_real (scode, pcode, qnt) VALUES (1, 'P1', 100), (2, 'P1', 10), (1, 'P2', 50)")
        ' The two sales total 11000 + 2200 = 13200. With the opening 50000, the partner's balance
        ' is 50000 + 13200 - 5000 received - 300 discount = 57900.
        SQLEXECUTE("INSERT INTO sale (scode, ccode, cname, pcode, pname, pnorm, qnt, price, amount, tax, total, dealdate) VALUES " &
                   "(1, 'C1', '한빛상사', 'P1', '라면', '120g', 10, 1000, 10000, 1000, 11000, @p0), (1, 'C1', '한빛상사', 'P1', '라면', '120g', 2, 1000, 2000, 200, 2200, @p0)", Today)
        SQLEXECUTE("INSERT INTO buy (scode, ccode, cname, pcode, pname, pnorm, qnt, price, amount, tax, total, dealdate) VALUES (1, 'C2', '동해유통', 'P1', '라면', '120g', 40, 700, 28000, 0, 28000, @p0)", Today)
        SQLEXECUTE("INSERT INTO receive (ccode, cname, price, dc, type, dealdate) VALUES ('C1', '한빛상사', 5000, 300, 1, @p0)", Today)
        SQLEXECUTE("INSERT INTO payment (ccode, cname, price, dc, type, dealdate) VALUES ('C2', '동해유통', 10000, 0, 1, @p0)", Today)
        SQLEXECUTE("INSERT INTO order_m (ccode, cname, pcode, pname, pnorm, qnt, price, amount, tax, total, dc, odate, pdate) VALUES ('C1', '한빛상사', 'P2', '생수', '2L', 3, 600, 1800, 0, 1800, 0, @p0, @p0)", Today)
        ' The quantity is 2 boxes of 40 plus 5 pieces: 2 × 40 + 5 = 85. This is the total the move
        ' report must show.
        SQLEXECUTE("INSERT INTO invn_move (dealdate, pcode, pname, boxqnt, piceqnt, qnt, scode_o, scode_o_name, scode_i, scode_i_name) VALUES (@p0, 'P1', '라면', 2, 5, 85, 1, '본창고', 2, '차량')", Today)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        DisposeForms()
        catcher.Dispose()
        ' The variable is cleared so that later test classes do not send printer output to this
        ' class's temp file.
        Environment.SetEnvironmentVariable("IXROTO_PRINTER_OUT", Nothing)
    End Sub

    ''' <summary>
    ''' Last takes the most recently opened form of the type. It throws if none is open, which fails
    ''' the test.
    ''' </summary>
    Private Shared Function Opened(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    <Fact>
    Public Sub BasicFindsPartnersWithTheirBalanceAndProductsWithTheirStock()
        ' The menu is never shown; Click calls OnClick by reflection, so hidden controls still run
        ' their handlers.
        Dim menu As New FrmMain2
        Click(menu.BtnBasic)
        Dim basic As FrmBasic = Opened(Of FrmBasic)()
        ' All three seeded partners are listed before any search.
        Assert.Equal(3, CType(basic.DGBCustomer.DataSource, DataTable).Rows.Count)
        basic.txtBSearch.Text = "없는"
        Click(basic.btnBSearch)
        ' Single also proves that the failed search raised exactly one message.
        Assert.Equal("검색된 거래처가 없습니다", catcher.Messages.Single())
        basic.txtBSearch.Text = "한빛"
        Click(basic.btnBSearch)
        Assert.True(basic.pnlBCustomer.Visible)
        ' The balance shown is 57,900, the figure worked out from the seeded sales and receipt.
        Assert.Equal({"한빛상사", "홍길동", "57,900"}, {basic.txtOffName.Text, basic.txtBname.Text, basic.txtDep.Text})

        Dim detail As String() = Nothing
        ' The detail window opens modally, so Click on the button does not return until this
        ' action runs from the catcher's timer and closes the window.
        catcher.WhenShown(Of FrmMisuDetail)(Sub(f)
                                                  detail = {f.TxtCusName.Text, f.TxtMisuMoney.Text, f.TxtMiburMoney.Text, f.TxtTotal.Text}
                                                  Click(f.btnClose)
                                              End Sub)
        Click(basic.BtnMisuDetail)
        Assert.Equal({"한빛상사", "57,900", "0", "57,900"}, detail)

        ' Index 1 turns the search over to products; the main barcode finds P1, and TxtBox shows
        ' its second barcode.
        basic.cboGu.SelectedIndex = 1
        basic.txtBSearch.Text = "8801234567893"
        Click(basic.btnBSearch)
        Assert.True(basic.pnlBproduct.Visible)
        Assert.Equal({"라면", "40", "8801234567000"}, {basic.txtBPname.Text, basic.TxtPackQnt.Text, basic.TxtBox.Text})
        ' P1 has stock in both storehouses, so it has two rows.
        Assert.Equal(2, CType(basic.DGStorage.DataSource, DataTable).Rows.Count)

        Click(basic.MenuItem2)
        Assert.True(basic.InputPanel1.Enabled)
        Click(basic.MenuItem13)
        Assert.True(basic.IsDisposed)
        Assert.Equal(1, Opened(Of FrmInfo)().cboGu.SelectedIndex)
    End Sub

    <Theory>
    <InlineData(0, "기간별매출현황_", "13,200")>
    <InlineData(1, "기간별매입현황_", "28,000")>
    <InlineData(2, "기간별입금현황_", "5,000")>
    <InlineData(3, "기간별출금현황_", "10,000")>
    <InlineData(4, "기간별주문현황_", "1,800")>
    <InlineData(5, "기간별창고이동현황_", "85")>
    Public Sub EachReportWritesItsHtmlInTheKoreanCodePage(ByVal report As Integer, ByVal name As String, ByVal total As String)
        Dim menu As New FrmMain2
        Click(menu.BtnDetailPrint)
        Dim print As FrmDetailPrint = Opened(Of FrmDetailPrint)()
        print.Cmbgubun.SelectedIndex = report
        ' Both paths are brought to backslashes, so the prefix check holds whichever separator the
        ' path was built with.
        Assert.StartsWith(IO.Path.Combine(APP_Path, "Detail").Replace("/", "\") & "\" & name, print.TxtCourse.Text.Replace("/", "\"))
        Click(print.BtnStateSend)
        Assert.EndsWith("내보내기가 완료되었습니다.", catcher.Messages.Single())
        ' Single works because the Detail folder was created empty for this test.
        Dim file As String = IO.Directory.GetFiles(IO.Path.Combine(APP_Path, "Detail")).Single()
        ' The file is decoded with code page 949, so the Hangul names compare correctly.
        Dim html As String = IO.File.ReadAllText(file, Text.Encoding.GetEncoding(949))
        ' The purchase and payment reports (1 and 3) name the purchase partner, and the move
        ' report (5) names the storehouse moved into. The other reports name the sale partner.
        Assert.Contains(If(report = 1 OrElse report = 3, "동해유통", If(report = 5, "차량", "한빛상사")), html)
        ' Wrapping the total in > and < matches a whole cell, not a digit run inside a longer
        ' number.
        Assert.Contains(">" & total & "<", html)
    End Sub

    <Fact>
    Public Sub MisuOpensOnThePartnerBoxAndItsTableHasAPartnerRowEachAndATotalRow()
        Dim menu As New FrmMain2
        Click(menu.BtnMisu)
        Dim misu As FrmMisu = Opened(Of FrmMisu)()
        ' It opens on the partner box; the focus leaves it as a click on 조회 moves it.
        Assert.Same(misu.txtCName, misu.ActiveControl)
        misu.btnSearch.Select()
        Click(misu.btnSearch)
        Dim table As DataTable = CType(misu.DGMain.DataSource, DataTable)
        ' Four rows: one for each of the three partners, plus the total row.
        Assert.Equal(4, table.Rows.Count)
        Dim c1 As DataRow = table.Rows.Cast(Of DataRow)().Single(Function(r) r(0).ToString() = "한빛상사")
        ' Columns 1, 2, 3 and 5 are checked. Sales are 11000 + 2200 = 13200; the received column
        ' is the payment plus the discount, 5000 + 300 = 5300; the balance is 57900.
        Assert.Equal({"13200", "0", "5300", "57900"}, {c1(1).ToString(), c1(2).ToString(), c1(3).ToString(), c1(5).ToString()})
        ' With the filter at index 2, one partner row is left besides the total row.
        misu.CmbSB.SelectedIndex = 2
        Click(misu.btnSearch)
        Assert.Equal(2, CType(misu.DGMain.DataSource, DataTable).Rows.Count)
    End Sub

    ''' <summary>
    ''' Each case gives the Printer option, the tag the device's output starts with, and the column
    ''' the amount starts at.
    ''' </summary>
    <Theory>
    <InlineData("1", "[BIP] ", 19)>
    <InlineData("10", "[AT970] ", 19)>
    <InlineData("12", "[STM] ", 29)>
    Public Sub MisuAndDaySheetPrintOnTheChosenPrinter(ByVal printer As String, ByVal device As String, ByVal width As Integer)
        SetOptionValue("Printer", printer)
        Dim misu As New FrmMisu
        misu.Show()
        Click(misu.btnSearch)
        Click(misu.BtnPrt)
        ' The file is read only after both prints, so it must hold both the balance sheet and the
        ' day sheet.
        Click(misu.BtnDayPrt)
        Dim printed As String = IO.File.ReadAllText(m_Printed)
        Assert.Contains(device, printed)
        Assert.Contains("최종미수현황", printed)
        Assert.Contains("일 계 표", printed)
        ' A Hangul syllable takes two columns: 8 for the name, then spaces to the width.
        Assert.Contains("한빛상사" & New String(" "c, width - 8) & "57,900".PadLeft(13), printed)
    End Sub

    <Fact>
    Public Sub MisuPrintSaysWhenThePrinterIsUnsupportedOrTheTableEmpty()
        Dim misu As New FrmMisu
        misu.Show()
        ' This runs before any search, so the table is empty and the no-data message comes first.
        ' The unsupported-printer message can come only after the search with Printer set to 0.
        Click(misu.BtnPrt)
        SetOptionValue("Printer", "0")
        Click(misu.btnSearch)
        Click(misu.BtnPrt)
        Assert.Equal({"출력할 데이터가 없습니다.", "지원하지 않는 영수증 양식 입니다."}, catcher.Messages)
    End Sub

End Class
