''' <summary>재고실사 (FrmSilsa) and 창고이동 (FrmMove).</summary>
<Collection("UI")>
Public Class StockTests
    Implements IDisposable

    Private ReadOnly catcher As New MessageCatcher
    ''' <summary>
    ''' The menu is never shown; its buttons are clicked through reflection.
    ''' </summary>
    Private ReadOnly menu As New FrmMain2

    Public Sub New()
        NewDatabase()
        ' ocode 3 is the value the count must record in its invn_chk row.
        g_nOcode = 3
        SQLEXECUTE("INSERT INTO product_m (code, name, norm, packqnt) VALUES ('P1', '라면', '120g', 40), ('P2', '라면큰컵', '', 12)")
        SQLEXECUTE("INSERT INTO storehouse (code, name) VALUES (1, '본창고'), (2, '차량')")
        ' Stock is 100 of P1 in 본창고, 10 of P1 in 차량 and 5 of P2 in 본창고.
        SQLEXECUTE("INSERT INTO invn_real (scode, pcode, qnt) VALUES (1, 'P1', 100), (2, 'P1', 10), (1, 'P2', 5)")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            ' Only the stock forms are disposed here; the menu and the catcher follow.
            If TypeOf f Is FrmSilsa OrElse TypeOf f Is FrmMove Then f.Dispose()
        Next
        menu.Dispose()
        catcher.Dispose()
    End Sub

    Private Function Stock(ByVal scode As Integer, ByVal pcode As String) As Double
        ' Val turns the text of the qnt field into a Double, so the checks compare numbers.
        Return Val(GetRecord("invn_real", "qnt", "scode = " & scode & " AND pcode = '" & pcode & "'"))
    End Function

    <Fact>
    Public Sub CountSetsTheStockAndLeavesItsRow()
        Click(menu.BtnSilsa)
        Dim silsa As FrmSilsa = Application.OpenForms.OfType(Of FrmSilsa)().Single()
        ' Saving with no product chosen gives the first expected message.
        Click(silsa.BtnSave)
        silsa.TxtPName.Text = "라면"
        Click(silsa.BtnPSearch)
        Assert.True(silsa.PnlProduct.Visible)
        ' Row 0 is picked, and the stock of 100 shows it is P1 in storehouse 1.
        silsa.DGProduct.CurrentCell = New DataGridCell(0, 0)
        Click(silsa.DGProduct)
        Assert.Equal("100", silsa.TxtStock.Text)
        silsa.CmbStorage.SelectedIndex = 1
        Assert.Equal("10", silsa.TxtStock.Text)
        ' A product with no quantity gives the second message; only the third save, with quantity
        ' 7, writes.
        Click(silsa.BtnSave)
        silsa.TxtQty.Text = "7"
        Click(silsa.BtnSave)
        Assert.Equal({"상품를 입력해 주십시요", "수량을 입력하세요."}, catcher.Messages)
        ' The count replaces storehouse 2's stock of 10 with 7 and leaves storehouse 1 at 100.
        Assert.Equal(7.0, Stock(2, "P1"))
        Assert.Equal(100.0, Stock(1, "P1"))
        Assert.Equal("7", silsa.TxtStock.Text)
        ' The check row joins storehouse 2, P1, quantity 7.0, ocode 3 and today's date.
        Assert.Equal("2|P1|7.0|3|" & Format(Now, "yyyy-MM-dd"), GetRecord("invn_chk", "scode || '|' || pcode || '|' || qnt || '|' || ocode || '|' || dealdate", "1 = 1"))
        Click(silsa.MenuItem3)
        Assert.True(silsa.InputPanel1.Enabled)
        Click(silsa.MenuItem2)
        Assert.True(silsa.IsDisposed)
    End Sub

    <Fact>
    Public Sub MoveTakesBoxesAndPiecesFromOneStorehouseToTheOther()
        Click(menu.BtnMove)
        Dim move As FrmMove = Application.OpenForms.OfType(Of FrmMove)().Single()
        move.TxtPName.Text = "라면"
        move.TxtBox.Text = "2"
        ' The name is only typed, not chosen from the list, so the save is refused with the
        ' product message.
        Click(move.BtnSave)
        Click(move.BtnPSearch)
        move.DGProduct.CurrentCell = New DataGridCell(0, 0)
        Click(move.DGProduct)
        ' Picking P1 fills in its pack size, 40 pieces to a box.
        Assert.Equal("40", move.TxtPack.Text)
        move.TxtBox.Text = ""
        Click(move.BtnSave)
        ' Index 1 sends the stock into 차량. 2 boxes × 40 + 5 pieces = 85, so 본창고 goes from 100 to
        ' 15 and 차량 from 10 to 95.
        move.CmbIn.SelectedIndex = 1
        move.TxtBox.Text = "2"
        move.TxtPiece.Text = "5"
        Click(move.BtnSave)
        Assert.Equal({"상품를 입력해 주십시요", "수량을 입력하세요."}, catcher.Messages)
        Assert.Equal(15.0, Stock(1, "P1"))
        Assert.Equal(95.0, Stock(2, "P1"))
        ' The move row keeps the boxes, the pieces, their total of 85 and both storehouse names.
        Assert.Equal("라면|2.0|5.0|85.0|본창고|차량", GetRecord("invn_move", "pname || '|' || boxqnt || '|' || piceqnt || '|' || qnt || '|' || scode_o_name || '|' || scode_i_name", "1 = 1"))
        Click(move.BtnClose)
        Assert.True(move.IsDisposed)
    End Sub

End Class
