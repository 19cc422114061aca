''' <summary>
''' 창고이동: boxes and pieces of a product moved from one storehouse to another, saved in
''' invn_move (read by 현황출력's 창고이동현황) and taken off and put on the stock.
''' </summary>
Public Class FrmMove

    ''' <summary>
    ''' This list is filled from CmbOut only. CmbIn is filled by the same call, and both combos'
    ''' SelectedIndex values index this list, so the two lists must come back in the same order.
    ''' </summary>
    Private m_Scodes As List(Of Integer)    '창고 코드 (콤보 순서)
    Private m_sPcode As String = ""         '선택된 상품 코드

    Private Sub FrmMove_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PnlMain.Location = New System.Drawing.Point(g_iOSX, g_iOSY)
        Call FormInit(Me)
        m_Scodes = Load_StorageList(CmbOut)
        Load_StorageList(CmbIn)
        TxtPName.Focus()
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub BtnPSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPSearch.Click
        ' After a search, the first result row is taken as the product at once. A click on the
        ' grid can then pick another row.
        If Find_Product(DGProduct, TxtPName.Text, PnlProduct) Then Call SetProduct(0)
    End Sub

    Private Sub TxtPName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtPName.KeyDown
        If e.KeyCode = Keys.Enter Then BtnPSearch_Click(sender, e)
    End Sub

    Private Sub DGProduct_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGProduct.Click
        Call SetProduct(DGProduct.CurrentCell.RowNumber)
        PnlProduct.Visible = False
    End Sub

    Private Sub SetProduct(ByVal iRow As Integer)
        m_sPcode = DGProduct.Item(iRow, 0).ToString
        TxtPName.Text = DGProduct.Item(iRow, 1).ToString
        TxtPNorm.Text = DGProduct.Item(iRow, 2).ToString
        ' Single quotes in the code are doubled for the SQL literal. Val turns a missing or
        ' non-numeric pack size into 0.
        TxtPack.Text = Val(GetRecord("product_m", "packqnt", "code = '" & Replace(m_sPcode, "'", "''") & "'"))
        TxtBox.Focus()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If m_sPcode = "" Then
            MessageBox.Show("상품를 입력해 주십시요")
            Exit Sub
        End If
        ' 총수량 = 박스 × 입수 + 낱개
        Dim qnt As Double = Val(TxtBox.Text) * Val(TxtPack.Text) + Val(TxtPiece.Text)
        ' With 3 boxes, a pack of 12 and 5 pieces, qnt is 3 × 12 + 5 = 41. Empty fields count as
        ' 0, so a save with nothing entered stops here.
        If qnt = 0 Then
            MessageBox.Show("수량을 입력하세요.")
            Exit Sub
        End If
        ' Both combos need a selection, because a SelectedIndex of -1 is out of range for
        ' m_Scodes.
        Dim scode_o As Integer = m_Scodes(CmbOut.SelectedIndex)
        Dim scode_i As Integer = m_Scodes(CmbIn.SelectedIndex)
        ' The storehouse names are looked up and stored in the row next to their codes at the time
        ' of saving.
        If Not SQLEXECUTE("INSERT INTO invn_move (dealdate, pcode, pname, boxqnt, piceqnt, qnt, scode_o, scode_o_name, scode_i, scode_i_name) " & _
                          "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9)", _
                          Format(Now, "yyyy-MM-dd"), m_sPcode, TxtPName.Text, Val(TxtBox.Text), Val(TxtPiece.Text), qnt, _
                          scode_o, GetRecord("storehouse", "name", "code = " & scode_o), scode_i, GetRecord("storehouse", "name", "code = " & scode_i)) Then
            MessageBox.Show("저장에 실패했습니다")
            Exit Sub
        End If
        ' Stock is moved only after the move row has been saved, so a failed insert leaves the
        ' stock unchanged.
        Call UpdateMoveInvnQnt(scode_o, scode_i, qnt, m_sPcode)
        ' The product stays selected, so another quantity of the same product can be entered
        ' straight away.
        TxtBox.Text = ""
        TxtPiece.Text = ""
    End Sub

    Private Sub BtnPclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPclose.Click
        PnlProduct.Visible = False
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        ' Each press switches the on-screen input panel between enabled and disabled.
        InputPanel1.Enabled = Not InputPanel1.Enabled
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click, MenuItem2.Click
        Me.Close()
    End Sub

End Class
