''' <summary>
''' Lists each customer's sales, purchases, receipts, payments and final outstanding balance for a
''' date range. It can also print either that balance list or a day report of the column totals on
''' the receipt printer the settings name. A search builds a DataTable from the customer table and
''' fills each amount column in its own pass, running one query per customer per column. It then
''' appends a 합계 row, binds the table to DGMain and styles the grid. The search also stores the row
''' count and the date range in form fields. Both print buttons read those fields and the grid
''' cells, so a printout reflects the last search, not the current pickers or name filter.
''' </summary>
Public Class FrmMisu
    ''' <summary>
    ''' Column indexes match the order in which Refresh_Sheet adds the DataTable columns and
    ''' CreateStyleDGMain adds the grid column styles. The print routines read DGMain cells by these
    ''' indexes, so all three places must change together.
    ''' </summary>
    Const COL_거래처명 As Integer = 0
    Const COL_총매출액 As Integer = 1
    Const COL_총매입액 As Integer = 2
    Const COL_총입금액 As Integer = 3
    Const COL_총출금액 As Integer = 4
    Const COL_최종미수액 As Integer = 5
    Const COL_거래처코드 As Integer = 6
    ''' <summary>
    ''' Set from DT1.Rows.Count after a search, so it counts the 합계 row too. The print routines use
    ''' m_RowCount - 2 as the last customer row and m_RowCount - 1 as the totals row; it stays 0
    ''' until a search succeeds.
    ''' </summary>
    Dim m_RowCount As Integer
    ''' <summary>
    ''' Built from the pickers' displayed Text only once a search completes, so later picker changes
    ''' do not reach the printouts.
    ''' </summary>
    Dim m_sPeriod As String     '조회기간 (일계표의 기간)

    ''' <summary>
    ''' Fills the customer-type combo and sets both date pickers to today. The combo's item order
    ''' matters because Refresh_Sheet maps SelectedIndex 1, 2 and 3 to part values 1, 0 and 2.
    ''' </summary>
    Private Sub FrmMisu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        PnlMain.Location = New Point(g_iOSX, g_iOSY)
        FormInit(Me)

        CmbSB.Items.Clear()
        CmbSB.Items.Add("전체")
        CmbSB.Items.Add("매출처")
        CmbSB.Items.Add("매입처")
        CmbSB.Items.Add("매입매출처")
        CmbSB.SelectedIndex = 0


        ' Format returns a string, which is converted back to a Date for the picker, so both ends
        ' of the range start at today with no time part.
        DTdate1.Value = Format(Now, "yyyy-MM-dd")
        DTdate2.Value = Format(Now, "yyyy-MM-dd")

        ' The form is shown before Focus is called, because focus can only move to a control that
        ' is already visible.
        Me.Show()
        ' The user starts at the 상호 box; an empty DGMain that held the focus would throw on leaving it.
        txtCName.Focus()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

    End Sub

    Private Sub BtnCls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCls.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Puts PnlSelect up as a notice after a search and starts Timer1, whose Tick handler hides the
    ''' panel again after g_nTimerTime. Position is scaled by g_dMulty like the rest of the layout,
    ''' and any exception here is swallowed so the search result still stands.
    ''' </summary>
    Private Sub MessageSelect()
        Try
            PnlSelect.Location = New Point(Int(50 * g_dMulty), Int(114 * g_dMulty))
            PnlSelect.Visible = True

            Timer1.Interval = g_nTimerTime
            Timer1.Enabled = True
        Catch ex As Exception
        End Try

    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        Call Refresh_Sheet()

    End Sub

    ''' <summary>
    ''' Rebuilds the grid from scratch. It reads the filtered customers and their stored balance,
    ''' appends a totals row, then fills each amount column in a separate pass. Each pass runs one
    ''' aggregate query per customer through GetRecord and accumulates that column's grand total for
    ''' the last row. Finally it binds and styles DGMain and records the row count and period for
    ''' printing.
    ''' </summary>
    Private Sub Refresh_Sheet()
        Dim g_cmdSQL As System.Data.SqlServerCe.SqlCeConnection = Nothing
        Dim g_SQLSTR As String
        Dim g_rsTmp As System.Data.SqlServerCe.SqlCeDataReader = Nothing
        Dim DG As DataGrid
        Dim dGamt As Double
        ' Running grand totals for the four period columns, written into the 합계 row by the
        ' matching pass; they start at 0 so a search with no customers totals 0.
        Dim dGCsamt, dGBsamt, dGBamt, dGCamt As Double
        Dim ls_RecvStr, ls_PayStr, ls_BuyStr As String
        Dim iRow As Integer, iLastRow As Integer
        Dim ls_saleCd As String
        Dim DT1 As New DataTable("DGMain") '조회결과를 Table에 담는다
        Dim DR1 As DataRow

        iRow = 0 '행수
        iLastRow = 0

        dGBsamt = 0 '총매입액
        dGCsamt = 0 '총매출액

        dGBamt = 0  '총입금액
        dGCamt = 0  '총출금액

        dGamt = 0

        Try
            DG = DGMain '그리드 조절
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor


            ' The query text is built by concatenation; only user text and customer codes go
            ' through Replace, which doubles single quotes so they stay inside the SQL string
            ' literal.
            g_SQLSTR = ""
            g_SQLSTR = g_SQLSTR & "SELECT code, compname, curn_baln_sale FROM customer "
            g_SQLSTR = g_SQLSTR & " WHERE hidden = 0 "

            ' Index 0 adds no condition, so every visible customer is listed; the other three
            ' indexes each restrict to one part value.
            Select Case CmbSB.SelectedIndex
                Case 0 '전체
                Case 1
                    g_SQLSTR = g_SQLSTR & " AND part = 1 "
                Case 2
                    g_SQLSTR = g_SQLSTR & " AND part = 0 "
                Case 3
                    g_SQLSTR = g_SQLSTR & " AND part = 2 "
            End Select


            If Trim(txtCName.Text) <> "" Then
                ' The pattern has % on both sides, so any customer whose name contains the typed
                ' text matches, not only names that start with it.
                g_SQLSTR = g_SQLSTR & " AND compname like '%" & Replace(txtCName.Text, "'", "''") & "%' "
            End If

            ' The code after this relies on GetSQLResult assigning both the connection and the
            ' reader, since both are read and closed below.
            GetSQLResult(g_cmdSQL, g_SQLSTR, g_rsTmp)

            If Not g_rsTmp Is Nothing Then
                ' Every column is typed String, so amounts are stored as text, and later
                ' arithmetic reads them back with Val.
                DT1.Columns.Add(New DataColumn("거래처명", GetType(String)))
                DT1.Columns.Add(New DataColumn("총매출액", GetType(String)))
                DT1.Columns.Add(New DataColumn("총매입액", GetType(String)))
                DT1.Columns.Add(New DataColumn("총입금액", GetType(String)))
                DT1.Columns.Add(New DataColumn("총출금액", GetType(String)))
                DT1.Columns.Add(New DataColumn("최종미수액", GetType(String)))
                DT1.Columns.Add(New DataColumn("거래처코드", GetType(String)))

                While g_rsTmp.Read()

                    DR1 = DT1.NewRow()
                    iRow += 1

                    ' Only name, stored balance and code are filled here; the four period columns
                    ' stay empty until the passes below.
                    DR1.Item(0) = g_rsTmp("compname").ToString
                    DR1.Item(5) = g_rsTmp("curn_baln_sale").ToString
                    DR1.Item(6) = g_rsTmp("code").ToString

                    ' dGamt first sums the stored balances, but this value is only provisional;
                    ' the final pass resets it and overwrites the 합계 cell.
                    dGamt += Val(g_rsTmp("curn_baln_sale"))


                    DT1.Rows.Add(DR1)

                    ' The check runs after the row is added, so at most g_nMaxLine + 1 customers
                    ' are listed; with g_nMaxLine = 100 the loop stops after the 101st row.
                    If iRow > g_nMaxLine Then Exit While

                End While

                ' The totals row always sits directly after the last customer row, at index iRow,
                ' which the passes below use to tell it apart.
                DR1 = DT1.NewRow() '마지막줄 합산을 위한 행

                DR1.Item(0) = "합계"
                DR1.Item(5) = Format(dGamt, "#,##0.###")
                DR1.Item(6) = ""
                DT1.Rows.Add(DR1)

            End If

            ' iLastRow is both the number of customer rows and the index of the 합계 row; with 3
            ' customers, rows 0–2 are customers and row 3 is the totals.
            iLastRow = iRow
            g_rsTmp.Close()
            g_cmdSQL.Close()


            ' The upper bound is evaluated once, when iRow still equals iLastRow, so this pass
            ' covers every customer row plus the totals row. When it ends, iRow is left at
            ' iLastRow + 1, which is why every later pass needs an Exit For guard.
            For iRow = 0 To iRow

                DR1 = DT1.Rows(iRow)

                If iRow <> iLastRow Then

                    ls_saleCd = Replace(DR1(COL_거래처코드), "'", "''")

                    ' Sales are summed per customer code within the picked range, both ends
                    ' inclusive. Val turns a blank or non-numeric result into 0, and ToString
                    ' keeps the value as plain digits with no separators.
                    DR1(COL_총매출액) = Val(GetRecord("sale", "SUM(total)", " ccode = '" & ls_saleCd & "' AND dealdate >= '" & DataFormatChange(DTdate1.Value.ToShortDateString) & "' AND dealdate <= '" & DataFormatChange(DTdate2.Value.ToShortDateString) & "' ")).ToString
                    dGCsamt += Val(DR1(COL_총매출액))

                Else


                    ' Only the totals row gets thousands separators. Customer cells must stay
                    ' plain digits, because Val stops at the first comma: Val("1,234") gives 1,
                    ' which would corrupt both the totals and the printed amounts.
                    DR1(COL_총매출액) = Format(dGCsamt, "#,##0.###")
                End If

            Next iRow

            ' With 3 customers, this loop's bound is 4 (left over from the previous pass), so the
            ' guard exits at iRow = 4 instead of reading a row that does not exist.
            For iRow = 0 To iRow

                If iRow > iLastRow Then Exit For

                DR1 = DT1.Rows(iRow)

                If iRow <> iLastRow Then
                    ls_BuyStr = Replace(DR1(COL_거래처코드), "'", "''")

                    ' Same pattern as the sales pass, but it sums the buy table, giving the total
                    ' purchased from this customer in the range.
                    DR1(COL_총매입액) = Val(GetRecord("buy", "SUM(total)", " ccode = '" & ls_BuyStr & "' AND dealdate >= '" & DataFormatChange(DTdate1.Value.ToShortDateString) & "' AND dealdate <= '" & DataFormatChange(DTdate2.Value.ToShortDateString) & "' ")).ToString
                    dGBsamt += Val(DR1(COL_총매입액))

                Else

                    DR1(COL_총매입액) = Format(dGBsamt, "#,##0.###")
                End If

            Next iRow

            For iRow = 0 To iRow

                If iRow > iLastRow Then Exit For

                DR1 = DT1.Rows(iRow)

                If iRow <> iLastRow Then

                    ' Receipts count price plus dc, so a discount given on a receipt reduces the
                    ' balance just as cash received does.
                    ls_RecvStr = Replace(DR1(COL_거래처코드), "'", "''")

                    'price + dc 총금액 + 할인
                    DR1(COL_총입금액) = Val(GetRecord("receive", "SUM(price + dc)", " ccode = '" & ls_RecvStr & "' AND dealdate >= '" & DataFormatChange(DTdate1.Value.ToShortDateString) & "' AND dealdate <= '" & DataFormatChange(DTdate2.Value.ToShortDateString) & "' ")).ToString
                    dGBamt += Val(DR1(COL_총입금액))

                Else

                    DR1(COL_총입금액) = Format(dGBamt, "#,##0.###")
                End If

            Next iRow

            For iRow = 0 To iRow

                If iRow > iLastRow Then Exit For

                DR1 = DT1.Rows(iRow)

                If iRow <> iLastRow Then

                    ls_PayStr = Replace(DR1(COL_거래처코드), "'", "''")

                    ' Payments are summed the same way, as price plus dc over the payment table
                    ' within the range.
                    DR1(COL_총출금액) = Val(GetRecord("payment", "SUM(price + dc)", " ccode = '" & ls_PayStr & "' AND dealdate >= '" & DataFormatChange(DTdate1.Value.ToShortDateString) & "' AND dealdate <= '" & DataFormatChange(DTdate2.Value.ToShortDateString) & "' ")).ToString
                    dGCamt += Val(DR1(COL_총출금액))
                Else
                    DR1(COL_총출금액) = Format(dGCamt, "#,##0.###")
                End If

            Next iRow

            ' Cleared because it still holds the stored-balance sum from the read loop; from here
            ' it accumulates the final outstanding amounts that replace the 합계 cell.
            dGamt = 0

            For iRow = 0 To iRow

                If iRow > iLastRow Then Exit For

                DR1 = DT1.Rows(iRow)

                If iRow <> iLastRow Then

                    ' The final amount uses no date range. It is the stored balance plus all sales
                    ' ever recorded for the customer, minus all receipts (price + dc). For
                    ' example, a stored 1000, sales of 5000 and receipts of 3500 give 2500.
                    ' Purchases and payments do not enter it.
                    ls_saleCd = Replace(DR1(COL_거래처코드), "'", "''")

                    '미수처리
                    DR1(COL_최종미수액) = Val(DR1(COL_최종미수액)) + Val(GetRecord("sale", "SUM(total)", " ccode = '" & ls_saleCd & "'")) - Val(GetRecord("receive", "SUM(price + dc)", " ccode = '" & ls_saleCd & "'"))

                    dGamt += Val(DR1(COL_최종미수액))

                Else
                    DR1(COL_최종미수액) = Format(dGamt, "#,##0.###")
                End If

            Next iRow

            ' The DataTable is bound first and styled afterwards; CreateStyleDGMain's MappingName
            ' "DGMain" matches the DataTable's name given at construction, which is what makes the
            ' style apply.
            DGMain.DataSource = DT1
            Call DG_Degign(DG)
            Call CreateStyleDGMain(DG)

            ' Stored only on success, so the print buttons keep using the previous search's
            ' figures if this one fails.
            m_RowCount = DT1.Rows.Count
            m_sPeriod = DTdate1.Text & " ~ " & DTdate2.Text

            Call MessageSelect()

        Catch ex As Exception
            ' Releases whatever the query opened before the error, then shows the message; the
            ' Finally block restores the cursor whichever path was taken.
            If Not g_rsTmp Is Nothing Then g_rsTmp.Close()
            If Not g_cmdSQL Is Nothing Then g_cmdSQL.Close()
            MessageBox.Show(ex.Message)
        Finally
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Replaces the grid's table styles with one style whose column MappingNames equal the
    ''' DataTable column names, so each style binds to its column by name. Widths are scaled by
    ''' g_dMulty so the layout follows the screen factor used elsewhere.
    ''' </summary>
    Private Sub CreateStyleDGMain(ByRef DG1 As DataGrid)

        Dim TableStyle1 As System.Windows.Forms.DataGridTableStyle
        Dim tbCol0, tbCol1, tbCol2, tbCol3, _
            tbCol4, tbCol5, tbCol6 As DataGridTextBoxColumn

        TableStyle1 = New System.Windows.Forms.DataGridTableStyle
        TableStyle1.MappingName = "DGMain"



        tbCol0 = New DataGridTextBoxColumn
        tbCol0.HeaderText = "거래처명"
        tbCol0.MappingName = "거래처명"
        tbCol0.Width = Int(100 * g_dMulty)
        tbCol0.NullText = ""

        tbCol1 = New DataGridTextBoxColumn
        tbCol1.HeaderText = "총매출액"
        tbCol1.MappingName = "총매출액"
        tbCol1.Width = Int(60 * g_dMulty)
        tbCol1.NullText = ""

        tbCol2 = New DataGridTextBoxColumn
        tbCol2.HeaderText = "총매입액"
        tbCol2.MappingName = "총매입액"
        tbCol2.Width = Int(60 * g_dMulty)
        tbCol2.NullText = ""

        tbCol3 = New DataGridTextBoxColumn
        tbCol3.HeaderText = "총입금액"
        tbCol3.MappingName = "총입금액"
        tbCol3.Width = Int(60 * g_dMulty)
        tbCol3.NullText = ""

        tbCol4 = New DataGridTextBoxColumn
        tbCol4.HeaderText = "총출금액"
        tbCol4.MappingName = "총출금액"
        tbCol4.Width = Int(60 * g_dMulty)
        tbCol4.NullText = ""

        tbCol5 = New DataGridTextBoxColumn
        tbCol5.HeaderText = "최종미수액"
        tbCol5.MappingName = "최종미수액"
        tbCol5.Width = Int(60 * g_dMulty)
        tbCol5.NullText = ""

        tbCol6 = New DataGridTextBoxColumn
        tbCol6.HeaderText = "거래처코드"
        tbCol6.MappingName = "거래처코드"
        ' Width 0 keeps the code column in the bound row but hides it from view.
        tbCol6.Width = Int(0 * g_dMulty)
        tbCol6.NullText = ""

        TableStyle1.GridColumnStyles.Add(tbCol0)
        TableStyle1.GridColumnStyles.Add(tbCol1)
        TableStyle1.GridColumnStyles.Add(tbCol2)
        TableStyle1.GridColumnStyles.Add(tbCol3)
        TableStyle1.GridColumnStyles.Add(tbCol4)
        TableStyle1.GridColumnStyles.Add(tbCol5)
        TableStyle1.GridColumnStyles.Add(tbCol6)

        ' Clearing first keeps a repeated search from adding a second style with the same
        ' MappingName.
        DG1.TableStyles.Clear()
        DG1.TableStyles.Add(TableStyle1)

    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Flips the input panel between enabled and disabled on each click.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        If InputPanel1.Enabled = True Then
            InputPanel1.Enabled = False
        Else
            InputPanel1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Fires once per search notice: disabling the timer here stops it repeating, so PnlSelect
    ''' stays hidden until MessageSelect runs again.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            PnlSelect.Visible = False
            Timer1.Enabled = False
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub BtnTxtClear2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTxtClear2.Click
        txtCName.Text = ""
        txtCName.Focus()
    End Sub

    ''' <summary>
    ''' Prints the outstanding-balance list. A grid showing one row or fewer means only the 합계 row
    ''' or nothing, so printing is refused. The Printer option is read as a number: values 1, 6, 7,
    ''' 9 and 14 use the Bluebird routine, 10 and 11 the AT970 routine, and 12 and 13 the STM7100
    ''' routine.
    ''' </summary>
    Private Sub BtnPrt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrt.Click
        Dim iPrinter As Integer = 0

        '출력물이 없을경우
        If DGMain.VisibleRowCount <= 1 Then
            MessageBox.Show("출력할 데이터가 없습니다.")
            Exit Sub
        End If
        iPrinter = Val(GetOptionValue("Printer", "0"))

        Select Case iPrinter
            Case 0 ' No Set
                MessageBox.Show("지원하지 않는 영수증 양식 입니다.")
                Exit Sub
            Case 1 '블루버드
                Call PrintMisu_Bip1300()
            Case 2 'SAM4S
                MessageBox.Show("지원하지 않는 영수증 양식 입니다.")
                Exit Sub
            Case 3 'A4
            Case 4 '영광
                MessageBox.Show("지원하지 않는 영수증 양식 입니다.")
                Exit Sub
            Case 5 'STAR
                MessageBox.Show("지원하지 않는 영수증 양식 입니다.")
                Exit Sub
            Case 6 'CITIZEN
                Call PrintMisu_Bip1300()
            Case 7 '빅솔론
                Call PrintMisu_Bip1300()
            Case 8 '로지텍
                MessageBox.Show("지원하지 않는 영수증 양식 입니다.")
                Exit Sub
            Case 9 'BIXOLON
                Call PrintMisu_Bip1300()
            Case 10 '퍼멜용
                Call PrintMisu_AT970()
            Case 11 '퍼멜 58mm
                Call PrintMisu_AT970()
            Case 12 '동남전자
                Call PrintMisu_STM7100()
            Case 13 '동남전자58mm
                Call PrintMisu_STM7100()
            Case 14 '포스링크 58mm
                Call PrintMisu_Bip1300()
        End Select

    End Sub

    ''' <summary>
    ''' Prints the balance list through the print object's packet interface: text and options are
    ''' queued, then sent and waited on. It builds three option sets (normal, opt_Small with double
    ''' height and width, and opt_Large emphasised at double width), then prints the title, the
    ''' rules, each customer line and trailing blank lines.
    ''' </summary>
    Private Sub PrintMisu_AT970()
        Dim opt_Large As PrinterDLL_Net.Printer.TextOptions
        Dim opt_Small As PrinterDLL_Net.Printer.TextOptions
        Dim opt_Normal As PrinterDLL_Net.Printer.TextOptions

        Dim iRc As Integer
        Dim iRow As Integer
        Dim ls_SaleName As String
        Dim dSaleAmt As Double
        Dim lRow As Long

        Try

            opt_Normal = New PrinterDLL_Net.Printer.TextOptions
            opt_Normal.bFont_A_B = 0
            opt_Normal.bEmphasized = 0
            opt_Normal.bDouble_Height = 0
            opt_Normal.bDouble_Width = 0
            opt_Normal.bUnderline = 0
            opt_Normal.nJustification = 0
            opt_Normal.nLineFeed_mm = 0

            opt_Small = New PrinterDLL_Net.Printer.TextOptions
            opt_Small.bFont_A_B = 0
            opt_Small.bEmphasized = 0
            opt_Small.bDouble_Height = 1
            opt_Small.bDouble_Width = 1
            opt_Small.bUnderline = 0
            opt_Small.nJustification = 0
            opt_Small.nLineFeed_mm = 0



            opt_Large = New PrinterDLL_Net.Printer.TextOptions
            opt_Large.bFont_A_B = 0
            opt_Large.bEmphasized = 1
            opt_Large.bDouble_Height = 0
            opt_Large.bDouble_Width = 1
            opt_Large.bUnderline = 0
            opt_Large.nJustification = 0
            opt_Large.nLineFeed_mm = 0

            ' Passes the configured speed and strobe values before any text is queued.
            print.PrnDef_CurrentMax421(g_iAT970Speed, g_iAT970Strobe1, g_iAT970Strobe2)

            ' 타이틀 출력 
            print.PrnDef_TextPacketSetOptions(opt_Small)
            print.PrnDef_TextPacketAddString("최종미수현황" & vbCrLf)
            print.PrnDef_TextPacketSetOptions(opt_Normal)

            print.PrnDef_TextPacketAddString(" " & vbCrLf)

            print.PrnDef_TextPacketAddString("================================" & vbCrLf)

            print.PrnDef_TextPacketSetOptions(opt_Large)
            print.PrnDef_TextPacketAddString("    내   역" & vbCrLf)
            print.PrnDef_TextPacketSetOptions(opt_Normal)

            print.PrnDef_TextPacketAddString("================================" & vbCrLf)

            print.PrnDef_TextPacketAddString(" 거래처명            최종미수금 " & vbCrLf)
            print.PrnDef_TextPacketAddString("--------------------------------" & vbCrLf)

            print.PrnDef_TextPacketSend()
            iRc = print.PrnDef_PrintAndWaitComplete(50)
            ' The header is sent before the loop so the rows start in a fresh packet; return codes
            ' 1, 2 and 3 only show a message here, and printing continues.
            If iRc = 1 Then MessageBox.Show("No Paper") Else If iRc = 2 Then MessageBox.Show("Ack Timerout") Else If iRc = 3 Then MessageBox.Show("Response TimeOut")


            '마지막 줄은 함계 행임으로   
            For lRow = 0 To m_RowCount - 2

                ls_SaleName = DGMain.Item(lRow, COL_거래처명).ToString
                dSaleAmt = Val(DGMain.Item(lRow, COL_최종미수액))

                ' The name is passed to HLeft with width 19 and the amount is right-aligned in 13
                ' characters; 19 + 13 is 32, the width of the ruled lines.
                print.PrnDef_TextPacketAddString(HLeft(ls_SaleName, 19, False) & _
                Format(dSaleAmt, "#,##0.###").PadLeft(13) & _
                 vbCrLf)

                ' Flushes at rows 0, 10, 20 and so on, so the first customer goes out alone and
                ' the rest in packets of ten; rows after the last flush go out with the final
                ' send.
                If lRow Mod 10 = 0 Then

                    print.PrnDef_TextPacketSend()
                    iRc = print.PrnDef_PrintAndWaitComplete(50)
                    If iRc = 1 Then MessageBox.Show("No Paper") Else If iRc = 2 Then MessageBox.Show("Ack Timerout") Else If iRc = 3 Then MessageBox.Show("Response TimeOut")
                End If
            Next

            ' The loop runs from 0 to the option value inclusive, so an OPT_PrtBlank of "3" adds
            ' four blank lines.
            For iRow = 0 To Val(OPT_PrtBlank)
                print.PrnDef_TextPacketAddString("" & vbCrLf)
            Next

            print.PrnDef_TextPacketSend()
            iRc = print.PrnDef_PrintAndWaitComplete(50)
            ' Codes 1 and 2 return and code 3 only shows its message; the method ends right after
            ' in every case.
            If iRc = 1 Then MessageBox.Show("No Paper") : Return Else If iRc = 2 Then MessageBox.Show("Ack Timerout") : Return Else If iRc = 3 Then MessageBox.Show("Response TimeOut")

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Prints the balance list through PrinterControl. It opens the device, sets layout and font
    ''' with numeric codes, prints the title and a 42-character header, then each customer line in
    ''' one stream. It waits for completion and closes the device on every outcome, including an
    ''' exception.
    ''' </summary>
    Private Sub PrintMisu_STM7100()
        Dim iRc As Integer
        Dim dSaleAmt As Double
        Dim ls_SaleName As String
        Dim lRow As Long
        Dim lb_Bold As Long

        Try

            ' The bold option is compared as the exact string "True"; any other value prints
            ' without bold.
            If OPT_PrtBold = "True" Then
                lb_Bold = 2
            Else
                lb_Bold = 0
            End If

            PrinterControl.PrinterOpen()

            PrinterControl.PrinterSetBarCodeHeight(50)
            PrinterControl.PrinterSetBarCodeWidth(2211)
            PrinterControl.PrinterSetBarcodeText(2222)
            PrinterControl.PrinterSetFont(2001, 2000, 2000, 2000, 2000)
            PrinterControl.PrinterSetFontSize(2004, 2005)
            PrinterControl.PrinterSetAlign(2101)
            PrinterControl.PrinterPrint("최종미수현황" & vbCrLf)
            PrinterControl.PrinterLineFeed(1)

            PrinterControl.PrinterSetFontSize(2000, 2000)
            PrinterControl.PrinterSetAlign(2100)
            PrinterControl.PrinterSetBold(2000 + lb_Bold)

            PrinterControl.PrinterPrint("==========================================" & vbCrLf)
            PrinterControl.PrinterSetFontSize(2004, 2000)
            PrinterControl.PrinterSetAlign(2101)
            PrinterControl.PrinterPrint("내    역" & vbCrLf)
            PrinterControl.PrinterSetFontSize(2000, 2000)
            PrinterControl.PrinterSetAlign(2100)

            PrinterControl.PrinterPrint("==========================================" & vbCrLf)

            PrinterControl.PrinterPrint(" 거래처명                      최종미수금 " & vbCrLf)
            PrinterControl.PrinterPrint("------------------------------------------" & vbCrLf)


            ' Like the other balance routines, it skips the 합계 row at index m_RowCount - 1.
            For lRow = 0 To m_RowCount - 2

                ls_SaleName = DGMain.Item(lRow, COL_거래처명).ToString
                dSaleAmt = Val(DGMain.Item(lRow, COL_최종미수액))

                ' Here the name width is 29 and the amount 13, so each line is 42 characters,
                ' matching this routine's wider rules.
                PrinterControl.PrinterPrint(HLeft(ls_SaleName, 29, False) & _
                Format(dSaleAmt, "#,##0.###").PadLeft(13) & _
                 vbCrLf)

            Next


            ' Unlike the AT970 and Bluebird routines, this feeds exactly the OPT_PrtBlank count,
            ' not one more.
            PrinterControl.PrinterLineFeed(CInt(Val(OPT_PrtBlank)))
            ' PrinterClose is called in every branch below, so the device is released whatever
            ' code comes back.
            iRc = PrinterControl.PrinterWaitComplete()

            If iRc = 999 Then '정상 종료코드
                PrinterControl.PrinterClose()
            ElseIf iRc = 1017 Then 'No Paper 종료코드
                PrinterControl.PrinterClose()
                MessageBox.Show("!!ERROR!! !!용지가 없습니다.!!")
            ElseIf iRc = 1018 Then 'Over Heat 종료코드
                PrinterControl.PrinterClose()
                MessageBox.Show("!!ERROR!! !!Overhead Printer!!")
            Else
                PrinterControl.PrinterClose()
            End If

        Catch ex As Exception
            PrinterControl.PrinterClose()
            MessageBox.Show(ex.Message)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Prints the balance list on the Bluebird printer object, one PrintText call per line with an
    ''' attribute value; lb_Bold (1 or 0) is that attribute for ordinary lines. The printer is
    ''' opened on port 0, and the Finally block waits for printing to end and closes it even after
    ''' an exception.
    ''' </summary>
    Private Sub PrintMisu_Bip1300()
        Dim Prt As New Bluebird.BIP.Printer.Printer
        Dim dSaleAmt As Double
        Dim ls_SaleName As String
        Dim lRow As Long
        Dim iLineFeed As Integer
        Dim lb_Bold As Long
        Try

            If OPT_PrtBold = "True" Then
                lb_Bold = 1
            Else
                lb_Bold = 0
            End If

            ' When Open fails, the routine shows a message and leaves; Exit Sub inside Try still
            ' runs the Finally block.
            If Not Prt.Open(0) Then '프린터 열기 실패
                MessageBox.Show("Open Error")
                Exit Sub
            End If

            Prt.SetDensity(4)
            Prt.SetLineSpacing(24)
            Prt.RegisterFontType(&H2)
            Prt.PrintText("최종미수현황" & vbCrLf, &H3A)
            Prt.PrintText(" " & vbCrLf, lb_Bold)
            Prt.PrintText("================================" & vbCrLf, lb_Bold)

            ' Adding lb_Bold to 8 keeps the bold choice on the heading while adding that heading's
            ' own attribute.
            Prt.PrintText("   내      역   " & vbCrLf, 8 + lb_Bold)
            Prt.PrintText("================================" & vbCrLf, lb_Bold)

            Prt.PrintText(" 거래처명            최종미수금 " & vbCrLf, lb_Bold)
            Prt.PrintText("--------------------------------" & vbCrLf, lb_Bold)

            '마지막 줄은 함계 행임으로
            For lRow = 0 To m_RowCount - 2

                ls_SaleName = DGMain.Item(lRow, COL_거래처명).ToString
                dSaleAmt = Val(DGMain.Item(lRow, COL_최종미수액))

                ' Same 19 + 13 = 32 layout as the AT970 routine.
                Prt.PrintText(HLeft(ls_SaleName, 19, False) & _
                Format(dSaleAmt, "#,##0.###").PadLeft(13) & _
                 vbCrLf, lb_Bold)

            Next


            'print vblf
            For iLineFeed = 0 To Val(OPT_PrtBlank)
                Prt.PrintText("" & vbCrLf, 0)
            Next


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            Prt.WaitUntilPrintEnd()
            Prt.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Prints the day report, which is the four period totals from the 합계 row. It uses the same
    ''' empty-grid check and printer mapping as BtnPrt_Click, except that value 3 here also routes
    ''' to PrintDay_Bip1300.
    ''' </summary>
    Private Sub BtnDayPrt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDayPrt.Click

        Dim iPrinter As Integer = 0

        '출력물이 없을경우
        If DGMain.VisibleRowCount <= 1 Then
            MessageBox.Show("출력할 데이터가 없습니다.")
            Exit Sub
        End If
        iPrinter = Val(GetOptionValue("Printer", "0"))

        Select Case iPrinter
            Case 0 ' No Set
                MessageBox.Show("지원하지 않는 영수증 양식 입니다.")
                Exit Sub
            Case 1 '블루버드
                Call PrintDay_Bip1300()
            Case 2 'SAM4S
                MessageBox.Show("지원하지 않는 영수증 양식 입니다.")
                Exit Sub
            Case 3 'A4
                Call PrintDay_Bip1300()
            Case 4 '영광
                MessageBox.Show("지원하지 않는 영수증 양식 입니다.")
                Exit Sub
            Case 5 'STAR
                MessageBox.Show("지원하지 않는 영수증 양식 입니다.")
                Exit Sub
            Case 6 'CITIZEN
                Call PrintDay_Bip1300()
            Case 7 '빅솔론
                Call PrintDay_Bip1300()
            Case 8 '로지텍
                MessageBox.Show("지원하지 않는 영수증 양식 입니다.")
                Exit Sub
            Case 9 'BIXOLON
                Call PrintDay_Bip1300()
            Case 10 '퍼멜용
                Call PrintDay_AT970()
            Case 11 '퍼멜 58mm
                Call PrintDay_AT970()
            Case 12 '동남전자
                Call PrintDay_STM7100()
            Case 13 '동남전자58mm
                Call PrintDay_STM7100()
            Case 14 '포스링크 58mm
                Call PrintDay_Bip1300()
        End Select

    End Sub

    ''' <summary>
    ''' Prints the day report through the packet interface as a single packet. It prints the title,
    ''' the period and user, then the four totals taken from the last grid row, sends everything
    ''' once and checks the return code.
    ''' </summary>
    Private Sub PrintDay_AT970()
        Dim opt_Large As PrinterDLL_Net.Printer.TextOptions
        Dim opt_Small As PrinterDLL_Net.Printer.TextOptions
        Dim opt_Normal As PrinterDLL_Net.Printer.TextOptions

        Dim iRc As Integer
        Dim iLineFeed As Integer
        '1. 타이틀 "일계표"
        '기간 : 2004-01-01 ~ 2004-01-31
        '처리자 : 홍길동
        '2. 리스트
        '3. 총계
        Try

            opt_Normal = New PrinterDLL_Net.Printer.TextOptions
            opt_Normal.bFont_A_B = 0
            opt_Normal.bEmphasized = 0
            opt_Normal.bDouble_Height = 0
            opt_Normal.bDouble_Width = 0
            opt_Normal.bUnderline = 0
            opt_Normal.nJustification = 0
            opt_Normal.nLineFeed_mm = 0

            opt_Small = New PrinterDLL_Net.Printer.TextOptions
            opt_Small.bFont_A_B = 0
            opt_Small.bEmphasized = 0
            opt_Small.bDouble_Height = 1
            opt_Small.bDouble_Width = 1
            opt_Small.bUnderline = 0
            opt_Small.nJustification = 0
            opt_Small.nLineFeed_mm = 0



            opt_Large = New PrinterDLL_Net.Printer.TextOptions
            opt_Large.bFont_A_B = 0
            opt_Large.bEmphasized = 1
            opt_Large.bDouble_Height = 0
            opt_Large.bDouble_Width = 1
            opt_Large.bUnderline = 0
            opt_Large.nJustification = 0
            opt_Large.nLineFeed_mm = 0

            print.PrnDef_CurrentMax421(g_iAT970Speed, g_iAT970Strobe1, g_iAT970Strobe2)

            ' 타이틀 출력 
            print.PrnDef_TextPacketSetOptions(opt_Small)
            print.PrnDef_TextPacketAddString("일 계 표" & vbCrLf)
            print.PrnDef_TextPacketSetOptions(opt_Normal)

            print.PrnDef_TextPacketAddString(" " & vbCrLf)

            print.PrnDef_TextPacketAddString("================================" & vbCrLf)


            ' The period printed is the range of the last search, which the totals come from.
            print.PrnDef_TextPacketAddString("기  간 : " & m_sPeriod & vbCrLf)
            print.PrnDef_TextPacketAddString("처리자 : " & g_sUsernm & vbCrLf)
            print.PrnDef_TextPacketAddString("================================" & vbCrLf)

            print.PrnDef_TextPacketSetOptions(opt_Large)
            print.PrnDef_TextPacketAddString("    내    역" & vbCrLf)
            print.PrnDef_TextPacketSetOptions(opt_Normal)

            print.PrnDef_TextPacketAddString("================================" & vbCrLf)

            ' Row m_RowCount - 1 is the 합계 row, whose cells already carry thousands separators, so
            ' they are printed as stored and only padded to 20 characters.
            print.PrnDef_TextPacketAddString(" 총매출액 :" & DGMain.Item(m_RowCount - 1, COL_총매출액).ToString.PadLeft(20) & vbCrLf)
            print.PrnDef_TextPacketAddString(" 총매입액 :" & DGMain.Item(m_RowCount - 1, COL_총매입액).ToString.PadLeft(20) & vbCrLf)
            print.PrnDef_TextPacketAddString(" 총입금액 :" & DGMain.Item(m_RowCount - 1, COL_총입금액).ToString.PadLeft(20) & vbCrLf)
            print.PrnDef_TextPacketAddString(" 총출금액 :" & DGMain.Item(m_RowCount - 1, COL_총출금액).ToString.PadLeft(20) & vbCrLf)
            print.PrnDef_TextPacketAddString("--------------------------------" & vbCrLf)

            ' As in the balance list, the blank-line count is OPT_PrtBlank + 1.
            For iLineFeed = 0 To Val(OPT_PrtBlank)
                print.PrnDef_TextPacketAddString("" & vbCrLf)
            Next

            print.PrnDef_TextPacketSend()
            iRc = print.PrnDef_PrintAndWaitComplete(50)
            If iRc = 1 Then MessageBox.Show("No Paper") : Return Else If iRc = 2 Then MessageBox.Show("Ack Timerout") : Return Else If iRc = 3 Then MessageBox.Show("Response TimeOut")

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Prints the day report through PrinterControl: the title, then the period and user, then the
    ''' four totals padded to 30 characters for the wider layout. It waits for completion and closes
    ''' the device on every outcome.
    ''' </summary>
    Private Sub PrintDay_STM7100()
        Dim iRc As Integer
        Dim lb_Bold As Long

        Try

            If OPT_PrtBold = "True" Then
                lb_Bold = 2
            Else
                lb_Bold = 0
            End If

            PrinterControl.PrinterOpen()

            PrinterControl.PrinterSetBarCodeHeight(50)
            PrinterControl.PrinterSetBarCodeWidth(2211)
            PrinterControl.PrinterSetBarcodeText(2222)
            PrinterControl.PrinterSetFont(2001, 2000, 2000, 2000, 2000)
            PrinterControl.PrinterSetFontSize(2004, 2005)
            PrinterControl.PrinterSetAlign(2101)
            PrinterControl.PrinterPrint("일 계 표" & vbCrLf)
            PrinterControl.PrinterLineFeed(1)

            PrinterControl.PrinterSetFontSize(2000, 2000)
            PrinterControl.PrinterSetAlign(2100)
            PrinterControl.PrinterSetBold(2000 + lb_Bold)

            PrinterControl.PrinterPrint("==========================================" & vbCrLf)
            ' The period here likewise comes from the last search.
            PrinterControl.PrinterPrint("기  간 : " & m_sPeriod & vbCrLf)
            PrinterControl.PrinterPrint("처리자 : " & g_sUsernm & vbCrLf)

            ' Font size, alignment and bold are set again before the rule; they repeat the values
            ' already set above.
            PrinterControl.PrinterSetFontSize(2000, 2000)
            PrinterControl.PrinterSetAlign(2100)
            PrinterControl.PrinterSetBold(2000 + lb_Bold)
            PrinterControl.PrinterPrint("==========================================" & vbCrLf)

            PrinterControl.PrinterSetFontSize(2004, 2000)
            PrinterControl.PrinterSetAlign(2101)
            PrinterControl.PrinterPrint("내   역" & vbCrLf)
            PrinterControl.PrinterSetFontSize(2000, 2000)
            PrinterControl.PrinterSetAlign(2100)

            PrinterControl.PrinterPrint("==========================================" & vbCrLf)

            ' Totals come from the 합계 row, already formatted, so no Val or Format is applied here.
            PrinterControl.PrinterPrint(" 총매출액 :" & DGMain.Item(m_RowCount - 1, COL_총매출액).ToString.PadLeft(30) & vbCrLf)
            PrinterControl.PrinterPrint(" 총매입액 :" & DGMain.Item(m_RowCount - 1, COL_총매입액).ToString.PadLeft(30) & vbCrLf)
            PrinterControl.PrinterPrint(" 총입금액 :" & DGMain.Item(m_RowCount - 1, COL_총입금액).ToString.PadLeft(30) & vbCrLf)
            PrinterControl.PrinterPrint(" 총출금액 :" & DGMain.Item(m_RowCount - 1, COL_총출금액).ToString.PadLeft(30) & vbCrLf)
            PrinterControl.PrinterPrint("------------------------------------------" & vbCrLf)

            ' Feeds exactly the OPT_PrtBlank count, as in the balance routine for this printer.
            PrinterControl.PrinterLineFeed(CInt(Val(OPT_PrtBlank)))
            iRc = PrinterControl.PrinterWaitComplete()

            If iRc = 999 Then '정상 종료코드
                PrinterControl.PrinterClose()
            ElseIf iRc = 1017 Then 'No Paper 종료코드
                PrinterControl.PrinterClose()
                MessageBox.Show("!!ERROR!! !!용지가 없습니다.!!")
            ElseIf iRc = 1018 Then 'Over Heat 종료코드
                PrinterControl.PrinterClose()
                MessageBox.Show("!!ERROR!! !!Overhead Printer!!")
            Else
                PrinterControl.PrinterClose()
            End If

        Catch ex As Exception
            PrinterControl.PrinterClose()
            MessageBox.Show(ex.Message)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Prints the day report on the Bluebird printer object. It uses the same open, attribute and
    ''' cleanup pattern as PrintMisu_Bip1300, but in place of a customer list it prints the period,
    ''' the user and the four totals from the 합계 row.
    ''' </summary>
    Private Sub PrintDay_Bip1300()
        Dim Prt As New Bluebird.BIP.Printer.Printer
        '1. 타이틀 "일계표"
        '기간 : 2004-01-01 ~ 2004-01-31
        '처리자 : 홍길동
        '2. 리스트
        '3. 총계
        Dim iLineFeed As Integer
        Dim lb_Bold As Long

        Try

            If OPT_PrtBold = "True" Then
                lb_Bold = 1
            Else
                lb_Bold = 0
            End If

            If Not Prt.Open(0) Then '프린터 열기 실패
                MessageBox.Show("Open Error")
                Exit Sub
            End If

            Prt.SetDensity(4)
            Prt.SetLineSpacing(24)

            Prt.RegisterFontType(&H2)

            Prt.PrintText("일 계 표" & vbCrLf, &H3A)
            Prt.PrintText(" " & vbCrLf, lb_Bold)
            Prt.PrintText("================================" & vbCrLf, lb_Bold)
            ' m_sPeriod is only set once a search has completed, so the period printed matches the
            ' totals printed below.
            Prt.PrintText("기  간 : " & m_sPeriod & vbCrLf, lb_Bold)
            Prt.PrintText("처리자 : " & g_sUsernm & vbCrLf, lb_Bold)
            Prt.PrintText("================================" & vbCrLf, lb_Bold)

            Prt.PrintText("   내      역   " & vbCrLf, 8 + lb_Bold)
            Prt.PrintText("================================" & vbCrLf, lb_Bold)


            ' The totals are padded to 20 characters, the same width as the AT970 day report.
            Prt.PrintText(" 총매출액 :" & DGMain.Item(m_RowCount - 1, COL_총매출액).ToString.PadLeft(20) & vbCrLf, lb_Bold)
            Prt.PrintText(" 총매입액 :" & DGMain.Item(m_RowCount - 1, COL_총매입액).ToString.PadLeft(20) & vbCrLf, lb_Bold)
            Prt.PrintText(" 총입금액 :" & DGMain.Item(m_RowCount - 1, COL_총입금액).ToString.PadLeft(20) & vbCrLf, lb_Bold)
            Prt.PrintText(" 총출금액 :" & DGMain.Item(m_RowCount - 1, COL_총출금액).ToString.PadLeft(20) & vbCrLf, lb_Bold)
            Prt.PrintText("--------------------------------" & vbCrLf, lb_Bold)

            'print vblf
            For iLineFeed = 0 To Val(OPT_PrtBlank)
                Prt.PrintText("" & vbCrLf, 0)
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' Runs after both success and failure, so the printer is always closed once this
            ' method has started.
            Prt.WaitUntilPrintEnd()
            Prt.Close()
        End Try
    End Sub

End Class
