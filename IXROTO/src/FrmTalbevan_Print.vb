' Builds a sales statement for the customer whose code is in g_Ccode, either as text in txtPreview
' or as output to a Talbevan.Eclipse.Devices.Printer. Both paths read the supplier row (part = 9)
' and the customer row from the SQL CE customer table, then go through every row of the DataTable
' bound to DGTrade. For each row they work out a line amount and add it to the normal, return and
' overall sums, then end with the received payment and outstanding balance lines. A caller sets
' g_Ccode and binds DGTrade to a DataTable before calling Talbevan_Print_Prevew or Talbevan_Print.
' Printing closes the printer and hides the form.
Imports Talbevan.Eclipse.Devices
Imports System.Data.SqlServerCe

Public Class FrmTalbevan_Print
    ''' <summary>
    ''' Column indices into DGTrade, used as DGTrade.Item(row, column) in both the preview loop and
    ''' the print loop.
    ''' </summary>
    Const COL_상품명 = 0
    Const COL_규격 = 1
    Const COL_박스 = 2
    Const COL_낱개 = 3
    Const COL_총수량 = 4
    Const COL_단가 = 5
    Const COL_할인액 = 6
    Const COL_합계 = 7
    Const COL_창고 = 8
    Const COL_일자 = 9
    Const COL_상품코드 = 10
    Const COL_거래코드 = 11
    ''' <summary>
    ''' Customer code used by both customer queries and by NowInputPrice, so it must be set before
    ''' either the preview or the print method runs.
    ''' </summary>
    Public g_Ccode As String


    ''' <summary>
    ''' Set from the bound DataTable at the start of each item loop, so it always holds the row
    ''' count of the last statement built.
    ''' </summary>
    Private m_RowCount As Integer
    ''' <summary>
    ''' One printer object per form instance; Talbevan_Print opens it at the start of the output and
    ''' closes it at the end.
    ''' </summary>
    Private cPrinter As New Talbevan.Eclipse.Devices.Printer


    Public Sub FrmTalbevan_Print_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Places and sizes the form from g_iOSX, g_iOSY and the scale g_dMulty, then fills the preview
    ''' text box.
    ''' </summary>
    Public Sub Talbevan_Print_Prevew()

        Me.Location = New System.Drawing.Point(g_iOSX, g_iOSY)
        ' Int truncates the scaled size, so a g_dMulty of 1.5 gives a width of 361 rather than
        ' 361.5.
        Me.Width = Int(241 * g_dMulty)

        Me.Height = Int(298 * g_dMulty)
        Print_Pre_wTalbevan()

    End Sub

    ''' <summary>
    ''' Writes the statement into txtPreview through AddLog, using the same queries and amount rules
    ''' as Talbevan_Print but without padding or barcodes. Any exception closes the reader and
    ''' connection and shows its message.
    ''' </summary>
    Private Sub Print_Pre_wTalbevan()

        Dim cn As SqlCeConnection = Nothing
        Dim rs As SqlCeDataReader = Nothing
        Dim sSQL As String
        Dim i As Integer
        Dim sTmp As String
        sTmp = ""
        Dim h As Double
        Dim s1, s2, s3, s4, s5 As String
        Dim s6 As String
        Dim dOSum As Double
        Dim s8, s9, rs8, rs9 As String
        Dim dInputPrc As Double
        Dim dDiscRate As Double
        Dim ln As String
        Dim hap As Double


        Try

            sSQL = ""
            ' Only the first row returned for part 9 is read, and it fills the supplier block.
            sSQL = sSQL & " SELECT compname, ceoname, addr1, addr2, telno1, compsn FROM customer "
            sSQL = sSQL & " WHERE part= 9"
            GetSQLResult(cn, sSQL, rs)
            If Not rs Is Nothing Then ' 데이타가  있으면 

                rs.Read()

                ' The staff line comes from g_sUsernm, not from the query.
                s9 = g_sUsernm
                s8 = rs.Item(0)
                s6 = rs.Item(1)
                s3 = rs.Item(2)
                s4 = rs.Item(3)
                rs8 = rs.Item(4)
                rs9 = rs.Item(5)

                cn.Close()
                rs.Close()
            Else   'record 없을 경우 
                MessageBox.Show("로드할 데이터가 존재 하지 않습니다.")
                Exit Sub
            End If

            ' The box is cleared first because AddLog only ever appends, so a second call would
            ' otherwise repeat the whole statement.
            txtPreview.Text = ""
            AddLog("              " & PrintTitle_Opt)
            AddLog(" ")
            AddLog("발행  일시: " & Format(Now, "yyyy-MM-dd HH:mm"))
            AddLog("=======================")

            AddLog("                   공  급  자")
            AddLog("=======================")
            AddLog("공  급  자: " & s8)
            AddLog("사업자  NO: " & rs9)
            AddLog("대  표  자: " & s6)
            AddLog("담  당  자: " & s9)
            AddLog("주      소: " & s3 & s4)
            AddLog("전화  번호: " & rs8)
            AddLog("=======================")

            AddLog("                  공급받는자")
            AddLog("=======================")

            sSQL = ""
            sSQL = sSQL & " SELECT compname, ceoname, addr1, addr2,  telno1, curn_baln_buy, curn_baln_sale FROM customer "
            ' Single quotes in the code are doubled, so a code a'b is sent as 'a''b' and stays one
            ' literal.
            sSQL = sSQL & " WHERE code= '" & Replace(g_Ccode, "'", "''") & "'"

            GetSQLResult(cn, sSQL, rs)
            If Not rs Is Nothing Then ' 데이타가  있으면 

                rs.Read()
                s5 = rs.Item(0)
                s2 = rs.Item(1)
                s3 = rs.Item(2)
                s4 = rs.Item(3)
                ln = rs.Item(4)
                ' The previous balance is curn_baln_sale minus curn_baln_buy, so sale 50000 and
                ' buy 20000 give h = 30000.
                h = rs.Item(6) - rs.Item(5)
                cn.Close()
                rs.Close()
            Else   'record 없을 경우 
                MessageBox.Show("로드할 데이터가 존재 하지 않습니다.")
                Exit Sub
            End If
            AddLog("공급받는자: " & s5)
            AddLog("대  표  자: " & s2)
            AddLog("주      소: " & s3 & s4)
            AddLog("전화  번호: " & ln)
            AddLog(" ")
            AddLog("=======================")
            AddLog("                    판      매")
            AddLog("=======================")
            AddLog("   상품명/규격           수량     단가   ")
            AddLog("-----------------------------------------")
            Dim iLsQty As Double
            Dim iQty As Double
            Dim dCurnAmt As Double
            Dim dNorSum As Double
            Dim dBanSum As Double


            Dim sPrtDangaYN As String
            Dim sPrtQutyYN As String
            dCurnAmt = 0
            dOSum = 0
            dNorSum = 0
            dBanSum = 0
            sPrtDangaYN = PrintDangaNot_Opt
            sPrtQutyYN = PrintQutNot_Opt

            ' Every line of the hidden grid's table is read (VisibleRowCount counts only the rows
            ' the grid has room to show, none while it is hidden).
            m_RowCount = CType(DGTrade.DataSource, DataTable).Rows.Count

            For i = 0 To m_RowCount - 1

                ' Only text that trims to exactly "0" is counted as quantity 1, so "0" gives 1
                ' while "0.0" stays 0 and yields a zero amount.
                iLsQty = IIf(Trim(DGTrade.Item(i, COL_총수량).ToString) = "0", "1", DGTrade.Item(i, COL_총수량).ToString)

                iQty = CDbl(Trim(DGTrade.Item(i, COL_단가).ToString))
                dDiscRate = CDbl(Trim(DGTrade.Item(i, COL_할인액).ToString))
                ' The amount is quantity times unit price minus the discount amount, passed
                ' through "#,##0.###" so it keeps at most three decimals. For example, 3 × 1200 −
                ' 100 gives 3500.
                dCurnAmt = Format((iLsQty * iQty - dDiscRate), "#,##0.###")

                ' Positive amounts count as normal sales. Zero or negative amounts go to the
                ' return sum, and dOSum takes every amount either way.
                If dCurnAmt > 0 Then
                    dNorSum += dCurnAmt
                Else
                    dBanSum += dCurnAmt
                End If

                dOSum += dCurnAmt

                s1 = DGTrade.Item(i, COL_상품명).ToString + "/" + DGTrade.Item(i, COL_규격)

                ' The options are compared as the exact text "False" or "True". With both "False",
                ' quantity and amount are shown. With only the price option "False", only the
                ' amount is shown. With the price option set and the quantity option "True", only
                ' the name is shown. Otherwise the quantity is shown.
                If sPrtDangaYN = "False" Then
                    If sPrtQutyYN = "False" Then

                        AddLog(s1)
                        AddLog("                               " & Format(iLsQty, "") & "   " & Format(dCurnAmt, "#,##0.###"))

                    Else
                        AddLog(s1)
                        AddLog(Format(dCurnAmt, "#,##0.###"))

                    End If
                Else
                    If sPrtQutyYN = "True" Then
                        AddLog(s1)
                    Else
                        AddLog(s1)
                        AddLog("                               " & Format(iLsQty, ""))
                    End If

                End If

            Next
            AddLog("-----------------------------------------")
            AddLog("소      계: " & Format(dOSum, "#,##0.###"))
            AddLog("=======================")
            AddLog("정상매출액: " & Format(dNorSum, "#,##0.###"))
            AddLog("반품매출액: " & Format(dBanSum, "#,##0.###"))
            AddLog("-----------------------")
            AddLog("총합  계액: " & Format(dOSum, "#,##0.###"))

            ' NowInputPrice for the same customer code gives the payment that is then subtracted
            ' from the balance.
            dInputPrc = NowInputPrice(g_Ccode)

            AddLog("당일  입금: " & Format(dInputPrc, "#,##0.###"))
            AddLog("전  미수액: " & Format(h, "#,##0.###"))
            ' The new balance is sales plus previous balance minus payment, so 3500 + 30000 −
            ' 10000 gives 23500.
            hap = dOSum + h - dInputPrc
            AddLog("현  미수액: " & Format(hap, "#,##0.###"))
            Dim sAcc_num As String
            sAcc_num = GetOptionValue("AccountNum", "")
            AddLog("계좌  번호: " & sAcc_num)
            ' The memo and its rule line are written only when the memo option is not empty.
            If PrintMemo_Opt <> "" Then
                AddLog("=======================")
                AddLog(PrintMemo_Opt)
            End If
            AddLog("=======================")
            AddLog(" ")

            AddLog("서명 : ")
            AddLog(" ")
            AddLog("=======================")

        Catch ex As Exception
            If Not rs Is Nothing Then rs.Close()
            If Not cn Is Nothing Then cn.Close()
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Moves the caret to the end and replaces the empty selection, which appends one line and a
    ''' newline to txtPreview.
    ''' </summary>
    Private Sub AddLog(ByVal sLog As String)

        txtPreview.SelectionStart = Len(txtPreview.Text)
        txtPreview.SelectedText = sLog + vbNewLine

    End Sub

    ''' <summary>
    ''' Sends the statement to cPrinter with fixed column padding and a barcode line per item. When
    ''' it ends, it closes the printer and hides the form. Both customer queries run before the
    ''' printer is opened, so a missing row exits without printing anything.
    ''' </summary>
    Public Sub Talbevan_Print()

        Dim cn As SqlCeConnection = Nothing
        Dim rs As SqlCeDataReader = Nothing
        Dim sSQL As String
        Dim i As Integer
        Dim sTmp As String
        sTmp = ""
        Dim h As Double
        Dim s1, s2, s3, s4, s5 As String
        Dim s6 As String
        Dim dOSum As Double
        Dim s8, s9, sTmp9, sTmp8 As String
        Dim dInputPrc As Double
        Dim dDiscRate As Double
        Dim ln1 As String
        Dim hap As Double

        Try

            sSQL = ""
            sSQL = sSQL & " SELECT compname, ceoname, addr1, addr2, telno1, compsn FROM customer "
            sSQL = sSQL & " WHERE part= 9"
            GetSQLResult(cn, sSQL, rs)
            If Not rs Is Nothing Then ' 데이타가  있으면 

                rs.Read()

                s9 = g_sUsernm
                s8 = rs.Item(0)
                s6 = rs.Item(1)
                s3 = rs.Item(2)
                s4 = rs.Item(3)
                ' The partner's query below reads its own address into s3 and s4.
                sTmp = s3 & s4
                sTmp8 = rs.Item(4)
                sTmp9 = rs.Item(5)

                cn.Close()
                rs.Close()
            Else   'record 없을 경우 
                MessageBox.Show("로드할 데이터가 존재 하지 않습니다.")
                Exit Sub
            End If

            sSQL = ""
            sSQL = sSQL & " SELECT compname, ceoname, addr1, addr2,  telno1, curn_baln_buy, curn_baln_sale FROM customer "
            sSQL = sSQL & " WHERE code= '" & Replace(g_Ccode, "'", "''") & "'"

            GetSQLResult(cn, sSQL, rs)

            If Not rs Is Nothing Then ' 데이타가  있으면 

                rs.Read()
                s5 = rs.Item(0)
                s2 = rs.Item(1)
                s3 = rs.Item(2)
                s4 = rs.Item(3)
                ln1 = rs.Item(4)
                h = rs.Item(6) - rs.Item(5)
                cn.Close()
                rs.Close()
            Else   'record 없을 경우 
                MessageBox.Show("로드할 데이터가 존재 하지 않습니다.")
                Exit Sub
            End If
            ' The printer is opened before any text is sent. Prt_Close is called after the last
            ' line, or on an error.
            cPrinter.Prt_Open()
            MessageBox.Show("인쇄시작")
            ' The title, section headings, total and signature lines use numeric TextStyle values,
            ' and all other lines use TextStyle.Normal.
            cPrinter.Prt_PrintText(PrintTitle_Opt & vbCrLf, CType(180, TextStyle))
            cPrinter.Prt_PrintText(" " & vbCrLf, TextStyle.Normal)
            cPrinter.Prt_PrintText("발행  일시: " & Format(Now, "yyyy-MM-dd HH:mm") & vbCrLf, TextStyle.Normal)
            cPrinter.Prt_PrintText("==========================================" & vbCrLf, TextStyle.Normal)

            cPrinter.Prt_PrintText("공  급  자" & vbCrLf, CType(53, TextStyle))
            cPrinter.Prt_PrintText("==========================================" & vbCrLf, TextStyle.Normal)

            cPrinter.Prt_PrintText("공  급  자: " & s8 & vbCrLf, TextStyle.Normal)
            cPrinter.Prt_PrintText("사업자  NO: " & sTmp9 & vbCrLf, TextStyle.Normal)
            cPrinter.Prt_PrintText("대  표  자: " & s6 & vbCrLf, TextStyle.Normal)
            cPrinter.Prt_PrintText("담  당  자: " & s9 & vbCrLf, TextStyle.Normal)
            cPrinter.Prt_PrintText("주       소: " & sTmp & vbCrLf, TextStyle.Normal)
            cPrinter.Prt_PrintText("전화 번호: " & sTmp8 & vbCrLf, TextStyle.Normal)
            cPrinter.Prt_PrintText("==========================================" & vbCrLf, TextStyle.Normal)

            cPrinter.Prt_PrintText("공급받는자" & vbCrLf, CType(53, TextStyle))
            cPrinter.Prt_PrintText("==========================================" & vbCrLf, TextStyle.Normal)
            cPrinter.Prt_PrintText("공급받는자: " & s5 & vbCrLf, TextStyle.Normal)
            cPrinter.Prt_PrintText("대  표  자: " & s2 & vbCrLf, TextStyle.Normal)
            cPrinter.Prt_PrintText("주      소: " & s3 & s4 & vbCrLf, TextStyle.Normal)
            cPrinter.Prt_PrintText("전화  번호: " & ln1 & vbCrLf, TextStyle.Normal)
            cPrinter.Prt_PrintText(" " & vbCrLf, TextStyle.Normal)

            cPrinter.Prt_PrintText("==========================================" + vbCrLf, TextStyle.Normal)
            cPrinter.Prt_PrintText("판      매" + vbCrLf, CType(53, TextStyle))

            cPrinter.Prt_PrintText("==========================================" & vbCrLf, TextStyle.Normal)
            cPrinter.Prt_PrintText("상품명/규격                     단가" & vbCrLf, TextStyle.Normal)
            cPrinter.Prt_PrintText("바코드              수량        금액" + vbCrLf, TextStyle.Normal)
            cPrinter.Prt_PrintText("------------------------------------------" & vbCrLf, TextStyle.Normal)
            Dim sBcode As String
            Dim iLsQty As Double
            Dim iQty As Double
            Dim dCurnAmt As Double
            Dim dNorSum As Double
            Dim dBanSum As Double

            Dim sPrtDangaYN As String
            Dim sPrtQutyYN As String
            dCurnAmt = 0
            dOSum = 0
            dNorSum = 0
            dBanSum = 0
            sPrtDangaYN = PrintDangaNot_Opt
            sPrtQutyYN = PrintQutNot_Opt

            ' The preview and print loops each read the row count again, so printing works without
            ' a preview having been built first.
            m_RowCount = CType(DGTrade.DataSource, DataTable).Rows.Count

            ' The item rules here repeat those in Print_Pre_wTalbevan. A change to quantity,
            ' amount or total rules has to be made in both places.
            For i = 0 To m_RowCount - 1
                ' The barcode is looked up by the product code in column COL_상품코드.
                sBcode = RPadi(PcodeToBcode(DGTrade.Item(i, COL_상품코드).ToString), 14)

                iLsQty = IIf(Trim(DGTrade.Item(i, COL_총수량).ToString) = "0", "1", DGTrade.Item(i, COL_총수량).ToString)

                iQty = CDbl(Trim(DGTrade.Item(i, COL_단가).ToString))
                dDiscRate = CDbl(Trim(DGTrade.Item(i, COL_할인액).ToString))
                dCurnAmt = Format((iLsQty * iQty - dDiscRate), "#,##0.###")

                If dCurnAmt > 0 Then
                    dNorSum += dCurnAmt
                Else
                    dBanSum += dCurnAmt
                End If

                dOSum += dCurnAmt

                ' The name and spec text is given a width of 17 with RPadi, and the unit price is
                ' placed after it on the same line.
                s1 = RPadi(DGTrade.Item(i, COL_상품명).ToString + "/" + DGTrade.Item(i, COL_규격), 17)

                ' The branches follow the same option tests as the preview. Unlike the preview,
                ' the printed layouts with price also show the unit price (iQty) on the name line.
                If sPrtDangaYN = "False" Then
                    If sPrtQutyYN = "False" Then

                        ' PadLeft never shortens text, so Substring(0, 10) cuts prices longer than
                        ' ten characters. For example, "12,345,678.5" is printed as "12,345,678".
                        cPrinter.Prt_PrintText(s1 & "          " & Format(iQty, "#,##0.###").PadLeft(10).Substring(0, 10) & vbCrLf, TextStyle.Normal)
                        ' The second line puts the barcode first, then the quantity padded to 5
                        ' and the amount padded to 15.
                        cPrinter.Prt_PrintText(sBcode & "   " & Format(iLsQty, "").PadLeft(5) & " " & Format(dCurnAmt, "#,##0.###").PadLeft(15) & vbCrLf, TextStyle.Normal)
                    Else
                        cPrinter.Prt_PrintText(s1 & "  " & Format(iQty, "#,##0.###").PadLeft(10).Substring(0, 10) & vbCrLf, TextStyle.Normal)
                        ' When the quantity is hidden, the amount is padded to 13 right after the
                        ' barcode.
                        cPrinter.Prt_PrintText(sBcode & " " & Format(dCurnAmt, "#,##0.###").PadLeft(13) & vbCrLf, TextStyle.Normal)

                    End If
                ElseIf sPrtQutyYN = "True" Then
                    cPrinter.Prt_PrintText(s1 & vbCrLf, TextStyle.Normal)
                    cPrinter.Prt_PrintText(sBcode & vbCrLf, TextStyle.Normal)
                Else
                    cPrinter.Prt_PrintText(s1 & vbCrLf, TextStyle.Normal)
                    ' When only the quantity is shown, it is padded to 4 after the barcode.
                    cPrinter.Prt_PrintText(sBcode & " " & Format(iLsQty, "").PadLeft(4) & vbCrLf, TextStyle.Normal)

                End If

            Next
            cPrinter.Prt_PrintText("------------------------------------------" & vbCrLf, TextStyle.Normal)
            ' The PadLeft widths set where the value ends after the label, so changing a label
            ' length changes that alignment.
            cPrinter.Prt_PrintText("소      계: " & Format(dOSum, "#,##0.###").PadLeft(29) & vbCrLf, TextStyle.Normal)
            cPrinter.Prt_PrintText("==========================================" & vbCrLf, TextStyle.Normal)

            cPrinter.Prt_PrintText("정상매출액: " & Format(dNorSum, "#,##0.###").PadLeft(27) & vbCrLf, TextStyle.Normal)
            cPrinter.Prt_PrintText("반품매출액: " & Format(dBanSum, "#,##0.###").PadLeft(27) & vbCrLf, TextStyle.Normal)
            cPrinter.Prt_PrintText("------------------------------------------" & vbCrLf, TextStyle.Normal)
            ' The total uses its own TextStyle value and a narrower pad of 14, while the lines
            ' around it use widths of 27 and 29.
            cPrinter.Prt_PrintText("합계: " & Format(dOSum, "#,##0.###").PadLeft(14) & vbCrLf, CType(48, TextStyle))

            dInputPrc = NowInputPrice(g_Ccode)

            cPrinter.Prt_PrintText("==========================================" & vbCrLf, TextStyle.Normal)
            cPrinter.Prt_PrintText("금일입금: " & Format(dInputPrc, "#,##0.###").PadLeft(29) & vbCrLf, TextStyle.Normal)
            cPrinter.Prt_PrintText("전미수액: " & Format(h, "#,##0.###").PadLeft(29) & vbCrLf, TextStyle.Normal)
            ' The balance is worked out as in the preview: sales plus previous balance minus
            ' today's payment.
            hap = dOSum + h - dInputPrc
            cPrinter.Prt_PrintText("현미수액: " & Format(hap, "#,##0.###").PadLeft(29) & vbCrLf, TextStyle.Normal)

            Dim sAcc_num As String
            sAcc_num = GetOptionValue("AccountNum", "")
            ' The account number comes from the AccountNum option.
            cPrinter.Prt_PrintText("계좌번호: " & sAcc_num & vbCrLf, TextStyle.Normal)
            If PrintMemo_Opt <> "" Then
                cPrinter.Prt_PrintText("==========================================" & vbCrLf, TextStyle.Normal)
                cPrinter.Prt_PrintText(PrintMemo_Opt & vbCrLf, TextStyle.Normal)
            End If

            cPrinter.Prt_PrintText("==========================================" & vbCrLf, TextStyle.Normal)
            cPrinter.Prt_PrintText(" " & vbCrLf, TextStyle.Normal)

            cPrinter.Prt_PrintText("서명 : " & vbCrLf, CType(49, TextStyle))
            cPrinter.Prt_PrintText(" " & vbCrLf, TextStyle.Normal)
            cPrinter.Prt_PrintText("==========================================" & vbCrLf, TextStyle.Normal)
            ' Seven blank lines are sent after the last rule, before the end message and the
            ' printer close.
            cPrinter.Prt_PrintText(" " & vbCrLf, TextStyle.Normal)
            cPrinter.Prt_PrintText(" " & vbCrLf, TextStyle.Normal)
            cPrinter.Prt_PrintText(" " & vbCrLf, TextStyle.Normal)
            cPrinter.Prt_PrintText(" " & vbCrLf, TextStyle.Normal)
            cPrinter.Prt_PrintText(" " & vbCrLf, TextStyle.Normal)
            cPrinter.Prt_PrintText(" " & vbCrLf, TextStyle.Normal)
            cPrinter.Prt_PrintText(" " & vbCrLf, TextStyle.Normal)

            ' The end message is shown while the printer is still open, and the printer is closed
            ' only after it is dismissed.
            MessageBox.Show("인쇄끝")

            cPrinter.Prt_Close()
            ' Hides the form once printing is done.
            Close_Pre()

        Catch ex As Exception
            ' The query and the printer are closed as after the last line.
            If Not rs Is Nothing Then rs.Close()
            If Not cn Is Nothing Then cn.Close()
            cPrinter.Prt_Close()
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Starts printing directly. Talbevan_Print runs its own queries, so no preview is needed
    ''' first.
    ''' </summary>
    Private Sub btnPrints_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrints.Click
        Talbevan_Print()
    End Sub


    ''' <summary>
    ''' Hides the form without printing.
    ''' </summary>
    Private Sub btnPreClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreClose.Click
        Close_Pre()
    End Sub

    ''' <summary>
    ''' Only hides the form and does not dispose it, so the instance with its grid and printer
    ''' object stays available for later calls.
    ''' </summary>
    Private Sub Close_Pre()
        Me.Visible = False
    End Sub
End Class
