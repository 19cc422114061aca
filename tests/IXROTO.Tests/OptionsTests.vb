''' <summary>환경설정 (FrmOptions): panels load and save, readers see the values, the viewer, TEST.</summary>
<Collection("UI")>
Public Class OptionsTests
    Implements IDisposable

    Private ReadOnly catcher As New MessageCatcher
    ''' <summary>
    ''' Every print in these tests goes to this per-instance file. The constructor points the
    ''' printer output at it, and Dispose clears the variable.
    ''' </summary>
    Private ReadOnly m_Printed As String = IO.Path.GetTempFileName()
    Private ReadOnly options As FrmOptions

    Public Sub New()
        NewDatabase()
        Environment.SetEnvironmentVariable("IXROTO_PRINTER_OUT", m_Printed)
        ' The kind 9 partner is the one that appears as the office choice next to 기본. Saving that
        ' choice stores its code ME.
        SQLEXECUTE("INSERT INTO customer (code, compname, part, curn_baln_sale) VALUES ('C1', '한빛상사', 1, 1000), ('ME', '우리식품', 9, 0)")
        SQLEXECUTE("INSERT INTO product_m (code, name, norm) VALUES ('P1', '라면', '120g')")
        SQLEXECUTE("INSERT INTO storehouse (code, name) VALUES (1, '본창고'), (2, '차량')")
        SQLEXECUTE("INSERT INTO invn_real (scode, pcode, qnt) VALUES (1, 'P1', 100)")
        ' Loads the saved options into the *_Opt globals before the options screen opens from the
        ' main menu.
        Option_Check()
        Dim menu As New FrmMain2
        Click(menu.BtnOptions)
        options = Application.OpenForms.OfType(Of FrmOptions)().Single()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        DisposeForms()
        catcher.Dispose()
        Environment.SetEnvironmentVariable("IXROTO_PRINTER_OUT", Nothing)
    End Sub

    Private Sub Tick()
        ' Runs the private timer handler directly instead of waiting for the timer. Here that is
        ' what hides the save notice.
        options.GetType().GetMethod("Timer1_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(options, New Object() {Nothing, EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub PrintPanelSavesWhatFrmMisuAndTheReceiptsReadAndShowsItAgain()
        ' The stored printer value decides which printer, port and title the print panel shows
        ' when it opens.
        SetOptionValue("Printer", "12")
        Click(options.btnPritenOpt)
        Assert.True(options.pnlPrint.Visible)
        Assert.Equal({"동남전자", "COM2", "영 수 증"}, {options.m_cboCtrlSetPrinter.Text, options.m_cboCtrlSetPort.Text, options.txtPrintTitle.Text})
        Assert.Equal(15, options.m_cboCtrlSetPrinter.Items.Count)
        Assert.Equal({"기본", "우리식품"}, options.CmbOffice.Items.Cast(Of Object)().Select(Function(o) o.ToString()))
        ' Switching the receipt kind to index 1 changes the title box to that kind's title.
        options.CmbReceipt.SelectedIndex = 1
        Assert.Equal("거래명세서", options.txtPrintTitle.Text)
        options.m_cboCtrlSetPrinter.SelectedIndex = 10
        options.CmbOffice.SelectedIndex = 1
        options.chkPpreview.Checked = True
        options.ChkAT970Prt_Sign.Checked = False
        ' Saving shows PnlSave until the next timer tick and updates the globals at once, without
        ' another Option_Check.
        Click(options.BtnSave)
        Assert.True(options.PnlSave.Visible)
        Tick()
        Assert.False(options.PnlSave.Visible)
        Assert.Equal({"거래명세서", "True", "1", "False"}, {PrintTitle_Opt, PrintPreviewUse_Opt, SelectGongOffice_Opt.ToString(), ChkAT970Prt_Sign_Opt})
        Assert.Equal("ME", GetOptionValue("GongOfficeCode"))
        Click(options.btnClose)
        Assert.False(options.pnlPrint.Visible)

        ' Reopening the panel shows the saved printer, title, office and both check boxes, so the
        ' values are read back from storage.
        Click(options.btnPritenOpt)
        Assert.Equal({"퍼멜용", "거래명세서", "우리식품"}, {options.m_cboCtrlSetPrinter.Text, options.txtPrintTitle.Text, options.CmbOffice.Text})
        Assert.True(options.chkPpreview.Checked)
        Assert.False(options.ChkAT970Prt_Sign.Checked)

        Dim misu As New FrmMisu
        misu.Show()
        Click(misu.btnSearch)
        ' FrmMisu's print is written to the file tagged with the printer kind just saved.
        Click(misu.BtnPrt)
        Assert.Contains("[AT970] ", IO.File.ReadAllText(m_Printed))
    End Sub

    <Fact>
    Public Sub ExternalPrinterGetsItsLinkKindAndTestPrint()
        Click(options.btnPritenOpt)
        ' Printer index 1 hides the link-kind button, and index 2 shows it together with the test
        ' print button.
        options.m_cboCtrlSetPrinter.SelectedIndex = 1
        Assert.False(options.BtnTelKind.Visible)
        options.m_cboCtrlSetPrinter.SelectedIndex = 2
        Assert.True(options.BtnTelKind.Visible)
        Assert.True(options.BtnPortiTest.Visible)
        Click(options.BtnTelKind)
        Assert.True(options.pnlTelKind.Visible)
        ' Link kind index 1 shows a Bluetooth description, and saving stores "1" as TelKind.
        options.CmbTelKind.SelectedIndex = 1
        Assert.Contains("블루투스", options.TxtTelkind_Detail.Text)
        Click(options.BtnTelKind_Save)
        Assert.Equal("1", GetOptionValue("TelKind"))
        Click(options.BtnTelKind_Close)
        Assert.False(options.pnlTelKind.Visible)

        ' The test print shows one message and writes its line to the output file.
        Click(options.BtnPortiTest)
        Assert.Equal({"시험 인쇄를 보냈습니다."}, catcher.Messages)
        Assert.Contains("[IRDA] 프린터 시험 인쇄 SAM4S", IO.File.ReadAllLines(m_Printed))
    End Sub

    <Fact>
    Public Sub BuySellPanelChangesTheFieldsFrmBasicSearches()
        Click(options.btnBuySellOpt)
        Assert.True(options.pnlBuySell.Visible)
        Assert.True(options.chkProd.Checked)
        ' The storehouse list starts with a "not used" entry, followed by the storehouses as code
        ' and name.
        Assert.Equal({"사용안함", "1 본창고", "2 차량"}, options.CmbStore.Items.Cast(Of Object)().Select(Function(o) o.ToString()))
        options.chkCname.Checked = False
        options.chkCcode.Checked = True
        options.chkProd.Checked = False
        options.chkBarcode.Checked = False
        options.chkPcode.Checked = True
        options.CmbStore.SelectedIndex = 2
        Click(options.BtnSave2)
        ' Choosing list index 2 saves SelectMyStore_Opt as 1 and SelectMyStoreCode_Opt as 2, that
        ' storehouse's code.
        Assert.Equal({"False", "True", "1", "2"}, {SelectCname_Opt, SelectCcode_Opt, SelectMyStore_Opt.ToString(), SelectMyStoreCode_Opt.ToString()})
        Click(options.btnClose2)
        Click(options.btnBuySellOpt)
        Assert.Equal("2 차량", options.CmbStore.Text)
        Assert.True(options.chkPcode.Checked)
        Click(options.PicHelp1)
        Assert.False(options.PicHelp1.Visible)

        ' 1 본창고 is the storehouse FrmBasic's product search reads by default.
        SetOptionValue("MyStore", "0")
        ' Re-reads the options so that the new FrmBasic searches with the saved fields: partners
        ' by code only, products by code only.
        Option_Check()
        Dim basic As New FrmBasic
        basic.Show()
        basic.txtBSearch.Text = "한빛"
        ' Searching partners by name now finds nothing and shows the first expected message;
        ' searching by code C1 finds the partner. The product searches follow the same pattern.
        Click(basic.btnBSearch)
        basic.txtBSearch.Text = "C1"
        Click(basic.btnBSearch)
        Assert.Equal("한빛상사", basic.txtOffName.Text)
        basic.cboGu.SelectedIndex = 1
        basic.txtBSearch.Text = "라면"
        Click(basic.btnBSearch)
        basic.txtBSearch.Text = "P1"
        Click(basic.btnBSearch)
        Assert.Equal("라면", basic.txtBPname.Text)
        Assert.Equal({"검색된 거래처가 없습니다", "검색된 상품이 없습니다"}, catcher.Messages)
    End Sub

    <Fact>
    Public Sub EtcAndCardPanelsSaveAndComeBack()
        Click(options.btnEtcOpt)
        Assert.True(options.ChkKeyNum.Checked)
        options.ChkKeyNum.Checked = False
        ' Saving the etc panel updates KeyNumView_Opt, and reopening the panel shows the box
        ' unchecked.
        Click(options.BtnSave4)
        Assert.Equal("False", KeyNumView_Opt)
        Click(options.btnClose4)
        Click(options.btnEtcOpt)
        Assert.False(options.ChkKeyNum.Checked)

        Click(options.BtnOptCard)
        Assert.Equal("2", options.CmbPrtNO.Text)
        options.TxtDanNO.Text = "AB1234"
        options.CmbPrtKind.SelectedIndex = 2
        ' Product kind index 2 is saved as OPT_EquitMent 2. The unit number is saved as typed and
        ' shown again when the card panel reopens.
        Click(options.BtnOptSave)
        Assert.Equal({"AB1234", "2"}, {DanNO_Opt, OPT_EquitMent.ToString()})
        Click(options.BtnOptClose)
        Assert.False(options.PnlOptionCard.Visible)
        Click(options.BtnOptCard)
        Assert.Equal("AB1234", options.TxtDanNO.Text)
    End Sub

    <Fact>
    Public Sub DataBaseViewerShowsATableAndWritesItAsText()
        Click(options.BtnDataBase)
        ' Index 3 of the table list is customer, which holds the two rows inserted in the
        ' constructor.
        Assert.Equal(14, options.CmbDataBase.Items.Count)
        options.CmbDataBase.SelectedIndex = 3
        Click(options.BtnDataQurry)
        Assert.Equal("customer", options.DGDataBase.TableStyles(0).MappingName)
        Assert.Equal(2, CType(options.DGDataBase.DataSource, DataTable).Rows.Count)
        ' When the save dialog's form appears, its non-public save button is clicked, so the
        ' export goes ahead without a user.
        catcher.WhenShownNamed("DialogForm", Sub(f)
                                                 Dim button As Object = GetType(FileDialog).GetField("openSaveButton", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(options.SaveFileDialog1)
                                                 Click(button)
                                             End Sub)
        Click(options.BtnDataBaseExle)
        ' The export is written under APP_Path in code page 949, so it is read back with that
        ' encoding for the Korean text to match.
        Dim text As String = IO.File.ReadAllText(IO.Path.Combine(APP_Path, "customer.txt"), System.Text.Encoding.GetEncoding(949))
        Assert.Contains("compname", text)
        Assert.Contains("한빛상사", text)
        Click(options.BtnDataBase_Close)
        Assert.False(options.pnlDataBase.Visible)
    End Sub

    <Fact>
    Public Sub MenuOpensScreensAndTheKeyboard()
        ' MenuItem2 turns on the input panel, and MenuItem9 disposes the options screen and opens
        ' exactly one FrmMove.
        Click(options.MenuItem2)
        Assert.True(options.InputPanel1.Enabled)
        Click(options.MenuItem9)
        Assert.True(options.IsDisposed)
        Assert.Single(Application.OpenForms.OfType(Of FrmMove)())
    End Sub

End Class
