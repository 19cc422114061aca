' Exports one of six period reports (sales, purchases, receipts, payments, orders, warehouse
' moves) as an HTML file built from a SQL Server Compact query. The user picks the report in
' Cmbgubun, which also proposes a time-stamped output path in TxtCourse, and sets the period with
' DTdate1 and DTdate2. BtnStateSend_Click then dispatches on the combo index to one of four Print_
' routines. Each routine opens the file, builds the whole page in one string (heading, header row,
' one row per record, totals row), writes it in one call and shows the path. The combo's item
' order is the shared key: the same index picks the routine, the file prefix and the table
' queried, so all must change together.
Imports System.Data.SqlServerCe
Imports System.IO

Public Class FrmDetailPrint
    ''' <summary>
    ''' Places the panel, fills the report list and defaults both dates to today; the cursor is
    ''' reset to Default only at the end, after the form is shown.
    ''' </summary>
    Private Sub FrmDetailPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PnlMain.Location = New System.Drawing.Point(g_iOSX, g_iOSY)
        FormInit(Me)
        ' The yyyy-MM-dd string is turned back into a Date by implicit conversion, so each picker
        ' holds today with a midnight time.
        DTdate1.Value = Format(Now(), "yyyy-MM-dd")
        DTdate2.Value = Format(Now(), "yyyy-MM-dd")
        ' Item order matters: indexes 0 to 5 here must match the cases in BtnStateSend_Click and
        ' Cmbgubun_SelectedIndexChanged, and the FROM choice inside Print_SellBuyDetail and
        ' Print_ReceveDetail.
        Cmbgubun.Items.Clear()
        Cmbgubun.Items.Add("기간별 매출현황")
        Cmbgubun.Items.Add("기간별 매입현황")
        Cmbgubun.Items.Add("기간별 입금현황")
        Cmbgubun.Items.Add("기간별 출금현황")
        Cmbgubun.Items.Add("기간별 주문현황")
        Cmbgubun.Items.Add("기간별 창고이동현황")
        ' When the index changes, SelectedIndexChanged also fills TxtCourse; the next statement
        ' writes the same sales-report path pattern again, so the box is filled either way.
        Cmbgubun.SelectedIndex = 0
        ' Path is APP_Path, the Detail folder, a report prefix and a 14-digit yyyyMMddHHmmss
        ' stamp, so names differ per second of the last selection, not per export.
        TxtCourse.Text = APP_Path & "\Detail\" & "기간별매출현황_" & DateTime.Now.ToString("yyyyMMddHHmmss") & ".html"
        Me.Show()
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Indexes 0 and 1 share one routine, as do 2 and 3; those routines choose their table from the
    ''' same index. With no selection (-1) no case matches and no file is written. The wait cursor
    ''' is reset only after the routine returns, so it stays on until the completion message is
    ''' closed.
    ''' </summary>
    Private Sub BtnStateSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStateSend.Click
        Cursor.Current = Cursors.WaitCursor
        Select Case Cmbgubun.SelectedIndex
            Case 0
                Call Print_SellBuyDetail()
            Case 1
                Call Print_SellBuyDetail()
            Case 2
                Call Print_ReceveDetail()
            Case 3
                Call Print_ReceveDetail()
            Case 4
                Call Print_OrderDetail()
            Case 5
                Call Print_MoveDetail()
        End Select
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Exports warehouse moves from invn_move for the chosen period, summing box, piece and total
    ''' quantities for the last row.
    ''' </summary>
    Private Sub Print_MoveDetail()
        Dim sFilePath As String = TxtCourse.Text
        Dim sSQL As String
        Dim sTotalMemo As String = ""
        Dim PrintDB As SqlCeConnection = Nothing
        Dim PrintDR As SqlCeDataReader = Nothing
        Dim WebFile As StreamWriter
        ' The page is written in code page 949 so its Korean text keeps that encoding. With append
        ' False the file is created or truncated at this point, before the query runs, so a file
        ' at the same path is overwritten even when no rows come back.
        Dim MyEncode As System.Text.Encoding = System.Text.Encoding.GetEncoding(949)
        WebFile = New StreamWriter(sFilePath, False, MyEncode)
        ' Row number printed in the first column, starting at 1 and raised once per record.
        Dim i As Long = 1

        ' These are Integers fed by Val, which returns Double; each += converts back with
        ' round-half-to-even, so a running 3 plus a row of 2.5 gives 5.5, stored as 6.
        Dim boxcnt As Integer = 0
        Dim piececnt As Integer = 0
        Dim qntcnt As Integer = 0
        '출력시작
        sFilePath = TxtCourse.Text
        sTotalMemo = ""
        ' The whole page accumulates in this string and reaches the file only at the final Write.
        sTotalMemo += "<html>"
        sTotalMemo += "<head><title>" & Cmbgubun.Text & "</title></head>"
        sTotalMemo += "<body bgcolor=#ffffff>"
        sTotalMemo += "<br><br><b>"
        ' 630 equals the sum of the eight column widths below (30+70+180+50+50+50+100+100), so the
        ' centred title spans the grid; keep them in step when columns change.
        sTotalMemo += "<table width=630>"
        sTotalMemo += "<td width='630'>"
        sTotalMemo += "<p align='center'>"
        sTotalMemo += "<b>"
        sTotalMemo += Cmbgubun.Text
        sTotalMemo += "</b>"
        sTotalMemo += "</p>"
        sTotalMemo += "</td>"
        sTotalMemo += "</tr>"
        sTotalMemo += "</table>"
        sTotalMemo += "</b><br><br>"
        ' The printed period uses the pickers' display Text, while the query uses their Value, so
        ' the two come from the same pickers through different formatting.
        sTotalMemo += "<font size='2' face='돋움체'><b>※ 조회기간 : " & DTdate1.Text & " ~ " & DTdate2.Text & "</b><br><br></font>"
        sTotalMemo += " <style type='text/css'>.table { COLOR: #000000; FONT-FAMILY: '돋움체'; FONT-SIZE: 9pt }</style>"
        ' Styled by the .table rule just above (black 9pt text); cellSpacing 1 over the dark table
        ' background draws the one-pixel grid lines between the light cells.
        sTotalMemo += " <TABLE class='table' cellSpacing=1 cellPadding=4 align=left bgColor=#333333 border=0><TBODY>"
        sTotalMemo += "<TR align=middle>"
        sTotalMemo += "<TD width=30 bgColor=#f0f0ff>순 번</TD>"
        sTotalMemo += "<TD width=70 bgColor=#f0f0ff>일 자</TD>"
        sTotalMemo += "<TD width=180 bgColor=#f0f0ff>상 품</TD>"
        sTotalMemo += "<TD width=50 bgColor=#f0f0ff>박스수량</TD>"
        sTotalMemo += "<TD width=50 bgColor=#f0f0ff>낱개수량</TD>"
        sTotalMemo += "<TD width=50 bgColor=#f0f0ff>총수량</TD>"
        sTotalMemo += "<TD width=100 bgColor=#f0f0ff>출고창고</TD>"
        sTotalMemo += "<TD width=100 bgColor=#f0f0ff>입고창고</TD></TR>"
        sSQL = ""
        ' Selects rows with code above 0 whose dealdate lies between the two dates, both ends
        ' included. The bounds are quoted string literals from DataFormatChange, so the comparison
        ' relies on dealdate being stored in that same form.
        sSQL += "SELECT dealdate, pname, boxqnt, piceqnt, qnt, scode_o_name, scode_i_name FROM invn_move "
        sSQL += " WHERE code > 0 "
        sSQL += " AND dealdate >= '" & DataFormatChange(DTdate1.Value.ToShortDateString) & "' "
        sSQL += " AND dealdate <= '" & DataFormatChange(DTdate2.Value.ToShortDateString) & "'"
        ' GetSQLResult is expected to set both PrintDB and PrintDR, since both are closed inside
        ' the block. When the reader stays Nothing the loop is skipped, the totals row shows zeros
        ' and the file is still written.
        GetSQLResult(PrintDB, sSQL, PrintDR)
        If PrintDR Is Nothing = False Then
            While PrintDR.Read = True
                sTotalMemo += "<TD width=30 bgColor=#fffff0 align='center'>" & i.ToString & "</TD>"
                sTotalMemo += "<TD width=70 bgColor=#fffff0 align='center'>" & PrintDR.Item("dealdate").ToString & "</TD>"
                sTotalMemo += "<TD width=180 bgColor=#fffff0 align='left'>" & PrintDR.Item("pname").ToString & "</TD>"
                sTotalMemo += "<TD width=50 bgColor=#fffff0 align='center'>" & PrintDR.Item("boxqnt").ToString & "</TD>"
                sTotalMemo += "<TD width=50 bgColor=#fffff0 align='center'>" & PrintDR.Item("piceqnt").ToString & "</TD>"
                sTotalMemo += "<TD width=50 bgColor=#fffff0 align='center'>" & PrintDR.Item("qnt").ToString & "</TD>"
                sTotalMemo += "<TD width=100 bgColor=#fffff0 align='left'>" & PrintDR.Item("scode_o_name").ToString & "</TD>"
                sTotalMemo += "<TD width=100 bgColor=#fffff0 align='left'>" & PrintDR.Item("scode_i_name").ToString & "</TD>"
                sTotalMemo += "</TR>"
                i += 1
                ' Val reads the leading number of the text and yields 0 for empty or non-numeric
                ' text, so such cells add nothing to the totals.
                boxcnt += Val(PrintDR.Item("boxqnt").ToString)
                piececnt += Val(PrintDR.Item("piceqnt").ToString)
                qntcnt += Val(PrintDR.Item("qnt").ToString)
            End While
            PrintDR.Close()
            PrintDB.Close()
        End If

        ' Totals row: the three sums are formatted with thousand separators and up to three
        ' decimals, e.g. 1234 becomes 1,234 and 0 stays 0.
        sTotalMemo += "<TD width=30 bgColor=#ffebb1 align='center'>합계</TD>"
        sTotalMemo += "<TD width=70 bgColor=#ffebb1 align='center'></TD>"
        sTotalMemo += "<TD width=180 bgColor=#ffebb1 align='left'></TD>"
        sTotalMemo += "<TD width=50 bgColor=#ffebb1 align='center'>" & Format(boxcnt, "#,##0.###") & "</TD>"
        sTotalMemo += "<TD width=50 bgColor=#ffebb1 align='center'>" & Format(piececnt, "#,##0.###") & "</TD>"
        sTotalMemo += "<TD width=50 bgColor=#ffebb1 align='center'>" & Format(qntcnt, "#,##0.###") & "</TD>"
        sTotalMemo += "<TD width=100 bgColor=#ffebb1 align='left'></TD>"
        sTotalMemo += "<TD width=100 bgColor=#ffebb1 align='left'></TD>"
        sTotalMemo += "</TR>"
        sTotalMemo += "</TBODY>"
        sTotalMemo += "</TABLE>"
        sTotalMemo += "</FONT><BR><BR><BR>"
        sTotalMemo += "</body></html>"
        ' Close flushes the encoded page to disk; only then is the completion message shown with
        ' the full path.
        WebFile.Write(sTotalMemo.ToString)
        WebFile.Close()

        MessageBox.Show(sFilePath & "내보내기가 완료되었습니다.", "내보내기완료")
        '출력끝
    End Sub

    ''' <summary>
    ''' Exports orders from order_m. Its running totals are Doubles, so unlike the move and
    ''' sale/purchase exports, fractional quantities are summed without rounding.
    ''' </summary>
    Private Sub Print_OrderDetail()
        Dim sFilePath As String = TxtCourse.Text
        Dim sSQL As String
        Dim sTotalMemo As String = ""
        Dim PrintDB As SqlCeConnection = Nothing
        Dim PrintDR As SqlCeDataReader = Nothing
        Dim WebFile As StreamWriter
        Dim MyEncode As System.Text.Encoding = System.Text.Encoding.GetEncoding(949)
        WebFile = New StreamWriter(sFilePath, False, MyEncode)
        Dim i As Long = 1

        ' price and total hold the current row's values for formatting; the view variables
        ' accumulate across all rows for the totals row.
        Dim price, total, viewtotal, viewprice As Double
        price = 0
        total = 0
        Dim viewboxqnt, viewpiceqnt, viewqnt As Double
        viewtotal = 0
        viewprice = 0

        viewboxqnt = 0
        viewpiceqnt = 0
        viewqnt = 0
        '출력시작
        sFilePath = TxtCourse.Text
        sTotalMemo = ""
        sTotalMemo += "<html>"
        sTotalMemo += "<head><title>" & Cmbgubun.Text & "</title></head>"
        sTotalMemo += "<body bgcolor=#ffffff>"
        sTotalMemo += "<br><br><b>"
        ' 775 is the sum of the eleven column widths of the data table below, so the centred title
        ' spans the grid.
        sTotalMemo += "<table width=775>"
        sTotalMemo += "<td width='775'>"
        sTotalMemo += "<p align='center'>"
        sTotalMemo += "<b>"
        sTotalMemo += Cmbgubun.Text
        sTotalMemo += "</b>"
        sTotalMemo += "</p>"
        sTotalMemo += "</td>"
        sTotalMemo += "</tr>"
        sTotalMemo += "</table>"
        sTotalMemo += "</b><br><br>"
        sTotalMemo += "<font size='2' face='돋움체'><b>※ 조회기간 : " & DTdate1.Text & " ~ " & DTdate2.Text & "</b><br><br></font>"
        sTotalMemo += " <style type='text/css'>.table { COLOR: #000000; FONT-FAMILY: '돋움체'; FONT-SIZE: 9pt }</style>"
        sTotalMemo += " <TABLE class='table' cellSpacing=1 cellPadding=4 align=left bgColor=#333333 border=0><TBODY>"
        sTotalMemo += "<TR align=middle>"
        sTotalMemo += "<TD width=30 bgColor=#f0f0ff>순 번</TD>"
        sTotalMemo += "<TD width=70 bgColor=#f0f0ff>일 자</TD>"
        sTotalMemo += "<TD width=30 bgColor=#f0f0ff>구 분</TD>"
        sTotalMemo += "<TD width=135 bgColor=#f0f0ff>거래처</TD>"
        sTotalMemo += "<TD width=180 bgColor=#f0f0ff>상 품</TD>"
        sTotalMemo += "<TD width=70 bgColor=#f0f0ff>규 격</TD>"
        sTotalMemo += "<TD width=40 bgColor=#f0f0ff>박 스</TD>"
        sTotalMemo += "<TD width=40 bgColor=#f0f0ff>낱 개</TD>"
        sTotalMemo += "<TD width=40 bgColor=#f0f0ff>총수량</TD>"
        sTotalMemo += "<TD width=70 bgColor=#f0f0ff>단 가</TD>"
        sTotalMemo += "<TD width=70 bgColor=#f0f0ff>합 계</TD></TR>"
        sSQL = ""
        sSQL += "SELECT odate, dc, cname, pname, pnorm, boxqnt, piceqnt, qnt, price, total FROM order_m "
        sSQL += " WHERE code > 0 "
        sSQL += " AND odate >= '" & DataFormatChange(DTdate1.Value.ToShortDateString) & "' "
        sSQL += " AND odate <= '" & DataFormatChange(DTdate2.Value.ToShortDateString) & "'"
        ' As in the other exports, a reader left Nothing skips the loop and leaves a zero totals
        ' row.
        GetSQLResult(PrintDB, sSQL, PrintDR)
        If PrintDR Is Nothing = False Then
            While PrintDR.Read = True
                price = Val(PrintDR.Item("price").ToString)
                total = Val(PrintDR.Item("total").ToString)
                sTotalMemo = sTotalMemo & "<TD width=30 bgColor=#fffff0 align='center'>" & i.ToString & "</TD>"
                sTotalMemo = sTotalMemo & "<TD width=70 bgColor=#fffff0 align='center'>" & PrintDR.Item("odate").ToString & "</TD>"
                ' dc is read as a flag here: 0 prints 발주 and any other number prints 수주. Empty or
                ' non-numeric text reads as 0 and so prints 발주.
                If Val(PrintDR.Item("dc").ToString) = 0 Then
                    sTotalMemo = sTotalMemo & "<TD width=30 bgColor=#fffff0 align='left'>" & "발주" & "</TD>"
                Else
                    sTotalMemo = sTotalMemo & "<TD width=30 bgColor=#fffff0 align='left'>" & "수주" & "</TD>"
                End If
                sTotalMemo = sTotalMemo & "<TD width=135 bgColor=#fffff0 align='left'>" & PrintDR.Item("cname").ToString & "</TD>"
                sTotalMemo = sTotalMemo & "<TD width=180 bgColor=#fffff0 align='left'>" & PrintDR.Item("pname").ToString & "</TD>"
                sTotalMemo = sTotalMemo & "<TD width=70 bgColor=#fffff0 align='left'>" & PrintDR.Item("pnorm").ToString & "</TD>"
                sTotalMemo = sTotalMemo & "<TD width=40 bgColor=#fffff0 align='center'>" & PrintDR.Item("boxqnt").ToString & "</TD>"
                sTotalMemo = sTotalMemo & "<TD width=40 bgColor=#fffff0 align='center'>" & PrintDR.Item("piceqnt").ToString & "</TD>"
                sTotalMemo = sTotalMemo & "<TD width=40 bgColor=#fffff0 align='center'>" & PrintDR.Item("qnt").ToString & "</TD>"
                sTotalMemo = sTotalMemo & "<TD width=70 bgColor=#fffff0 align='right'>" & Format(price, "#,##0.###") & "</TD>"
                sTotalMemo = sTotalMemo & "<TD width=70 bgColor=#fffff0 align='right'>" & Format(total, "#,##0.###") & "</TD>"
                sTotalMemo += "</TR>"
                viewboxqnt += Val(PrintDR.Item("boxqnt").ToString)
                viewpiceqnt += Val(PrintDR.Item("piceqnt").ToString)
                viewqnt += Val(PrintDR.Item("qnt").ToString)
                ' viewprice adds the unit prices of all rows, so its total cell is the sum of the
                ' unit-price column: rows priced 1,000 and 2,500 show 3,500.
                viewprice += Val(PrintDR.Item("price").ToString)
                viewtotal += Val(PrintDR.Item("total").ToString)
                i += 1
            End While
            PrintDR.Close()
            PrintDB.Close()
        End If
        sTotalMemo += "<TD width=30 bgColor=#ffebb1 align='center'>합계</TD>"
        sTotalMemo += "<TD width=70 bgColor=#ffebb1 align='center'></TD>"
        sTotalMemo += "<TD width=30 bgColor=#ffebb1 align='left'></TD>"
        sTotalMemo += "<TD width=135 bgColor=#ffebb1 align='left'></TD>"
        sTotalMemo += "<TD width=180 bgColor=#ffebb1 align='left'></TD>"
        sTotalMemo += "<TD width=70 bgColor=#ffebb1 align='left'></TD>"
        ' The quantity sums are concatenated without Format, so they use the default Double text:
        ' 1500 prints as 1500 with no separator and 2.5 as 2.5.
        sTotalMemo += "<TD width=40 bgColor=#ffebb1 align='center'>" & viewboxqnt & "</TD>"
        sTotalMemo += "<TD width=40 bgColor=#ffebb1 align='center'>" & viewpiceqnt & "</TD>"
        sTotalMemo += "<TD width=40 bgColor=#ffebb1 align='center'>" & viewqnt & "</TD>"
        sTotalMemo += "<TD width=70 bgColor=#ffebb1 align='right'>" & Format(viewprice, "#,##0.###") & "</TD>"
        sTotalMemo += "<TD width=70 bgColor=#ffebb1 align='right'>" & Format(viewtotal, "#,##0.###") & "</TD>"
        sTotalMemo += "</TR>"
        sTotalMemo += "</TBODY>"
        sTotalMemo += "</TABLE>"
        sTotalMemo += "</FONT><BR><BR><BR>"
        sTotalMemo += "</body></html>"
        WebFile.Write(sTotalMemo.ToString)
        WebFile.Close()

        MessageBox.Show(sFilePath & "내보내기가 완료되었습니다.", "내보내기완료")
        '출력끝
    End Sub

    ''' <summary>
    ''' Exports receipts (index 2, table receive) or payments (index 3, table payment), so both
    ''' tables must expose every column named in the SELECT.
    ''' </summary>
    Private Sub Print_ReceveDetail()
        Dim sFilePath As String = TxtCourse.Text
        Dim sSQL, sGubun As String
        Dim sTotalMemo As String = ""
        Dim PrintDB As SqlCeConnection = Nothing
        Dim PrintDR As SqlCeDataReader = Nothing
        Dim WebFile As StreamWriter
        Dim MyEncode As System.Text.Encoding = System.Text.Encoding.GetEncoding(949)
        WebFile = New StreamWriter(sFilePath, False, MyEncode)
        Dim i As Long = 1
        ' This starting value is never printed, because every row sets sGubun before it is used.
        sGubun = "현금"
        Dim price, dcstr, viewprice As Double
        price = 0
        dcstr = 0
        Dim viewdcstr As Double
        viewdcstr = 0

        viewprice = 0
        '출력시작
        sFilePath = TxtCourse.Text
        sTotalMemo = ""
        sTotalMemo += "<html>"
        sTotalMemo += "<head><title>" & Cmbgubun.Text & "</title></head>"
        sTotalMemo += "<body bgcolor=#ffffff>"
        sTotalMemo += "<br><br><b>"
        ' 635 is the sum of the column widths below (30+70+135+5×80), so the centred title spans
        ' the grid.
        sTotalMemo += "<table width=635>"
        sTotalMemo += "<td width='635'>"
        sTotalMemo += "<p align='center'>"
        sTotalMemo += "<b>"
        sTotalMemo += Cmbgubun.Text
        sTotalMemo += "</b>"
        sTotalMemo += "</p>"
        sTotalMemo += "</td>"
        sTotalMemo += "</tr>"
        sTotalMemo += "</table>"
        sTotalMemo += "</b><br><br>"
        sTotalMemo += "<font size='2' face='돋움체'><b>※ 조회기간 : " & DTdate1.Text & " ~ " & DTdate2.Text & "</b><br><br></font>"
        sTotalMemo += " <style type='text/css'>.table { COLOR: #000000; FONT-FAMILY: '돋움체'; FONT-SIZE: 9pt }</style>"
        sTotalMemo += " <TABLE class='table' cellSpacing=1 cellPadding=4 align=left bgColor=#333333 border=0><TBODY>"
        sTotalMemo += "<TR align=middle>"
        sTotalMemo += "<TD width=30 bgColor=#f0f0ff>순번</TD>"
        sTotalMemo += "<TD width=70 bgColor=#f0f0ff>일 자</TD>"
        sTotalMemo += "<TD width=135 bgColor=#f0f0ff>거래처</TD>"
        sTotalMemo += "<TD width=80 bgColor=#f0f0ff>입금액</TD>"
        sTotalMemo += "<TD width=80 bgColor=#f0f0ff>할인액</TD>"
        sTotalMemo += "<TD width=80 bgColor=#f0f0ff>결제방법</TD>"
        sTotalMemo += "<TD width=80 bgColor=#f0f0ff>카드종류</TD>"
        sTotalMemo += "<TD width=80 bgColor=#f0f0ff>수수료</TD>"
        sTotalMemo += "</TR>"
        sSQL = ""
        sSQL += "SELECT dealdate, cname, price, dc, type, subcode, submemo, fee "
        ' Precondition: only indexes 2 and 3 reach this routine, which BtnStateSend_Click ensures;
        ' any other index would leave the statement without a FROM clause.
        Select Case Cmbgubun.SelectedIndex
            Case 2
                sSQL += " FROM receive "
            Case 3
                sSQL += " FROM payment "
        End Select
        sSQL += " WHERE code > 0 "
        sSQL += " AND dealdate >= '" & DataFormatChange(DTdate1.Value.ToShortDateString) & "' "
        sSQL += " AND dealdate <= '" & DataFormatChange(DTdate2.Value.ToShortDateString) & "'"
        GetSQLResult(PrintDB, sSQL, PrintDR)
        If PrintDR Is Nothing = False Then
            While PrintDR.Read = True
                ' Payment method from type: 1 prints 현금 (cash), 5 prints 카드 (card), any other
                ' value, including empty text read as 0, prints an empty cell.
                If Val(PrintDR.Item("type").ToString) = 1 Then
                    sGubun = "현금"
                ElseIf Val(PrintDR.Item("type").ToString) = 5 Then
                    sGubun = "카드"
                Else
                    sGubun = ""
                End If
                price = Val(PrintDR.Item("price").ToString)
                dcstr = Val(PrintDR.Item("dc").ToString)
                sTotalMemo += "<TD width=30 bgColor=#fffff0 align='center'>" & i.ToString & "</TD>"
                sTotalMemo += "<TD width=70 bgColor=#fffff0 align='center'>" & PrintDR.Item("dealdate").ToString & "</TD>"
                sTotalMemo += "<TD width=135 bgColor=#fffff0 align='left'>" & PrintDR.Item("cname").ToString & "</TD>"
                ' Amount and discount get thousand separators, e.g. 50000 prints as 50,000.
                sTotalMemo += "<TD width=80 bgColor=#fffff0 align='right'>" & Format(price, "#,##0.###") & "</TD>"
                sTotalMemo += "<TD width=80 bgColor=#fffff0 align='right'>" & Format(dcstr, "#,##0.###") & "</TD>"
                sTotalMemo += "<TD width=80 bgColor=#fffff0 align='center'>" & sGubun & "</TD>"
                ' submemo fills the card-type column and fee is printed as its raw text without
                ' number formatting.
                sTotalMemo += "<TD width=80 bgColor=#fffff0 align='center'>" & PrintDR.Item("submemo").ToString & "</TD>"
                sTotalMemo += "<TD width=80 bgColor=#fffff0 align='center'>" & PrintDR.Item("fee").ToString & "</TD>"
                sTotalMemo += "</TR>"
                ' Ordinals 2 and 3 are price and dc in the SELECT order (dealdate, cname, price,
                ' dc, ...), so these sums match the per-row amount and discount cells; reordering
                ' the SELECT changes what is summed.
                viewprice += Val(PrintDR.Item(2).ToString)
                viewdcstr += Val(PrintDR.Item(3).ToString)
                i += 1
            End While
            PrintDR.Close()
            PrintDB.Close()
        End If
        sTotalMemo += "<TD width=30 bgColor=#ffebb1 align='center'>합계</TD>"
        sTotalMemo += "<TD width=70 bgColor=#ffebb1 align='center'></TD>"
        sTotalMemo += "<TD width=135 bgColor=#ffebb1 align='left'></TD>"
        sTotalMemo += "<TD width=80 bgColor=#ffebb1 align='right'>" & Format(viewprice, "#,##0.###") & "</TD>"
        sTotalMemo += "<TD width=80 bgColor=#ffebb1 align='right'>" & Format(viewdcstr, "#,##0.###") & "</TD>"
        sTotalMemo += "<TD width=80 bgColor=#ffebb1 align='left'></TD>"
        sTotalMemo += "<TD width=80 bgColor=#ffebb1 align='left'></TD>"
        sTotalMemo += "<TD width=80 bgColor=#ffebb1 align='left'></TD>"
        sTotalMemo += "</TR>"
        sTotalMemo += "</TBODY>"
        sTotalMemo += "</TABLE>"
        sTotalMemo += "</FONT><BR><BR><BR>"
        sTotalMemo += "</body></html>"
        WebFile.Write(sTotalMemo.ToString)
        WebFile.Close()

        MessageBox.Show(sFilePath & "내보내기가 완료되었습니다.", "내보내기완료")
        '출력끝
    End Sub

    ''' <summary>
    ''' Exports sales (index 0, table sale) or purchases (index 1, table buy). Columns are read by
    ''' position, so the SELECT list order is part of how each cell is filled.
    ''' </summary>
    Private Sub Print_SellBuyDetail()
        Dim sFilePath As String = TxtCourse.Text
        Dim sSQL, sGubun As String
        Dim sTotalMemo As String = ""
        Dim PrintDB As SqlCeConnection = Nothing
        Dim PrintDR As SqlCeDataReader = Nothing
        Dim WebFile As StreamWriter
        Dim MyEncode As System.Text.Encoding = System.Text.Encoding.GetEncoding(949)
        WebFile = New StreamWriter(sFilePath, False, MyEncode)
        Dim i As Long = 1
        sGubun = "현금"
        Dim dcstr, total, price As Double
        price = 0
        dcstr = 0
        total = 0
        ' Long totals: each += of a Val result is rounded back to a whole number with
        ' round-half-to-even, so two rows of 2.5 give 2.5→2, then 4.5→4, and print 4.
        Dim totalboxqnt, totalpiceqnt, totalqnt As Long
        totalboxqnt = 0
        totalpiceqnt = 0
        totalqnt = 0
        Dim viewprice, viewdcstr, viewtotal As Double
        viewdcstr = 0

        viewtotal = 0
        viewprice = 0
        '출력시작
        sFilePath = TxtCourse.Text
        sTotalMemo = ""
        sTotalMemo += "<html>"
        sTotalMemo += "<head><title>" & Cmbgubun.Text & "</title></head>"
        sTotalMemo += "<body bgcolor=#ffffff>"
        sTotalMemo += "<br><br><b>"
        sTotalMemo += "<table width=815>"
        sTotalMemo += "<td width='815'>"
        sTotalMemo += "<p align='center'>"
        sTotalMemo += "<b>"
        sTotalMemo += Cmbgubun.Text
        sTotalMemo += "</b>"
        sTotalMemo += "</p>"
        sTotalMemo += "</td>"
        sTotalMemo += "</tr>"
        sTotalMemo += "</table>"
        sTotalMemo += "</b><br><br>"
        sTotalMemo += "<font size='2' face='돋움체'><b>※ 조회기간 : " & DTdate1.Text & " ~ " & DTdate2.Text & "</b><br><br></font>"
        sTotalMemo += " <style type='text/css'>.table { COLOR: #000000; FONT-FAMILY: '돋움체'; FONT-SIZE: 9pt }</style>"
        sTotalMemo += " <TABLE class='table' cellSpacing=1 cellPadding=4 align=left bgColor=#333333 border=0><TBODY>"
        sTotalMemo += "<TR align=middle>"
        sTotalMemo += "<TD width=30 bgColor=#f0f0ff>순번</TD>"
        sTotalMemo += "<TD width=70 bgColor=#f0f0ff>일 자</TD>"
        sTotalMemo += "<TD width=60 bgColor=#f0f0ff>거래처코드</TD>"
        sTotalMemo += "<TD width=135 bgColor=#f0f0ff>거래처명</TD>"
        sTotalMemo += "<TD width=180 bgColor=#f0f0ff>상 품</TD>"
        sTotalMemo += "<TD width=70 bgColor=#f0f0ff>규 격</TD>"
        sTotalMemo += "<TD width=40 bgColor=#f0f0ff>박 스</TD>"
        sTotalMemo += "<TD width=40 bgColor=#f0f0ff>낱 개</TD>"
        sTotalMemo += "<TD width=40 bgColor=#f0f0ff>총수량</TD>"
        sTotalMemo += "<TD width=70 bgColor=#f0f0ff>단 가</TD>"
        sTotalMemo += "<TD width=70 bgColor=#f0f0ff>할인액</TD>"
        sTotalMemo += "<TD width=70 bgColor=#f0f0ff>금 액</TD></TR>"
        sSQL = ""
        sSQL += "SELECT dealdate, ccode, cname, pname, pnorm, boxqnt, piceqnt, qnt, price, dc, total "
        ' Precondition: only indexes 0 and 1 reach this routine, which BtnStateSend_Click ensures;
        ' any other index would leave the statement without a FROM clause.
        Select Case Cmbgubun.SelectedIndex
            Case 0
                sSQL += " FROM sale "
            Case 1
                sSQL += " FROM buy "
        End Select
        sSQL += " WHERE code > 0 "
        sSQL += " AND dealdate >= '" & DataFormatChange(DTdate1.Value.ToShortDateString) & "' "
        sSQL += " AND dealdate <= '" & DataFormatChange(DTdate2.Value.ToShortDateString) & "'"
        ' A reader left Nothing skips the loop and leaves a totals row of zeros.
        GetSQLResult(PrintDB, sSQL, PrintDR)
        If PrintDR Is Nothing = False Then
            While PrintDR.Read = True
                ' Ordinal map: 0 dealdate, 1 ccode, 2 cname, 3 pname, 4 pnorm, 5 boxqnt, 6
                ' piceqnt, 7 qnt, 8 price, 9 dc, 10 total.
                price = Val(PrintDR.Item(8).ToString)
                dcstr = Val(PrintDR.Item(9).ToString)
                total = Val(PrintDR.Item(10).ToString)
                sTotalMemo += "<TD width=30 bgColor=#fffff0 align='center'>" & i.ToString & "</TD>"
                sTotalMemo += "<TD width=70 bgColor=#fffff0 align='center'>" & PrintDR.Item(0).ToString & "</TD>"
                sTotalMemo += "<TD width=60 bgColor=#fffff0 align='center'>" & PrintDR.Item(1).ToString & "</TD>"
                sTotalMemo += "<TD width=135 bgColor=#fffff0 align='left'>" & PrintDR.Item(2).ToString & "</TD>"
                sTotalMemo += "<TD width=180 bgColor=#fffff0 align='left'>" & PrintDR.Item(3).ToString & "</TD>"
                sTotalMemo += "<TD width=70 bgColor=#fffff0 align=left>" & PrintDR.Item(4).ToString & "</TD>"
                sTotalMemo += "<TD width=40 bgColor=#fffff0 align='center'>" & PrintDR.Item(5).ToString & "</TD>"
                sTotalMemo += "<TD width=40 bgColor=#fffff0 align='center'>" & PrintDR.Item(6).ToString & "</TD>"
                sTotalMemo += "<TD width=40 bgColor=#fffff0 align='center'>" & PrintDR.Item(7).ToString & "</TD>"
                sTotalMemo += "<TD width=70 bgColor=#fffff0 align='right'>" & Format(price, "#,##0.###") & "</TD>"
                sTotalMemo += "<TD width=70 bgColor=#fffff0 align='right'>" & Format(dcstr, "#,##0.###") & "</TD>"
                sTotalMemo += "<TD width=70 bgColor=#fffff0 align='right'>" & Format(total, "#,##0.###") & "</TD>"
                sTotalMemo += "</TR>"
                totalboxqnt += Val(PrintDR.Item(5).ToString)
                totalpiceqnt += Val(PrintDR.Item(6).ToString)
                totalqnt += Val(PrintDR.Item(7).ToString)
                ' As in the order export, the price total adds the unit prices row by row, while
                ' dc and total add the per-row discount and amount.
                viewprice += Val(PrintDR.Item(8).ToString)
                viewdcstr += Val(PrintDR.Item(9).ToString)
                viewtotal += Val(PrintDR.Item(10).ToString)
                i += 1
            End While
            PrintDR.Close()
            PrintDB.Close()
        End If
        sTotalMemo += "<TD width=30 bgColor=#ffebb1 align='center'>합계</TD>"
        sTotalMemo += "<TD width=70 bgColor=#ffebb1 align='center'></TD>"
        sTotalMemo += "<TD width=60 bgColor=#ffebb1 align='center'></TD>"
        sTotalMemo += "<TD width=135 bgColor=#ffebb1 align='left'></TD>"
        sTotalMemo += "<TD width=180 bgColor=#ffebb1 align='left'></TD>"
        sTotalMemo += "<TD width=70 bgColor=#ffebb1 align=left></TD>"
        ' The Long sums are concatenated without Format, so they print without separators (12345
        ' stays 12345), unlike the money columns.
        sTotalMemo += "<TD width=40 bgColor=#ffebb1 align='center'>" & totalboxqnt & "</TD>"
        sTotalMemo += "<TD width=40 bgColor=#ffebb1 align='center'>" & totalpiceqnt & "</TD>"
        sTotalMemo += "<TD width=40 bgColor=#ffebb1 align='center'>" & totalqnt & "</TD>"
        sTotalMemo += "<TD width=70 bgColor=#ffebb1 align='right'>" & Format(viewprice, "#,##0.###") & "</TD>"
        sTotalMemo += "<TD width=70 bgColor=#ffebb1 align='right'>" & Format(viewdcstr, "#,##0.###") & "</TD>"
        sTotalMemo += "<TD width=70 bgColor=#ffebb1 align='right'>" & Format(viewtotal, "#,##0.###") & "</TD>"
        sTotalMemo += "</TR>"
        sTotalMemo += "</TBODY>"
        sTotalMemo += "</TABLE>"
        sTotalMemo += "</FONT><BR><BR><BR>"
        sTotalMemo += "</body></html>"
        WebFile.Write(sTotalMemo.ToString)
        WebFile.Close()

        MessageBox.Show(sFilePath & "내보내기가 완료되었습니다.", "내보내기완료")
        '출력끝
    End Sub

    ''' <summary>
    ''' Forwards to BtnStateSend_Click with the same arguments, so both routes run the same export.
    ''' </summary>
    Private Sub BtnStateSend2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BtnStateSend_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Forwards to BtnClose_Click, which closes the form.
    ''' </summary>
    Private Sub BtnClose2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BtnClose_Click(sender, e)
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Toggles InputPanel1.Enabled, which shows or hides the device's soft input panel.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        If InputPanel1.Enabled = True Then
            InputPanel1.Enabled = False
        Else
            InputPanel1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Closes this form first, then creates and shows FrmBasic; the wait cursor is left on while
    ''' the next form is created and shown.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Me.Close()
        Cursor.Current = Cursors.WaitCursor
        Dim frmB As FrmBasic = New FrmBasic
        frmB.Show()
    End Sub

    ''' <summary>
    ''' Same close-then-open pattern, opening FrmMain.
    ''' </summary>
    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        Me.Close()
        Cursor.Current = Cursors.WaitCursor
        Dim frmB As FrmMain = New FrmMain
        frmB.Show()
    End Sub

    ''' <summary>
    ''' Same close-then-open pattern, opening FrmTradeInfo.
    ''' </summary>
    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        Me.Close()
        Cursor.Current = Cursors.WaitCursor
        Dim frmB As FrmTradeInfo = New FrmTradeInfo
        frmB.Show()
    End Sub

    ''' <summary>
    ''' Same close-then-open pattern, opening FrmSilsa.
    ''' </summary>
    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        Me.Close()
        Cursor.Current = Cursors.WaitCursor
        Dim frmB As FrmSilsa = New FrmSilsa
        frmB.Show()
    End Sub

    ''' <summary>
    ''' Same close-then-open pattern, opening FrmMove.
    ''' </summary>
    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        Me.Close()
        Cursor.Current = Cursors.WaitCursor
        Dim frmB As FrmMove = New FrmMove
        frmB.Show()
    End Sub

    ''' <summary>
    ''' Refreshes the proposed output path on each report change: same folder, the report's own
    ''' prefix and a fresh timestamp. A path the user typed into TxtCourse is replaced.
    ''' </summary>
    Private Sub Cmbgubun_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmbgubun.SelectedIndexChanged
        '초기화
        Select Case Cmbgubun.SelectedIndex
            Case 0
                TxtCourse.Text = APP_Path & "\Detail\" & "기간별매출현황_" & DateTime.Now.ToString("yyyyMMddHHmmss") & ".html"
            Case 1
                TxtCourse.Text = APP_Path & "\Detail\" & "기간별매입현황_" & DateTime.Now.ToString("yyyyMMddHHmmss") & ".html"
            Case 2
                TxtCourse.Text = APP_Path & "\Detail\" & "기간별입금현황_" & DateTime.Now.ToString("yyyyMMddHHmmss") & ".html"
            Case 3
                TxtCourse.Text = APP_Path & "\Detail\" & "기간별출금현황_" & DateTime.Now.ToString("yyyyMMddHHmmss") & ".html"
            Case 4
                TxtCourse.Text = APP_Path & "\Detail\" & "기간별주문현황_" & DateTime.Now.ToString("yyyyMMddHHmmss") & ".html"
            Case 5
                TxtCourse.Text = APP_Path & "\Detail\" & "기간별창고이동현황_" & DateTime.Now.ToString("yyyyMMddHHmmss") & ".html"
        End Select
    End Sub

    ''' <summary>
    ''' Same close-then-open pattern, opening FrmInfo with whatever selection it sets itself.
    ''' </summary>
    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        Me.Close()
        Cursor.Current = Cursors.WaitCursor
        Dim frmB As FrmInfo = New FrmInfo
        frmB.Show()
    End Sub

    ''' <summary>
    ''' Opens FrmInfo, then sets cboGu to index 1 after Show, so this choice is applied after the
    ''' form has loaded and overrides the selection it started with.
    ''' </summary>
    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        Me.Close()
        Cursor.Current = Cursors.WaitCursor
        Dim frmB As FrmInfo = New FrmInfo
        frmB.Show()
        frmB.cboGu.SelectedIndex = 1
    End Sub
End Class
