Imports System.Data.SqlServerCe

Public Class FrmLogin

    Private Sub FrmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call FormInit(Me)
        TxtCode.Focus()
    End Sub

    ''' <summary>
    ''' Runs when the login button is clicked and, on a match, closes the dialog with OK after
    ''' setting the user globals.
    ''' </summary>
    Private Sub BtnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLogin.Click
        Dim cn As SqlCeConnection = Nothing
        Dim dr As SqlCeDataReader = Nothing

        Try
            ' The code and password go in as parameters @p0 and @p1, so quotes in either box need
            ' no escaping, and a row comes back only when both values match.
            GetSQLResult(cn, "SELECT code, ocode, userid, name, hpno FROM local_user WHERE code = @p0 AND passwd = @p1", dr, TxtCode.Text, TxtPasswd.Text)
            ' A missing reader or an empty result both count as a wrong code or password. The
            ' connection is closed here because this path leaves before the success path's own
            ' Close.
            If dr Is Nothing OrElse Not dr.Read() Then
                If cn IsNot Nothing Then cn.Close()
                MessageBox.Show("사원코드 또는 비밀번호가 맞지 않습니다.", g_sProjectName)
                TxtPasswd.Focus()
                Exit Sub
            End If

            ' These globals carry the user to later screens: FrmMain sends g_sLogginID and
            ' g_sUsercode with every transmission and prints g_sUsernm on receipts.
            g_sUsercode = dr.Item("code").ToString
            g_sUserId = dr.Item("userid").ToString
            g_sLogginID = g_sUserId
            g_sUsernm = dr.Item("name").ToString
            g_sUserhp = dr.Item("hpno").ToString
            ' Val gives 0 for an empty or non-numeric ocode instead of throwing.
            g_nOcode = Val(dr.Item("ocode").ToString)
            dr.Close()
            cn.Close()

            ' Option_Check runs only after a successful match, before the form returns OK.
            Call Option_Check()
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub BtnReceive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReceive.Click
        Dim sResult As String

        Try
            Cursor.Current = Cursors.WaitCursor
            ' The receive runs for the code typed in the box, whether or not a login has happened.
            g_sUsercode = TxtCode.Text
            If ChkAll.Checked Then
                chkalldate = "1"
            Else
                chkalldate = "0"
            End If

            ' The version check runs first, then the user check. Either failure shows its message
            ' and stops before SaveDate writes anything.
            If PCandPDAupVerCheck() = False Then
                MessageBox.Show(g_sVerErrorMSG, g_sProjectName)
                Exit Sub
            End If
            If PCLoginUserCheck() = False Then
                MessageBox.Show(g_sLoginErrorMSG, g_sProjectName)
                Exit Sub
            End If

            Call SaveDate()
            ' An empty result means every part succeeded. Otherwise the returned text is put in
            ' front of the failure message.
            sResult = InsertBaseDate()
            If sResult = "" Then
                MessageBox.Show("자료수신을 완료했습니다.", g_sProjectName)
            Else
                MessageBox.Show(sResult & " 자료수신에 실패했습니다.", g_sProjectName)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' Finally restores the cursor on every path, including the early Exit Sub returns.
            Cursor.Current = Cursors.Default
        End Try
    End Sub

End Class
