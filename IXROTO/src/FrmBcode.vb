' Handles the entry of a code in a text box: pressing Enter or clicking the send button passes the
' text to GetTransDate2, then clears the box and returns focus to it. On load, a panel is placed
' at the shared offsets g_iOSX and g_iOSY and FormInit is applied to the form.
Imports System.Threading

Public Class FrmBcode

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub FrmBcode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        PnlMultyPro.Location = New System.Drawing.Point(g_iOSX, g_iOSY)

        ''가로모드의 경우 폼의 length 를 변경 제거함.
        Call FormInit(Me)
        TxtBcode.Focus()
        Me.Show()

        Cursor.Current = Cursors.Default

    End Sub

    Private Sub TxtBcode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtBcode.KeyPress
        ' Chr(13) is the Enter key; the UI thread pauses 500 ms before sending.
        If e.KeyChar = Chr(13) Then
            System.Threading.Thread.Sleep(500)
            Call SendBcode()

        End If
    End Sub

    Private Sub SendBcode()

        Try
            ' Blank or whitespace-only input returns without calling GetTransDate2, and Finally
            ' still refocuses the box.
            If Trim(TxtBcode.Text) = "" Then
                Exit Sub
            End If

            Call GetTransDate2(TxtBcode.Text)

            ' The box is cleared only if GetTransDate2 does not throw; on an exception the message
            ' is shown and the text is kept.
            TxtBcode.Text = ""
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            TxtBcode.Focus()
        End Try


    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Me.Close()
    End Sub

    Private Sub TxtBcode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtBcode.TextChanged

    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        ' Each click flips the input panel between enabled and disabled.
        If InputPanel1.Enabled = True Then
            InputPanel1.Enabled = False
        Else
            InputPanel1.Enabled = True
        End If
    End Sub

    Private Sub BtnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSend.Click
        Call SendBcode()
    End Sub
End Class
