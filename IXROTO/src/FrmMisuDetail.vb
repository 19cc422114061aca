''' <summary>
''' Form that moves itself to a position scaled by the global g_dMulty factor when it loads, and
''' closes when its close button is clicked.
''' </summary>
Public Class FrmMisuDetail

    Private Sub FrmMisuDetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Int truncates each scaled offset, so with g_dMulty 1.5 the form sits at (49, 120).
        Me.Location = New Point(Int(33 * g_dMulty), Int(80 * g_dMulty))
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
