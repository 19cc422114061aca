''' <summary>
''' An on-screen number pad that builds a numeric entry as text in TxtNum and hands it back through
''' shared variables. Taps append digits, "00", a decimal point or a single leading minus, and the
''' Back and Del buttons remove characters. On load, the form scales its position and size by
''' g_dMulty and starts with empty, right-aligned text. Apply converts the entry with Val and stores
''' the result as text in g_sNum, while Close leaves g_sNum as it was. Both Apply and Close set
''' g_bNumView to False before closing the form.
''' </summary>
Public Class FrmNum
    ''' <summary>
    ''' Each digit handler appends its character at the end of the text, so the entry reads in the
    ''' order the keys were tapped.
    ''' </summary>
    Private Sub BtnNum1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNum1.Click
        TxtNum.Text = TxtNum.Text + "1"
    End Sub

    Private Sub BtnNum2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNum2.Click
        TxtNum.Text = TxtNum.Text + "2"
    End Sub


    Private Sub BtnNum3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNum3.Click
        TxtNum.Text = TxtNum.Text + "3"
    End Sub

    Private Sub FrmNum_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Int truncates the scaled values, so g_dMulty 1.5 turns 193 x 233 into 289 x 349.
        Me.Location = New System.Drawing.Point(Int(23 * g_dMulty), Int(45 * g_dMulty))
        Me.Height = Int(233 * g_dMulty)
        Me.Width = Int(193 * g_dMulty)
        ' The text is cleared on every load, so a value left from an earlier use of the form is
        ' not shown again.
        TxtNum.Text = ""
        TxtNum.TextAlign = HorizontalAlignment.Right
    End Sub

    Private Sub BtnNum4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNum4.Click
        TxtNum.Text = TxtNum.Text + "4"
    End Sub

    Private Sub BtnNum5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNum5.Click
        TxtNum.Text = TxtNum.Text + "5"
    End Sub

    Private Sub BtnNum6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNum6.Click
        TxtNum.Text = TxtNum.Text + "6"
    End Sub

    Private Sub BtnNum7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNum7.Click
        TxtNum.Text = TxtNum.Text + "7"
    End Sub

    Private Sub BtnNum8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNum8.Click
        TxtNum.Text = TxtNum.Text + "8"
    End Sub

    Private Sub BtnNum9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNum9.Click
        TxtNum.Text = TxtNum.Text + "9"
    End Sub

    Private Sub BtnNum0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNum0.Click
        TxtNum.Text = TxtNum.Text + "0"
    End Sub

    Private Sub BtnNum00_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNum00.Click
        ' A single tap adds two zeros, so "5" becomes "500".
        TxtNum.Text = TxtNum.Text + "00"
    End Sub

    Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        If TxtNum.Text <> "" Then
            ' On empty text the length would be -1, and Mid throws for a negative length.
            TxtNum.Text = Mid(TxtNum.Text, 1, Len(TxtNum.Text) - 1)
        End If
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        ' Leaves g_sNum unchanged; both exits clear g_bNumView before closing.
        g_bNumView = False
        Me.Close()
    End Sub

    Private Sub BtnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnApply.Click
        ' Val reads only the leading numeric part, so "1.2.3" stores "1.2", "007" stores "7", and
        ' empty or "-" stores "0".
        If Val(TxtNum.Text) <> 0 Then
            ' Val returns a Double, so the stored text uses its ToString form: "12.50" stores
            ' "12.5".
            g_sNum = Val(TxtNum.Text).ToString
        Else
            g_sNum = "0"
        End If
        g_bNumView = False
        Me.Close()
    End Sub

    Private Sub BtnNumZum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNumZum.Click
        ' The point is appended as typed, even if one is already there; when Apply runs, Val
        ' decides how much of the text counts as the number.
        TxtNum.Text = TxtNum.Text + "."
    End Sub

    Private Sub BtnMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMinus.Click
        ' Removes every minus and trailing space, then prefixes one, so repeated taps keep the
        ' value negative instead of toggling: "12" or "-12" gives "-12", and empty gives "-".
        TxtNum.Text = "-" + RTrim(Replace(TxtNum.Text, "-", ""))
    End Sub

    Private Sub BtnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDel.Click
        ' Clears the whole entry, while BtnBack drops only the last character.
        TxtNum.Text = ""
    End Sub
End Class
