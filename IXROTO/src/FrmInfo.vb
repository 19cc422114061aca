''' <summary>
''' Lets the user look up a customer or a product and shows the record's details on a panel laid
''' over the result grids. btnSearch_Click fills the grid chosen in cboGu through modDBGrid. When
''' exactly one non-empty row comes back, it opens that row's details straight away; otherwise the
''' grid stays up and clicking a row opens that row. Each detail loader sends a header line plus a
''' SQL query through modTransServer.GetSQLResult and spreads the tab-separated reply over the
''' panel's text boxes.
''' </summary>
Public Class FrmInfo
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Called before any grid or panel is shown, so only one view is visible at a time.
    ''' </summary>
    Private Sub AllClose()
        DGProduct.Visible = False
        DGCustomer.Visible = False
        pnlCustomer.Visible = False
        pnlProduct.Visible = False
    End Sub

    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim rows As Integer

        AllClose()
        ' Index 0 searches customers and 1 searches products; any other index leaves every view
        ' hidden.
        Select Case cboGu.SelectedIndex
            Case 0
                DGCustomer.Visible = True
                rows = modDBGrid.Load_Customer(DGCustomer, txtSearch.Text, 0)
                ' With several matches the grid stays up so the user can pick a row. The Else
                ' branch takes a count of 1 or any negative count; an empty first cell there
                ' clears the search box for new input.
                If rows > 1 Then
                    DGCustomer.Visible = True
                ElseIf rows = 0 Then
                    MessageBox.Show("검색된 거래처가 없습니다")
                Else
                    If DGCustomer.Item(0, 0).ToString = "" Then
                        MessageBox.Show("거래처를 입력해 주십시요")
                        txtSearch.Text = ""
                        txtSearch.Focus()
                    Else
                        Call Load_Customer_Detail(DGCustomer.Item(0, 0).ToString)
                        DGCustomer.Visible = False
                    End If
                End If
            Case 1
                DGProduct.Visible = True
                rows = modDBGrid.Load_Product(DGProduct, txtSearch.Text)
                ' Same branching as the customer case, applied to the product grid.
                If rows > 1 Then
                    DGProduct.Visible = True
                ElseIf rows = 0 Then
                    MessageBox.Show("검색된 상품이 없습니다")
                Else
                    If DGProduct.Item(0, 0).ToString = "" Then
                        MessageBox.Show("상품를 입력해 주십시요")
                        txtSearch.Text = ""
                        txtSearch.Focus()
                    Else
                        Call Load_Product_Detail(DGProduct.Item(0, 0).ToString)
                        DGProduct.Visible = False
                    End If
                End If
        End Select
    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub FrmInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MinimizeBox = False
        ' Both grids share one spot and both panels share the top-left corner, which is why
        ' AllClose runs before any of them is shown.
        DGCustomer.Location = New System.Drawing.Point(4, 32)
        DGProduct.Location = New System.Drawing.Point(4, 32)
        pnlCustomer.Location = New System.Drawing.Point(0, 0)
        pnlProduct.Location = New System.Drawing.Point(0, 0)
        ' The form starts in customer search mode.
        cboGu.SelectedIndex = 0

    End Sub


    Private Sub DGProduct_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGProduct.Click
        Dim iRow As Integer
        ' Ignores clicks on an empty grid; column 0 of the current row is taken as the product
        ' code.
        If DGProduct.VisibleRowCount > 0 Then
            iRow = DGProduct.CurrentCell.RowNumber
            Call Load_Product_Detail(DGProduct.Item(iRow, 0).ToString)
        End If
    End Sub

    Private Sub Load_Customer_Detail(ByVal ccode As String)
        Dim array(11) As String
        Dim resultStr As String
        Dim strSQL As String = ""
        ' The header holds the login ID, the user code, "002" and "11", separated by tabs and
        ' ended by a carriage return. The SQL text follows in the same request string.
        strSQL = strSQL & modMain.g_sLogginID & Chr(9) & modMain.g_sUsercode & Chr(9) & "002" & Chr(9) & "11" & Chr(13)
        strSQL = strSQL & "SELECT compname, ceoname, telno1, fax, compsn, curn_baln_sale, sale_dc, limitbaln, zipcode, "
        ' Single quotes in the code are doubled so it stays inside the SQL literal, e.g. O'K
        ' becomes O''K.
        strSQL = strSQL & " addr1, addr2  FROM customer Where code ='" & Replace(ccode, "'", "''") & "'"
        resultStr = modTransServer.GetSQLResult(strSQL)
        ' The reply's first character is dropped and the rest is split on tabs; the fields follow
        ' the SELECT order, with index 0 being compname.
        array = resultStr.Substring(1).Split(Chr(9))
        ' Only the assignments are guarded: a reply with too few fields raises an index error,
        ' which is shown in a message box.
        Try
            Call AllClose()
            pnlCustomer.Visible = True
            txtCname.Text = array(0)
            txtBname.Text = array(1)
            txtTel.Text = array(2)
            txtFax.Text = array(3)
            txtBnum.Text = array(4)
            txtDep.Text = array(5)
            ' limitbaln (field 7) goes to txtLimit and sale_dc (field 6) to txtSale. Val turns
            ' non-numeric text into 0, and "#,##0" rounds and groups digits, so "1234567.8" shows
            ' as 1,234,568.
            txtLimit.Text = Format(Val(array(7)), "#,##0")
            txtSale.Text = Format(Val(array(6)), "#,##0")
            txtZip.Text = array(8)
            ' addr1 and addr2 are joined with no separator.
            txtAddress.Text = array(9) & array(10)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Sub


    Private Sub Load_Product_Detail(ByVal pcode As String)
        Dim array(7) As String
        Dim resultStr As String
        Dim strSQL As String = ""
        strSQL = strSQL & modMain.g_sLogginID & Chr(9) & modMain.g_sUsercode & Chr(9) & "002" & Chr(9) & "7" & Chr(13)
        strSQL = strSQL & "SELECT M.code, M.name, M.norm, D.buyprice, D.saleprice, C.compname, M.packqnt "
        strSQL = strSQL & " FROM (product_m AS M LEFT JOIN product_d AS D ON M.code = D.pcode) LEFT JOIN customer AS C ON M.ccode = C.code "
        strSQL = strSQL & " WHERE M.code ='" & Replace(pcode, "'", "''") & "'"
        resultStr = modTransServer.GetSQLResult(strSQL)
        ' Field 0 (M.code) is not displayed. The LEFT JOINs keep the product even without a
        ' matching product_d or customer row.
        array = resultStr.Substring(1).Split(Chr(9))
        Try
            Call AllClose()

            pnlProduct.Visible = True
            txtPname.Text = array(1)
            txtPnorm.Text = array(2)
            txtBprice.Text = Format(Val(array(3)), "#,##0")
            txtSprice.Text = Format(Val(array(4)), "#,##0")
            txtCustomer.Text = array(5)
            txtPackqnt.Text = Format(Val(array(6)), "#,##0")
            ' The storage grid is filled using the caller's code, not the code returned by the
            ' query.
            Call modDBGrid.Load_StorageQty(DGStorage, pcode)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    Private Sub DGCustomer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGCustomer.Click
        Dim iRow As Integer
        ' Same empty-grid guard as DGProduct_Click, using the customer grid.
        If DGCustomer.VisibleRowCount > 0 Then
            iRow = DGCustomer.CurrentCell.RowNumber
            Call Load_Customer_Detail(DGCustomer.Item(iRow, 0).ToString)
        End If
    End Sub

    Private Sub btnCclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCclose.Click
        pnlCustomer.Visible = False
    End Sub

    Private Sub btnPcode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPcode.Click
        pnlProduct.Visible = False
    End Sub

    Private Sub mnuSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSearch.Click
        ' Navigation swaps visibility with form instances held in modMain instead of closing this
        ' form, so its state survives.
        modMain.g_Tradeinfo.Visible = True
        Me.Visible = False
    End Sub

    Private Sub mnuInput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInput.Click
        modMain.g_Input.Visible = True
        Me.Visible = False
    End Sub

End Class
