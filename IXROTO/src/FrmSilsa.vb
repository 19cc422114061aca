''' <summary>
''' 재고실사: the counted quantity of a product in a storehouse is saved in invn_chk and becomes
''' its stock.
''' </summary>
Public Class FrmSilsa

    ''' <summary>
    ''' Storage codes in the same order as CmbStorage's items, so CmbStorage.SelectedIndex indexes
    ''' straight into this list.
    ''' </summary>
    Private m_Scodes As List(Of Integer)    '창고 코드 (CmbStorage 순서)
    ''' <summary>
    ''' An empty value means no product has been chosen yet; ShowStock and BtnSave both check for
    ''' it.
    ''' </summary>
    Private m_sPcode As String = ""         '선택된 상품 코드

    Private Sub FrmSilsa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PnlMain.Location = New System.Drawing.Point(g_iOSX, g_iOSY)
        Call FormInit(Me)
        ' Load_StorageList selects item 0, which raises SelectedIndexChanged before m_Scodes is
        ' assigned. ShowStock returns early on the empty m_sPcode, so it never reads the
        ' still-unset list.
        m_Scodes = Load_StorageList(CmbStorage)
        TxtPName.Focus()
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub BtnPSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPSearch.Click
        ' Find_Product is True only for a single match, which sits in row 0. With several matches
        ' it shows PnlProduct instead, and DGProduct_Click makes the choice.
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
        Call ShowStock()
        TxtQty.Focus()
    End Sub

    Private Sub ShowStock()
        If m_sPcode = "" Then Exit Sub
        ' Doubling apostrophes keeps a product code such as A'1 inside the SQL literal. The stock
        ' shown is that of the storage chosen in CmbStorage.
        TxtStock.Text = Val(GetRecord("invn_real", "qnt", "pcode = '" & Replace(m_sPcode, "'", "''") & "' AND scode = " & m_Scodes(CmbStorage.SelectedIndex)))
    End Sub

    Private Sub CmbStorage_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbStorage.SelectedIndexChanged
        Call ShowStock()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If m_sPcode = "" Then
            MessageBox.Show("상품를 입력해 주십시요")
            Exit Sub
        End If
        If Trim(TxtQty.Text) = "" Then
            MessageBox.Show("수량을 입력하세요.")
            Exit Sub
        End If
        ' The storage code is read once, so the inserted count and the stock adjustment use the
        ' same storage.
        Dim scode As Integer = m_Scodes(CmbStorage.SelectedIndex)
        If Not SQLEXECUTE("INSERT INTO invn_chk (dealdate, ocode, scode, pcode, qnt, bigo) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)", _
                          Format(Now, "yyyy-MM-dd"), g_nOcode, scode, m_sPcode, Val(TxtQty.Text), "") Then
            MessageBox.Show("저장에 실패했습니다")
            Exit Sub
        End If
        ' 실사수량과 현재고의 차이만큼 재고를 맞춘다.
        Call UpdateCurnInvnQnt(m_sPcode, Val(TxtQty.Text) - Val(TxtStock.Text), scode)
        ' Example: a count of 12 against a shown stock of 8 adjusts by +4, and a count of 5
        ' adjusts by -3. ShowStock then rereads invn_real, so the box shows the stock after the
        ' adjustment.
        Call ShowStock()
        ' Only the quantity is cleared; the product stays selected for counting in another
        ' storage.
        TxtQty.Text = ""
    End Sub

    Private Sub BtnPclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPclose.Click
        PnlProduct.Visible = False
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        InputPanel1.Enabled = Not InputPanel1.Enabled
    End Sub

    ''' <summary>
    ''' Handles both the button and MenuItem2.
    ''' </summary>
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click, MenuItem2.Click
        Me.Close()
    End Sub

End Class
