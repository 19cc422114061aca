Imports System.Data.SqlServerCe

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnPRecept As System.Windows.Forms.Button
    Friend WithEvents pnlPrint As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents m_cboCtrlProtocol As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents m_cboCtrlBaud As System.Windows.Forms.ComboBox
    Friend WithEvents m_cboCtrlSetPort As System.Windows.Forms.ComboBox
    Friend WithEvents pnlReceive As System.Windows.Forms.Panel
    Friend WithEvents DGReceive As System.Windows.Forms.DataGrid
    Friend WithEvents pnlInprice As System.Windows.Forms.Label
    Friend WithEvents txtInprice As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnPrice As System.Windows.Forms.Button
    Friend WithEvents btnIsave As IXROTO.ImageButton
    Friend WithEvents btnIclose As IXROTO.ImageButton
    Friend WithEvents btnIdel As IXROTO.ImageButton
    Friend WithEvents m_cboCtrlSetPrinter As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtAccnum As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label

#Region "중계등록"
    Private Sub Load_Storage()
        Dim cn As SqlCeConnection = Nothing
        Dim dr As SqlCeDataReader = Nothing
        Try
            cbStorage.Items.Clear()
            Dim sql As String = ""
            sql = sql & "SELECT code, name FROM storehouse "
            Call GetSQLResult(cn, sql, dr)
            If Not dr Is Nothing Then
                Do While dr.Read
                    cbStorage.Items.Add(dr.Item(0).ToString & " " & dr.Item(1).ToString)
                Loop
            End If
            cbStorage.SelectedIndex = 0
        Catch ex As Exception
        Finally
            dr.Close()
            cn.Close()
        End Try
    End Sub

    Private Sub cbWhere_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbWhere.SelectedIndexChanged
        ' Clearing everything first keeps a partner or grid rows from one mode from being saved
        ' into another mode's table.
        Call Inputcleartext(True)
        ' Each mode sets the target table and the price part used by Load_MultiPrice: orders and
        ' sales read part 1, purchases part 0.
        Select Case cbWhere.SelectedIndex
            Case 0  '주문
                lblCname.Text = "주문처"
                Me.Text = "주문등록"
                TabPage2.BackColor = Color.FromArgb(255, 255, 192)
                m_iPricenm = 1
                m_sTblnm = "order_m"
                cbDate.Visible = True
                cbDate.SelectedIndex = 0
                dtPDate.Visible = True
                dtODate.Visible = False
                lblStorage.Visible = False
                cbStorage.Visible = False
                btnPrice.Visible = False
                txtCName.Focus()
            Case 1  '매입
                lblCname.Text = "매입처"
                Me.Text = "매입등록"
                TabPage2.BackColor = Color.FromArgb(247, 219, 215)
                m_iPricenm = 0
                m_sTranBuySale = 2
                m_sTblnm = "buy"
                cbDate.Visible = False
                dtPDate.Visible = False
                dtODate.Visible = False
                lblStorage.Visible = True
                cbStorage.Visible = True
                btnPrice.Visible = False
                txtCName.Focus()
            Case 2  '매출
                lblCname.Text = "매출처"
                Me.Text = "매출등록"
                TabPage2.BackColor = Color.FromArgb(199, 230, 199)
                m_iPricenm = 1
                m_sTranBuySale = 3
                m_sTblnm = "sale"
                cbDate.Visible = False
                dtPDate.Visible = False
                dtODate.Visible = False
                lblStorage.Visible = True
                cbStorage.Visible = True
                btnPrice.Visible = True
                txtCName.Focus()
        End Select
    End Sub
    Private Sub imgBtnCSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgBtnCSearch.Click
        Dim retval As Integer = Load_Customer(DGCustomer, txtCName.Text, m_sTranBuySale)

        Select Case retval
            ' More than one match opens the picker; exactly one is taken directly; none shows a
            ' message.
            Case Is > 1
                pnlCustomer.Location = New Point(0, 0)
                pnlCustomer.Visible = True
            Case 0
                MessageBox.Show("검색된 거래처가 없습니다")
            Case Else
                ' A single row with an empty code counts as no partner.
                If DGCustomer.Item(0, 0).ToString = "" Then
                    MessageBox.Show("거래처를 입력해 주십시요")
                    txtCName.Text = ""
                    txtCName.Focus()
                    Exit Sub
                End If
                txtCcode.Text = DGCustomer.Item(0, 0).ToString
                txtCName.Text = DGCustomer.Item(0, 1).ToString
                txtPName.Focus()
                Call Refresh_Trader(txtCcode.Text)
        End Select
    End Sub

    Private Sub imgBtnPSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles imgBtnPSearch.KeyDown
        ' Enter on the search button runs the same search as a click.
        If e.KeyCode = Keys.Enter Then imgBtnPSearch_Click(sender, e)
    End Sub

    Private Sub imgBtnPSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgBtnPSearch.Click
        ' Partner prices are looked up by partner code, so a partner must be chosen before a
        ' product.
        If txtCcode.Text = "" Then
            MessageBox.Show("거래처를 먼저 선택해 주세요")
            Exit Sub
        End If

        Dim retval As Integer = Load_Product(DGProduct, txtPName.Text, m_iPricenm)
        Select Case retval
            Case Is > 1
                pnlProduct.Location = New Point(0, 0)
                pnlProduct.Visible = True
            Case 0
                MessageBox.Show("검색된 상품이 없습니다")
            Case Else
                ' The price list is rebuilt from scratch so prices from the previous product do
                ' not remain.
                DdPrice.Items.Clear()
                DdPrice.Text = ""
                If DGProduct.Item(0, 0).ToString = "" Then
                    MessageBox.Show("상품를 입력해 주십시요")
                    txtPName.Text = ""
                    txtPName.Focus()
                    Exit Sub
                End If
                txtPCode.Text = DGProduct.Item(0, 0).ToString
                txtPName.Text = DGProduct.Item(0, 1).ToString
                txtPNorm.Text = DGProduct.Item(0, 2).ToString

                DdPrice.Items.Add(DGProduct.Item(0, 3))
                DdPrice.SelectedIndex = 0
                Call Load_MultiPrice()
                txtQty.Focus()
        End Select
    End Sub

    Private Sub btnCclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCclose.Click
        pnlCustomer.Visible = False
        txtCName.Focus()
    End Sub

    ''' <summary>
    ''' A picked row is taken like a single search result and the partner's entries are reloaded.
    ''' </summary>
    Private Sub DGCustomer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGCustomer.Click
        Dim selRow As Integer = DGCustomer.CurrentCell.RowNumber
        txtCcode.Text = DGCustomer.Item(selRow, 0).ToString
        txtCName.Text = DGCustomer.Item(selRow, 1).ToString
        pnlCustomer.Visible = False
        txtPName.Focus()
        Call Refresh_Trader(txtCcode.Text)
    End Sub
    Private Sub Load_MultiPrice()
        Dim cn As SqlCeConnection = Nothing
        Dim dr As SqlCeDataReader = Nothing
        Dim sql As String = ""
        Dim Price() As String = Nothing
        Dim Qnty() As String = Nothing
        Dim rcnt As Integer = 0

        Try
            sql = ""
            sql = sql & "SELECT price FROM product_d " & _
                    "WHERE ccode = '" & txtCcode.Text.Replace("'", "''") & "' AND pcode = '" & txtPCode.Text.Replace("'", "''") & _
                    "' AND part = " & m_iPricenm & ""
            Call GetSQLResult(cn, sql, dr)
            If Not dr Is Nothing Then
                Do While dr.Read
                    DdPrice.Items.Add(dr.Item(0))
                Loop
            End If
            ' The base price from the product grid is added first and partner prices after it, so
            ' the last partner price wins; with no partner price the base price stays. Example:
            ' base 1000 and one partner price 900 shows 900.
            DdPrice.Text = DdPrice.Items(DdPrice.Items.Count - 1).ToString  '가격
        Catch ex As Exception
        Finally
            dr.Close()
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Val reads only the leading number, so "abc" gives 0 and is rejected, while "3x" is saved as
    ''' 3.
    ''' </summary>
    Private Sub imgBtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgBtnSave.Click
        Dim sql As String = ""
        Dim price, qnty As Double
        If Val(txtQty.Text) = 0 Then
            MessageBox.Show("수량을 입력하세요.")
            Exit Sub
        End If
        Dim ccode As String = txtCcode.Text
        Dim pcode As String = txtPCode.Text
        qnty = Val(txtQty.Text)
        price = Val(DdPrice.Text)

        Dim Amount As Double
        Dim tax As Double
        Call GetCalcVat(ccode, pcode, qnty, price, Amount, tax)

        ' Total is net plus tax, e.g. 10000 + 1000 = 11000.
        Dim Total As Double = Amount + tax
        ' The target table comes from the mode chosen in cbWhere.
        Select Case m_sTblnm
            Case "order_m"
                sql = sql & " INSERT INTO order_m (ccode, cname, pcode, pname, pnorm, qnt, price, amount, tax, total, odate, pdate, otime) "
                sql = sql & " VALUES ('" & txtCcode.Text.Replace("'", "''") & "', '" & txtCName.Text.Replace("'", "''") & "', '" & txtPCode.Text.Replace("'", "''") & "', " & _
                            " '" & txtPName.Text.Replace("'", "''") & "', '" & txtPNorm.Text.Replace("'", "''") & "', " & qnty & ", " & price & ", " & _
                            Amount & ", " & tax & ", " & Total & ", '" & DataFormatChange(dtODate.Value.ToShortDateString) & "', '" & DataFormatChange(dtPDate.Value.ToShortDateString) & "', '" & Format(Now, "yyMMddhhmm") & "')"
            Case "buy"
                sql = sql & " INSERT INTO buy (scode, ccode, cname, pcode, pname, pnorm, qnt, price, amount, tax, total, dealdate, dealtime) "
                ' The storage code saved is the list position plus one (third entry gives 3), not
                ' the code read from storehouse, so saved rows name the intended storehouse only
                ' while the list order from Load_Storage lines up with those codes.
                sql = sql & " VALUES (" & cbStorage.SelectedIndex + 1 & ", '" & txtCcode.Text.Replace("'", "''") & "', '" & txtCName.Text.Replace("'", "''") & "', '" & txtPCode.Text.Replace("'", "''") & "', " & _
                            " '" & txtPName.Text.Replace("'", "''") & "', '" & txtPNorm.Text.Replace("'", "''") & "', " & qnty & ", " & price & ", " & _
                            Amount & ", " & tax & ", " & Total & ", '" & Format(Now, "yyyy-MM-dd") & "', '" & Format(Now, "hhmm") & "')"
            Case "sale"
                sql = sql & " INSERT INTO sale (scode, ccode, cname, pcode, pname, pnorm, qnt, price, amount, tax, total, dealdate, dealtime) "
                sql = sql & " VALUES (" & cbStorage.SelectedIndex + 1 & ", '" & txtCcode.Text.Replace("'", "''") & "', '" & txtCName.Text.Replace("'", "''") & "', '" & txtPCode.Text.Replace("'", "''") & "', " & _
                            " '" & txtPName.Text.Replace("'", "''") & "', '" & txtPNorm.Text.Replace("'", "''") & "', " & qnty & ", " & price & ", " & _
                            Amount & ", " & tax & ", " & Total & ", '" & Format(Now, "yyyy-MM-dd") & "', '" & Format(Now, "hhmm") & "')"
        End Select

        If SQLEXECUTE(sql) = False Then
            MessageBox.Show("저장에 실패했습니다")
            Exit Sub
        End If
        ' After a save the partner stays selected and the quantity resets to 1, so the next line
        ' can be entered for the same partner.
        Call Inputcleartext(False)
        Refresh_Trader(txtCcode.Text)
    End Sub

    ''' <summary>
    ''' allclear also drops the partner and its entries; without it only the product fields are
    ''' reset.
    ''' </summary>
    Private Sub Inputcleartext(Optional ByVal allclear As Boolean = False)
        If allclear Then
            txtCcode.Text = ""
            txtCName.Text = ""
            If Not Traderdt.DataSet Is Nothing Then Traderdt.DataSet.Clear()
            DGTrade.DataSource = Nothing
            txtCName.Focus()
        Else
            txtPName.Focus()
        End If
        txtPCode.Text = ""
        txtPName.Text = ""
        txtPNorm.Text = ""
        txtQty.Text = "1"
        DdPrice.Items.Clear()
        DdPrice.Text = ""
    End Sub

    Private Sub Refresh_Trader(ByVal ccode As String)
        ' m_RowCount holds the number of rows loaded for the current table and partner.
        m_RowCount = 0
        m_RowCount = Load_Trader(DGTrade, m_sTblnm, txtCcode.Text)
    End Sub

    Private Sub imgBtnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgBtnDel.Click
        'delete from table where code = (select grid column7)
        If DGTrade.VisibleRowCount > 0 Then
            ' Column 7 of the trade grid holds the row code used as the delete key.
            Dim sql As String = "DELETE FROM " & m_sTblnm & _
                                " WHERE code = " & DGTrade.Item(DGTrade.CurrentRowIndex, 7)
            ' The grid is reloaded only when the delete succeeded, so a failed delete leaves the
            ' row in view.
            If SQLEXECUTE(sql) Then Call Refresh_Trader(txtCcode.Text)
        Else
            MessageBox.Show("삭제할 내용이 없습니다.")
        End If
    End Sub

    Private Sub btnPclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPclose.Click
        pnlProduct.Visible = False
        txtPName.Focus()
    End Sub

    ''' <summary>
    ''' Choosing a row closes the picker and takes that product's code, name, spec and base price.
    ''' </summary>
    Private Sub DGProduct_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGProduct.CurrentCellChanged
        pnlProduct.Visible = False
        Dim selRow As Integer = DGProduct.CurrentCell.RowNumber
        txtPCode.Text = DGProduct.Item(selRow, 0).ToString
        txtPName.Text = DGProduct.Item(selRow, 1).ToString
        txtPNorm.Text = DGProduct.Item(selRow, 2).ToString
        DdPrice.Items.Add(DGProduct.Item(selRow, 3).ToString)
        Call Load_MultiPrice()
        txtQty.Focus()
    End Sub
#End Region

End Class
