''' <summary>
''' Searches orders, purchases and sales held on the PC and lets the user view or delete one.
''' cboWhere chooses the kind: 0 orders by order date, 1 orders by delivery date, 2 purchases, 3
''' sales. Its change handler sets m_tTbl and m_code, which the detail and delete paths read later.
''' btnSearch fills DGTradeSearch through Load_TradeSearch, which keeps Traderdt inside dataset. The
''' detail button fills pnlTrade or pnlOrder from a TAB-separated PC reply, and every delete path
''' goes through TradeSearch_del, which deletes on the PC and then removes the grid's current row.
''' </summary>
Public Class FrmTradeInfo
    Private dataset As New DataSet
    Private Traderdt As New DataTable("TradeSearch")
    Private m_picker As DateTimePickerControl.DateTimePicker

    Private m_tTbl As String
    Private m_code As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        m_picker = New DateTimePickerControl.DateTimePicker
        ' The picker takes txtDate's place and size, and txtDate is removed from the form, so the
        ' search date comes from m_picker.Value.
        m_picker.Location = txtDate.Location
        m_picker.Size = txtDate.Size
        txtDate.Parent.Controls.Add(m_picker)
        txtDate.Parent.Controls.Remove(txtDate)
    End Sub

    Private Sub FrmTradeInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.pnlCustomer.Location = New Point(4, 76)
        pnlTrade.Location = New System.Drawing.Point(0, 0)
        pnlOrder.Location = New System.Drawing.Point(0, 0)
        ' If this changes the index, cboWhere_SelectedIndexChanged runs and sets m_tTbl and m_code
        ' before any delete can use them.
        cboWhere.SelectedIndex = 0
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' Traderdt.DataSet stays Nothing until the first Load_TradeSearch adds the table to
        ' dataset. Clear on the DataSet empties every table it holds.
        If Not Traderdt.DataSet Is Nothing Then
            ' The grid is off its table while the table changes (LoadPCGrid shows it again):
            ' Mono's read-only DataGrid stops following clicks when its shown table changes.
            Me.DGTradeSearch.DataSource = Nothing
            Traderdt.DataSet.Clear()
        End If
        ' The date text follows the current culture's short date pattern and is compared with
        ' orddate, deldate or dealdate on the PC.
        Dim StrDate As String = m_picker.Value.ToShortDateString
        Dim cname As String = Me.txtCName.Text
        With Me
            Load_TradeSearch(.cboWhere.SelectedIndex, StrDate, cname, .DGTradeSearch, dataset, Traderdt)
        End With
    End Sub

    Private Sub btnCSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCSearch.Click
        Dim result As Integer
        With Me
            result = Load_Customer(.DGCustomer, .txtCName.Text, .cboWhere.SelectedIndex)
        End With

        ' Load_Customer gets cboWhere's index as gubun: 2 limits the list to purchase partners, 3
        ' to sale partners, and 0 or 1 to no part. More than one match opens the picker panel,
        ' none shows a message, and exactly one fills the fields from row 0.
        If result > 1 Then
            pnlCustomer.Visible = True
        ElseIf result = 0 Then
            MessageBox.Show("검색된 거래처가 없습니다")
        Else
            ' A single match with an empty code counts as no partner, and the name box is cleared
            ' for new input.
            If Me.DGCustomer.Item(0, 0).ToString = "" Then
                MessageBox.Show("거래처를 입력해 주십시요")
                txtCName.Text = ""
                txtCName.Focus()
            Else
                txtCCode.Text = Me.DGCustomer.Item(0, 0).ToString()
                txtCName.Text = Me.DGCustomer.Item(0, 1).ToString()
            End If
        End If
    End Sub

    Private Sub btnCclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCclose.Click
        pnlCustomer.Visible = False
    End Sub

    Private Sub DGCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DGCustomer.Click
        Dim currentrowcolumn As Long = DGCustomer.CurrentCell.RowNumber
        txtCCode.Text = Me.DGCustomer.Item(currentrowcolumn, 0).ToString
        txtCName.Text = Me.DGCustomer.Item(currentrowcolumn, 1).ToString
        pnlCustomer.Visible = False
    End Sub

    Private Sub cboWhere_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboWhere.SelectedIndexChanged

        ' Switching kinds empties the old results, because each kind has different columns. The
        ' grid is unbound during the clear and then bound again.
        If Not Traderdt.DataSet Is Nothing Then
            Me.DGTradeSearch.DataSource = Nothing
            Traderdt.DataSet.Clear()
            Me.DGTradeSearch.DataSource = Traderdt
        End If

        Select Case Me.cboWhere.SelectedIndex
            Case 0, 1 'Order
                Me.BackColor = Color.FromArgb(255, 255, 192)
                Me.lblName.Text = "주문처"
                Me.Text = "주문조회"
                ' Data_Del maps order_m to ordbook_m, the PC's order table; orders are deleted by
                ' ordno.
                m_tTbl = "order_m"
                m_code = "ordno"

            Case 2 'Trade
                Me.BackColor = Color.FromArgb(192, 255, 192)
                Me.lblName.Text = "매입처"
                Me.Text = "매입조회"

                ' Purchases and sales are keyed by their code column.
                m_tTbl = "buy"
                m_code = "code"

            Case 3 'Sale
                Me.BackColor = Color.FromArgb(255, 192, 255)
                Me.lblName.Text = "매출처"
                Me.Text = "매출조회"

                m_tTbl = "sale"
                m_code = "code"

        End Select

    End Sub

    Private Sub btnSearch_Detail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Detail.Click
        Dim currentrowcolumn As Long
        ' An empty grid has no current row to read.
        If Me.DGTradeSearch.VisibleRowCount > 0 Then
            currentrowcolumn = Me.DGTradeSearch.CurrentCell.RowNumber
            Select Case cboWhere.SelectedIndex
                Case 0, 1
                    ' Column 0 holds ordno for orders and code for purchases and sales, as
                    ' Load_TradeSearch lays them out.
                    Load_Order_Detail(Me.DGTradeSearch.Item(currentrowcolumn, 0).ToString)
                Case Else
                    Load_Trade_Detail(Me.DGTradeSearch.Item(currentrowcolumn, 0).ToString)
            End Select
        End If

    End Sub

    Private Sub Load_Trade_Detail(ByVal ccode As String)

        Dim result(11) As String
        Dim SendStr As String = ""
        ' The header line carries the login, the user code, "002" and the number of selected
        ' columns: 10 here, matching the ten fields in the SELECT.
        SendStr = g_sLogginID & vbTab & g_sUsercode & vbTab & "002" & vbTab & "10" & vbCr

        SendStr = SendStr & " SELECT s.code, c.compname, h.name, s.pname, s.pnorm, s.qnt, s.price, s.amount, s.tax, s.total FROM ("
        SendStr = SendStr & m_tTbl & " AS s "
        SendStr = SendStr & " LEFT JOIN storehouse AS h ON s.scode = h.code) LEFT JOIN customer AS c ON s.ccode = c.code Where s.code ='" & ccode.Replace("'", "''") & "'"
        Dim strbuffer As String = GetSQLResult(SendStr)
        ' The reply's first character is a status flag, which Substring(1) drops. The remaining
        ' TAB-separated fields land in result(0) to result(9). A shorter reply makes an index read
        ' inside the Try fail, and the exception message is shown.
        result = strbuffer.Substring(1).Split(New Char() {vbTab})

        Try
            pnlTrade.Visible = True
            txtScode.Text = result(0)
            txtScname.Text = result(1)
            txtSstorage.Text = result(2)
            txtSpname.Text = result(3)
            txtSpnorm.Text = result(4)
            ' Example: a reply field of 1234567 shows as 1,234,567.
            txtSqty.Text = Format(Val(result(5)), "#,##0")
            txtSprice.Text = Format(Val(result(6)), "#,##0")
            txtSgprice.Text = Format(Val(result(7)), "#,##0")
            txtSvprice.Text = Format(Val(result(8)), "#,##0")
            txtStotal.Text = Format(Val(result(9)), "#,##0")

        Catch e As Exception
            MessageBox.Show(e.Message)
        End Try

    End Sub

    Private Sub Load_Order_Detail(ByVal ocode As String)

        Dim result(11) As String
        Dim SendStr As String = ""
        ' Four selected columns, so the count here is 4. This query reads ordbook_m directly
        ' rather than m_tTbl.
        SendStr = g_sLogginID & vbTab & g_sUsercode & vbTab & "002" & vbTab & "4" & vbCr
        SendStr = SendStr & "SELECT o.ordno, c.compname, o.orddate, o.deldate FROM "
        SendStr = SendStr & " ordbook_m AS o "
        SendStr = SendStr & " LEFT JOIN customer AS c ON o.ccode = c.code Where o.ordno ='" & ocode.Replace("'", "''") & "'"

        Dim strbuffer As String = GetSQLResult(SendStr)
        result = strbuffer.Substring(1).Split(New Char() {vbTab})
        Try
            pnlOrder.Visible = True
            txtOcode.Text = result(0)
            txtOcname.Text = result(1)
            txtOodate.Text = result(2)
            txtOpdate.Text = result(3)
            With Me
                ' The order's lines go into DGOrder in a new table on each call.
                Load_Order_Detail_slave(.DGOrder, ocode)
            End With
        Catch e As Exception
            MessageBox.Show(e.Message)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        pnlTrade.Visible = False
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        ' TradeSearch_del asks before it deletes and says how the delete went.
        Call TradeSearch_del(Trim(txtScode.Text))
        pnlTrade.Visible = False
    End Sub

    Private Sub mnuBase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBase.Click
        g_Info.Visible = True
        Me.Visible = False
    End Sub

    Private Sub mnuInput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInput.Click
        g_Input.Visible = True
        Me.Visible = False
    End Sub

    Private Sub btnOClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOClose.Click
        pnlOrder.Visible = False
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim CurrentRow As Long
        Dim sTradeCode As String
        Try
            ' The code is read from the grid's current row; TradeSearch_del later deletes that
            ' same row from the table.
            CurrentRow = DGTradeSearch.CurrentCell.RowNumber
            sTradeCode = Me.DGTradeSearch.Item(CurrentRow, 0).ToString()
            TradeSearch_del(sTradeCode)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub TradeSearch_del(ByVal code As String)
        If MessageBox.Show("정말로 삭제하시겠습니까", "삭제", _
            MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            ' Example: an order numbered O'1 gives the condition " ordno = 'O''1'".
            If Data_Del(m_tTbl, " " & m_code & " = '" & code.Replace("'", "''") & "'") Then
                ' The row removed is the grid's current row; it is not looked up by code.
                If Me.DGTradeSearch.VisibleRowCount > 0 Then dataset.Tables("TradeSearch").Rows(Me.DGTradeSearch.CurrentCell.RowNumber).Delete()
                ' The grid shows its table anew after the current row went, or Mono's read-only
                ' DataGrid stops following clicks.
                Me.DGTradeSearch.DataSource = Nothing
                Me.DGTradeSearch.DataSource = Traderdt
                MessageBox.Show("삭제 되었습니다")
            Else
                MessageBox.Show("삭제에 실패했습니다.")
            End If
        End If
    End Sub

    Private Sub btnOdel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOdel.Click
        ' TradeSearch_del asks before it deletes and says how the delete went.
        Call TradeSearch_del(Trim(txtOcode.Text))
        pnlOrder.Visible = False
    End Sub

    Private Sub mnuSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSearch.Click

    End Sub

    Private Sub mnuSearch_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSearch.Disposed

    End Sub
End Class
