' Holds the shared state and helpers of a handheld client that keeps a local SQL Server Compact
' database in step with the PC side. Global fields carry login, company and option values.
' Option_Check fills the option fields from the options and options_pc tables through
' GetOptionValue and GetOptionValue_PC, so it must run before other code reads them.
' InsertBaseDate drives the download: it calls the Insert_ functions in a fixed order, and each
' one asks modTransServer.GetTransDate for a tab- and line-separated reply and rewrites one local
' table. During that download, chkalldate chooses a full or a per-record refresh, and n_bunch
' tracks the record in progress. The remaining routines back up the database file, adjust stock
' quantities, sum customer amounts, pad text for printing, and read column widths and registry
' values.
Imports System.Data.SqlServerCe
Imports System.IO
Imports System.Text
Imports Microsoft.Win32
Module modMain

    ''' <summary>
    ''' Shared DataSet and two named DataTables, created empty when the module loads; nothing in
    ''' this module adds columns or rows to them.
    ''' </summary>
    Public dataset As New DataSet
    Public Traderdt As New DataTable("Trader")
    Public Tradersdt As New DataTable("TradeSearch")

    '///////////////////////////////////////////////////////////////////////////////////////////////////
    Public sFileName As String              '백업DB화일명
    Public sFileSQL As String               '덤프화일명
    ''' <summary>
    ''' Selects the refresh mode of the Insert_ functions. "1" empties customer, product_m,
    ''' product_d, multy_price, invn_real and custprodmatch before loading. "0" makes each incoming
    ''' record delete its matching row first, except in custprodmatch. Any other value only inserts.
    ''' Insert_Udate also branches on this value.
    ''' </summary>
    Public chkalldate As String             '모두복사여부
    ''' <summary>
    ''' Filled by PCandPDAupVerCheck with the first character of the PC reply, and left empty when
    ''' that call fails.
    ''' </summary>
    Public g_sPCUpVer As String             'PC 업데이트버전
    ''' <summary>
    ''' Filled by PCLoginUserCheck with the full PC reply that is compared against g_sUsercode.
    ''' </summary>
    Public g_sPCLoginUserCode As String     'PC 로그인 직원코드
    ''' <summary>
    ''' 1-based number of the record being written by the current Insert_ function. It is reset to 0
    ''' at each function start and quoted in that function's error message, so after a failure it
    ''' names the row that broke, or 0 when the failure came before the first row.
    ''' </summary>
    Public n_bunch As Long                  '기초자료전송번호
    Public g_RowCount As Integer
    '///////////////////////////////////////////////////////////////////////////////////////////////////
    ' GLOBAL OPTION

    Public APP_Path As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
    ''' <summary>
    ''' Used as every form's title by FormInit and as the caption of this module's message boxes.
    ''' </summary>
    Public g_sProjectName As String = "IXROTO_LC"
    Public g_sVersion As String = "Ver. 2.22.150"
    ''' <summary>
    ''' Compared only with the first character of the PC reply in PCandPDAupVerCheck, so it must
    ''' stay one character long to ever match.
    ''' </summary>
    Public g_sPDAUpVer As String = "9"
    Public g_nMaxLine As Integer = 500
    Public g_iCardPrtTime As Integer = 2000
    Public g_bInternet As Boolean = True
    Public g_iOS As Integer = 0          '0: CE, 1: PPC ...
    Public g_iPicel As Integer = 0
    Public g_bPriceChang As Boolean = True
    Public g_iOSX As Integer = 0
    Public g_iOSY As Integer = 0
    Public g_dMulty As Double = 1.0
    Public g_bNumView As Boolean = True

    'AT970 사용시 옵션
    Public g_iAT970Speed As Integer = 17
    Public g_iAT970Strobe1 As Integer = 17
    Public g_iAT970Strobe2 As Integer = 1

    Public g_iWonDecNum As Long          '화폐 소숫점 자리수

    Public g_nTimerTime As Integer = 1000

    Public Enum enmSelPDA
        BSG_선택안함 = 0
        BSG_블루버드1300 = 1
        BSG_AT970 = 2
    End Enum

    ''' <summary>
    ''' The numbers 0 and 1 agree with the codes noted beside g_iOS above.
    ''' </summary>
    Public Enum enmOSGubun
        BSG_CE = 0
        BSG_PPC = 1
        BSG_WM = 2
    End Enum

    Public Enum enmTaxmode
        BSG_면세 = 0
        BSG_포함 = 1
        BSG_별도 = 2
    End Enum

    ''' <summary>
    ''' No explicit values are given, so the members number from 0 for UM_NONE up to 4 for UM_VIEW.
    ''' </summary>
    Public Enum enum_UpdateMode
        UM_NONE
        UM_ADDNEW
        UM_EDIT
        UM_COPY
        UM_VIEW
    End Enum

    Public OPT_PC_iDCType As Integer '일괄DC적용방식   0 : 품목대분류별, 1 : 품목소분류별
    Public g_nOcode As Long     '로그인된회사코드
    Public g_sOname As String   '로그인된회사명
    '///////////////////////////////////////////////////////////////////////////////////////////////////
    Public g_sLogginID As String
    Public g_sUsercode As String
    Public g_sUserId As String
    Public g_sUsernm As String
    Public g_sUserhp As String

    Public g_lColcount As Long
    Public g_scCode As String
    Public g_scName As String
    Public g_spCode As String
    Public g_spName As String
    Public g_bParent As Boolean
    Public g_sBuySale As String

    ''' <summary>
    ''' Each String flag below that Option_Check fills with a yes/no test holds exactly "True" or
    ''' "False" afterwards and never another spelling, so callers compare against "True".
    ''' </summary>
    Public KeyBoardView_Opt As String
    Public KeyNumView_Opt As String
    Public PrintQutNot_Opt As String
    Public PrintDangaNot_Opt As String
    Public PrintBarcodeNot_Opt As String
    Public PrintDivLine_Opt As String
    Public PrintPreviewUse_Opt As String
    Public OPT_PrtBold As String
    Public g_sNum As String
    Public SelectBarcode_Opt As String
    Public SelectProd_Opt As String
    Public SelectNorm_Opt As String
    Public SelectPcode_Opt As String
    Public SelectCname_Opt As String
    Public SelectCcode_Opt As String
    ''' <summary>
    ''' Integer options are read through Val, so stored text that does not start with a number
    ''' becomes 0.
    ''' </summary>
    Public BasicNum_Opt As Integer
    Public CmbPda_Opt As Integer
    Public PrintMemo_Opt As String
    Public PrintTitle_Opt As String
    Public OPT_PrtBlank As String
    Public PrintPageNum_Opt As String
    Public SelectStartSave_Opt As String
    Public SelectMeltypNO_Opt As String
    Public SelectStockMsg_Opt As String
    Public SelectQntUse_Opt As String
    Public SelectCusDC_Opt As String
    Public SelectPclDC_Opt As String
    Public SelectCusPro_Opt As String
    Public SelectMultyPro_Opt As String
    Public SelectProdQuc_Opt As String
    Public SelectSpePriceNow_Opt As String
    Public ChkAT970Prt_Title_Opt As String
    Public ChkAT970Prt_Time_Opt As String
    Public ChkAT970Prt_Give_Opt As String
    Public ChkAT970Prt_Recive_Opt As String
    Public ChkAT970Prt_Sale1_Opt As String
    Public ChkAT970Prt_Sale2_Opt As String
    Public ChkAT970Prt_Sale3_Opt As String
    Public ChkAT970Prt_Sale4_Opt As String
    Public ChkAT970Prt_BuyT1_Opt As String
    Public ChkAT970Prt_BuyT2_Opt As String
    Public ChkAT970Prt_Total_Opt As String
    Public ChkAT970Prt_Remo_Opt As String
    Public ChkAT970Prt_Omisu_Opt As String
    Public ChkAT970Prt_Nmisu_Opt As String
    Public ChkAT970Prt_Bank_Opt As String
    Public ChkAT970Prt_Memo_Opt As String
    Public ChkAT970Prt_Sign_Opt As String
    Public SelectMyStore_Opt As Integer
    Public SelectMyStoreCode_Opt As Integer
    Public SelectGongOffice_Opt As Integer
    Public SelectGongOfficeCode_Opt As Integer
    Public SelectInJego_Opt As String
    Public SelectDCKind_Opt As Integer
    Public SelectDCGubun_Opt As Integer
    Public SelectBoxUse_Opt As String
    Public SelectBoxSave_Opt As String
    Public SelectPiceSave_Opt As String
    Public CardKind_Opt As Integer
    Public OPT_EquitMent As Integer
    Public DanNO_Opt As String
    Public PrintQnt_Opt As Integer
    Public PrintCardMemo_Opt As String
    Public iCustLine_Opt As Integer
    Public iProdLine_Opt As Integer

    Public iCmbArrInput_Opt As Integer



    ''' <summary>
    ''' One printer object, created when the module loads and shared by every caller.
    ''' </summary>
    Public print As New PrinterDLL_Net.Printer

    ' 실시간 화면 (기초정보, 실시간 입력, 처리내역) : 시작할 때 만들고 서로 Visible 로 오간다.
    Public g_Info As FrmInfo
    Public g_Input As FrmInput
    Public g_Tradeinfo As FrmTradeInfo

    '///////////////////////////////////////////////////////////////////////////////////////////////////
    Public Sub FormInit(ByVal frm As System.Windows.Forms.Form)
        ' NOTE: 폼의 기본크기를 조정합니다.
        frm.Size = New System.Drawing.Size(244, 325)
        ' The size is 244x325, widened to the PDA's 240-pixel client where the window border takes
        ' more, taller by the menu bar where the form has one (on the PDA the menu bar stands apart
        ' at the foot of the screen), and the negative Y places the top 24 pixels of the form
        ' above the screen.
        frm.Width += 240 - frm.ClientSize.Width
        If frm.Menu IsNot Nothing Then frm.Height += SystemInformation.MenuHeight
        frm.Location = New System.Drawing.Point(0, -24)

        ' Every form gets the same title, and its icon is taken from FrmMain2's icon.
        frm.Text = g_sProjectName
        frm.Icon = FrmMain2.Icon

    End Sub
    ''' <summary>
    ''' Asks the PC side for its transfer version and compares the first character of the reply with
    ''' g_sPDAUpVer. Example: a reply beginning "9" matches the value "9" and returns True. A reply
    ''' beginning "8", an empty reply or any exception returns False. The compared character stays
    ''' in g_sPCUpVer for callers.
    ''' </summary>
    Public Function PCandPDAupVerCheck() As Boolean
        Try
            PCandPDAupVerCheck = False

            ' Cleared first so that a failed call leaves the field empty rather than holding an
            ' older reply.
            g_sPCUpVer = ""

            g_sPCUpVer = Left(modTransServer.GetTransDate("690").ToString, 1)

            If g_sPCUpVer = g_sPDAUpVer Then
                PCandPDAupVerCheck = True
            Else
                PCandPDAupVerCheck = False
            End If

        Catch ex As Exception
            PCandPDAupVerCheck = False
        End Try
    End Function
    ''' <summary>
    ''' Copies dbMain.sdf from the DBS folder into MJbackup under a time-stamped name, creating the
    ''' folder on first use and deleting one old file when five or more are present. It does nothing
    ''' when the database file is missing. Any I/O error shows one backup-error message and is
    ''' otherwise ignored, so callers cannot tell whether a copy was made.
    ''' </summary>
    Public Sub SaveDate()

        Try
            If System.IO.File.Exists(APP_Path & "\DBS\dbMain.sdf") Then
                If System.IO.Directory.Exists(APP_Path & "\MJbackup") Then

                    '5개백업데이터
                    If System.IO.Directory.GetFiles(APP_Path & "\MJbackup").Length > 4 Then
                        ' Once the folder holds five or more files, the oldest of them (the first
                        ' by name, whose time stamp sorts by age) is deleted before the copy. Only
                        ' one file is removed per call, and every file in the folder counts toward
                        ' the five.
                        System.IO.File.Delete(System.IO.Directory.GetFiles(APP_Path & "\MJbackup").Min())
                    End If
                    ' The yyyyMMddHHmmss stamp makes the names sort by age, which the deletion
                    ' above relies on. File.Copy here does not overwrite, so two backups within
                    ' the same second raise an error that lands in the Catch.
                    System.IO.File.Copy(APP_Path & "\DBS\dbMain.sdf", APP_Path & "\MJbackup\dbMain_" & Date.Now.ToString("yyyyMMddHHmmss") & ".sdf")
                Else
                    ' On the first run the folder is created, so the five-file check is skipped
                    ' and the copy goes straight in.
                    System.IO.Directory.CreateDirectory(APP_Path & "\MJbackup")
                    System.IO.File.Copy(APP_Path & "\DBS\dbMain.sdf", APP_Path & "\MJbackup\dbMain_" & Date.Now.ToString("yyyyMMddHHmmss") & ".sdf")
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("데이터 백업 오류", g_sProjectName)
        End Try
    End Sub

    ''' <summary>
    ''' Compares the whole PC reply, not just a prefix, with g_sUsercode, so login must already have
    ''' set g_sUsercode before this call. Any difference, including extra spaces or a different
    ''' letter case, returns False, and so does any exception. The reply is kept in
    ''' g_sPCLoginUserCode.
    ''' </summary>
    Public Function PCLoginUserCheck() As Boolean
        Try
            PCLoginUserCheck = False

            g_sPCLoginUserCode = ""

            g_sPCLoginUserCode = modTransServer.GetTransDate("680").ToString

            If Not g_sUsercode = g_sPCLoginUserCode Then
                PCLoginUserCheck = False
                Exit Function
            Else
                PCLoginUserCheck = True
            End If

        Catch ex As Exception
            PCLoginUserCheck = False
        End Try
    End Function
    ''' <summary>
    ''' Writes one key/value pair to the options table that GetOptionValue reads. It counts the rows
    ''' holding the key, inserts when there are none, and otherwise updates every row with that key.
    ''' Single quotes in the key and value are doubled before they go into the SQL text. The result
    ''' is True unless an exception escapes, because the Boolean from SQLEXECUTE is not consulted
    ''' here.
    ''' </summary>
    Public Function SetOptionValue(ByVal strKey As String, ByVal sValue As String) As Boolean
        '/////////////////////////////////////////////////////////////////////////////////////////
        ' NOTE: 옵션을 DB에 저장합니다.
        '
        ' ## Parameters ##
        '   1. strKey
        '   2. sValue
        '/////////////////////////////////////////////////////////////////////////////////////////
        Dim strSQL As String

        Dim dataRow As Integer

        Try
            SetOptionValue = True
            ' row 가 존재하지 않는지 판단
            dataRow = GetSQLCount("options", "code = '" & Replace(strKey, "'", "''") & "'")

            ' row 가 존재하지 않는다.
            ' --> 신규
            If dataRow = 0 Then

                ' insert
                strSQL = "INSERT INTO options (code, detail) VALUES ('" & _
                            Replace(strKey, "'", "''") & "', '" & _
                            Replace(sValue, "'", "''") & "')"
                SQLEXECUTE(strSQL)
            Else

                ' update
                strSQL = "UPDATE options SET detail = '" & Replace(sValue, "'", "''") & "' WHERE code = '" & Replace(strKey, "'", "''") & "'"
                SQLEXECUTE(strSQL)
            End If
        Catch ex As Exception
            SetOptionValue = False
        End Try
    End Function

    ''' <summary>
    ''' Loads every option global from the local tables in one pass. A yes/no option becomes "True"
    ''' only when the stored text is exactly "True", so "true" or "1" give "False". A missing row
    ''' uses the default passed as the second argument. If an exception occurs, only its message is
    ''' shown: fields assigned before the failing line hold new values, and those after it keep
    ''' their earlier ones.
    ''' </summary>
    Public Sub Option_Check()
        Try
            If GetOptionValue("KeyBoardView", "False") = "True" Then
                KeyBoardView_Opt = "True"
            Else
                KeyBoardView_Opt = "False"
            End If
            If GetOptionValue("KeyNumView", "True") = "True" Then   '숫자키
                KeyNumView_Opt = "True"
            Else
                KeyNumView_Opt = "False"
            End If

            '실행PDA
            CmbPda_Opt = Val(GetOptionValue("CmbPda", "0"))

            If GetOptionValue("PrintQutNot", "False") = "True" Then
                PrintQutNot_Opt = "True"
            Else
                PrintQutNot_Opt = "False"
            End If
            If GetOptionValue("PrintDangaNot", "False") = "True" Then
                PrintDangaNot_Opt = "True"
            Else
                PrintDangaNot_Opt = "False"
            End If
            If GetOptionValue("PrintBarcodeNot", "False") = "True" Then
                PrintBarcodeNot_Opt = "True"
            Else
                PrintBarcodeNot_Opt = "False"
            End If
            If GetOptionValue("PrintDivLine", "False") = "True" Then
                PrintDivLine_Opt = "True"
            Else
                PrintDivLine_Opt = "False"
            End If
            PrintMemo_Opt = GetOptionValue("PrintMemo", "")     '영수증메모내용
            ' The default title text is used only when no PrintTitle row exists; a row holding
            ' empty text gives an empty title.
            PrintTitle_Opt = GetOptionValue("PrintTitle", "영 수 증")   '서식명

            '미리보기사용여부
            If GetOptionValue("PrintPreviewUse", "False") = "True" Then
                PrintPreviewUse_Opt = "True"
            Else
                PrintPreviewUse_Opt = "False"
            End If
            ' Both targets are String fields, so the number from Val is stored back as text: a
            ' stored "3" stays "3", and "x" becomes "0".
            PrintPageNum_Opt = Val(GetOptionValue("PrintPageNum", "1"))  '출력매수
            OPT_PrtBlank = Val(GetOptionValue("PrintBlank", "7"))     '줄간격
            '굵은글씨
            If GetOptionValue("PrintFont", "False") = "True" Then
                OPT_PrtBold = "True"
            Else
                OPT_PrtBold = "False"
            End If

            If GetOptionValue("ChkAT970Prt_Title", "True") = "True" Then
                ChkAT970Prt_Title_Opt = "True"
            Else
                ChkAT970Prt_Title_Opt = "False"
            End If
            If GetOptionValue("ChkAT970Prt_Time", "True") = "True" Then
                ChkAT970Prt_Time_Opt = "True"
            Else
                ChkAT970Prt_Time_Opt = "False"
            End If
            If GetOptionValue("ChkAT970Prt_Give", "True") = "True" Then
                ChkAT970Prt_Give_Opt = "True"
            Else
                ChkAT970Prt_Give_Opt = "False"
            End If
            If GetOptionValue("ChkAT970Prt_Recive", "True") = "True" Then
                ChkAT970Prt_Recive_Opt = "True"
            Else
                ChkAT970Prt_Recive_Opt = "False"
            End If

            If GetOptionValue("ChkAT970Prt_Sale1", "True") = "True" Then
                ChkAT970Prt_Sale1_Opt = "True"
            Else
                ChkAT970Prt_Sale1_Opt = "False"
            End If
            If GetOptionValue("ChkAT970Prt_Sale2", "True") = "True" Then
                ChkAT970Prt_Sale2_Opt = "True"
            Else
                ChkAT970Prt_Sale2_Opt = "False"
            End If
            If GetOptionValue("ChkAT970Prt_Sale3", "True") = "True" Then
                ChkAT970Prt_Sale3_Opt = "True"
            Else
                ChkAT970Prt_Sale3_Opt = "False"
            End If
            If GetOptionValue("ChkAT970Prt_Sale4", "False") = "True" Then
                ChkAT970Prt_Sale4_Opt = "True"
            Else
                ChkAT970Prt_Sale4_Opt = "False"
            End If
            If GetOptionValue("ChkAT970Prt_BuyT1", "True") = "True" Then
                ChkAT970Prt_BuyT1_Opt = "True"
            Else
                ChkAT970Prt_BuyT1_Opt = "False"
            End If
            If GetOptionValue("ChkAT970Prt_BuyT2", "True") = "True" Then
                ChkAT970Prt_BuyT2_Opt = "True"
            Else
                ChkAT970Prt_BuyT2_Opt = "False"
            End If
            If GetOptionValue("ChkAT970Prt_Total", "True") = "True" Then
                ChkAT970Prt_Total_Opt = "True"
            Else
                ChkAT970Prt_Total_Opt = "False"
            End If
            If GetOptionValue("ChkAT970Prt_Remo", "True") = "True" Then
                ChkAT970Prt_Remo_Opt = "True"
            Else
                ChkAT970Prt_Remo_Opt = "False"
            End If
            If GetOptionValue("ChkAT970Prt_Omisu", "True") = "True" Then
                ChkAT970Prt_Omisu_Opt = "True"
            Else
                ChkAT970Prt_Omisu_Opt = "False"
            End If
            If GetOptionValue("ChkAT970Prt_Nmisu", "True") = "True" Then
                ChkAT970Prt_Nmisu_Opt = "True"
            Else
                ChkAT970Prt_Nmisu_Opt = "False"
            End If
            If GetOptionValue("ChkAT970Prt_Bank", "True") = "True" Then
                ChkAT970Prt_Bank_Opt = "True"
            Else
                ChkAT970Prt_Bank_Opt = "False"
            End If
            If GetOptionValue("ChkAT970Prt_Memo", "True") = "True" Then
                ChkAT970Prt_Memo_Opt = "True"
            Else
                ChkAT970Prt_Memo_Opt = "False"
            End If
            If GetOptionValue("ChkAT970Prt_Sign", "True") = "True" Then
                ChkAT970Prt_Sign_Opt = "True"
            Else
                ChkAT970Prt_Sign_Opt = "False"
            End If

            If GetOptionValue("SelectBarcode", "True") = "True" Then
                SelectBarcode_Opt = "True"
            Else
                SelectBarcode_Opt = "False"
            End If
            If GetOptionValue("SelectProd", "True") = "True" Then
                SelectProd_Opt = "True"
            Else
                SelectProd_Opt = "False"
            End If
            If GetOptionValue("SelectNorm", "False") = "True" Then
                SelectNorm_Opt = "True"
            Else
                SelectNorm_Opt = "False"
            End If
            If GetOptionValue("SelectPcode", "False") = "True" Then
                SelectPcode_Opt = "True"
            Else
                SelectPcode_Opt = "False"
            End If
            If GetOptionValue("SelectCname", "True") = "True" Then
                SelectCname_Opt = "True"
            Else
                SelectCname_Opt = "False"
            End If
            If GetOptionValue("SelectCcode", "False") = "True" Then
                SelectCcode_Opt = "True"
            Else
                SelectCcode_Opt = "False"
            End If
            BasicNum_Opt = Val(GetOptionValue("BasicNum", "1"))
            If GetOptionValue("SelectStartSave", "False") = "True" Then
                SelectStartSave_Opt = "True"
            Else
                SelectStartSave_Opt = "False"
            End If
            If GetOptionValue("SelectMeltypNO", "False") = "True" Then
                SelectMeltypNO_Opt = "True"
            Else
                SelectMeltypNO_Opt = "False"
            End If
            If GetOptionValue("SelectStockMsg", "True") = "True" Then
                SelectStockMsg_Opt = "True"
            Else
                SelectStockMsg_Opt = "False"
            End If
            If GetOptionValue("SelectQntUse", "False") = "True" Then
                SelectQntUse_Opt = "True"
            Else
                SelectQntUse_Opt = "False"
            End If
            If GetOptionValue("SelectCusDC", "False") = "True" Then
                SelectCusDC_Opt = "True"
            Else
                SelectCusDC_Opt = "False"
            End If
            If GetOptionValue("SelectPclDC", "False") = "True" Then
                SelectPclDC_Opt = "True"
            Else
                SelectPclDC_Opt = "False"
            End If
            If GetOptionValue("SelectCusPro", "False") = "True" Then
                SelectCusPro_Opt = "True"
            Else
                SelectCusPro_Opt = "False"
            End If
            If GetOptionValue("SelectMultyPro", "False") = "True" Then
                SelectMultyPro_Opt = "True"
            Else
                SelectMultyPro_Opt = "False"
            End If
            If GetOptionValue("SelectProdQuc", "False") = "True" Then
                SelectProdQuc_Opt = "True"
            Else
                SelectProdQuc_Opt = "False"
            End If
            If GetOptionValue("SelectSpePriceNow", "False") = "True" Then
                SelectSpePriceNow_Opt = "True"
            Else
                SelectSpePriceNow_Opt = "False"
            End If
            ' Store and office settings are held as Integer codes; a missing row gives 0.
            SelectMyStore_Opt = Val(GetOptionValue("MyStore", "0"))     '내창고사용
            SelectMyStoreCode_Opt = Val(GetOptionValue("MyStoreCode", "0"))
            If GetOptionValue("SelectInJego", "False") = "True" Then
                SelectInJego_Opt = "True"
            Else
                SelectInJego_Opt = "False"
            End If
            SelectGongOffice_Opt = Val(GetOptionValue("GongOffice", "0"))   '공급처사용
            SelectGongOfficeCode_Opt = Val(GetOptionValue("GongOfficeCode", "0"))
            SelectDCKind_Opt = Val(GetOptionValue("DCKind", "0"))           '할인율구분
            SelectDCGubun_Opt = Val(GetOptionValue("DCGubun", "0"))         '할인/부가세구분
            CardKind_Opt = Val(GetOptionValue("CardKind", "0"))             '가맹점사용
            OPT_EquitMent = Val(GetOptionValue("EquitMent", "0"))           '장비연결
            DanNO_Opt = GetOptionValue("DanNO", "")                         '연결주파수
            PrintQnt_Opt = Val(GetOptionValue("PrintQnt", "2"))             '카드출력매수
            PrintCardMemo_Opt = GetOptionValue("PrintCardMemo", "")         '영수증하단문구
            iCustLine_Opt = Val(GetOptionValue("CustLine", "0"))            '영수증거래처출력줄수
            iProdLine_Opt = Val(GetOptionValue("ProdLine", "0"))            '품목명출력줄수
            iCmbArrInput_Opt = Val(GetOptionValue("CmbArrInput", "1"))      '입력순서

            '배열사용
            If GetOptionValue("SelectBoxUse", "True") = "True" Then
                SelectBoxUse_Opt = "True"
            Else
                SelectBoxUse_Opt = "False"
            End If
            '배열저장
            If GetOptionValue("SelectBoxSave", "False") = "True" Then
                SelectBoxSave_Opt = "True"
            Else
                SelectBoxSave_Opt = "False"
            End If
            '단가저장
            If GetOptionValue("SelectPiceSave", "False") = "True" Then
                SelectPiceSave_Opt = "True"
            Else
                SelectPiceSave_Opt = "False"
            End If
            ' The Long field takes Val's result, so a stored "2" gives 2 and a missing row gives
            ' 0.
            g_iWonDecNum = Val(GetOptionValue("금액소수점수", "0"))
            ' Read from options_pc, the table Insert_Options refills from the PC. Only a value
            ' equal to 1 allows price edits: "1" gives True, while "0" or "2" gives False. A
            ' missing row defaults to allowed.
            If Val(GetOptionValue_PC("PDA단가수정가능", "1")) = 1 Then
                g_bPriceChang = True
            Else
                g_bPriceChang = False
            End If

            ' CInt rounds Val's Double result to an Integer; with the default "0" the value is 0.
            OPT_PC_iDCType = CInt(Val(modMain.GetOptionValue_PC("일괄DC적용방식", "0")))

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the detail column of the first options row whose code equals strKey. It returns
    ''' defaultVal when there is no such row or when anything throws. A row whose detail is NULL
    ''' returns an empty string, not the default, because DBNull converts to "" through ToString.
    ''' </summary>
    Public Function GetOptionValue(ByVal strKey As String, Optional ByVal defaultVal As String = "") As String
        '/////////////////////////////////////////////////////////////////////////////////////////
        ' NOTE: DB로 부터 옵션을 가져옵니다.
        '
        ' ## Parameters ##
        '   1. strKey : 항목
        '   2. defaultVal : 기본값
        '/////////////////////////////////////////////////////////////////////////////////////////
        Dim mSqlConn As SqlCeConnection = Nothing
        Dim mSqlReader As SqlCeDataReader = Nothing

        Try
            ' Set first so that every exit path, including the Catch, already carries the default.
            GetOptionValue = defaultVal
            Dim sSQL As String = "SELECT detail FROM options WHERE code = '" & Replace(strKey, "'", "''") & "'"
            GetSQLResult(mSqlConn, sSQL, mSqlReader)
            If mSqlReader IsNot Nothing Then

                If mSqlReader.Read Then
                    ' 값이 존재하면
                    GetOptionValue = mSqlReader.Item(0).ToString
                Else
                    ' 값이 존재하지 않으면
                    GetOptionValue = defaultVal
                End If
            Else
                GetOptionValue = defaultVal
            End If
            ' When no reader came back, this line throws, and the Catch returns the default
            ' already in place.
            mSqlReader.Close()
            mSqlConn.Close()
        Catch ex As Exception
            GetOptionValue = defaultVal
        End Try
    End Function
    ''' <summary>
    ''' Performs the same lookup as GetOptionValue against options_pc, matching optname and
    ''' returning optvalue. That table is emptied and refilled by Insert_Options, so its values are
    ''' whatever the last download sent.
    ''' </summary>
    Public Function GetOptionValue_PC(ByVal strKey As String, Optional ByVal defaultVal As String = "") As String
        '/////////////////////////////////////////////////////////////////////////////////////////
        ' NOTE: DB로 부터 옵션을 가져옵니다.
        '
        ' ## Parameters ##
        '   1. strKey : 항목
        '   2. defaultVal : 기본값
        '/////////////////////////////////////////////////////////////////////////////////////////
        Dim mSqlConn As SqlCeConnection = Nothing
        Dim mSqlReader As SqlCeDataReader = Nothing

        Try
            GetOptionValue_PC = defaultVal
            Dim sSQL As String = "SELECT optvalue FROM options_pc WHERE optname = '" & Replace(strKey, "'", "''") & "'"
            GetSQLResult(mSqlConn, sSQL, mSqlReader)
            If mSqlReader IsNot Nothing Then

                If mSqlReader.Read Then
                    ' 값이 존재하면
                    GetOptionValue_PC = mSqlReader.Item(0).ToString
                Else
                    ' 값이 존재하지 않으면
                    GetOptionValue_PC = defaultVal
                End If
            Else
                GetOptionValue_PC = defaultVal
            End If
            mSqlReader.Close()
            mSqlConn.Close()
        Catch ex As Exception
            GetOptionValue_PC = defaultVal
        End Try
    End Function

    ''' <summary>
    ''' Right-aligns text in a field iLen*2 bytes wide. The text is first cut or space-filled to
    ''' iLen characters. Spaces then go in front until the byte count in the system ANSI code page
    ''' reaches iLen*2, so a double-byte character takes two columns. Example with iLen 5: "ABC"
    ''' becomes "ABC  " (5 bytes) and gets 5 leading spaces, while five double-byte characters
    ''' already fill 10 bytes and get none. sField must not be Nothing, since PadRight is called on
    ''' it.
    ''' </summary>
    Public Function LPad(ByVal sField As String, ByVal iLen As Integer)
        Dim s1 As String
        s1 = sField.PadRight(iLen).Substring(0, iLen)
        LPad = New String(Convert.ToChar(" "), iLen * 2 - Encoding.Default.GetByteCount(s1)) & s1
    End Function

    ''' <summary>
    ''' Uses the same sizing as LPad but adds the spaces after the text, giving a left-aligned field
    ''' of iLen*2 bytes. Example with iLen 4: "AB" pads to "AB  " (4 bytes) and gains 4 more spaces,
    ''' 8 characters in all.
    ''' </summary>
    Public Function RPad(ByVal sField As String, ByVal iLen As Integer)
        Dim s1 As String
        s1 = sField.PadRight(iLen).Substring(0, iLen)
        RPad = s1 + New String(Convert.ToChar(" "), iLen * 2 - Encoding.Default.GetByteCount(s1))
    End Function

    ''' <summary>
    ''' Forces the text to exactly iLen characters, cutting longer text and space-filling shorter
    ''' text, without counting bytes. Example with iLen 3: "ABCDE" gives "ABC", and "A" gives "A"
    ''' followed by two spaces.
    ''' </summary>
    Public Function Str_Cut(ByVal sField As String, ByVal iLen As Integer)
        Dim s1 As String
        s1 = sField.PadRight(iLen).Substring(0, iLen)
        Str_Cut = s1
    End Function

    Public Function RPadi(ByVal sField As String, ByVal iLen As Integer)
        Dim s1 As String
        s1 = sField.PadRight(iLen).Substring(0, iLen)
        ' The target width is iLen+4 bytes, not iLen*2. Each double-byte character in the cut text
        ' uses up one of the four spare bytes, so at most four such characters fit; a text with
        ' more already fills the width and gets no spaces. Example with iLen 6: "ABC" pads to 6
        ' characters (6 bytes), then gets 4 more spaces for 10 bytes.
        RPadi = s1 + New String(Convert.ToChar(" "), Math.Max(0, iLen * 1 + 4 - Encoding.Default.GetByteCount(s1)))
    End Function

    ' TRANSFER DATA -------------------------------------------
    Public Function InsertBaseDate() As String
        ' Runs the whole download in a fixed order. The date row comes first, followed by users,
        ' cards, accounts, PC options, customers, stores, products, special prices, multiple
        ' prices, stock, customer-product links, product classes and class discounts, with the
        ' closing request last. It returns "" when every step succeeds. Otherwise it returns the
        ' Korean label of the first step that returned False and skips the rest; an exception
        ' raised here gives "오류".
        Try
            InsertBaseDate = ""

            ' Insert_Udate runs first, so the download date is written even when a later table
            ' fails.
            If Insert_Udate() = False Then
                InsertBaseDate = "전송일자"
                Exit Function
            End If
            If Insert_User() = False Then       '직원
                InsertBaseDate = "직원"
                Exit Function
            End If
            If Insert_Card() = False Then       '신용카드
                InsertBaseDate = "신용카드"
                Exit Function
            End If
            If Insert_Bank() = False Then       '계좌
                InsertBaseDate = "계좌"
                Exit Function
            End If
            If Insert_Options() = False Then    '옵션
                InsertBaseDate = "옵션"
                Exit Function
            End If
            If Insert_Customer() = False Then   '거래처
                InsertBaseDate = "거래처"
                Exit Function
            End If
            If Insert_Storehouse() = False Then '창고
                InsertBaseDate = "창고"
                Exit Function
            End If
            If Insert_Productm() = False Then   '상품
                InsertBaseDate = "상품"
                Exit Function
            End If
            If Insert_Productd() = False Then   '특별단가
                InsertBaseDate = "특별단가"
                Exit Function
            End If
            If Insert_MultyPrice() = False Then '다중단가
                InsertBaseDate = "다중단가"
                Exit Function
            End If
            If Insert_Invn() = False Then       '재고
                InsertBaseDate = "재고"
                Exit Function
            End If
            If Insert_custprodmatch() = False Then       '거래처별상품
                InsertBaseDate = "거래처별상품"
                Exit Function
            End If
            If Insert_pclass() = False Then       '품목대분류
                InsertBaseDate = "품목대분류"
                Exit Function
            End If
            If Insert_pclsdc() = False Then       '소분류별할인
                InsertBaseDate = "소분류별할인"
                Exit Function
            End If
            ' Insert_End only sends the closing request, so "완료" is returned only when that final
            ' call fails.
            If Insert_End() = False Then
                InsertBaseDate = "완료"
                Exit Function
            End If
        Catch ex As Exception
            InsertBaseDate = "오류"
        End Try
    End Function

    ''' <summary>
    ''' Replaces pclsdc with the rows in the reply. Each line carries five tab-separated fields,
    ''' stored as text, text, number, number and text in column order. The table is emptied whatever
    ''' chkalldate says. Any failure shows which record broke and asks the application to exit.
    ''' </summary>
    Public Function Insert_pclsdc() As Boolean
        Dim SQLText As String = ""
        Dim tmp As String = ""

        Dim strArr() As String
        Dim NewArr() As String

        Try
            n_bunch = 0
            Insert_pclsdc = False

            tmp = ""

            tmp = modTransServer.GetTransDate("069").ToString

            ' Only a reply whose first character is "s" carries rows. Any other reply leaves the
            ' table as it is, and the function still returns True. An empty reply makes Substring
            ' throw, which ends in the Catch below.
            If tmp.Substring(0, 1) = "s" Then

                '중간에 데이터테이블을 삭제해준다
                SQLText = ""
                SQLText = SQLText & "DELETE FROM pclsdc "
                ' The table is cleared before any row is parsed, so when a later row fails, only
                ' the rows inserted before it remain.
                SQLEXECUTE(SQLText)

                NewArr = Nothing

                ' The text after "s" is split on CRLF, and the loop stops one short of the last
                ' piece, which is the text after the final CRLF. Example:
                ' "sA<tab>B<CR><LF>C<tab>D<CR><LF>" splits into "A<tab>B", "C<tab>D" and "", so
                ' Length is 3 and rows 0 and 1 are inserted. A reply of just "s" gives one empty
                ' piece and inserts nothing.
                strArr = tmp.Substring(1, tmp.Length - 1).Split(New String() {vbCrLf}, StringSplitOptions.None)
                ' Maximum is the last loop index, not the row count, and Math.Max keeps it at 0
                ' when there are no rows, so the Value set in the loop never exceeds it.
                FrmLogin.ProgressBar1.Maximum = Math.Max(strArr.Length - 2, 0)
                FrmLogin.ProgressBar1.Visible = True

                For i As Integer = 0 To strArr.Length - 2

                    NewArr = Nothing

                    ' Fields are taken by position, so a line with fewer fields than the insert
                    ' reads throws an index error, which the Catch reports together with n_bunch.
                    NewArr = strArr(i).Split(vbTab)

                    n_bunch = i + 1

                    SQLText = ""

                    '커리문 생성

                    SQLText = SQLText & " INSERT INTO pclsdc (ccode, clscode, dcrate, dctype, bigo) "
                    SQLText = SQLText & " VALUES ( "

                    SQLText = SQLText & "  '" & EscText(NewArr(0).ToString) & "' "
                    SQLText = SQLText & ", '" & EscText(NewArr(1).ToString) & "' "
                    ' NumLiteral leaves numeric text unquoted and quotes anything else, so a blank
                    ' number field is sent as ''.
                    SQLText = SQLText & ",  " & NumLiteral(NewArr(2).ToString)
                    SQLText = SQLText & ",  " & NumLiteral(NewArr(3).ToString)
                    SQLText = SQLText & ", '" & EscText(NewArr(4).ToString) & "' "
                    SQLText = SQLText & ")"

                    SQLEXECUTE(SQLText)
                    ' The counter shows n_bunch, the 1-based number of the row just written.
                    FrmLogin.TxtCount.Text = n_bunch

                    FrmLogin.ProgressBar1.Value = i

                Next
            End If

            ' Reached after the loop or when the reply carried no rows, so the bar is hidden
            ' either way.
            FrmLogin.ProgressBar1.Visible = False
            Insert_pclsdc = True

        Catch ex As Exception
            ' Two messages name the table and the failing record, then Application.Exit is
            ' requested; the function still returns False to its caller.
            MessageBox.Show("pclsdc에서 오류가 발생했습니다", g_sProjectName)
            MessageBox.Show("오류 자료는 " & n_bunch & " 번 자료입니다.", g_sProjectName)
            Application.Exit()
        End Try
    End Function

    ''' <summary>
    ''' Empties pclass and loads four fields per line: code and name as text, plevel as a number,
    ''' and fullpath as text. It follows the same reply rules, progress display and failure handling
    ''' as Insert_pclsdc.
    ''' </summary>
    Public Function Insert_pclass() As Boolean
        Dim SQLText As String = ""
        Dim tmp As String = ""

        Dim strArr() As String
        Dim NewArr() As String

        Try
            n_bunch = 0
            Insert_pclass = False

            tmp = ""

            tmp = modTransServer.GetTransDate("068").ToString

            If tmp.Substring(0, 1) = "s" Then

                '중간에 데이터테이블을 삭제해준다
                SQLText = ""
                SQLText = SQLText & "DELETE FROM pclass "
                SQLEXECUTE(SQLText)

                NewArr = Nothing

                strArr = tmp.Substring(1, tmp.Length - 1).Split(New String() {vbCrLf}, StringSplitOptions.None)
                FrmLogin.ProgressBar1.Maximum = Math.Max(strArr.Length - 2, 0)
                FrmLogin.ProgressBar1.Visible = True

                For i As Integer = 0 To strArr.Length - 2

                    NewArr = Nothing

                    NewArr = strArr(i).Split(vbTab)

                    n_bunch = i + 1

                    SQLText = ""

                    '커리문 생성

                    SQLText = SQLText & " INSERT INTO pclass (code, name, plevel, fullpath) "
                    SQLText = SQLText & " VALUES ('" & EscText(NewArr(0).ToString) & "', '" & EscText(NewArr(1).ToString) & "', " & NumLiteral(NewArr(2).ToString) & ", '" & EscText(NewArr(3).ToString) & "')"

                    SQLEXECUTE(SQLText)
                    FrmLogin.TxtCount.Text = n_bunch

                    FrmLogin.ProgressBar1.Value = i

                Next
            End If

            FrmLogin.ProgressBar1.Visible = False
            Insert_pclass = True

        Catch ex As Exception
            MessageBox.Show("pclass에서 오류가 발생했습니다", g_sProjectName)
            MessageBox.Show("오류 자료는 " & n_bunch & " 번 자료입니다.", g_sProjectName)
            Application.Exit()
        End Try
    End Function
    ''' <summary>
    ''' Loads custprodmatch rows of ccode and pcode as text and btype as a number.
    ''' </summary>
    Public Function Insert_custprodmatch() As Boolean
        Dim SQLText As String = ""
        Dim tmp As String = ""

        Dim strArr() As String
        Dim NewArr() As String

        Try
            n_bunch = 0
            Insert_custprodmatch = False

            tmp = ""

            tmp = modTransServer.GetTransDate("066").ToString

            If tmp.Substring(0, 1) = "s" Then

                ' The table is cleared only in full mode. In any other mode, the existing links
                ' stay and the reply's links are appended with no per-record delete, so a record
                ' sent twice is inserted twice unless the table itself refuses it.
                If chkalldate = "1" Then
                    '중간에 데이터테이블을 삭제해준다
                    SQLText = ""
                    SQLText = SQLText & "DELETE FROM custprodmatch "
                    SQLEXECUTE(SQLText)
                End If

                NewArr = Nothing

                strArr = tmp.Substring(1, tmp.Length - 1).Split(New String() {vbCrLf}, StringSplitOptions.None)
                FrmLogin.ProgressBar1.Maximum = Math.Max(strArr.Length - 2, 0)
                FrmLogin.ProgressBar1.Visible = True

                For i As Integer = 0 To strArr.Length - 2

                    NewArr = Nothing

                    NewArr = strArr(i).Split(vbTab)

                    n_bunch = i + 1

                    SQLText = ""

                    '커리문 생성

                    SQLText = SQLText & " INSERT INTO custprodmatch (ccode, pcode, btype) "
                    SQLText = SQLText & " VALUES ('" & EscText(NewArr(0).ToString) & "', '" & EscText(NewArr(1).ToString) & "', " & NumLiteral(NewArr(2).ToString) & ")"

                    SQLEXECUTE(SQLText)
                    FrmLogin.TxtCount.Text = n_bunch

                    FrmLogin.ProgressBar1.Value = i

                Next
            End If

            FrmLogin.ProgressBar1.Visible = False
            Insert_custprodmatch = True

        Catch ex As Exception
            MessageBox.Show("custprodmatch에서 오류가 발생했습니다", g_sProjectName)
            MessageBox.Show("오류 자료는 " & n_bunch & " 번 자료입니다.", g_sProjectName)
            Application.Exit()
        End Try

    End Function

    ''' <summary>
    ''' Sends the closing transfer request and does not use the reply. It returns True unless that
    ''' call throws, in which case a message shows and the application is asked to exit.
    ''' </summary>
    Public Function Insert_End() As Boolean
        Dim tmp As String = ""

        Try
            Insert_End = False

            tmp = ""

            tmp = modTransServer.GetTransDate("009").ToString
            Insert_End = True
        Catch ex As Exception
            MessageBox.Show("Insert_End에서 오류가 발생했습니다", g_sProjectName)
            Application.Exit()
        End Try
    End Function

    Public Function Insert_Udate() As Boolean
        '/////////////////////////////////////////////////////////////////////////////////////////
        ' NOTE: 개별적으로 PC에서 PDA로 전송시 전송일시를 업데이트한다.(날짜로 자료 구분용)
        '/////////////////////////////////////////////////////////////////////////////////////////

        Dim SQLText As String = ""
        Try
            Insert_Udate = False

            ' A full copy replaces the row with code '1'. Any other mode updates that row, so it
            ' must already exist there. The date is stored as text in yyyy-MM-dd form.
            If chkalldate = "1" Then
                SQLEXECUTE("DELETE FROM udate WHERE code = '1'")
                SQLText = ""
                SQLText = SQLText & "INSERT INTO udate (code, sdate) "
                SQLText = SQLText & " VALUES ('1', '" & Format(Now, "yyyy-MM-dd") & "' "
                SQLText = SQLText & " ) "
                SQLEXECUTE(SQLText)
            Else
                SQLText = ""
                SQLText = SQLText & "UPDATE udate set sdate = '" & Format(Now, "yyyy-MM-dd") & "' WHERE code = '1'"
                SQLEXECUTE(SQLText)
            End If
            Insert_Udate = True
        Catch ex As Exception
            MessageBox.Show("local_Udate에서 오류가 발생했습니다", g_sProjectName)
            Application.Exit()
        End Try
    End Function

    Public Sub UpdateCurnInvnQnt(ByVal PCode As String, ByVal qnt As Double, ByVal SCODE As Integer)
        '/////////////////////////////////////////////////////////////////////////////////////////
        ' NOTE: 전체재고를 업데이트한다.
        '
        ' ## Parameters ##
        '   1. PCode
        '   2. qnt
        '   3. SCODE
        '
        ' ## Return Values ##
        ' None
        '/////////////////////////////////////////////////////////////////////////////////////////
        Dim SQLText As String

        Try
            '전체재고
            SQLText = ""
            ' Adds qnt to the stored quantity of product PCode in store SCODE, and a negative qnt
            ' lowers it. Example: a stock of 10 with qnt -3 leaves 7. When no invn_real row
            ' matches, nothing changes, because no row is created here.
            SQLText = SQLText & "UPDATE invn_real SET"
            SQLText = SQLText & " qnt = qnt + " & qnt
            SQLText = SQLText & " WHERE pcode = '" & Replace(PCode, "'", "''") & "'"
            SQLText = SQLText & " AND scode = " & SCODE

            ' A False from SQLEXECUTE shows the save-failure message, while an exception shows the
            ' separate stock-edit message.
            If Not SQLEXECUTE(SQLText) Then
                MessageBox.Show("저장에 실패했습니다", g_sProjectName)
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show("현재고 수정 오류")
        End Try
    End Sub
    Public Sub UpdateMoveInvnQnt(ByVal scode_o As Integer, ByVal scode_i As Integer, ByVal qnt As Double, ByVal PCode As String)
        '/////////////////////////////////////////////////////////////////////////////////////////
        ' NOTE: 전체재고를 업데이트한다.
        '
        ' ## Parameters ##
        '   1. scode_o
        '   2. scode_i
        '   3. qnt
        '   4. PCode
        '
        ' ## Return Values ##
        ' None
        '/////////////////////////////////////////////////////////////////////////////////////////
        Dim SQLText As String

        Try
            '전체재고
            SQLText = ""
            ' Moves qnt of one product between stores: it first subtracts the amount in store
            ' scode_o, then adds it in store scode_i. Example: moving 4 with 10 in the source and
            ' 2 in the target leaves 6 in each.
            SQLText = SQLText & "UPDATE invn_real SET"
            SQLText = SQLText & " qnt = qnt - " & qnt
            SQLText = SQLText & " WHERE pcode = '" & Replace(PCode, "'", "''") & "'"
            SQLText = SQLText & " AND scode = " & scode_o

            If Not SQLEXECUTE(SQLText) Then
                MessageBox.Show("저장에 실패했습니다", g_sProjectName)
                Exit Sub
            End If


            SQLText = ""
            SQLText = SQLText & "UPDATE invn_real SET"
            SQLText = SQLText & " qnt = qnt + " & qnt
            SQLText = SQLText & " WHERE pcode = '" & Replace(PCode, "'", "''") & "'"
            SQLText = SQLText & " AND scode = " & scode_i

            ' The two updates run as separate statements. If the first reports failure, this
            ' second one is never reached; if this one fails, the subtraction already made stays.
            If Not SQLEXECUTE(SQLText) Then
                MessageBox.Show("저장에 실패했습니다", g_sProjectName)
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show("현재고 수정 오류")
        End Try
    End Sub
    ''' <summary>
    ''' Empties options_pc and stores the first two fields of each reply line as optname and
    ''' optvalue text, without checking them. GetOptionValue_PC, and through it Option_Check, read
    ''' this table afterwards.
    ''' </summary>
    Public Function Insert_Options() As Boolean
        Dim SQLText As String = ""
        Dim tmp As String = ""

        Dim strArr() As String
        Dim NewArr() As String

        Try
            n_bunch = 0
            Insert_Options = False

            tmp = ""

            tmp = modTransServer.GetTransDate("011").ToString

            If tmp.Substring(0, 1) = "s" Then

                '중간에 데이터테이블을 삭제해준다
                SQLText = ""
                SQLText = SQLText & "DELETE FROM options_pc "
                SQLEXECUTE(SQLText)

                ' A reply with no rows still empties the table first, leaving options_pc empty so
                ' that every GetOptionValue_PC call falls back to its default.
                strArr = tmp.Substring(1, tmp.Length - 1).Split(New String() {vbCrLf}, StringSplitOptions.None)
                FrmLogin.ProgressBar1.Maximum = Math.Max(strArr.Length - 2, 0)

                FrmLogin.ProgressBar1.Visible = True

                For i As Integer = 0 To strArr.Length - 2

                    n_bunch = i + 1
                    NewArr = strArr(i).Split(vbTab)

                    SQLText = ""
                    'PDA에 제한 없이 단순히 값 변환으로 덤핑

                    SQLText = SQLText & "INSERT INTO options_pc (optname, optvalue) VALUES ('" & EscText(NewArr(0).ToString) & "', '" & EscText(NewArr(1).ToString) & "')"
                    SQLEXECUTE(SQLText)
                    FrmLogin.TxtCount.Text = n_bunch

                    FrmLogin.ProgressBar1.Value = i
                Next
            End If
            FrmLogin.ProgressBar1.Visible = False

            Insert_Options = True
        Catch ex As Exception
            MessageBox.Show("Insert_Options에서 오류가 발생했습니다", g_sProjectName)
            MessageBox.Show("오류 자료는 " & n_bunch & " 번 자료입니다.", g_sProjectName)
            Application.Exit()
        End Try
    End Function

    ''' <summary>
    ''' Empties local_user and loads code, ocode, userid, passwd, name and hpno from fields 0 to 5,
    ''' with only ocode going through NumLiteral. Unlike most loaders, it does not touch the
    ''' progress bar and shows only the counter text.
    ''' </summary>
    Public Function Insert_User() As Boolean
        Dim SQLText As String = ""
        Dim tmp As String = ""

        Dim strArr() As String
        Dim NewArr() As String

        Try
            n_bunch = 0
            Insert_User = False

            tmp = ""

            tmp = modTransServer.GetTransDate("001").ToString

            If tmp.Substring(0, 1) = "s" Then

                '중간에 데이터테이블을 삭제해준다
                SQLText = ""
                SQLText = SQLText & "DELETE FROM local_user "
                SQLEXECUTE(SQLText)

                strArr = tmp.Substring(1, tmp.Length - 1).Split(New String() {vbCrLf}, StringSplitOptions.None)

                For i As Integer = 0 To strArr.Length - 2

                    n_bunch = i + 1
                    NewArr = strArr(i).Split(vbTab)

                    SQLText = ""
                    SQLText = SQLText & "INSERT INTO local_user (code, ocode, userid, passwd, name, hpno) VALUES ("

                    SQLText = SQLText & " '" & EscText(NewArr(0).ToString) & "' "
                    SQLText = SQLText & ", " & NumLiteral(NewArr(1).ToString)
                    SQLText = SQLText & ", '" & EscText(NewArr(2).ToString) & "' "
                    SQLText = SQLText & ", '" & EscText(NewArr(3).ToString) & "' "
                    SQLText = SQLText & ", '" & EscText(NewArr(4).ToString) & "' "
                    SQLText = SQLText & ", '" & EscText(NewArr(5).ToString) & "' "

                    SQLText = SQLText & ")"
                    SQLEXECUTE(SQLText)

                    FrmLogin.TxtCount.Text = n_bunch
                Next
            End If
            Insert_User = True
        Catch ex As Exception
            MessageBox.Show("local_user에서 오류가 발생했습니다", g_sProjectName)
            MessageBox.Show("오류 자료는 " & n_bunch & " 번 자료입니다.", g_sProjectName)
            Application.Exit()
        End Try
    End Function

    ''' <summary>
    ''' Empties crcard and loads five fields per line: code as a number, name as text, then fee,
    ''' setday and hidden as numbers. Only the counter text shows progress.
    ''' </summary>
    Public Function Insert_Card() As Boolean
        Dim SQLText As String = ""
        Dim tmp As String = ""

        Dim strArr() As String
        Dim NewArr() As String

        Try
            n_bunch = 0
            Insert_Card = False

            tmp = ""

            tmp = modTransServer.GetTransDate("033").ToString

            If tmp.Substring(0, 1) = "s" Then

                '중간에 데이터테이블을 삭제해준다
                SQLText = ""
                SQLText = SQLText & "DELETE FROM crcard "
                SQLEXECUTE(SQLText)

                strArr = tmp.Substring(1, tmp.Length - 1).Split(New String() {vbCrLf}, StringSplitOptions.None)

                For i As Integer = 0 To strArr.Length - 2

                    n_bunch = i + 1
                    NewArr = strArr(i).Split(vbTab)

                    SQLText = ""

                    '커리문 생성
                    SQLText = SQLText & "INSERT INTO crcard ( "
                    SQLText = SQLText & "code, name, fee, setday, hidden"
                    SQLText = SQLText & ") VALUES ("

                    '2012-01-10추가버전---------------------------

                    SQLText = SQLText & "  " & NumLiteral(NewArr(0).ToString) & " "
                    SQLText = SQLText & ", '" & EscText(NewArr(1).ToString) & "' "
                    SQLText = SQLText & ", " & NumLiteral(NewArr(2).ToString) & " "
                    SQLText = SQLText & ", " & NumLiteral(NewArr(3).ToString) & " "
                    SQLText = SQLText & ", " & NumLiteral(NewArr(4).ToString) & " "

                    SQLText = SQLText & ")"
                    SQLEXECUTE(SQLText)

                    FrmLogin.TxtCount.Text = n_bunch
                Next
            End If
            Insert_Card = True
        Catch ex As Exception
            MessageBox.Show("crcard에서 오류가 발생했습니다", g_sProjectName)
            MessageBox.Show("오류 자료는 " & n_bunch & " 번 자료입니다.", g_sProjectName)
            Application.Exit()
        End Try
    End Function

    ''' <summary>
    ''' Empties bankbook and loads eight fields per line: code and ocode as numbers, bkname, number
    ''' and name as text, limitamt and hidden as numbers, and bigo as text.
    ''' </summary>
    Public Function Insert_Bank() As Boolean
        Dim SQLText As String = ""
        Dim tmp As String = ""

        Dim strArr() As String
        Dim NewArr() As String

        Try
            n_bunch = 0
            Insert_Bank = False

            tmp = ""

            tmp = modTransServer.GetTransDate("036").ToString

            If tmp.Substring(0, 1) = "s" Then

                '중간에 데이터테이블을 삭제해준다
                SQLText = ""
                SQLText = SQLText & "DELETE FROM bankbook "
                SQLEXECUTE(SQLText)

                strArr = tmp.Substring(1, tmp.Length - 1).Split(New String() {vbCrLf}, StringSplitOptions.None)

                For i As Integer = 0 To strArr.Length - 2

                    n_bunch = i + 1
                    NewArr = strArr(i).Split(vbTab)

                    SQLText = ""

                    '커리문 생성
                    SQLText = SQLText & "INSERT INTO bankbook ( "
                    SQLText = SQLText & "code, ocode, bkname, number, name, limitamt, hidden, bigo "
                    SQLText = SQLText & ") VALUES ("

                    SQLText = SQLText & "  " & NumLiteral(NewArr(0).ToString) & " "
                    SQLText = SQLText & ", " & NumLiteral(NewArr(1).ToString) & " "
                    SQLText = SQLText & ", '" & EscText(NewArr(2).ToString) & "' "
                    SQLText = SQLText & ", '" & EscText(NewArr(3).ToString) & "' "
                    SQLText = SQLText & ", '" & EscText(NewArr(4).ToString) & "' "
                    SQLText = SQLText & ", " & NumLiteral(NewArr(5).ToString) & " "
                    SQLText = SQLText & ", " & NumLiteral(NewArr(6).ToString) & " "
                    SQLText = SQLText & ", '" & EscText(NewArr(7).ToString) & "' "

                    SQLText = SQLText & ")"
                    SQLEXECUTE(SQLText)

                    FrmLogin.TxtCount.Text = n_bunch
                Next
            End If
            Insert_Bank = True
        Catch ex As Exception
            MessageBox.Show("bankbook 에서 오류가 발생했습니다", g_sProjectName)
            MessageBox.Show("오류 자료는 " & n_bunch & " 번 자료입니다.", g_sProjectName)
            Application.Exit()
        End Try
    End Function

    ''' <summary>
    ''' Loads customer rows of 19 fields. Positions 0 and 2 to 11 go in as text, and positions 1 and
    ''' 12 to 18 go through NumLiteral. In full mode the table is emptied first. In mode "0" each
    ''' record first deletes the row with the same code and part, so a resent customer replaces its
    ''' old row. Any other mode only inserts.
    ''' </summary>
    Public Function Insert_Customer() As Boolean
        Dim SQLText As String = ""
        Dim tmp As String = ""

        Dim strArr() As String
        Dim NewArr() As String

        Try
            n_bunch = 0
            Insert_Customer = False

            tmp = ""
            tmp = modTransServer.GetTransDate("002").ToString

            If tmp.Substring(0, 1) = "s" Then

                If chkalldate = "1" Then
                    '중간에 데이터테이블을 삭제해준다
                    SQLText = ""
                    SQLText = SQLText & "DELETE FROM customer "
                    SQLEXECUTE(SQLText)
                End If
                NewArr = Nothing

                strArr = tmp.Substring(1, tmp.Length - 1).Split(New String() {vbCrLf}, StringSplitOptions.None)
                FrmLogin.ProgressBar1.Maximum = Math.Max(strArr.Length - 2, 0)
                FrmLogin.ProgressBar1.Visible = True

                For i As Integer = 0 To strArr.Length - 2

                    NewArr = Nothing

                    NewArr = strArr(i).Split(vbTab)

                    n_bunch = i + 1

                    ' The per-record delete is keyed on code plus part (field 12), so the same
                    ' code under a different part stays as a separate row.
                    If chkalldate = "0" Then
                        SQLText = ""                                            '거래처만
                        SQLText = SQLText & "DELETE FROM customer "
                        SQLText = SQLText & " WHERE code = '" & EscText(NewArr(0).ToString) & "'"         ' C: 거래처
                        SQLText = SQLText & " AND part = " & NumLiteral(NewArr(12).ToString)   'C :고객/비고객
                        SQLEXECUTE(SQLText)
                    End If

                    SQLText = ""
                    '커리문 생성
                    SQLText = SQLText & " INSERT INTO customer (code, ocode, compname, ceoname, compsn "
                    SQLText = SQLText & ", telno1, fax, zipcode, addr1, addr2, status, item, part "
                    SQLText = SQLText & ", curn_baln_buy, curn_baln_sale, multypriceno, taxmode, sale_dc, hidden) "
                    SQLText = SQLText & " VALUES ( "
                    '2012-01-10추가버전---------------------------

                    SQLText = SQLText & "'" & EscText(NewArr(0).ToString) & "'"
                    SQLText = SQLText & ", " & NumLiteral(NewArr(1).ToString)
                    SQLText = SQLText & ", '" & EscText(NewArr(2).ToString) & "'"
                    SQLText = SQLText & ", '" & EscText(NewArr(3).ToString) & "'"
                    SQLText = SQLText & ", '" & EscText(NewArr(4).ToString) & "'"

                    SQLText = SQLText & ", '" & EscText(NewArr(5).ToString) & "'"
                    SQLText = SQLText & ", '" & EscText(NewArr(6).ToString) & "'"
                    SQLText = SQLText & ", '" & EscText(NewArr(7).ToString) & "'"
                    SQLText = SQLText & ", '" & EscText(NewArr(8).ToString) & "'"
                    SQLText = SQLText & ", '" & EscText(NewArr(9).ToString) & "'"

                    SQLText = SQLText & ", '" & EscText(NewArr(10).ToString) & "'"
                    SQLText = SQLText & ", '" & EscText(NewArr(11).ToString) & "'"
                    SQLText = SQLText & ", " & NumLiteral(NewArr(12).ToString)
                    SQLText = SQLText & ", " & NumLiteral(NewArr(13).ToString)
                    SQLText = SQLText & ", " & NumLiteral(NewArr(14).ToString)

                    SQLText = SQLText & ", " & NumLiteral(NewArr(15).ToString)
                    SQLText = SQLText & ", " & NumLiteral(NewArr(16).ToString)
                    SQLText = SQLText & ", " & NumLiteral(NewArr(17).ToString)
                    SQLText = SQLText & ", " & NumLiteral(NewArr(18).ToString)

                    SQLText = SQLText & ")"
                    SQLEXECUTE(SQLText)

                    FrmLogin.TxtCount.Text = n_bunch
                    FrmLogin.ProgressBar1.Value = i
                Next
            End If
            FrmLogin.ProgressBar1.Visible = False
            Insert_Customer = True

        Catch ex As Exception
            MessageBox.Show("customer에서 오류가 발생했습니다", g_sProjectName)
            MessageBox.Show("오류 자료는 " & n_bunch & " 번 자료입니다.", g_sProjectName)
            Application.Exit()
        End Try
    End Function

    ''' <summary>
    ''' Empties storehouse and loads a numeric code and a text name from each line. The table is
    ''' cleared whatever chkalldate says.
    ''' </summary>
    Public Function Insert_Storehouse() As Boolean
        Dim SQLText As String = ""
        Dim tmp As String = ""

        Dim strArr() As String
        Dim NewArr() As String

        Try
            n_bunch = 0
            Insert_Storehouse = False

            tmp = ""

            tmp = modTransServer.GetTransDate("003").ToString

            If tmp.Substring(0, 1) = "s" Then

                '중간에 데이터테이블을 삭제해준다
                SQLText = ""
                SQLText = SQLText & "DELETE FROM storehouse "
                SQLEXECUTE(SQLText)

                strArr = tmp.Substring(1, tmp.Length - 1).Split(New String() {vbCrLf}, StringSplitOptions.None)

                For i As Integer = 0 To strArr.Length - 2

                    n_bunch = i + 1

                    ' Each line has its own Try with an empty Catch, so a malformed line is
                    ' skipped silently and the following lines still load. Only failures outside
                    ' the loop reach the outer Catch and its exit.
                    Try
                        NewArr = strArr(i).Split(vbTab)
                        SQLText = ""
                        SQLText = SQLText & "INSERT INTO storehouse (code, name) VALUES (" & NumLiteral(NewArr(0).ToString) & ", '" & EscText(NewArr(1).ToString) & "')"

                        SQLEXECUTE(SQLText)

                        FrmLogin.TxtCount.Text = n_bunch
                    Catch ex As Exception

                    End Try
                Next
            End If
            Insert_Storehouse = True
        Catch ex As Exception
            MessageBox.Show("storehouse에서 오류가 발생했습니다", g_sProjectName)
            MessageBox.Show("오류 자료는 " & n_bunch & " 번 자료입니다.", g_sProjectName)

            Application.Exit()
        End Try
    End Function

    '2012-01-10추가버전---------------------------
    Public Function Insert_Productm() As Boolean
        ' Loads product_m from lines of at least 17 fields. Full mode empties the table, and mode
        ' "0" deletes the row with the same code before each insert.
        Dim SQLText As String = ""
        Dim tmp As String = ""

        Dim strArr() As String
        Dim NewArr() As String

        Try
            n_bunch = 0
            Insert_Productm = False

            tmp = ""

            tmp = modTransServer.GetTransDate("004").ToString

            If tmp.Substring(0, 1) = "s" Then
                If chkalldate = "1" Then
                    '중간에 데이터테이블을 삭제해준다
                    SQLText = ""
                    SQLText = SQLText & "DELETE FROM product_m "
                    SQLEXECUTE(SQLText)
                End If

                strArr = tmp.Substring(1, tmp.Length - 1).Split(New String() {vbCrLf}, StringSplitOptions.None)
                FrmLogin.ProgressBar1.Maximum = Math.Max(strArr.Length - 2, 0)
                FrmLogin.ProgressBar1.Visible = True

                For i As Integer = 0 To strArr.Length - 2
                    NewArr = strArr(i).Split(vbTab)

                    n_bunch = i + 1

                    If chkalldate = "0" Then
                        SQLText = ""
                        SQLText = SQLText & "DELETE FROM product_m "
                        SQLText = SQLText & " WHERE code = '" & EscText(NewArr(0).ToString) & "'"
                        SQLEXECUTE(SQLText)
                    End If

                    SQLText = ""

                    ' The 16 columns take fields 0 to 9 and 11 to 16, so field 10 of each line is
                    ' not stored. As a result, bcode2 comes from field 11 and loadplace from field
                    ' 16. Fields 0 to 4, 9, 11, 12, 14 and 16 go in as text, while 5 to 8, 13 and
                    ' 15 go through NumLiteral.
                    SQLText = SQLText & " INSERT INTO product_m (code, bcode, name, norm, unit, baseprice, buyprice, saleprice, taxmode, code2, bcode2, bcode3, packqnt, classcode, hidden, loadplace) "
                    SQLText = SQLText & " VALUES ( "

                    SQLText = SQLText & " '" & EscText(NewArr(0).ToString) & "' "
                    SQLText = SQLText & ", '" & EscText(NewArr(1).ToString) & "' "
                    SQLText = SQLText & ", '" & EscText(NewArr(2).ToString) & "' "
                    SQLText = SQLText & ", '" & EscText(NewArr(3).ToString) & "' "
                    SQLText = SQLText & ", '" & EscText(NewArr(4).ToString) & "' "
                    SQLText = SQLText & ", " & NumLiteral(NewArr(5).ToString)
                    SQLText = SQLText & ", " & NumLiteral(NewArr(6).ToString)
                    SQLText = SQLText & ", " & NumLiteral(NewArr(7).ToString)
                    SQLText = SQLText & ", " & NumLiteral(NewArr(8).ToString)
                    SQLText = SQLText & ", '" & EscText(NewArr(9).ToString) & "' "


                    SQLText = SQLText & ", '" & EscText(NewArr(11).ToString) & "' "
                    SQLText = SQLText & ", '" & EscText(NewArr(12).ToString) & "' "
                    SQLText = SQLText & ", " & NumLiteral(NewArr(13).ToString)
                    SQLText = SQLText & ", '" & EscText(NewArr(14).ToString) & "' "
                    SQLText = SQLText & ", " & NumLiteral(NewArr(15).ToString)
                    SQLText = SQLText & ", '" & EscText(NewArr(16).ToString) & "' "

                    SQLText = SQLText & ") "
                    SQLEXECUTE(SQLText)
                    FrmLogin.TxtCount.Text = n_bunch
                    FrmLogin.ProgressBar1.Value = i
                Next
            End If
            FrmLogin.ProgressBar1.Visible = False
            Insert_Productm = True
        Catch ex As Exception
            MessageBox.Show("product_m에서 오류가 발생했습니다", g_sProjectName)
            MessageBox.Show("오류 자료는 " & n_bunch & " 번 자료입니다.", g_sProjectName)
            Application.Exit()
        End Try
    End Function

    ''' <summary>
    ''' Loads multy_price from six fields: ocode and part as numbers, pcode as text, and pseq, price
    ''' and pricetype as numbers.
    ''' </summary>
    Public Function Insert_MultyPrice() As Boolean
        Dim SQLText As String = ""
        Dim tmp As String = ""

        Dim strArr() As String
        Dim NewArr() As String

        Try
            n_bunch = 0
            Insert_MultyPrice = False

            tmp = ""

            tmp = modTransServer.GetTransDate("055").ToString

            If tmp.Substring(0, 1) = "s" Then
                ' In full mode the whole table is cleared here, and the per-record delete below
                ' handles mode "0".
                If chkalldate = "1" Then
                    '중간에 데이터테이블을 삭제해준다
                    SQLText = ""
                    SQLText = SQLText & "DELETE FROM multy_price "
                    SQLEXECUTE(SQLText)
                End If
                NewArr = Nothing

                strArr = tmp.Substring(1, tmp.Length - 1).Split(New String() {vbCrLf}, StringSplitOptions.None)
                FrmLogin.ProgressBar1.Maximum = Math.Max(strArr.Length - 2, 0)
                FrmLogin.ProgressBar1.Visible = True

                For i As Integer = 0 To strArr.Length - 2

                    NewArr = Nothing

                    NewArr = strArr(i).Split(vbTab)

                    n_bunch = i + 1
                    ' The delete matches ocode, part, pcode and pseq together, so an incoming
                    ' record removes only the row with exactly that key before its insert.
                    If chkalldate = "0" Then
                        SQLText = ""
                        SQLText = SQLText & "DELETE FROM multy_price "
                        SQLText = SQLText & " WHERE pcode ='" & EscText(NewArr(2).ToString) & "'"
                        SQLText = SQLText & " AND ocode = " & NumLiteral(NewArr(0).ToString)
                        SQLText = SQLText & " AND part = " & NumLiteral(NewArr(1).ToString)
                        SQLText = SQLText & " AND pseq = " & NumLiteral(NewArr(3).ToString)
                        SQLEXECUTE(SQLText)
                    End If

                    SQLText = ""

                    '커리문 생성
                    SQLText = SQLText & " INSERT INTO multy_price (ocode, part, pcode, pseq, price, pricetype) "
                    SQLText = SQLText & " VALUES (" & NumLiteral(NewArr(0).ToString) & ", " & NumLiteral(NewArr(1).ToString) & _
                                        ", '" & EscText(NewArr(2).ToString) & "', " & NumLiteral(NewArr(3).ToString) & _
                                        ", " & NumLiteral(NewArr(4).ToString) & ", " & NumLiteral(NewArr(5).ToString) & ")"

                    SQLEXECUTE(SQLText)
                    FrmLogin.TxtCount.Text = n_bunch
                    FrmLogin.ProgressBar1.Value = i
                Next
            End If
            FrmLogin.ProgressBar1.Visible = False
            Insert_MultyPrice = True
        Catch ex As Exception
            MessageBox.Show("multy_price에서 오류가 발생했습니다", g_sProjectName)
            MessageBox.Show("오류 자료는 " & n_bunch & " 번 자료입니다.", g_sProjectName)
            Application.Exit()
        End Try
    End Function
    '---------------------------------------------------
    Public Function Insert_Productd() As Boolean
        ' Loads product_d from five fields: pcode and ccode as text, price as a number, sdate as
        ' text and part as a number. Mode "0" first deletes the row matching pcode, ccode and
        ' part. Because sdate is not part of that key, a record with a newer date replaces the one
        ' with an older date.
        Dim SQLText As String = ""
        Dim tmp As String = ""

        Dim strArr() As String
        Dim NewArr() As String

        Try
            n_bunch = 0
            Insert_Productd = False

            tmp = ""

            tmp = modTransServer.GetTransDate("005").ToString

            If tmp.Substring(0, 1) = "s" Then
                If chkalldate = "1" Then
                    '중간에 데이터테이블을 삭제해준다
                    SQLText = ""
                    SQLText = SQLText & "DELETE FROM product_d "
                    SQLEXECUTE(SQLText)
                End If
                NewArr = Nothing

                strArr = tmp.Substring(1, tmp.Length - 1).Split(New String() {vbCrLf}, StringSplitOptions.None)
                FrmLogin.ProgressBar1.Maximum = Math.Max(strArr.Length - 2, 0)
                FrmLogin.ProgressBar1.Visible = True

                For i As Integer = 0 To strArr.Length - 2

                    NewArr = Nothing

                    NewArr = strArr(i).Split(vbTab)

                    n_bunch = i + 1

                    If chkalldate = "0" Then
                        SQLText = ""
                        SQLText = SQLText & "DELETE FROM product_d "
                        SQLText = SQLText & " WHERE pcode ='" & EscText(NewArr(0).ToString) & "'"
                        SQLText = SQLText & " AND ccode ='" & EscText(NewArr(1).ToString) & "'"
                        SQLText = SQLText & " AND part =" & NumLiteral(NewArr(4).ToString)
                        SQLEXECUTE(SQLText)
                    End If

                    SQLText = ""

                    '커리문 생성
                    SQLText = SQLText & " INSERT INTO product_d (pcode, ccode, price, sdate, part) "
                    SQLText = SQLText & " VALUES ('" & EscText(NewArr(0).ToString) & "', '" & EscText(NewArr(1).ToString) & _
                                        "', " & NumLiteral(NewArr(2).ToString) & ", '" & EscText(NewArr(3).ToString) & _
                                        "', " & NumLiteral(NewArr(4).ToString) & ")"

                    SQLEXECUTE(SQLText)
                    FrmLogin.TxtCount.Text = n_bunch
                    FrmLogin.ProgressBar1.Value = i
                Next
            End If
            FrmLogin.ProgressBar1.Visible = False
            Insert_Productd = True
        Catch ex As Exception
            MessageBox.Show("product_d에서 오류가 발생했습니다", g_sProjectName)
            MessageBox.Show("오류 자료는 " & n_bunch & " 번 자료입니다.", g_sProjectName)
            Application.Exit()
        End Try
    End Function
    ''' <summary>
    ''' Loads invn_real from a numeric scode, a text pcode and a numeric qnt. Mode "0" deletes the
    ''' matching scode and pcode row first, so the PC quantity overwrites the local one rather than
    ''' adding to it as UpdateCurnInvnQnt does.
    ''' </summary>
    Public Function Insert_Invn() As Boolean
        Dim SQLText As String = ""
        Dim tmp As String = ""

        Dim strArr() As String
        Dim NewArr() As String

        Try
            n_bunch = 0
            Insert_Invn = False

            tmp = ""

            tmp = modTransServer.GetTransDate("006").ToString

            If tmp.Substring(0, 1) = "s" Then
                If chkalldate = "1" Then
                    '중간에 데이터테이블을 삭제해준다
                    SQLText = ""
                    SQLText = SQLText & "DELETE FROM invn_real "
                    SQLEXECUTE(SQLText)
                End If

                NewArr = Nothing

                strArr = tmp.Substring(1, tmp.Length - 1).Split(New String() {vbCrLf}, StringSplitOptions.None)
                FrmLogin.ProgressBar1.Maximum = Math.Max(strArr.Length - 2, 0)
                FrmLogin.ProgressBar1.Visible = True

                For i As Integer = 0 To strArr.Length - 2

                    NewArr = Nothing

                    NewArr = strArr(i).Split(vbTab)

                    n_bunch = i + 1
                    If chkalldate = "0" Then
                        SQLText = ""
                        SQLText = SQLText & "DELETE FROM invn_real "
                        SQLText = SQLText & " WHERE scode =" & NumLiteral(NewArr(0).ToString)
                        SQLText = SQLText & " AND pcode ='" & EscText(NewArr(1).ToString) & "'"
                        SQLEXECUTE(SQLText)
                    End If

                    SQLText = ""

                    '커리문 생성
                    SQLText = SQLText & " INSERT INTO invn_real (scode, pcode, qnt) "
                    SQLText = SQLText & " VALUES (" & NumLiteral(NewArr(0).ToString) & ", '" & EscText(NewArr(1).ToString) & _
                                        "', " & NumLiteral(NewArr(2).ToString) & ")"

                    SQLEXECUTE(SQLText)
                    FrmLogin.TxtCount.Text = n_bunch
                    FrmLogin.ProgressBar1.Value = i
                Next
            End If
            FrmLogin.ProgressBar1.Visible = False
            Insert_Invn = True
        Catch ex As Exception
            MessageBox.Show("invn_real에서 오류가 발생했습니다", g_sProjectName)
            MessageBox.Show("오류 자료는 " & n_bunch & " 번 자료입니다.", g_sProjectName)
            Application.Exit()
        End Try
    End Function

    ''' <summary>
    ''' Doubles single quotes so the text can sit inside a '...' SQL literal; for example, it's
    ''' becomes it''s.
    ''' </summary>
    Private Function EscText(ByVal s As String) As String
        Return Replace(s, "'", "''")
    End Function

    ''' <summary>
    ''' Returns the field unquoted when Double.Parse accepts it under the invariant culture with
    ''' NumberStyles.Float, and otherwise returns it as a quoted, escaped text literal. Examples:
    ''' "12.5" and "-3" go in as numbers. "" becomes '', and "1,000" becomes '1,000', because Float
    ''' does not allow group separators. Float does allow surrounding spaces and exponents, so " 1e3
    ''' " passes through as it is.
    ''' </summary>
    Private Function NumLiteral(ByVal s As String) As String
        Try
            Double.Parse(s, System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture)
            Return s
        Catch ex As Exception
            Return "'" & Replace(s, "'", "''") & "'"
        End Try
    End Function

    ''' <summary>
    ''' A 10-character value is returned unchanged, and an 8-character one gets "20" in front, so
    ''' "yy-MM-dd" becomes "20yy-MM-dd". Any other length gives "". sdate must not be Nothing, since
    ''' its Length is read.
    ''' </summary>
    Public Function DataFormatChange(ByVal sdate As String) As String
        DataFormatChange = ""
        If sdate.Length = 10 Then
            DataFormatChange = sdate
        ElseIf sdate.Length = 8 Then
            DataFormatChange = "20" & sdate
        End If
    End Function

    ''' <summary>
    ''' Looks up the bcode of the product_m row whose code is pcode. When no row matches, reading
    ''' Item(0) throws. The Catch then closes whatever was opened and shows the error text, and ""
    ''' is returned.
    ''' </summary>
    Public Function PcodeToBcode(ByVal pcode As String) As String
        Dim mSqlConn As SqlCeConnection = Nothing
        Dim mSqlReader As SqlCeDataReader = Nothing
        Dim sSQL As String = ""

        Try
            PcodeToBcode = ""

            sSQL = ""
            sSQL = sSQL & " SELECT bcode FROM product_m "
            sSQL = sSQL & " WHERE code = '" & Replace(pcode, "'", "''") & "'"
            GetSQLResult(mSqlConn, sSQL, mSqlReader)
            If mSqlReader IsNot Nothing Then
                mSqlReader.Read()
                PcodeToBcode = mSqlReader.Item(0)
                mSqlReader.Close()
                mSqlConn.Close()
            End If
        Catch ex As Exception
            If mSqlReader IsNot Nothing Then mSqlReader.Close()
            If mSqlConn IsNot Nothing Then mSqlConn.Close()
            MessageBox.Show(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Sums price and dc over every payment row of the customer and returns the two sums added
    ''' together. SUM over no rows gives NULL, which counts as 0. Example: prices totalling 10000
    ''' and dc totalling 500 return 10500.
    ''' </summary>
    Public Function NowPayPrice(ByVal ccode As String) As Double
        Dim mSqlConn As SqlCeConnection = Nothing
        Dim mSqlReader As SqlCeDataReader = Nothing
        Dim sSQL As String = ""

        Try
            NowPayPrice = 0

            sSQL = ""
            sSQL = sSQL & " SELECT SUM(price) AS sprice, SUM(dc) as dc FROM payment "
            sSQL = sSQL & " WHERE ccode = '" & Replace(ccode, "'", "''") & "'"
            GetSQLResult(mSqlConn, sSQL, mSqlReader)
            If mSqlReader IsNot Nothing Then
                mSqlReader.Read()
                NowPayPrice = Val(IIf(mSqlReader.Item(0) Is DBNull.Value, 0, mSqlReader.Item(0))) + _
                                Val(IIf(mSqlReader.Item(1) Is DBNull.Value, 0, mSqlReader.Item(1)))
                mSqlReader.Close()
                mSqlConn.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Performs the same calculation as NowPayPrice over the receive table, again adding the dc sum
    ''' to the price sum.
    ''' </summary>
    Public Function NowInputPrice(ByVal ccode As String) As Double
        Dim mSqlConn As SqlCeConnection = Nothing
        Dim mSqlReader As SqlCeDataReader = Nothing
        Dim sSQL As String = ""

        Try
            NowInputPrice = 0

            sSQL = ""
            sSQL = sSQL & " SELECT SUM(price) AS sprice, SUM(dc) as dc FROM receive "
            sSQL = sSQL & " WHERE ccode = '" & Replace(ccode, "'", "''") & "'"
            GetSQLResult(mSqlConn, sSQL, mSqlReader)
            If mSqlReader IsNot Nothing Then
                mSqlReader.Read()
                NowInputPrice = Val(IIf(mSqlReader.Item(0) Is DBNull.Value, 0, mSqlReader.Item(0))) + _
                                Val(IIf(mSqlReader.Item(1) Is DBNull.Value, 0, mSqlReader.Item(1)))
                mSqlReader.Close()
                mSqlConn.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Returns the sum of the total column over the customer's sale rows, or 0 when there are none.
    ''' Errors show the exception text and leave the result at 0.
    ''' </summary>
    Public Function NowSaleMoney(ByVal ccode As String) As Double
        Dim mSqlConn As SqlCeConnection = Nothing
        Dim mSqlReader As SqlCeDataReader = Nothing
        Dim sSQL As String = ""

        Try
            NowSaleMoney = 0

            sSQL = ""
            sSQL = sSQL & " SELECT SUM(total) AS total FROM sale "
            sSQL = sSQL & " WHERE ccode = '" & Replace(ccode, "'", "''") & "'"
            GetSQLResult(mSqlConn, sSQL, mSqlReader)
            If mSqlReader IsNot Nothing Then
                mSqlReader.Read()
                ' SUM over no rows yields DBNull, which is replaced by 0 before the Double result
                ' is set.
                NowSaleMoney = IIf(mSqlReader.Item(0) Is DBNull.Value, 0, mSqlReader.Item(0))

                mSqlReader.Close()
                mSqlConn.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Performs the same calculation as NowSaleMoney over the buy table.
    ''' </summary>
    Public Function NowBuyMoney(ByVal ccode As String) As Double
        Dim mSqlConn As SqlCeConnection = Nothing
        Dim mSqlReader As SqlCeDataReader = Nothing
        Dim sSQL As String = ""

        Try
            NowBuyMoney = 0

            sSQL = ""
            sSQL = sSQL & " SELECT SUM(total) AS total FROM buy "
            sSQL = sSQL & " WHERE ccode = '" & Replace(ccode, "'", "''") & "'"
            GetSQLResult(mSqlConn, sSQL, mSqlReader)
            If mSqlReader IsNot Nothing Then
                mSqlReader.Read()
                NowBuyMoney = IIf(mSqlReader.Item(0) Is DBNull.Value, 0, mSqlReader.Item(0))

                mSqlReader.Close()
                mSqlConn.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reads a column width from a text file under the FormIni folder, where each line has the form
    ''' key=value. A line matches when the last two characters of its key equal sColName; for
    ''' example, "Col03=120" with sColName "03" gives 120. A missing file, no match or any error
    ''' gives iDefaultWith.
    ''' </summary>
    Public Function ColWithIni(ByVal sFileName As String, ByVal sColName As String, ByVal iDefaultWith As Integer) As Integer
        Dim strLine As String
        Try
            ' A file with no line for the column keeps the default width.
            ColWithIni = iDefaultWith

            Dim sFile As String = APP_Path & "\FormIni\" & sFileName
            If Not System.IO.File.Exists(sFile) Then
                ColWithIni = iDefaultWith
                Exit Function
            End If

            Dim objReader As New System.IO.StreamReader(sFile)
            Do
                strLine = objReader.ReadLine()
                ' ReadLine returns Nothing at the end of the file, which equals "" in this
                ' comparison, so the search stops either at the end or at the first blank line.
                ' Lines after a blank line are never examined.
                If strLine = "" Then
                    Exit Do
                End If

                Dim arrColString() As String = Split(strLine, "=")
                If Right(arrColString(0), 2) = sColName Then
                    ' Val reads the leading number after "=": "120px" gives 120, and a non-numeric
                    ' value gives 0 rather than the default. A matching line with no "=" throws
                    ' and falls back to the default.
                    ColWithIni = Val(arrColString(1))
                    Exit Do
                End If

                objReader.Peek()
            Loop

            objReader.Close()
        Catch ex As Exception
            ColWithIni = iDefaultWith
        End Try
    End Function

    ''' <summary>
    ''' Reads a named value under the application's key in HKEY_CURRENT_USER\Software and returns
    ''' sDefault when the value is absent. Registry.GetValue returns Nothing instead when the key
    ''' itself does not exist, and any exception gives "".
    ''' </summary>
    Public Function GetRegeditValue(ByVal sValueName As String, ByVal sDefault As String) As String
        Try
            GetRegeditValue = Registry.GetValue("HKEY_CURRENT_USER\Software\MJ_Pocket", sValueName, sDefault)
        Catch ex As Exception
            GetRegeditValue = ""
        End Try
    End Function

    ''' <summary>
    ''' Writes a string value under the same key, which Registry.SetValue creates when it is
    ''' missing. Errors are swallowed, and the return is always "".
    ''' </summary>
    Public Function SetRegeditValue(ByVal sValueName As String, ByVal sValue As String)
        SetRegeditValue = ""

        Try
            Registry.SetValue("HKEY_CURRENT_USER\Software\MJ_Pocket", sValueName, sValue)

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Message texts for the version and login-user mismatches. PCandPDAupVerCheck and
    ''' PCLoginUserCheck only return False, and neither shows a message itself.
    ''' </summary>
    Public g_sVerErrorMSG As String = "PC와 PDA의 전송버젼이 다릅니다. PDA버전과 PC버전이 호환되는지 확인하신후 전체자료를 전송하시기 바랍니다."
    Public g_sLoginErrorMSG As String = "천년경영 PC 의 로그인 직원이 PDA 사용직원과 다릅니다. 확인후 사용하세요."

End Module
