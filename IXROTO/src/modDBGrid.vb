Imports System.Data.SqlServerCe
Module modDBGrid

    '///////////////////////////////////////////////////////////////////////////////////////////////////
    ' 그리드 로더 : 로컬 DB (거래처, 상품, 재고, 거래내역) 와 PC (처리내역) 의 자료를 그리드에 채운다.
    '///////////////////////////////////////////////////////////////////////////////////////////////////

    ''' <summary>
    ''' Fills a new table named sTable with the rows of a local query, shows it in DG and returns
    ''' the row count (0 on failure). The loaders' grids are read-only before their table is
    ''' shown, so that they have no new-row line, as the PDA's DataGrid has none.
    ''' </summary>
    Public Function LoadGrid(ByVal DG As DataGrid, ByVal sTable As String, ByVal sColumns() As String, ByVal sql As String, ByVal ParamArray values() As Object) As Integer
        Dim cn As SqlCeConnection = Nothing
        Dim dr As SqlCeDataReader = Nothing
        Dim dt As New DataTable(sTable)

        Try
            For Each sCol As String In sColumns
                dt.Columns.Add(sCol)
            Next
            GetSQLResult(cn, sql, dr, values)
            If dr IsNot Nothing Then
                Do While dr.Read
                    Dim row As DataRow = dt.NewRow
                    For i As Integer = 0 To sColumns.Length - 1
                        row(i) = dr.Item(i).ToString
                    Next
                    dt.Rows.Add(row)
                Loop
                dr.Close()
            End If
            DG.ReadOnly = True
            DG.DataSource = dt
            LoadGrid = dt.Rows.Count
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            LoadGrid = 0
        Finally
            If cn IsNot Nothing Then cn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Partners (part 9 and hidden ones left out) whose name and/or code, by the search options,
    ''' contain sText. gubun 2 gives purchase partners (part 0, 2), 3 sale partners (part 1, 2).
    ''' Columns: 0 code, 1 name.
    ''' </summary>
    Public Function Load_Customer(ByVal DG As DataGrid, ByVal sText As String, ByVal gubun As Integer, Optional ByVal sWhere As String = "") As Integer
        Dim sql As String = "SELECT code, compname FROM customer WHERE part <> 9 AND hidden = 0"
        Dim sFind As String = ""

        Select Case gubun
            Case 2
                sql = sql & " AND part IN (0, 2)"
            Case 3
                sql = sql & " AND part IN (1, 2)"
        End Select
        If SelectCname_Opt <> "False" OrElse SelectCcode_Opt <> "True" Then sFind = "compname LIKE @p0"
        If SelectCcode_Opt = "True" Then sFind = sFind & IIf(sFind = "", "", " OR ") & "code LIKE @p0"
        sql = sql & " AND (" & sFind & ")"
        If sWhere <> "" Then sql = sql & " AND " & sWhere
        sql = sql & " ORDER BY compname"
        Load_Customer = LoadGrid(DG, "customer", New String() {"코드", "거래처명"}, sql, "%" & sText & "%")
    End Function

    ''' <summary>
    ''' Products (not hidden) whose name contains sText or whose barcode is sText. Columns: 0 code,
    ''' 1 name, 2 spec, 3 price (buy price for part 0 or no part, sale price for part 1), 4 sale
    ''' price.
    ''' </summary>
    Public Function Load_Product(ByVal DG As DataGrid, ByVal sText As String, Optional ByVal part As Integer = 0) As Integer
        Dim sql As String = "SELECT code, name, norm, " & IIf(part = 1, "saleprice", "buyprice") & ", saleprice FROM product_m " & _
                            "WHERE hidden = 0 AND (name LIKE @p0 OR bcode = @p1) ORDER BY name"
        Load_Product = LoadGrid(DG, "product_m", New String() {"코드", "상품명", "규격", "단가", "매출단가"}, sql, "%" & sText & "%", sText)
    End Function

    ''' <summary>
    ''' Load_Product into DG: several products show the picker pnl, none says so. True for a single
    ''' match (row 0).
    ''' </summary>
    Public Function Find_Product(ByVal DG As DataGrid, ByVal sText As String, ByVal pnl As Panel) As Boolean
        Select Case Load_Product(DG, sText)
            Case Is > 1
                pnl.Visible = True
            Case 0
                MessageBox.Show("검색된 상품이 없습니다")
            Case Else
                Return True
        End Select
        Return False
    End Function

    ''' <summary>The stock of a product in each storehouse: name, quantity.</summary>
    Public Function Load_StorageQty(ByVal DG As DataGrid, ByVal pcode As String) As Integer
        Dim sql As String = "SELECT h.name, i.qnt FROM invn_real AS i LEFT JOIN storehouse AS h ON i.scode = h.code " & _
                            "WHERE i.pcode = @p0 ORDER BY i.scode"
        Load_StorageQty = LoadGrid(DG, "invn_real", New String() {"창고", "재고"}, sql, pcode)
    End Function

    ''' <summary>The storehouses into cbo as "code name", the first one chosen; their codes in order.</summary>
    Public Function Load_StorageList(ByVal cbo As ComboBox) As List(Of Integer)
        Dim cn As SqlCeConnection = Nothing
        Dim dr As SqlCeDataReader = Nothing
        Load_StorageList = New List(Of Integer)
        cbo.Items.Clear()
        GetSQLResult(cn, "SELECT code, name FROM storehouse ORDER BY code", dr)
        If dr IsNot Nothing Then
            Do While dr.Read
                Load_StorageList.Add(CInt(dr.Item(0)))
                cbo.Items.Add(dr.Item(0).ToString & " " & dr.Item(1).ToString)
            Loop
            dr.Close()
        End If
        If cn IsNot Nothing Then cn.Close()
        If cbo.Items.Count > 0 Then cbo.SelectedIndex = 0
    End Function

    ''' <summary>
    ''' The partner's rows of order_m, buy or sale. Columns: 0 product, 1 spec, 2 quantity, 3 price,
    ''' 4 amount, 5 tax, 6 total, 7 code (the delete key).
    ''' </summary>
    Public Function Load_Trader(ByVal DG As DataGrid, ByVal sTable As String, ByVal ccode As String) As Integer
        Dim sql As String = "SELECT pname, pnorm, qnt, price, amount, tax, total, code FROM " & sTable & " WHERE ccode = @p0 ORDER BY code"
        Load_Trader = LoadGrid(DG, sTable, New String() {"상품", "규격", "수량", "단가", "금액", "세액", "합계", "코드"}, sql, ccode)
    End Function

    ''' <summary>
    ''' The empty lines table of the live entry screen (customer, product, spec, quantity, price,
    ''' date or storehouse, date, customer code, product code), kept in ds and shown in DG.
    ''' </summary>
    Public Sub Load_Trader(ByVal DG As DataGrid, ByVal ds As DataSet, ByVal dt As DataTable)
        If dt.Columns.Count = 0 Then
            For Each sCol As String In New String() {"거래처", "상품", "규격", "수량", "단가", "일자/창고", "일자", "거래처코드", "상품코드"}
                dt.Columns.Add(sCol)
            Next
        End If
        If dt.DataSet Is Nothing Then ds.Tables.Add(dt)
        DG.ReadOnly = True
        DG.DataSource = dt
    End Sub

    ''' <summary>
    ''' Amount and VAT (10 %) of qnt × price. A tax-free product (taxmode 0) has no tax; otherwise
    ''' the partner's taxmode decides: 1 tax included in qnt × price, 2 tax on top. Rounded to
    ''' g_iWonDecNum decimals.
    ''' </summary>
    Public Sub GetCalcVat(ByVal ccode As String, ByVal pcode As String, ByVal qnt As Double, ByVal price As Double, ByRef amount As Double, ByRef tax As Double)
        Dim dTotal As Double = qnt * price

        amount = Math.Round(dTotal, CInt(g_iWonDecNum))
        tax = 0
        If Val(GetRecord("product_m", "taxmode", "code = '" & Replace(pcode, "'", "''") & "'")) = enmTaxmode.BSG_면세 Then Exit Sub
        Select Case Val(GetRecord("customer", "taxmode", "code = '" & Replace(ccode, "'", "''") & "'"))
            Case enmTaxmode.BSG_포함
                tax = Math.Round(dTotal / 11, CInt(g_iWonDecNum))
                amount = Math.Round(dTotal - tax, CInt(g_iWonDecNum))
            Case enmTaxmode.BSG_별도
                tax = Math.Round(dTotal / 10, CInt(g_iWonDecNum))
        End Select
    End Sub

    '///////////////////////////////////////////////////////////////////////////////////////////////////
    ' 처리내역 (PC) : 주문 0 주문일자 / 1 납품일자, 2 매입, 3 매출
    '///////////////////////////////////////////////////////////////////////////////////////////////////

    ''' <summary>
    ''' Fills dt from a PC reply ("s", rows by CR, fields by TAB) and shows it in DG, DG off dt
    ''' meanwhile: Mono's read-only DataGrid stops following clicks when its shown table changes.
    ''' </summary>
    Private Function LoadPCGrid(ByVal DG As DataGrid, ByVal dt As DataTable, ByVal sColumns() As String, ByVal sReply As String) As Integer
        DG.DataSource = Nothing
        dt.Rows.Clear()
        dt.Columns.Clear()
        For Each sCol As String In sColumns
            dt.Columns.Add(sCol)
        Next
        If sReply.Substring(0, 1) <> "s" Then
            MessageBox.Show("통신 상태가 좋지 못합니다." & vbCrLf & sReply.Substring(1))
        ElseIf sReply.Length > 1 Then
            For Each sLine As String In sReply.Substring(1).Split(Chr(13))
                dt.Rows.Add(sLine.Split(Chr(9)))
            Next
        End If
        DG.ReadOnly = True
        DG.DataSource = dt
        LoadPCGrid = dt.Rows.Count
    End Function

    Public Function Load_TradeSearch(ByVal index As Integer, ByVal sDate As String, ByVal cname As String, ByVal DG As DataGrid, ByVal ds As DataSet, ByVal dt As DataTable) As Integer
        Dim sql As String

        Select Case index
            Case 0, 1
                sql = "SELECT o.ordno, c.compname, o.orddate, o.deldate FROM ordbook_m AS o LEFT JOIN customer AS c ON o.ccode = c.code " & _
                      "WHERE " & IIf(index = 0, "o.orddate", "o.deldate") & " = ? AND IFNULL(c.compname, '') LIKE ? ORDER BY o.ordno"
                Load_TradeSearch = LoadPCGrid(DG, dt, New String() {"주문번호", "거래처", "주문일", "납품일"}, GetPCResult(sql, 4, sDate, "%" & cname & "%"))
            Case Else
                sql = "SELECT s.code, c.compname, s.pname, s.qnt, s.total FROM " & IIf(index = 2, "buy", "sale") & " AS s " & _
                      "LEFT JOIN customer AS c ON s.ccode = c.code WHERE s.dealdate = ? AND IFNULL(c.compname, '') LIKE ? ORDER BY s.code"
                Load_TradeSearch = LoadPCGrid(DG, dt, New String() {"코드", "거래처", "상품", "수량", "합계"}, GetPCResult(sql, 5, sDate, "%" & cname & "%"))
        End Select
        If dt.DataSet Is Nothing Then ds.Tables.Add(dt)
    End Function

    ''' <summary>The lines of an order on the PC.</summary>
    Public Function Load_Order_Detail_slave(ByVal DG As DataGrid, ByVal ordno As String) As Integer
        Dim sql As String = "SELECT pname, pnorm, qnt, price, amount FROM ordbook_d WHERE ordno = ? ORDER BY code"
        Load_Order_Detail_slave = LoadPCGrid(DG, New DataTable("ordbook_d"), New String() {"상품", "규격", "수량", "단가", "금액"}, GetPCResult(sql, 5, ordno))
    End Function

    ''' <summary>Deletes the rows of a PC table that match sWhere; True when the PC did it.</summary>
    Public Function Data_Del(ByVal sTable As String, ByVal sWhere As String) As Boolean
        ' 로컬의 주문 테이블 (order_m) 은 PC 에서 ordbook_m 이다.
        If sTable = "order_m" Then sTable = "ordbook_m"
        Data_Del = GetPCResult("DELETE FROM " & sTable & " WHERE " & sWhere, 0).Substring(0, 1) = "s"
    End Function

    ''' <summary>The grids' common look.</summary>
    Public Sub DG_Degign(ByVal DG As DataGrid)
        DG.BackgroundColor = Color.White
        DG.HeaderBackColor = Color.LightSteelBlue
        DG.HeaderForeColor = Color.Black
        DG.GridLineColor = Color.Silver
        DG.SelectionBackColor = Color.SteelBlue
        DG.SelectionForeColor = Color.White
        DG.RowHeadersVisible = False
    End Sub

    ''' <summary>
    ''' sText cut or padded with spaces to iWidth columns, a Hangul character taking two
    ''' (Encoding.Default bytes, as LPad). bRight puts the spaces before the text.
    ''' </summary>
    Public Function HLeft(ByVal sText As String, ByVal iWidth As Integer, ByVal bRight As Boolean) As String
        Dim sCut As String = ""
        For Each ch As Char In sText
            If System.Text.Encoding.Default.GetByteCount(sCut & ch) > iWidth Then Exit For
            sCut = sCut & ch
        Next
        Dim sPad As New String(" "c, iWidth - System.Text.Encoding.Default.GetByteCount(sCut))
        HLeft = IIf(bRight, sPad & sCut, sCut & sPad)
    End Function

End Module
