''' <summary>
''' Provides a lookup screen over the local SQL Server CE database, for either customers or products
''' depending on whether cboGu is at index 0 or 1. A search from the button or the Enter key goes
''' through btnBSearch_Click, which fills one of two DataGrids and jumps straight to the matching
''' detail panel when exactly one row comes back. Load_Customer_Detail and Load_Product_Detail fill
''' those detail panels, and they are also reached through the detail button or a double-click on a
''' grid row. AllClose hides both detail panels before one is shown, and shared globals g_dMulty,
''' g_iOSX and g_iOSY scale and place the panels.
''' </summary>
Public Class FrmBasic

    ''//상품 그리드 칼럼 고수
    Private Const COL_코드 As Integer = 0
    Private Const COL_상품명 As Integer = 1
    Private Const COL_규격 As Integer = 2
    Private Const COL_단가 As Integer = 3
    Private Const COL_수량 As Integer = 4

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub FrmBasic_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The main panel is placed at the shared offset before FormInit runs on the form's
        ' controls.
        PnlMain2.Location = New Point(g_iOSX, g_iOSY)
        FormInit(Me)

        ' Setting index 0 makes the automatic search below a customer search using whatever is in
        ' txtBSearch.
        cboGu.SelectedIndex = 0
        ' Runs a search during Load so the grid is already filled when the form is shown.
        Call btnBSearch_Click(Me, e)

        Me.Show()
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub btnBSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBSearch.Click
        Dim nCnt As Integer

        ' Detail panels are hidden first so that the result grid for the new search is what the
        ' user sees.
        Call AllClose()
        Cursor.Current = Cursors.WaitCursor

        ' Only indexes 0 and 1 do any work; any other index falls through to the cursor reset and
        ' MessageSelect.
        Select Case cboGu.SelectedIndex
            ''//거래처 조회
            Case 0
                ''//DGBCustomer 그리드에 거래처 리스트업 함.
                PnlDGBCustomer.Location = New Point(Int(4 * g_dMulty), Int(53 * g_dMulty))
                PnlDGBCustomer.Visible = True
                PnlDGBProduct.Visible = False

                ' The returned row count picks the outcome: 3 keeps the list, 0 shows a message, 1
                ' opens the detail panel directly.
                nCnt = Load_Customer(DGBCustomer, txtBSearch.Text, 5, "")
                ' The Else branch below handles every count that is neither above 1 nor 0, which
                ' in practice is the single-row case.
                If nCnt > 1 Then      ''//조회된 거래처가 2건 이상일경우 그리드에 전건 리스트
                    PnlDGBCustomer.Location = New Point(Int(4 * g_dMulty), Int(53 * g_dMulty))     ''//전체 리스트 시 좌표 3번째 필드에서 임의로 값주기
                    PnlDGBCustomer.Visible = True

                ElseIf nCnt = 0 Then       '''''조회된 거래처가 0건일때
                    MessageBox.Show("검색된 거래처가 없습니다")
                Else     ''//조회된 거래처가 1건일 경우 거래처 상세페이지로 바로 이동

                    ' A single row with an empty code counts as no usable customer, so the search
                    ' box is cleared and refocused for new input.
                    If DGBCustomer.Item(0, COL_코드).ToString = "" Then
                        MessageBox.Show("거래처를 입력해 주십시요")
                        txtBSearch.Text = ""
                        txtBSearch.Focus()
                    Else
                        ' The detail is loaded before AllClose and the panel is made visible last,
                        ' so the panel shows up already filled.
                        Call Load_Customer_Detail(DGBCustomer.Item(0, COL_코드).ToString)
                        Call AllClose()
                        pnlBCustomer.Location = New Point(g_iOSX, g_iOSY)     ''////////////위치잡기
                        pnlBCustomer.Visible = True
                    End If
                End If

            ''//상품 조회
            Case 1  ''//DGBProduct 그리드에 상품 리스트업 함.
                ''//선택된 창고의 상품정보 가져오기
                PnlDGBProduct.Location = New Point(Int(4 * g_dMulty), Int(53 * g_dMulty))
                PnlDGBProduct.Visible = True

                PnlDGBCustomer.Visible = False


                ' Passing 1 makes Load_ProductSell read saleprice as the price column.
                nCnt = Load_ProductSell(DGBProduct, txtBSearch.Text, 1)
                If nCnt > 1 Then     ''//조회된 상품이 2건 이상일경우 그리드에 전건 리스트
                    PnlDGBProduct.Location = New Point(Int(4 * g_dMulty), Int(53 * g_dMulty))     ''//전체 리스트 시 좌표 3번째 필드에서 임의로 값주기
                    PnlDGBProduct.Visible = True

                ElseIf nCnt = 0 Then        ''조회된 상품이 0건일때
                    MessageBox.Show("검색된 상품이 없습니다")
                Else                 ''//조회된 상품이 1건일 경우 상품 상세페이지로 바로 이동

                    ' Same single-row check as for customers: an empty code in row 0 clears the
                    ' search box instead of opening the detail.
                    If DGBProduct.Item(0, COL_코드).ToString = "" Then
                        MessageBox.Show("상품를 입력해 주십시요")
                        txtBSearch.Text = ""
                        txtBSearch.Focus()
                    Else
                        Call Load_Product_Detail(DGBProduct.Item(0, COL_코드).ToString)
                        Call AllClose()
                        pnlBproduct.Location = New Point(g_iOSX, g_iOSY)      ''////////////위치잡기
                        pnlBproduct.Visible = True
                    End If
                End If


        End Select

        Cursor.Current = Cursors.Default
        ' Runs after every search, whatever the result, to flash PnlSelect for the timer period.
        Call MessageSelect()
    End Sub


    ''' <summary>
    ''' Builds a table style whose MappingName and column MappingNames match the DataTable built in
    ''' Load_ProductSell. Without that match, the grid would not apply the style. Clearing
    ''' TableStyles before adding keeps repeated searches from stacking a style for the same table.
    ''' </summary>
    Private Sub CreateStyleProduct(ByRef DG1 As DataGrid)

        ''//그리드 TableStyle, ColumnStyle 설정
        Dim myTableStyle As New DataGridTableStyle()
        Dim TextCol1 As DataGridTextBoxColumn

        Dim TextCol2 As DataGridTextBoxColumn
        Dim TextCol3 As DataGridTextBoxColumn
        Dim TextCol4 As DataGridTextBoxColumn

        Dim TextCol5 As DataGridTextBoxColumn

        ' Must equal the DataTable name "product_m" used in Load_ProductSell, or the grid falls
        ' back to its default layout.
        myTableStyle.MappingName = "product_m"

        TextCol1 = New DataGridTextBoxColumn
        With TextCol1
            .HeaderText = "코드"
            .MappingName = "코드"
            ' A width of 0 hides the code column, yet its value can still be read through
            ' DataGrid.Item with COL_코드.
            .Width = Int(0 * g_dMulty)
            .NullText = ""
        End With

        TextCol2 = New DataGridTextBoxColumn
        With TextCol2
            .HeaderText = "상품명"
            .MappingName = "상품명"
            ' Widths scale with g_dMulty; for example, 1.5 gives a 225-pixel name column and a
            ' 75-pixel price column.
            .Width = Int(150 * g_dMulty)
            .NullText = ""
        End With

        TextCol3 = New DataGridTextBoxColumn
        With TextCol3
            .HeaderText = "규격"
            .MappingName = "규격"
            .Width = Int(0 * g_dMulty)
            .NullText = ""
        End With

        TextCol4 = New DataGridTextBoxColumn
        With TextCol4
            .HeaderText = "단가"
            .MappingName = "단가"
            .Width = Int(50 * g_dMulty)
            .NullText = ""
        End With

        TextCol5 = New DataGridTextBoxColumn
        With TextCol5
            .HeaderText = "현재고"
            .MappingName = "현재고"
            ' Spec and stock columns are also hidden at width 0, so only name and price are
            ' visible.
            .Width = Int(0 * g_dMulty)
            .NullText = ""
        End With

        myTableStyle.GridColumnStyles.Add(TextCol1)
        myTableStyle.GridColumnStyles.Add(TextCol2)
        myTableStyle.GridColumnStyles.Add(TextCol3)
        myTableStyle.GridColumnStyles.Add(TextCol4)
        myTableStyle.GridColumnStyles.Add(TextCol5)

        DG1.TableStyles.Clear()
        DG1.TableStyles.Add(myTableStyle)
    End Sub


    ''' <summary>
    ''' Builds a product query, reads up to about g_nMaxLine rows into a DataTable bound to DG1, and
    ''' returns the row count. It returns 0 when the reader is Nothing or an exception is caught.
    ''' </summary>
    Private Function Load_ProductSell(ByRef DG1 As DataGrid, ByRef sproduct As String, ByVal buysalegu As Integer) As Integer
        Dim Db As SqlServerCe.SqlCeConnection = Nothing
        Dim sSql As String
        Dim DR As SqlServerCe.SqlCeDataReader = Nothing
        Dim dt1 As DataTable = New DataTable("product_m")
        Dim dr2 As DataRow
        Dim mamul As String
        Dim iCnt As Integer
        Dim sFind As String


        Try
            ' buysalegu 0 selects buyprice and any other value selects saleprice, aliased as price
            ' in both cases.
            If buysalegu = 0 Then
                mamul = "buyprice"
            Else
                mamul = "saleprice"
            End If

            sSql = ""
            sSql = sSql & " SELECT "
            sSql = sSql & " p.code as code"
            sSql = sSql & " , p.name as name"
            sSql = sSql & " , p.norm as norm"
            sSql = sSql & " , p." & mamul & " as price "
            sSql = sSql & " , i.qnt as qnt "
            sSql = sSql & " FROM product_m as p"
            ' Because the WHERE clause below tests i.scode, only products that have an inventory
            ' row for the chosen store are returned.
            sSql = sSql & " LEFT JOIN invn_real as i ON p.code = i.pcode"

            ' With the store option on, the selected store's code is used, and SelectInJego_Opt
            ' "True" keeps only rows with qnt above 0; otherwise store code 1 is used.
            If SelectMyStore_Opt <> False Then
                sSql = sSql & " WHERE i.scode = " & SelectMyStoreCode_Opt
                '--재고유무 체크--------------------------------------------------------------------------------------------
                If SelectInJego_Opt = "True" Then
                    sSql = sSql & " AND i.qnt > 0 "
                End If

            Else
                sSql = sSql & " WHERE i.scode = 1 "
            End If

            ''//거래금지 제품 모두 출력
            sSql = sSql & " AND p.hidden = 0 "

            ''//검색란에 데이터 들어왔을 경우
            If sproduct <> "" Then
                ' Single quotes are doubled so the text stays inside the SQL string literal; for
                ' example, O'Neil becomes O''Neil.
                sFind = Replace(sproduct, "'", "''")
                ''//||||||||||||||||||||||||||||||||||검색조건 변경시|||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||
                ''//모든 설정이 True 일때
                If SelectBarcode_Opt = "True" And SelectProd_Opt = "True" And SelectPcode_Opt = "True" Then
                    sSql = sSql & " AND (p.name like '%" & sFind & "%' "
                    sSql = sSql & " OR p.bcode = '" & sFind & "' "
                    sSql = sSql & " OR p.bcode2 = '" & sFind & "' "
                    sSql = sSql & " OR p.bcode3 = '" & sFind & "' "
                    sSql = sSql & " OR p.code2 like '%" & sFind & "%' "
                    sSql = sSql & " OR p.code like '%" & sFind & "%'"
                    sSql = sSql & ")"

                ''//모든 설정이 false 일때
                ElseIf SelectBarcode_Opt = "False" And SelectProd_Opt = "False" And SelectPcode_Opt = "False" Then
                    sSql = sSql & " AND (p.name like '%" & sFind & "%' "
                    sSql = sSql & " OR p.bcode = '" & sFind & "' "
                    sSql = sSql & " OR p.bcode2 = '" & sFind & "' "
                    sSql = sSql & " OR p.bcode3 = '" & sFind & "' "
                    sSql = sSql & " OR p.code2 like '%" & sFind & "%' "
                    sSql = sSql & " OR p.code like '%" & sFind & "%'"
                    sSql = sSql & ")"

                ''//세개 중 하나라도 true가 있을 때
                Else
                    ' The always-false 1<>1 lets each enabled option be appended with OR; for
                    ' example, with only barcode on, the clause reads AND (1<>1 OR p.bcode = 'x'
                    ' OR p.bcode2 = 'x' OR p.bcode3 = 'x').
                    sSql = sSql & " AND (1<>1 "

                    ''//상품명 체크
                    If SelectProd_Opt = "True" Then
                        sSql = sSql & " OR p.name like '%" & sFind & "%' "
                    End If

                    ''//바코드 체크
                    If SelectBarcode_Opt = "True" Then
                        sSql = sSql & " OR p.bcode = '" & sFind & "' "
                        sSql = sSql & " OR p.bcode2 = '" & sFind & "' "
                        sSql = sSql & " OR p.bcode3 = '" & sFind & "' "
                    End If

                    ''//상품코드 체크
                    If SelectPcode_Opt = "True" Then
                        sSql = sSql & " OR p.code2 like '%" & sFind & "%' "
                        sSql = sSql & " OR p.code like '%" & sFind & "%'"
                    End If
                    sSql = sSql & ")"
                End If

               ''//||||||||||||||||||||||||||||||||||검색조건 변경시|||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||
            End If

            ' GetSQLResult fills Db and DR by reference, and both are closed in the Finally block.
            Call GetSQLResult(Db, sSql, DR)

            If DR Is Nothing = False Then
                ' These names are the MappingNames used in CreateStyleProduct, and their order
                ' matches the COL_ constants.
                dt1.Columns.Add(New DataColumn("코드", GetType(System.String)))
                dt1.Columns.Add(New DataColumn("상품명", GetType(System.String)))
                dt1.Columns.Add(New DataColumn("규격", GetType(System.String)))
                dt1.Columns.Add(New DataColumn("단가", GetType(System.Double)))
                dt1.Columns.Add(New DataColumn("현재고", GetType(System.Double)))

                While DR.Read
                    dr2 = dt1.NewRow()
                    dr2(0) = DR("code")
                    dr2(1) = DR("name")
                    dr2(2) = DR("norm")
                    dr2(3) = DR("price")
                    dr2(4) = DR("qnt")
                    dt1.Rows.Add(dr2)
                    ' The limit is tested after a row is added, so up to g_nMaxLine + 1 rows are
                    ' loaded; for example, g_nMaxLine 100 gives at most 101.
                    iCnt += 1

                    If iCnt > g_nMaxLine Then
                        Exit While
                    End If
                End While
                DG1.DataSource = dt1

                Call DG_Degign(DG1)
                ' The style is applied after binding, and clearing the old styles first replaces
                ' any style left from an earlier search.
                Call CreateStyleProduct(DG1)
                ' btnBSearch_Click relies on this count to choose between showing the list,
                ' showing a message or opening the detail.
                Load_ProductSell = dt1.Rows.Count

            Else
                MessageBox.Show("전송데이터에 문제가 발생했습니다.")
                Load_ProductSell = 0
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Load_ProductSell = 0
        Finally
            ' Runs on success, on a Nothing reader and after a caught exception alike.
            If DR IsNot Nothing Then DR.Close()
            If Db IsNot Nothing Then Db.Close()
        End Try

    End Function

    ''//선택되었음을 알려주는 프로시져
    Private Sub MessageSelect()

        Try
            ''//타이머사용 날짜선택 메세지 지운다.
            PnlSelect.Location = New Point(Int(50 * g_dMulty), Int(114 * g_dMulty))
            PnlSelect.Visible = True

            Timer1.Interval = g_nTimerTime
            Timer1.Enabled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fills the product detail panel for one product code, and fills DGStorage through
    ''' Load_StorageQty before the product query runs.
    ''' </summary>
    Private Sub Load_Product_Detail(ByVal pcode As String)
        Dim Db As SqlServerCe.SqlCeConnection = Nothing
        Dim DR As SqlServerCe.SqlCeDataReader = Nothing
        Dim sSql As String

        ' The storage grid is loaded separately from the query below, so it is filled even when
        ' that query fails.
        Call Load_StorageQty(DGStorage, pcode)

        Try
            sSql = ""
            sSql = sSql & "SELECT code, name, norm, buyprice, saleprice, packqnt, bcode, bcode2 "
            sSql = sSql & " FROM product_m "
            sSql = sSql & " WHERE code = '" & Replace(pcode, "'", "''") & "'"

            Call GetSQLResult(Db, sSql, DR)


            If DR Is Nothing = False Then
                ' Each row read overwrites the text boxes, and if no row matches, the boxes keep
                ' their earlier values.
                While DR.Read
                    txtBPname.Text = DR("name").ToString               '상품명
                    txtBPnorm.Text = DR("norm").ToString               '규격
                    ' Val followed by Format gives thousands separators and up to three decimals;
                    ' for example, 12345.5 becomes "12,345.5".
                    txtBbprice.Text = Format(Val(DR("buyprice")), "#,##0.###")            '매입
                    txtBSprice.Text = Format(Val(DR("saleprice")), "#,##0.###")           '매출
                    ' Val on the string yields 0 when packqnt is empty.
                    TxtPackQnt.Text = Val(DR("packqnt").ToString)      '내품수량
                    TxtPice.Text = DR("bcode").ToString                '낱개바코드
                    TxtBox.Text = DR("bcode2").ToString                '박스바코드
                End While
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            If DR IsNot Nothing Then DR.Close()
            If Db IsNot Nothing Then Db.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Fills the customer detail panel from a single customer row, excluding rows with part 9. It
    ''' then computes the balance shown in txtDep from the stored balances and three helper totals.
    ''' </summary>
    Private Sub Load_Customer_Detail(ByVal ccode As String)
        Dim Db As SqlServerCe.SqlCeConnection = Nothing
        Dim sSql As String
        Dim DR As SqlServerCe.SqlCeDataReader = Nothing
        Dim dNowBuyMoney As Double
        Dim dNowSaleMoney As Double

        Dim nowjego As Double
        Dim buymoney As Double
        Dim salemoney As Double

        Try
            sSql = ""
            sSql = sSql & "SELECT compname, ceoname, telno1, fax, compsn, curn_baln_buy, curn_baln_sale, zipcode, "
            sSql = sSql & " addr1, addr2, code, sale_dc "
            sSql = sSql & " FROM customer"
            sSql = sSql & " Where code ='" & Replace(ccode, "'", "''") & "'"
            sSql = sSql & " AND part <> 9"


            Call GetSQLResult(Db, sSql, DR)

            If DR Is Nothing = False Then
                ''//상호명
                DR.Read()
                txtOffName.Text = DR(0).ToString   '상호명
                txtBname.Text = DR(1).ToString     '대표자명
                txtTel.Text = DR(2).ToString       ''전화
                txtFax.Text = DR(3).ToString       ''팩스번호
                txtBnum.Text = DR(4).ToString      ''사업자번호
                txtZip.Text = DR(7).ToString       ''우편번호
                txtAddress.Text = DR(8).ToString     ''주소
                txtAddress2.Text = DR(9).ToString     ''상세주소
                ' txtOffCode holds the code that BtnMisuDetail_Click later uses to requery this
                ' customer.
                txtOffCode.Text = DR(10).ToString
                TxtDC.Text = DR(11).ToString
                buymoney = Val(DR(5))           ''현재 구입금액
                salemoney = Val(DR(6))          ''현재 판매금액
            End If

            ' The reader and connection are closed before the three helper calls run; the Catch
            ' block closes them only on the error path.
            DR.Close()
            Db.Close()
            ''//미수금
            nowjego = NowInputPrice(ccode)          ''//입고금액
            dNowSaleMoney = NowSaleMoney(ccode)      ''//출고금액
            dNowBuyMoney = NowBuyMoney(ccode)        ''//입금금액
            ' Balance is (sale balance + NowSaleMoney − NowInputPrice) − (buy balance +
            ' NowBuyMoney); for example, (1000 + 500 − 200) − (300 + 100) = 900.
            txtDep.Text = Format(Val(salemoney + dNowSaleMoney - nowjego) - Val(buymoney + dNowBuyMoney), "#,##0.###")

        Catch ex As Exception
            If DR IsNot Nothing Then DR.Close()
            If Db IsNot Nothing Then Db.Close()
            MessageBox.Show(ex.Message)
        End Try


    End Sub

    '//활성화버튼 모두 닫기
    Private Sub AllClose()
        Try

            pnlBCustomer.Visible = False
            pnlBproduct.Visible = False


        Catch ex As Exception

        End Try

    End Sub

    Private Sub BtnDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDetail.Click

        Dim i As Integer

        ' Opens the detail for the grid's current row, choosing the grid by combo index; the
        ' VisibleRowCount check skips an empty grid.
        Select Case cboGu.SelectedIndex
            Case 0      '거래처
                If DGBCustomer.VisibleRowCount > 0 Then

                    i = DGBCustomer.CurrentCell.RowNumber            ''''클릭시 변수에 로우 값 대입
                    Call Load_Customer_Detail(DGBCustomer.Item(i, COL_코드).ToString)
                    Call AllClose()
                    pnlBCustomer.Location = New Point(g_iOSX, g_iOSY)     ''////////////위치잡기
                    pnlBCustomer.Visible = True
                End If
            Case 1      '상품

                If DGBProduct.VisibleRowCount > 0 Then

                    i = DGBProduct.CurrentCell.RowNumber             ''''클릭시 변수에 로우 값 대입
                    Call Load_Product_Detail(DGBProduct.Item(i, COL_코드).ToString)
                    Call AllClose()
                    pnlBproduct.Location = New Point(g_iOSX, g_iOSY)      ''////////////위치잡기
                    pnlBproduct.Visible = True
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Same path as BtnDetail_Click for customers: the current row's code is passed to
    ''' Load_Customer_Detail and the panel is shown.
    ''' </summary>
    Private Sub DGBCustomer_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGBCustomer.DoubleClick
        Dim i As Integer
        If DGBCustomer.VisibleRowCount > 0 Then

            i = DGBCustomer.CurrentCell.RowNumber            ''''클릭시 변수에 로우 값 대입
            Call Load_Customer_Detail(DGBCustomer.Item(i, COL_코드).ToString)
            Call AllClose()
            pnlBCustomer.Location = New Point(g_iOSX, g_iOSY)     ''////////////위치잡기
            pnlBCustomer.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Same path as BtnDetail_Click for products.
    ''' </summary>
    Private Sub DGBProduct_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGBProduct.DoubleClick
        Dim i As Integer
        If DGBProduct.VisibleRowCount > 0 Then

            i = DGBProduct.CurrentCell.RowNumber            ''''클릭시 변수에 로우 값 대입
            Call Load_Product_Detail(DGBProduct.Item(i, COL_코드).ToString)
            Call AllClose()
            pnlBproduct.Location = New Point(g_iOSX, g_iOSY)     ''////////////위치잡기
            pnlBproduct.Visible = True

        End If
    End Sub

    Private Sub BtnTxtClear1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnTxtClear1.Click
        txtBSearch.Text = ""
        txtBSearch.Focus()
    End Sub

    ''' <summary>
    ''' Recomputes the customer's receivable, payable and net balance and shows them in the
    ''' FrmMisuDetail dialog. It needs txtOffCode, which Load_Customer_Detail sets.
    ''' </summary>
    Private Sub BtnMisuDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMisuDetail.Click
        Dim Db As SqlServerCe.SqlCeConnection = Nothing
        Dim DR As SqlServerCe.SqlCeDataReader = Nothing
        Dim sSql As String
        Dim dNowBuyMoney As Double
        Dim dNowSaleMoney As Double

        Dim nowjego As Double
        Dim buymoney As Double
        Dim salemoney As Double


        If txtOffCode.Text = "" Then
            MessageBox.Show("거래처가 정확하지 않습니다.")
            Exit Sub
        End If

        salemoney = 0
        buymoney = 0
        dNowBuyMoney = 0
        dNowSaleMoney = 0
        nowjego = 0


        ''//상세보기 창 초기화
        FrmMisuDetail.TxtCusName.Text = ""
        FrmMisuDetail.TxtMisuMoney.Text = ""
        FrmMisuDetail.TxtMiburMoney.Text = ""
        FrmMisuDetail.TxtTotal.Text = ""


        Try

            sSql = ""
            sSql = sSql & "SELECT compname, curn_baln_buy, curn_baln_sale "
            sSql = sSql & " FROM customer"
            sSql = sSql & " Where code ='" & Replace(txtOffCode.Text, "'", "''") & "'"
            sSql = sSql & " AND part <> 9"


            Call GetSQLResult(Db, sSql, DR)

            If DR Is Nothing = False Then
                ''//상호명
                DR.Read()
                FrmMisuDetail.TxtCusName.Text = DR(0).ToString   '상호명

                buymoney = Val(DR(1))           ''현재 구입금액
                salemoney = Val(DR(2))          ''현재 판매금액
            End If

            DR.Close()
            Db.Close()
            ''//미수금

            nowjego = NowInputPrice(txtOffCode.Text)          ''//입고금액
            dNowSaleMoney = NowSaleMoney(txtOffCode.Text)      ''//출고금액
            dNowBuyMoney = NowBuyMoney(txtOffCode.Text)        ''//입금금액

            ' Receivable is sale balance + NowSaleMoney − NowInputPrice and payable is buy balance
            ' + NowBuyMoney; for example, 1300 and 400 give a total of 900, matching txtDep in
            ' Load_Customer_Detail.
            FrmMisuDetail.TxtMisuMoney.Text = Format(Val(salemoney + dNowSaleMoney - nowjego), "#,##0.###")
            FrmMisuDetail.TxtMiburMoney.Text = Format(Val(buymoney + dNowBuyMoney), "#,##0.###")
            FrmMisuDetail.TxtTotal.Text = Format(Val(salemoney + dNowSaleMoney - nowjego) - Val(buymoney + dNowBuyMoney), "#,##0.###")

            ' ShowDialog blocks until the dialog is closed.
            FrmMisuDetail.ShowDialog()

        Catch ex As Exception
            If DR IsNot Nothing Then DR.Close()
            If Db IsNot Nothing Then Db.Close()
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    
    ''' <summary>
    ''' Hiding the panel shows the result grid under it again.
    ''' </summary>
    Private Sub btnBCclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBCclose.Click
        pnlBCustomer.Visible = False
    End Sub

    Private Sub btnBPclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBPclose.Click
        pnlBproduct.Visible = False
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Me.Close()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' Toggles the on-screen input panel on each click.
        If InputPanel1.Enabled = True Then
            InputPanel1.Enabled = False

        Else
            InputPanel1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Stops the timer after a single tick so PnlSelect is hidden once per MessageSelect call.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ''//타이머사용 날짜선택 메세지 지운다.
        Try
            PnlSelect.Visible = False
            Timer1.Enabled = False

        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtBSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter runs the same search as the button, with the KeyEventArgs passed as EventArgs.
            Call btnBSearch_Click(sender, e)
        End If

    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        ' Each menu item closes this form, sets the wait cursor and then creates and shows the
        ' target form; FrmBasic_Load resets the cursor in the same way for this form.
        Me.Close()
        Cursor.Current = Cursors.WaitCursor

        Dim frm As New FrmMain

        frm.Show()
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        Me.Close()
        Cursor.Current = Cursors.WaitCursor

        Dim frm As New FrmTradeInfo

        frm.Show()
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        Me.Close()
        Cursor.Current = Cursors.WaitCursor

        Dim frm As New FrmSilsa

        frm.Show()
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        Me.Close()
        Cursor.Current = Cursors.WaitCursor

        Dim frm As New FrmMove

        frm.Show()
    End Sub


    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        Me.Close()
        Cursor.Current = Cursors.WaitCursor

        Dim frm As New FrmDetailPrint

        frm.Show()
    End Sub

    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        Me.Close()
        Cursor.Current = Cursors.WaitCursor

        Dim frm As New FrmInfo

        frm.Show()
    End Sub

    Private Sub MenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        Me.Close()
        Cursor.Current = Cursors.WaitCursor

        Dim frm As New FrmInfo

        frm.Show()
        ' Unlike MenuItem12, this sets cboGu to index 1 on the new FrmInfo after it is shown.
        frm.cboGu.SelectedIndex = 1
    End Sub

    Private Sub DGBCustomer_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DGBCustomer.CurrentCellChanged
        Dim i As Integer

        i = DGBCustomer.CurrentCell.RowNumber
        ' Selecting the whole row at the current cell keeps the current row highlighted in the
        ' customer grid.
        DGBCustomer.Select(i)
    End Sub

    Private Sub DGBProduct_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DGBProduct.CurrentCellChanged
        Dim i As Integer

        i = DGBProduct.CurrentCell.RowNumber
        ' Same row highlighting for the product grid.
        DGBProduct.Select(i)
    End Sub

End Class
