Imports Microsoft.WindowsCE.Forms
Imports System.Runtime.InteropServices
Imports System.Data.SqlServerCe
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class FrmOptions
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' This field is Private and not WithEvents, so it cannot be used in a Handles clause. The
    ''' MenuItem fields further down are WithEvents so their Click handlers can bind with Handles.
    ''' </summary>
    Private mainMenu1 As System.Windows.Forms.MainMenu

    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Unlike the other receipt-print checkboxes, this one is loaded as unchecked when no value has
    ''' been saved for it yet.
    ''' </summary>
    Friend WithEvents ChkAT970Prt_Sale4 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDivLine As System.Windows.Forms.CheckBox
    Friend WithEvents CmbDCGubun As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents BtnHelp As System.Windows.Forms.Button
    Friend WithEvents ChkPclDC As System.Windows.Forms.CheckBox

#Region "핀셋트 프린트 버튼======================================="
    ''' <summary>
    ''' EntryPoint fixes the exported name, so the VB name can change without breaking the binding.
    ''' The DLL is loaded on the first call, not when the form loads, so a missing or renamed
    ''' library only shows up when a printer function is first used. On the Compact Framework a
    ''' String is passed as a Unicode pointer. A Boolean is passed as a 4-byte Win32 BOOL.
    ''' </summary>
    <DllImport("Porti_IrDA.dll", EntryPoint:="InitPrinter")> _
    Public Shared Function InitPrinter(ByVal sPortName As String, ByVal BaudRate As Integer, ByVal Protocol As Boolean) As Integer
    End Function

    ''' <summary>
    ''' Only a pointer to the first element of Cmd reaches the native side, so the array's own size
    ''' does not travel with it. Length must not exceed Cmd.Length, or the library reads past the
    ''' end of the array.
    ''' </summary>
    <DllImport("Porti_IrDA.dll", EntryPoint:="ControlCommand")> _
    Public Shared Function ControlCommand(ByVal Cmd() As Byte, ByVal Length As Integer) As Integer
    End Function

    ''' <summary>
    ''' FontValue and Emphasis are passed straight through as an Integer and a 4-byte BOOL. The
    ''' shown code puts no range check on FontValue.
    ''' </summary>
    <DllImport("Porti_IrDA.dll", EntryPoint:="SaveSpool")> _
    Public Shared Function SaveSpool(ByVal strData As String, ByVal FontValue As Integer, ByVal Emphasis As Boolean) As Integer
    End Function

    ''' <summary>
    ''' Delete_Spool is passed as a 4-byte BOOL like the other flags. The Integer result is returned
    ''' unchanged, so its meaning belongs to the library.
    ''' </summary>
    <DllImport("Porti_IrDA.dll", EntryPoint:="PrintSpool")> _
    Public Shared Function PrintSpool(ByVal Delete_Spool As Boolean) As Integer
    End Function

    ''' <summary>
    ''' This is a Sub, so the native call returns nothing here. Any card data must reach the program
    ''' some other way than this return value.
    ''' </summary>
    <DllImport("Porti_IrDA.dll", EntryPoint:="CardRead")> _
    Public Shared Sub CardRead(ByVal Track2 As Boolean)
    End Sub

    ''' <summary>
    ''' Takes no arguments and returns nothing, so the caller gets no sign of whether there was
    ''' anything to cancel.
    ''' </summary>
    <DllImport("Porti_IrDA.dll", EntryPoint:="CardCancel")> _
    Public Shared Sub CardCancel()
    End Sub

    ''' <summary>
    ''' The native BOOL result comes back as True for any nonzero value.
    ''' </summary>
    <DllImport("Porti_IrDA.dll", EntryPoint:="ClosePrinter")> _
    Public Shared Function ClosePrinter() As Boolean
    End Function

    ''' <summary>
    ''' Declare without an Alias looks up an export named exactly Close_Printer, which is a
    ''' different entry from the one ClosePrinter binds to. Renaming this function changes which
    ''' export is looked up, so the first call would fail at run time.
    ''' </summary>
    Public Declare Function Close_Printer Lib "Porti_IrDA.dll" () As Boolean
#End Region

#Region "옵션 패널"
    ' 프린터 종류 (미수현황의 Select Case 순서)
    Private ReadOnly m_sPrinters() As String = {"No Set", "블루버드", "SAM4S", "A4", "영광", "STAR", "CITIZEN", "빅솔론", "로지텍", "BIXOLON", "퍼멜용", "퍼멜 58mm", "동남전자", "동남전자58mm", "포스링크 58mm"}
    ' PDA 내장 프린터 (블루버드, 퍼멜, 동남전자) 는 통신방식과 TEST 가 필요 없다.
    Private ReadOnly m_iBuiltIn() As Integer = {1, 10, 11, 12, 13}
    ' 프린터 통신방식과 그 설명
    Private ReadOnly m_sTelKinds() As String = {"IrDA", "블루투스", "시리얼(COM)"}
    ''' <summary>
    ''' Indexed in step with m_sTelKinds: the entry at position i describes the method at position
    ''' i. CmbTelKind_SelectedIndexChanged reads it by the combo's index, so both arrays must keep
    ''' the same order and length.
    ''' </summary>
    Private ReadOnly m_sTelDetails() As String = { _
        "PDA 의 적외선 포트를 프린터의 적외선 포트에 마주 보게 놓고 인쇄합니다.", _
        "프린터를 PDA 의 블루투스 장치로 등록한 뒤 연결된 COM 포트로 인쇄합니다.", _
        "케이블로 연결한 COM 포트와 전송속도로 인쇄합니다."}
    ' 데이터베이스 조회 테이블 (CreateStyleDataBase 순서)
    Private ReadOnly m_sTables() As String = {"local_user", "options", "options_pc", "customer", "storehouse", "receive", "product_m", "product_d", "multy_price", "invn_real", "order_m", "buy", "sale", "invn_chk"}
    ''' <summary>
    ''' Stays Nothing until btnBuySellOpt_Click fills it. BtnSave2_Click reads it, so the buy/sell
    ''' panel has to be opened through that button before it is saved.
    ''' </summary>
    Private m_StoreCodes As List(Of Integer)
    ''' <summary>
    ''' Parallel to CmbOffice.Items: item i in the combo shows the company name whose customer code
    ''' is m_OfficeCodes(i). Position 0 is always the "기본" entry with code "0".
    ''' </summary>
    Private ReadOnly m_OfficeCodes As New List(Of String)

    ''' <summary>
    ''' The option panels share the form's top-left corner. Moving a panel to (0, 0) and bringing it
    ''' to the front lays it over whichever panel was shown before.
    ''' </summary>
    Private Sub ShowPanel(ByVal pnl As Panel)
        pnl.Location = New Point(0, 0)
        pnl.Visible = True
        pnl.BringToFront()
    End Sub

    ''' <summary>Fills a list (Nothing keeps its items) and chooses the saved index.</summary>
    Private Sub FillCombo(ByVal cbo As ComboBox, ByVal items() As String, ByVal iSaved As Integer)
        ' Passing Nothing leaves the items that are already there, which lets a caller fill a
        ' combo by hand and then use this method only to choose the index.
        If items IsNot Nothing Then
            cbo.Items.Clear()
            cbo.Items.AddRange(items)
        End If
        ' Any saved index outside the list falls back to the first item. For example, iSaved = 7
        ' on a 5-item list gives 0, and iSaved = -1 also gives 0. Setting SelectedIndex raises the
        ' combo's SelectedIndexChanged handler.
        cbo.SelectedIndex = IIf(iSaved >= 0 And iSaved < cbo.Items.Count, iSaved, 0)
    End Sub

    Private Function Numbers(ByVal iFrom As Integer, ByVal iTo As Integer) As String()
        ' A VB array declared with upper bound iTo - iFrom holds iTo - iFrom + 1 elements.
        ' Numbers(1, 5) therefore gives {"1", "2", "3", "4", "5"}.
        Dim sNumbers(iTo - iFrom) As String
        For i As Integer = iFrom To iTo
            sNumbers(i - iFrom) = i.ToString
        Next
        Numbers = sNumbers
    End Function

    ''' <summary>Stores the options, runs Option_Check and shows the saved notice until Timer1 ticks.</summary>
    Private Sub SaveOptions(ByVal values(,) As String)
        ' Each row is a pair: column 0 is the option key and column 1 is its text value.
        ' GetUpperBound(0) is the last row, so every pair is stored before Option_Check runs.
        For i As Integer = 0 To values.GetUpperBound(0)
            SetOptionValue(values(i, 0), values(i, 1))
        Next
        ' Option_Check runs only after every value in this batch has been stored, so it sees the
        ' whole set together.
        Call Option_Check()
        PnlSave.Location = New Point(45, 130)
        PnlSave.Visible = True
        PnlSave.BringToFront()
        ' The saved notice stays on screen until Timer1's first tick hides it.
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Turning the timer off first makes each save show the notice for exactly one interval.
        Timer1.Enabled = False
        PnlSave.Visible = False
    End Sub

    '-------------------------------------------------------------------------- 영수증 프린트
    Private Function AT970Checks() As CheckBox()
        Return New CheckBox() {ChkAT970Prt_Title, ChkAT970Prt_Time, ChkAT970Prt_Give, ChkAT970Prt_Recive, ChkAT970Prt_Sale1, ChkAT970Prt_Sale2, _
                               ChkAT970Prt_Sale3, ChkAT970Prt_Sale4, ChkAT970Prt_BuyT1, ChkAT970Prt_BuyT2, ChkAT970Prt_Total, ChkAT970Prt_Remo, _
                               ChkAT970Prt_Omisu, ChkAT970Prt_Nmisu, ChkAT970Prt_Bank, ChkAT970Prt_Memo, ChkAT970Prt_Sign}
    End Function

    Private Sub btnPritenOpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPritenOpt.Click
        ' Both start as Nothing. The code checks each for Nothing after GetSQLResult, so either
        ' may still be unset when the query gives no reader.
        Dim cn As SqlCeConnection = Nothing
        Dim dr As SqlCeDataReader = Nothing

        Try
            ' The PDA names come from the enmSelPDA members with the "BSG_" prefix removed. The
            ' combo position therefore equals the enum order, and CmbPda_Opt picks the entry by
            ' that position.
            FillCombo(CmbPda, Array.ConvertAll([Enum].GetNames(GetType(enmSelPDA)), Function(n) n.Replace("BSG_", "")), CmbPda_Opt)
            ' SetPort stores the combo index, not the port number. Index 0 is "COM1", so the
            ' default "1" selects "COM2".
            FillCombo(m_cboCtrlSetPort, Array.ConvertAll(Numbers(1, 10), Function(n) "COM" & n), Val(GetOptionValue("SetPort", "1")))
            FillCombo(m_cboCtrlBaud, New String() {"9600 BPS", "19200 BPS", "38400 BPS", "57600 BPS", "115200 BPS"}, Val(GetOptionValue("BaudRate", "0")))
            FillCombo(m_cboCtrlProtocol, New String() {"USE", "NOT USE"}, Val(GetOptionValue("SetProtcol", "0")))
            FillCombo(m_cboCtrlSetPrinter, m_sPrinters, Val(GetOptionValue("Printer", "0")))
            ' The blank-line list starts at 0, so the saved count is also its index. A saved "3"
            ' selects "3".
            FillCombo(CmbPrintBlank, Numbers(0, 10), Val(OPT_PrtBlank))
            ' The page list starts at 1, so the index is the saved count minus one. A saved "2"
            ' gives index 1, which is "2".
            FillCombo(CmbPrintNum, Numbers(1, 5), Val(PrintPageNum_Opt) - 1)
            ' 공급자 : 자사 (part 9) 거래처
            CmbOffice.Items.Clear()
            m_OfficeCodes.Clear()
            CmbOffice.Items.Add("기본")
            ' Code "0" is paired with "기본" so that the two lists stay aligned before the part = 9
            ' customers are appended.
            m_OfficeCodes.Add("0")
            GetSQLResult(cn, "SELECT code, compname FROM customer WHERE part = 9 ORDER BY code", dr)
            If dr IsNot Nothing Then
                Do While dr.Read
                    m_OfficeCodes.Add(dr.Item(0).ToString)
                    CmbOffice.Items.Add(dr.Item(1).ToString)
                Loop
                dr.Close()
            End If
            If cn IsNot Nothing Then cn.Close()
            ' When SelectGongOffice_Opt is 0 the product is 0, so "기본" is shown. Otherwise the
            ' saved code is looked up, and a code that is not found (-1) becomes 0 through
            ' Math.Max. With codes {"0", "101", "205"} and a saved "205", the index is 2.
            FillCombo(CmbOffice, Nothing, Math.Max(0, m_OfficeCodes.IndexOf(GetOptionValue("GongOfficeCode", "0"))) * IIf(SelectGongOffice_Opt = 0, 0, 1))
            ' The flags are stored as Boolean.ToString text, so "True" is the only value that
            ' checks a box. Any other stored text, an empty one included, leaves it unchecked.
            chkPpreview.Checked = (PrintPreviewUse_Opt = "True")
            chkFont.Checked = (OPT_PrtBold = "True")
            chkQut.Checked = (PrintQutNot_Opt = "True")
            chkDanga.Checked = (PrintDangaNot_Opt = "True")
            chkBarcodeUse.Checked = (PrintBarcodeNot_Opt = "True")
            ChkDivLine.Checked = (PrintDivLine_Opt = "True")
            TxtPrintMemo.Text = PrintMemo_Opt
            txtPrintTitle.Text = PrintTitle_Opt
            txtAccnum.Text = GetOptionValue("AccountNum", "")
            For Each chk As CheckBox In AT970Checks()
                ' Each checkbox's control Name is used as its option key. Renaming a control
                ' therefore changes the key it reads and writes, and any saved value under the old
                ' name is no longer read.
                chk.Checked = (GetOptionValue(chk.Name, IIf(chk Is ChkAT970Prt_Sale4, "False", "True")) = "True")
            Next
            Call ShowPanel(pnlPrint)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Choosing a form name overwrites any title typed earlier. BtnSave_Click saves whatever text
    ''' the title box holds at that moment.
    ''' </summary>
    Private Sub CmbReceipt_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbReceipt.SelectedIndexChanged
        ' 자동변경 : 고른 양식 이름이 영수증 제목이 된다.
        txtPrintTitle.Text = CmbReceipt.Text
    End Sub

    ''' <summary>
    ''' Example: index 2 (SAM4S) is above 0 and not in m_iBuiltIn, so the KIND and TEST buttons are
    ''' shown. Index 10 is in m_iBuiltIn and index 0 is "No Set", so both buttons are hidden.
    ''' </summary>
    Private Sub m_cboCtrlSetPrinter_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_cboCtrlSetPrinter.SelectedIndexChanged
        ' 외장 프린터만 통신방식 (KIND) 과 시험 인쇄 (TEST) 가 필요하다.
        Dim bExternal As Boolean = m_cboCtrlSetPrinter.SelectedIndex > 0 And Array.IndexOf(m_iBuiltIn, m_cboCtrlSetPrinter.SelectedIndex) < 0
        BtnTelKind.Visible = bExternal
        BtnPortiTest.Visible = bExternal
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        ' The blank and page counts are saved as combo text, which the loader turns back into an
        ' index. GongOfficeCode uses Math.Max so that no selection (-1) saves code "0" rather than
        ' failing the list lookup.
        Dim values(,) As String = { _
            {"CmbPda", CmbPda.SelectedIndex.ToString}, {"SetPort", m_cboCtrlSetPort.SelectedIndex.ToString}, _
            {"BaudRate", m_cboCtrlBaud.SelectedIndex.ToString}, {"SetProtcol", m_cboCtrlProtocol.SelectedIndex.ToString}, _
            {"Printer", m_cboCtrlSetPrinter.SelectedIndex.ToString}, {"PrintBlank", CmbPrintBlank.Text}, {"PrintPageNum", CmbPrintNum.Text}, _
            {"GongOffice", IIf(CmbOffice.SelectedIndex > 0, "1", "0")}, {"GongOfficeCode", m_OfficeCodes(Math.Max(0, CmbOffice.SelectedIndex))}, _
            {"PrintPreviewUse", chkPpreview.Checked.ToString}, {"PrintFont", chkFont.Checked.ToString}, {"PrintQutNot", chkQut.Checked.ToString}, _
            {"PrintDangaNot", chkDanga.Checked.ToString}, {"PrintBarcodeNot", chkBarcodeUse.Checked.ToString}, {"PrintDivLine", ChkDivLine.Checked.ToString}, _
            {"PrintMemo", TxtPrintMemo.Text}, {"PrintTitle", txtPrintTitle.Text}, {"AccountNum", txtAccnum.Text}}
        ' These keys are stored before SaveOptions, so Option_Check also sees the new
        ' receipt-print flags.
        For Each chk As CheckBox In AT970Checks()
            SetOptionValue(chk.Name, chk.Checked.ToString)
        Next
        Call SaveOptions(values)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Closing only hides the panel. Reopening it through btnPritenOpt_Click reloads every
        ' control from the saved options, so unsaved edits are lost.
        pnlPrint.Visible = False
    End Sub

    Private Sub BtnTelKind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTelKind.Click
        ' Setting the index here fires CmbTelKind_SelectedIndexChanged, which fills the
        ' description box before the panel appears.
        FillCombo(CmbTelKind, m_sTelKinds, Val(GetOptionValue("TelKind", "0")))
        Call ShowPanel(pnlTelKind)
    End Sub

    Private Sub CmbTelKind_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbTelKind.SelectedIndexChanged
        ' The guard skips -1, which occurs while the combo has no selection. Without it the lookup
        ' into m_sTelDetails would fail.
        If CmbTelKind.SelectedIndex >= 0 Then TxtTelkind_Detail.Text = m_sTelDetails(CmbTelKind.SelectedIndex)
    End Sub

    Private Sub BtnTelKind_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTelKind_Save.Click
        Call SaveOptions(New String(,) {{"TelKind", CmbTelKind.SelectedIndex.ToString}})
    End Sub

    Private Sub BtnTelKind_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTelKind_Close.Click
        pnlTelKind.Visible = False
    End Sub

    Private Sub BtnPortiTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPortiTest.Click
        Try
            ' 포트 목록에서 고른 포트와 전송속도로 연결해 시험 한 줄을 찍는다.
            Dim iRet As Integer = InitPrinter(m_cboCtrlSetPort.Text & ":", CInt(Val(m_cboCtrlBaud.Text)), m_cboCtrlProtocol.SelectedIndex = 0)
            ' Both 1 and -1 are treated as a usable connection. Any other return shows the failure
            ' message and returns before anything is spooled.
            If iRet <> 1 And iRet <> -1 Then
                MessageBox.Show("프린터 연결에 실패했습니다.")
                Exit Sub
            End If
            ' The port passed above is the combo text plus a colon, for example "COM3:". The speed
            ' is Val of the baud text, so "9600 BPS" becomes 9600, and protocol is True only when
            ' "USE" is selected.
            SaveSpool("프린터 시험 인쇄 " & m_cboCtrlSetPrinter.Text & vbLf & vbLf, 0, False)
            ' Only a positive result from PrintSpool counts as sent. Zero and negative results
            ' both show the failure message.
            If PrintSpool(False) > 0 Then
                MessageBox.Show("시험 인쇄를 보냈습니다.")
            Else
                MessageBox.Show("출력에 실패했습니다.")
            End If
            ClosePrinter()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    '-------------------------------------------------------------------------- 매입/매출
    Private Function BuySellChecks() As CheckBox()
        ' This array must keep the same order and length as BuySellKeys and as the values array in
        ' btnBuySellOpt_Click, because all three are paired by index. For example, ChkJego at
        ' position 16 maps to "SelectInJego".
        Return New CheckBox() {chkBarcode, chkProd, ChkNorm, chkPcode, chkCname, chkCcode, chkStartSave, ChkmeltyNO, ChkStockMsg, ChkQntUse, _
                               ChkCusDC, ChkPclDC, ChkCusPro, ChkMultyPro, ChkProdQuc, ChkSpePriceNow, ChkJego, ChkBoxUse, ChkBoxSave, ChkPiceSave}
    End Function

    Private Function BuySellKeys() As String()
        Return New String() {"SelectBarcode", "SelectProd", "SelectNorm", "SelectPcode", "SelectCname", "SelectCcode", "SelectStartSave", "SelectMeltypNO", _
                             "SelectStockMsg", "SelectQntUse", "SelectCusDC", "SelectPclDC", "SelectCusPro", "SelectMultyPro", "SelectProdQuc", _
                             "SelectSpePriceNow", "SelectInJego", "SelectBoxUse", "SelectBoxSave", "SelectPiceSave"}
    End Function

    Private Sub btnBuySellOpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuySellOpt.Click
        Try
            Dim chks() As CheckBox = BuySellChecks()
            Dim values() As String = {SelectBarcode_Opt, SelectProd_Opt, SelectNorm_Opt, SelectPcode_Opt, SelectCname_Opt, SelectCcode_Opt, SelectStartSave_Opt, _
                                      SelectMeltypNO_Opt, SelectStockMsg_Opt, SelectQntUse_Opt, SelectCusDC_Opt, SelectPclDC_Opt, SelectCusPro_Opt, _
                                      SelectMultyPro_Opt, SelectProdQuc_Opt, SelectSpePriceNow_Opt, SelectInJego_Opt, SelectBoxUse_Opt, SelectBoxSave_Opt, SelectPiceSave_Opt}
            For i As Integer = 0 To chks.Length - 1
                chks(i).Checked = (values(i) = "True")
            Next
            ' The list starts at 1, so a stored BasicNum of 3 selects index 2. BtnSave2_Click
            ' writes back the item text, "3".
            FillCombo(cmbBasicNum, Numbers(1, 10), BasicNum_Opt - 1)
            FillCombo(CmbDCKind, New String() {"거래처별", "품목별"}, SelectDCKind_Opt)
            FillCombo(CmbDCGubun, New String() {"할인율", "할인금액"}, SelectDCGubun_Opt)
            FillCombo(CmbCustLine, New String() {"코드순", "이름순"}, iCustLine_Opt)
            FillCombo(CmbProLine, New String() {"코드순", "이름순"}, iProdLine_Opt)
            FillCombo(CmbArrInput, New String() {"입력순", "최근입력순"}, iCmbArrInput_Opt)
            ' 관리창고 : 사용안함 + 창고
            m_StoreCodes = Load_StorageList(CmbStore)
            ' A code of 0 is placed at position 0 to match the "사용안함" item inserted into the
            ' combo. After that, index i in the combo and in m_StoreCodes refer to the same store.
            m_StoreCodes.Insert(0, 0)
            CmbStore.Items.Insert(0, "사용안함")
            ' When a store is in use, a saved code that no longer appears in the list gives
            ' IndexOf -1, and FillCombo then falls back to "사용안함".
            FillCombo(CmbStore, Nothing, IIf(SelectMyStore_Opt = 0, 0, m_StoreCodes.IndexOf(SelectMyStoreCode_Opt)))
            Call ShowPanel(pnlBuySell)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub BtnSave2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave2.Click
        Dim chks() As CheckBox = BuySellChecks()
        Dim keys() As String = BuySellKeys()
        For i As Integer = 0 To chks.Length - 1
            SetOptionValue(keys(i), chks(i).Checked.ToString)
        Next
        ' MyStore is "1" only when a real store is chosen, and position 0 gives code 0. These
        ' values depend on m_StoreCodes having been built by btnBuySellOpt_Click.
        Call SaveOptions(New String(,) { _
            {"BasicNum", cmbBasicNum.Text}, {"DCKind", CmbDCKind.SelectedIndex.ToString}, {"DCGubun", CmbDCGubun.SelectedIndex.ToString}, _
            {"CustLine", CmbCustLine.SelectedIndex.ToString}, {"ProdLine", CmbProLine.SelectedIndex.ToString}, {"CmbArrInput", CmbArrInput.SelectedIndex.ToString}, _
            {"MyStore", IIf(CmbStore.SelectedIndex > 0, "1", "0")}, {"MyStoreCode", m_StoreCodes(Math.Max(0, CmbStore.SelectedIndex)).ToString}})
    End Sub

    Private Sub btnClose2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose2.Click
        pnlBuySell.Visible = False
    End Sub

    ''' <summary>
    ''' Tapping the help picture hides it.
    ''' </summary>
    Private Sub PicHelp1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicHelp1.Click
        PicHelp1.Visible = False
    End Sub

    '-------------------------------------------------------------------------- 기타
    Private Sub btnEtcOpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEtcOpt.Click
        ChkKeyNum.Checked = (KeyNumView_Opt = "True")
        ChkKeyBoard.Checked = (KeyBoardView_Opt = "True")
        Call ShowPanel(pnlEtcOpt)
    End Sub

    Private Sub BtnSave4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave4.Click
        Call SaveOptions(New String(,) {{"KeyNumView", ChkKeyNum.Checked.ToString}, {"KeyBoardView", ChkKeyBoard.Checked.ToString}})
    End Sub

    Private Sub btnClose4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose4.Click
        pnlEtcOpt.Visible = False
    End Sub

    '-------------------------------------------------------------------------- 신용카드결제
    Private Sub BtnOptCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOptCard.Click
        FillCombo(CmbCardKind, New String() {"사용안함", "사용"}, CardKind_Opt)
        ' This list has "선택안함" at index 0, so its indices are one higher than the same methods in
        ' m_sTelKinds. For example, "IrDA" is 1 here but 0 there.
        FillCombo(CmbPrtKind, New String() {"선택안함", "IrDA", "블루투스", "시리얼(COM)"}, OPT_EquitMent)
        ' The copy count runs from 1 to 3, so a saved PrintQnt of 2 selects index 1. The save
        ' writes the text "2".
        FillCombo(CmbPrtNO, Numbers(1, 3), PrintQnt_Opt - 1)
        TxtDanNO.Text = DanNO_Opt
        TxtCardMemo.Text = PrintCardMemo_Opt
        Call ShowPanel(PnlOptionCard)
    End Sub

    Private Sub BtnOptSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOptSave.Click
        Call SaveOptions(New String(,) { _
            {"CardKind", CmbCardKind.SelectedIndex.ToString}, {"EquitMent", CmbPrtKind.SelectedIndex.ToString}, _
            {"PrintQnt", CmbPrtNO.Text}, {"DanNO", TxtDanNO.Text}, {"PrintCardMemo", TxtCardMemo.Text}})
    End Sub

    Private Sub BtnOptClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOptClose.Click
        PnlOptionCard.Visible = False
    End Sub

    '-------------------------------------------------------------------------- 데이터베이스
    Private Sub BtnDataBase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDataBase.Click
        ' The table list opens on its first entry every time, whatever was chosen last.
        FillCombo(CmbDataBase, m_sTables, 0)
        Call ShowPanel(pnlDataBase)
    End Sub

    ''' <summary>The chosen table, named as CreateStyleDataBase's style expects.</summary>
    Private Function Load_DataBaseTable() As DataTable
        Dim cn As SqlCeConnection = Nothing
        Dim dr As SqlCeDataReader = Nothing
        ' The DataTable takes the chosen table's name. That name is the table used in the query
        ' and the name CreateStyleDataBase's style is matched against. SelectedIndex must not be
        ' -1, or this lookup fails.
        Dim dt As New DataTable(m_sTables(CmbDataBase.SelectedIndex))

        ' The SQL text is built only from an m_sTables entry and never from typed input.
        GetSQLResult(cn, "SELECT * FROM " & dt.TableName, dr)
        If dr IsNot Nothing Then
            For i As Integer = 0 To dr.FieldCount - 1
                ' A column added by name alone has the String type, so every value read below is
                ' kept as text in the grid and in the export.
                dt.Columns.Add(dr.GetName(i))
            Next
            Do While dr.Read
                Dim row As DataRow = dt.NewRow
                For i As Integer = 0 To dr.FieldCount - 1
                    row(i) = dr.Item(i)
                Next
                dt.Rows.Add(row)
            Loop
            dr.Close()
        End If
        If cn IsNot Nothing Then cn.Close()
        Return dt
    End Function

    Private Sub BtnDataQurry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDataQurry.Click
        Try
            ' The grid style is set up before the data is bound, so the new DataSource is shown
            ' with it.
            Call CreateStyleDataBase(DGDataBase)
            DGDataBase.DataSource = Load_DataBaseTable()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub BtnDataBaseExle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDataBaseExle.Click
        Try
            ' The table is read before the dialog opens. The file therefore holds the rows as they
            ' were at the click, even if the dialog stays open for a while.
            Dim dt As DataTable = Load_DataBaseTable()
            SaveFileDialog1.InitialDirectory = APP_Path
            SaveFileDialog1.FileName = dt.TableName & ".txt"
            SaveFileDialog1.Filter = "텍스트 파일 (*.txt)|*.txt"
            If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
            ' 열 이름 한 줄, 다음에 행마다 한 줄 (탭 구분)
            Using writer As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.GetEncoding(949))
                ' The first line holds the column names joined by tabs. A value that itself
                ' contains a tab or a line break is written unchanged, so it shifts the columns on
                ' that row.
                writer.WriteLine(String.Join(vbTab, dt.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName).ToArray()))
                For Each row As DataRow In dt.Rows
                    ' A database null becomes an empty field, because DBNull.ToString returns an
                    ' empty string.
                    writer.WriteLine(String.Join(vbTab, row.ItemArray.Select(Function(v) v.ToString()).ToArray()))
                Next
            End Using
            MessageBox.Show(SaveFileDialog1.FileName & " 저장되었습니다.")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub BtnDataBase_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDataBase_Close.Click
        pnlDataBase.Visible = False
    End Sub

    Private Sub BtnCloseOpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCloseOpt.Click
        Me.Close()
    End Sub
