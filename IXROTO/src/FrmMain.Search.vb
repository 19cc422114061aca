' Handles the lookup and slip-viewing side of the main form. The basics tab searches customers or
' products by text and shows either a result grid or a detail panel. The trade-search tab lists
' order, purchase or sale slips and opens one slip in a panel. The input tab saves when Enter is
' pressed. cboWhere's index decides the table held in m_tTbl, which Load_Trade_Detail reads later,
' so a slip type must be chosen before a detail lookup. The detail loaders build SQL text, get one
' reader through GetSQLResult, copy columns into text boxes and close the reader and connection in
' Finally.
Imports System.Data.SqlServerCe
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Table name used by the slip detail query. Only cboWhere_SelectedIndexChanged sets it:
    ''' order_m for indexes 0 and 1, buy for 2, sale for 3. It is concatenated directly into the
    ''' FROM clause of Load_Trade_Detail.
    ''' </summary>
    Private m_tTbl As String

    ''' <summary>
    ''' Controls of the basics, trade-search and slip panels, declared WithEvents so that handlers
    ''' in this class can bind to them with Handles.
    ''' </summary>
    Friend WithEvents txtBname As System.Windows.Forms.TextBox
    Friend WithEvents DGBCustomer As System.Windows.Forms.DataGrid
    Friend WithEvents DGBProduct As System.Windows.Forms.DataGrid
    Friend WithEvents txtBSearch As System.Windows.Forms.TextBox
    Friend WithEvents cboGu As System.Windows.Forms.ComboBox
    Friend WithEvents pnlBproduct As System.Windows.Forms.Panel
    Friend WithEvents DGStorage As System.Windows.Forms.DataGrid
    Friend WithEvents txtBSprice As System.Windows.Forms.TextBox
    Friend WithEvents txtBbprice As System.Windows.Forms.TextBox
    Friend WithEvents txtBPnorm As System.Windows.Forms.TextBox
    Friend WithEvents txtBPname As System.Windows.Forms.TextBox
    Friend WithEvents cboWhere As System.Windows.Forms.ComboBox
    Friend WithEvents txtDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtSCcode As System.Windows.Forms.TextBox
    Friend WithEvents txtSCustomer As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents pnlTrade As System.Windows.Forms.Panel
    Friend WithEvents txtStotal As System.Windows.Forms.TextBox
    Friend WithEvents txtSvprice As System.Windows.Forms.TextBox
    Friend WithEvents txtSgprice As System.Windows.Forms.TextBox
    Friend WithEvents txtSsprice As System.Windows.Forms.TextBox
    Friend WithEvents txtSqty As System.Windows.Forms.TextBox
    Friend WithEvents txtSpnorm As System.Windows.Forms.TextBox
    Friend WithEvents txtSpname As System.Windows.Forms.TextBox
    Friend WithEvents txtSstorage As System.Windows.Forms.TextBox
    Friend WithEvents txtScname As System.Windows.Forms.TextBox
    Friend WithEvents txtScode As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents pnlSCustomer As System.Windows.Forms.Panel
    Friend WithEvents DGSCustomer As System.Windows.Forms.DataGrid
    Friend WithEvents DGTradeSearch As System.Windows.Forms.DataGrid

    Private Sub imgBtnTrans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgBtnTrans.Click
        ' The True argument is passed through to Inputcleartext, which clears the input controls.
        Inputcleartext(True)
    End Sub
    '// > Enter
    Private Sub txtQty_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty.KeyDown
        ' Enter saves only while the input tab (index 1) is selected. It reuses the save button
        ' handler and passes along this key event's sender and args.
        If e.KeyCode = Keys.Enter Then
            If TabSelect.SelectedIndex = 1 Then
                imgBtnSave_Click(sender, e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same Enter-to-save shortcut as the quantity box, so pressing Enter in either field finishes
    ''' an entry.
    ''' </summary>
    Private Sub DdPrice_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DdPrice.KeyDown
        If e.KeyCode = Keys.Enter Then
            If TabSelect.SelectedIndex = 1 Then
                imgBtnSave_Click(sender, e)
            End If
        End If
    End Sub
    '// > 거래처 및 제품 검색 버튼
    Private Sub btnBSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '> 거래처
        AllClose()
        Dim mycount As Integer
        ' Index 0 of cboGu searches customers and index 1 searches products. The count that comes
        ' back picks the outcome: more than 1 shows the grid to choose from, 0 shows a not-found
        ' message, and exactly 1 opens the detail for row 0.
        Select Case cboGu.SelectedIndex
            Case 0
                mycount = Load_Customer(DGBCustomer, txtBSearch.Text, 0)
                If mycount > 1 Then
                    DGBCustomer.Location = New System.Drawing.Point(4, 32)
                    DGBCustomer.Visible = True
                ElseIf mycount = 0 Then
                    MessageBox.Show("검색된 거래처가 없습니다")
                Else
                    ' With one row, an empty code in cell (0,0) counts as no input. The search box
                    ' is cleared and refocused instead of loading details.
                    If DGBCustomer.Item(0, 0).ToString = "" Then
                        MessageBox.Show("거래처를 입력해 주십시요")
                        txtBSearch.Text = ""
                        txtBSearch.Focus()
                    Else
                        ' The detail is loaded first, and then AllClose runs again, so only the
                        ' customer panel is left visible at the origin.
                        Load_Customer_Detail(DGBCustomer.Item(0, 0).ToString)
                        AllClose()
                        pnlBCustomer.Location = New System.Drawing.Point(0, 0)
                        pnlBCustomer.Visible = True
                    End If
                End If
            Case 1
                DGBProduct.Visible = True
                ' The product grid is made visible before the count is known. With 0 results, or
                ' with an empty code, it stays visible, because AllClose runs only on the
                ' single-match path.
                mycount = Load_Product(DGBProduct, txtBSearch.Text, 1) '상품은 사용안함 (제고로 대제) 1 로 무조건 검색
                If mycount > 1 Then
                    DGBProduct.Location = New System.Drawing.Point(4, 32)
                    DGBProduct.Visible = True
                ElseIf mycount = 0 Then
                    MessageBox.Show("검색된 상품이 없습니다")
                Else
                    If DGBProduct.Item(0, 0).ToString = "" Then
                        MessageBox.Show("상품를 입력해 주십시요")
                        txtBSearch.Text = ""
                        txtBSearch.Focus()
                    Else
                        Load_Product_Detail(DGBProduct.Item(0, 0).ToString)
                        AllClose()
                        pnlBproduct.Location = New System.Drawing.Point(0, 0)
                        pnlBproduct.Visible = True
                    End If
                End If
        End Select
    End Sub
    Private Sub Load_Customer_Detail(ByVal ccode As String)
        '// 	 기초등록 > 거래처 '
        Dim pConn As SqlCeConnection = Nothing
        Dim rd As SqlCeDataReader = Nothing
        Dim MyQuery As String = ""
        MyQuery = MyQuery & "SELECT compname, ceoname, telno1, fax, compsn, curn_baln_sale, zipcode, "
        '// 1 전화번호 2,팩스 3 사업자번호 4여신금액 5우편번호 6 주소1 7 주소 2
        MyQuery = MyQuery & " addr1, addr2 "
        ' Single quotes in the code are doubled so the value stays inside the quoted literal. Rows
        ' whose part is 9 are excluded from the lookup.
        MyQuery = MyQuery & " FROM customer Where code ='" & ccode.Replace("'", "''") & "' AND part <> 9"
        Try
            GetSQLResult(pConn, MyQuery, rd) 'DB에서 자료 가져오기 
            If Not rd Is Nothing Then
                ' If no row matches, Read returns False and the Item calls throw. The Catch turns
                ' that into a message box, and Finally closes the reader and connection either
                ' way.
                rd.Read()
                Me.txtCName.Text = rd.Item(0).ToString() '거래처 0
                Me.txtBname.Text = rd.Item(1).ToString() '대표자 1
                Me.txtTel.Text = rd.Item(2).ToString() '전화 2
                Me.txtFax.Text = rd.Item(3).ToString() '팩스 3
                Me.txtBnum.Text = rd.Item(4).ToString() '사업자번호 4
                Me.txtDep.Text = rd.Item(5).ToString() '여신금액 5
                Me.txtZip.Text = rd.Item(6).ToString() '우편번호 6
                ' The address is addr1 and addr2 joined with no separator between them.
                Me.txtAddress.Text = rd.Item(7).ToString() & rd.Item(8).ToString() '주소 7.8
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            If rd IsNot Nothing Then rd.Close()
            If pConn IsNot Nothing Then pConn.Close()
        End Try
    End Sub
    Private Sub Load_Product_Detail(ByVal pcode As String)
        '// 	 기초등록 > 제품검색 '
        Dim pConn As SqlCeConnection = Nothing
        Dim rd As SqlCeDataReader = Nothing
        Dim MyQuery As String = ""

        MyQuery = MyQuery & " SELECT M.code, M.name, M.norm, M.buyprice, M.saleprice "
        MyQuery = MyQuery & " FROM product_m AS M "
        MyQuery = MyQuery & " WHERE M.code ='" & pcode.Replace("'", "''") & "'"
        Try
            GetSQLResult(pConn, MyQuery, rd) 'DB에서 자료 가져오기 
            If Not rd Is Nothing Then
                rd.Read()
                Me.txtBPname.Text = rd.Item(1).ToString() '상품명 1
                Me.txtBPnorm.Text = rd.Item(2).ToString() '규격 2
                ' Val parses the leading number, and the #,##0 format adds thousands separators
                ' and rounds away the decimals. For example, 12500.6 becomes 12,501.
                Me.txtBbprice.Text = Format(Val(rd.Item(3).ToString()), "#,##0") '매입단가 3 숫자로 변환
                Me.txtBSprice.Text = Format(Val(rd.Item(4).ToString()), "#,##0") '매출단가 4 숫자로 변환
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            If rd IsNot Nothing Then rd.Close()
            If pConn IsNot Nothing Then pConn.Close()
        End Try
        ' The stock grid loads after Finally, so the detail connection is already closed. It also
        ' runs when the detail read failed.
        Load_StorageQty(Me.DGStorage, pcode) '재고'
    End Sub
    '// 거래처및 제품검색 전체 데이터그리드와 패널 숨기기
    Private Sub AllClose()
        Me.DGBProduct.Visible = False
        Me.DGBCustomer.Visible = False
        Me.pnlBCustomer.Visible = False
        Me.pnlBproduct.Visible = False
    End Sub
    Private Sub DGBProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    '// 거래처 그리드 선택시
    Private Sub DGBCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    '// 제품정보 닫기 >
    Private Sub btnBPclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.pnlBproduct.Visible = False
    End Sub
    '// 거래처정보 닫기 >
    Private Sub btnBCclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBCclose.Click
        Me.pnlBCustomer.Visible = False
    End Sub

    Private Sub btnSSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The old table is reset and replaced with a fresh one named TradeSearch before
        ' Load_TradeSearch fills it, so rows from the previous search are not carried over. The
        ' picked date goes through DataFormatChange as a short date string, and cboWhere's index
        ' selects the slip type.
        Tradersdt.Reset()
        Tradersdt = New DataTable("TradeSearch")
        Call Load_TradeSearch(Me.cboWhere.SelectedIndex, DataFormatChange(Me.txtDate.Value.ToShortDateString), Me.txtSCustomer.Text, Me.DGTradeSearch, dataset, Tradersdt)
    End Sub
    '// > 그리드 상세내역 검색
    Private Sub btnSSearch_Detail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' VisibleRowCount above 0 keeps an empty grid from being read. Column 0 of the current row
        ' holds the slip code that is passed to the detail lookup.
        If Me.DGTradeSearch.VisibleRowCount > 0 Then
            Dim RowNum As Int64
            RowNum = Me.DGTradeSearch.CurrentCell.RowNumber
            Call Load_Trade_Detail(Me.DGTradeSearch.Item(CInt(RowNum), 0).ToString())
        End If
    End Sub
    Private Sub Load_Trade_Detail(ByVal code As String)
        '// 검색  자료 보기
        Dim pConn As SqlCeConnection = Nothing
        Dim rd As SqlCeDataReader = Nothing
        Dim MyQuery As String = ""
        Dim Ldprice As Double
        Dim Ldqty As Double

        ' The slip code is appended without quotes, so it is compared as a number. Order slips
        ' alias pdate as name, so the same "name" column feeds txtSstorage. Purchase and sale
        ' slips instead left join storehouse to get its name, and TextBox19's caption changes to
        ' match.
        Select Case Me.cboWhere.SelectedIndex
            Case 0, 1 '> 주문
                '// 코드, 거래처명 ,납품예정일,상품,규격,수량,단가,금액,세액,합계
                MyQuery = MyQuery & " SELECT s.code, s.cname, s.pdate AS name, s.pname, s.pnorm, s.qnt, s.price, s.amount, s.tax, s.total, s.ccode, s.pcode FROM " & m_tTbl & " AS s "
                MyQuery = MyQuery & " WHERE s.code =  " & code
                Me.TextBox19.Text = "납품예정일"
            Case 2, 3 '> 매입, 매출
                '// 코드, 거래처명 ,창고명,상품,규격,수량,단가,금액,세액,합계
                MyQuery = MyQuery & " SELECT s.code, s.cname, h.name, s.pname, s.pnorm, s.qnt, s.price, s.amount, s.tax, s.total, s.ccode, s.pcode FROM " & m_tTbl & " AS s "
                MyQuery = MyQuery & " LEFT JOIN storehouse AS h ON s.scode = h.code "
                MyQuery = MyQuery & " WHERE s.code =  " & code
                Me.TextBox19.Text = "창 고 명"
        End Select
        ' GetSQLResult is called before the Try, so an exception it throws is not caught here. A
        ' Nothing reader makes rd.Read throw inside the Try, and that message is shown.
        GetSQLResult(pConn, MyQuery, rd) 'DB에서 자료 가져오기 
        Try
            rd.Read()
            Me.pnlTrade.Visible = True '// 전표보기 활성화
            Me.txtScode.Text = rd.Item("code").ToString() '코드
            Me.txtScname.Text = rd.Item("cname").ToString() '거래처 명
            Me.txtSstorage.Text = rd.Item("name").ToString() 'name : s.pdate as   now : storehouse.name
            Me.txtSpname.Text = rd.Item("pname").ToString() '상품
            Me.txtSpnorm.Text = rd.Item("pnorm").ToString() '규격
            ' Quantity and price go through CDbl, then through Val on the number's string form,
            ' and then get #,##0 formatting. For example, a quantity of 3.0 and a price of 1500
            ' show as 3 and 1,500.
            Ldqty = CDbl(rd.Item("qnt").ToString())
            Me.txtSqty.Text = Format(Val(Ldqty), "#,##0") '수량
            Ldprice = CDbl(rd.Item("price").ToString())
            Me.txtSsprice.Text = Format(Val(Ldprice), "#,##0") '단가
            Me.txtSgprice.Text = Format(CDbl(rd.Item("amount").ToString()), "#,##0") '금액
            Me.txtSvprice.Text = Format(CDbl(rd.Item("tax").ToString()), "#,##0") '세액
            Me.txtStotal.Text = Format(CDbl(rd.Item("total").ToString()), "#,##0") '합계
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            If rd IsNot Nothing Then rd.Close()
            If pConn IsNot Nothing Then pConn.Close()
        End Try

    End Sub
    '// 전표 닫기
    Private Sub btnSClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.pnlTrade.Visible = False
    End Sub
    '// 전표검색
    Private Sub cboWhere_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not Traderdt.DataSet Is Nothing Then '// 삽입한후 데이터셋에서 삽입 자료를 제거하지 않으면 자료가 화면에 보인다
            Traderdt.DataSet.Clear() '// 데이터그리드 내용 삭제 이후 삽입//
        End If
        ' Each case sets the tab colour, label, window title and m_tTbl, and unbinds the grid so
        ' the old slip list does not stay under a new type. Indexes 0 and 1 share the order table.
        Select Case cboWhere.SelectedIndex
            Case 0, 1
                Me.TabPage3.BackColor = Color.FromArgb(255, 255, 192)
                Me.lblName.Text = "주문처"
                Me.Text = "주문조회"
                m_tTbl = "order_m"
                Me.DGTradeSearch.DataSource = Nothing
            Case 2
                Me.TabPage3.BackColor = Color.FromArgb(247, 219, 215)
                Me.lblName.Text = "매입처"
                Me.Text = "매입조회"
                m_tTbl = "buy"
                Me.DGTradeSearch.DataSource = Nothing
            Case 3
                Me.TabPage3.BackColor = Color.FromArgb(199, 230, 199)
                Me.lblName.Text = "매출처"
                Me.Text = "매출조회"
                m_tTbl = "sale"
                Me.DGTradeSearch.DataSource = Nothing
        End Select
    End Sub
    '//>전표 거래처 검색
    Private Sub btnCSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim mycount As Integer
        ' cboWhere's index is passed as the mode, so the customer search follows the selected slip
        ' type. Results are handled like the basics search, except that a single match fills the
        ' code and name boxes directly.
        mycount = Load_Customer(DGSCustomer, txtSCustomer.Text, cboWhere.SelectedIndex)
        If mycount > 1 Then
            Me.pnlSCustomer.Visible = True
            Me.pnlSCustomer.Location = New System.Drawing.Point(0, 0)
        ElseIf mycount = 0 Then
            MessageBox.Show("검색된 거래처가 없습니다")
        Else
            If DGSCustomer.Item(0, 0).ToString = "" Then
                MessageBox.Show("거래처를 입력해 주십시요")
                txtSCustomer.Text = ""
                txtSCustomer.Focus()
            Else
                Me.txtSCcode.Text = DGSCustomer.Item(0, 0).ToString '코드
                Me.txtSCustomer.Text = DGSCustomer.Item(0, 1).ToString '거래처명
            End If
        End If
    End Sub
    '// 탭의 인덱스 변경시
    Private Sub TabSelect_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabSelect.SelectedIndexChanged
        ' The outer Try has an empty Catch, so it swallows anything the inner handlers miss. Tab 0
        ' re-anchors the grids and panels. Tab 1 sets cbWhere to 2 and loads storage for sale
        ' entry. Tab 2 re-anchors the panels and selects the sale slip type (index 3).
        Try
            Select Case TabSelect.SelectedIndex
                Case 0 '기초등록
                    Try
                        Me.DGBCustomer.Location = New System.Drawing.Point(4, 32)
                        Me.DGBProduct.Location = New System.Drawing.Point(4, 32)
                        Me.pnlBCustomer.Location = New System.Drawing.Point(0, 0)
                        Me.pnlBproduct.Location = New System.Drawing.Point(0, 0)
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                Case 1 '내부입력
                    '// 매출 입력후
                    Try
                        cbWhere.SelectedIndex = 2
                        Load_Storage()
                        txtCName.Focus()
                        Me.Text = "매출등록"
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                Case 2
                    Try
                        Me.pnlSCustomer.Location = New System.Drawing.Point(0, 0)
                        Me.pnlTrade.Location = New System.Drawing.Point(0, 0)
                        cboWhere.SelectedIndex = 3 ' 매출
                        Me.Text = "매출조회"
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
            End Select
        Catch
        End Try

    End Sub

    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.InputPanel1.Enabled = False
        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default

        ' Selecting tab 1 at load makes the form open on the input tab. When the index actually
        ' changes, the Handles-bound TabSelect_SelectedIndexChanged runs its case 1 setup. Setting
        ' cboGu to 0 makes customer the default basics search.
        Me.TabSelect.SelectedIndex = 1
        Me.cboGu.SelectedIndex = 0
    End Sub

    Private Sub DGSCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim RowNum As Long
        ' Copies code (column 0) and name (column 1) from the clicked row into the search fields,
        ' the same columns the single-match path uses. It then hides the chooser panel.
        RowNum = Me.DGSCustomer.CurrentCell.RowNumber
        Me.txtSCcode.Text = Me.DGSCustomer.Item(CInt(RowNum), 0).ToString '코드
        Me.txtSCustomer.Text = Me.DGSCustomer.Item(CInt(RowNum), 1).ToString '거래처명
        Me.pnlSCustomer.Visible = False
    End Sub
    '*****************************************
    'active sycn
    '******************************************
    Private Sub btnBRecept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBRecept.Click
        ' The loads run in order: user, then customer, then storehouse. The first one that returns
        ' False shows its message and stops the rest. Any exception shows one generic message.
        Try
            If Not Insert_User() Then
                MessageBox.Show("local_user 로드중 오류가 발생했습니다")
                Exit Sub
            End If
            If Not Insert_Customer() Then
                MessageBox.Show("Customer 로드중 오류가 발생했습니다")
                Exit Sub
            End If
            If Not Insert_Storehouse() Then
                MessageBox.Show("Storehouse 로드중 오류가 발생했습니다")
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show("예외로 오류가 발생했습니다")
        End Try

    End Sub

    Private Sub btnPRecept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPRecept.Click
        Try
            ' The product master loads before the product detail, and a False from the master
            ' skips the detail load.
            If Not Insert_Productm() Then
                MessageBox.Show("Productm 로드중 오류가 발생했습니다")
                Exit Sub
            End If
            If Not Insert_Productd() Then
                MessageBox.Show("Productd 로드중 오류가 발생했습니다")
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show("예외로 오류가 발생했습니다")
        End Try

    End Sub

    ''' <summary>
    ''' Builds serial settings from stored option indexes and returns Init_Printer's result
    ''' unchanged. An option value not listed leaves its default: an empty port, rate 0, or no
    ''' checksum.
    ''' </summary>
    Private Function Connect_Printer() As Integer
        '필요한 변수 선언 및 설정
        Dim RetVal As Integer
        Dim myProtocol As Boolean = False

        Dim myPort As String = ""
        Dim myBaudRate As String = ""

        Dim myRate As Integer = 0
        Dim myChecksum As Boolean = False
        '옵션에서 포트번호를 가져온다
        Dim strPort As String = GetOptionValue("SetPort", "1")
        ' SetPort 0 to 9 maps to COM1: to COM10:. The default option "1" therefore gives COM2:.
        Select Case strPort
            Case "0"
                myPort = "COM1:"
            Case "1"
                myPort = "COM2:"
            Case "2"
                myPort = "COM3:"
            Case "3"
                myPort = "COM4:"
            Case "4"
                myPort = "COM5:"
            Case "5"
                myPort = "COM6:"
            Case "6"
                myPort = "COM7:"
            Case "7"
                myPort = "COM8:"
            Case "8"
                myPort = "COM9:"
            Case "9"
                myPort = "COM10:"
        End Select

        '옵션에서 Rate값을 가져온다
        Dim strBaudRate As String = GetOptionValue("BaudRate", "0")
        ' BaudRate 0 to 4 selects 9600, 19200, 38400, 57600 or 115200. The default "0" gives 9600.
        Select Case strBaudRate
            Case "0"
                myRate = 9600
            Case "1"
                myRate = 19200
            Case "2"
                myRate = 38400
            Case "3"
                myRate = 57600
            Case "4"
                myRate = 115200
        End Select

        '옵션에서 Protocol값을 가져온다
        Dim strPro As String = GetOptionValue("SetProtcol", "0")
        ' SetProtcol "0" turns the checksum on and "1" turns it off. The default "0" therefore
        ' sends with a checksum.
        Select Case strPro
            Case "0"
                myChecksum = True
            Case "1"
                myChecksum = False
        End Select

        RetVal = FrmInput.Init_Printer(myPort, myRate, myChecksum)
        Return RetVal
    End Function
    Private Sub imgBtnCashPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgBtnCashPrint.Click
        Dim RecPrint As Integer = 0
        ' When the preview option is the string True, the preview replaces printing completely.
        If PrintPreviewUse_Opt = "True" Then
            Call Talbevan_Preview()
            Exit Sub
        End If
        ' The Printer option selects the routine: 0 for Blue_Print1250, 1 for Blue_Print1300, 2
        ' for Woosim_Print. Other numbers print nothing, and CInt throws if the stored value is
        ' not numeric.
        RecPrint = CInt(GetOptionValue("Printer", "0"))

        If RecPrint = 0 Then
            Blue_Print1250()

        ElseIf RecPrint = 1 Then
            Blue_Print1300()

        ElseIf RecPrint = 2 Then
            Woosim_Print()
        End If
    End Sub
End Class
