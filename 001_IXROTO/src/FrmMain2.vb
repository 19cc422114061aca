Imports System.Data.SqlServerCe

Public Class FrmMain2

    Private Sub FrmMain2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call FormInit(Me)
            If Not System.IO.File.Exists(APP_Path & "\DBS\dbMain.sdf") Then
                Call CreateDataBase()
            End If
            ' 현황출력이 HTML 파일을 쓰는 폴더
            System.IO.Directory.CreateDirectory(APP_Path & "\Detail")
        Catch ex As Exception
            MessageBox.Show(ex.Message, g_sProjectName)
        End Try

        ' 로그인하지 않으면 프로그램을 끝낸다.
        If FrmLogin.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            Me.Close()
            Exit Sub
        End If
        LblTitle.Text = g_sUsernm
        g_Info = New FrmInfo
        g_Input = New FrmInput
        g_Tradeinfo = New FrmTradeInfo
    End Sub

    ''' <summary>
    ''' Creates the local database from the schema script shipped in the program.
    ''' </summary>
    Public Sub CreateDataBase()
        Dim sScript As String

        System.IO.Directory.CreateDirectory(APP_Path & "\DBS")
        Dim engine As New SqlCeEngine(DBConnectString())
        engine.CreateDatabase()
        Using reader As New System.IO.StreamReader(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("IXROTO.dbMain.sql"))
            sScript = reader.ReadToEnd()
        End Using
        For Each sSQL As String In sScript.Split(";"c)
            If Trim(sSQL) <> "" Then
                SQLEXECUTE(sSQL)
            End If
        Next
    End Sub

    Private Sub BtnEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEntry.Click
        Cursor.Current = Cursors.WaitCursor
        Dim frm As New FrmMain
        frm.Show()
    End Sub

    Private Sub BtnBcode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBcode.Click
        Cursor.Current = Cursors.WaitCursor
        Dim frm As New FrmBcode
        frm.Show()
    End Sub

    Private Sub BtnTrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTrade.Click
        Cursor.Current = Cursors.WaitCursor
        Dim frm As New FrmTradeInfo
        frm.Show()
    End Sub

    Private Sub BtnSilsa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSilsa.Click
        Cursor.Current = Cursors.WaitCursor
        Dim frm As New FrmSilsa
        frm.Show()
    End Sub

    Private Sub BtnMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMove.Click
        Cursor.Current = Cursors.WaitCursor
        Dim frm As New FrmMove
        frm.Show()
    End Sub

    Private Sub BtnBasic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBasic.Click
        Cursor.Current = Cursors.WaitCursor
        Dim frm As New FrmBasic
        frm.Show()
    End Sub

    Private Sub BtnDetailPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDetailPrint.Click
        Cursor.Current = Cursors.WaitCursor
        Dim frm As New FrmDetailPrint
        frm.Show()
    End Sub

    Private Sub BtnMisu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMisu.Click
        Cursor.Current = Cursors.WaitCursor
        Dim frm As New FrmMisu
        frm.Show()
    End Sub

    Private Sub BtnOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOptions.Click
        Cursor.Current = Cursors.WaitCursor
        Dim frm As New FrmOptions
        frm.Show()
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

End Class