#End Region

#Region "메뉴"
    Private Sub OpenScreen(ByVal frm As Form)
        ' This form closes before the next one is shown. Callers create the new form before the
        ' call, so its constructor runs while this form is still open. The wait cursor set here is
        ' not reset in this method.
        Me.Close()
        Cursor.Current = Cursors.WaitCursor
        frm.Show()
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Call OpenScreen(New FrmBasic)
    End Sub

    Private Sub MenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        Call OpenScreen(New FrmInfo)
    End Sub

    Private Sub MenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem14.Click
        Dim frm As New FrmInfo
        Call OpenScreen(frm)
        ' The index is set after OpenScreen has shown the form, so the change applies on top of
        ' whatever the form set up while being shown.
        frm.cboGu.SelectedIndex = 1
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        Call OpenScreen(New FrmMain)
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        Call OpenScreen(New FrmTradeInfo)
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        Call OpenScreen(New FrmSilsa)
    End Sub

    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        Call OpenScreen(New FrmMove)
    End Sub

    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        Call OpenScreen(New FrmDetailPrint)
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' Each tap toggles the on-screen input panel, opening it when it is closed and closing it
        ' when it is open.
        InputPanel1.Enabled = Not InputPanel1.Enabled
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Me.Close()
    End Sub
#End Region

End Class
