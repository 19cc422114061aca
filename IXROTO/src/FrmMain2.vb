Imports System.Data.SqlServerCe

''' <summary>
''' Starts the program. It makes sure the local SQL Server Compact database and the Detail folder
''' exist, then requires a successful login before the menu can be used. After login it builds one
''' shared instance each of three screens and keeps them in globals. Their Closing event is sent to
''' Switched_Closing, so closing one only hides it and the same instance is reused. Every other menu
''' button opens a new screen instance on each click, and the exit button closes this main form.
''' </summary>
Public Class FrmMain2

    Private Sub FrmMain2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call FormInit(Me)
            ' The database is built only when its file is absent. An existing file is used as it
            ' is.
            If Not System.IO.File.Exists(APP_Path & "\DBS\dbMain.sdf") Then
                Call CreateDataBase()
            End If
            ' 현황출력이 HTML 파일을 쓰는 폴더
            System.IO.Directory.CreateDirectory(APP_Path & "\Detail")
        Catch ex As Exception
            ' A failure in any setup step is only reported, and loading still goes on to the
            ' login.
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
        ' Without these handlers, closing one of these modeless screens would dispose it and leave
        ' its global pointing at a disposed form.
        AddHandler g_Info.Closing, AddressOf Switched_Closing
        AddHandler g_Input.Closing, AddressOf Switched_Closing
        AddHandler g_Tradeinfo.Closing, AddressOf Switched_Closing
    End Sub

    ''' <summary>
    ''' The screens that switch among themselves through their menus are hidden, not closed, by their
    ''' window's close button: the next switch shows them again.
    ''' </summary>
    Private Sub Switched_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        e.Cancel = True
        CType(sender, Form).Visible = False
    End Sub

    ''' <summary>
    ''' Creates the local database from the schema script shipped in the program.
    ''' </summary>
    Public Sub CreateDataBase()
        Dim sScript As String

        ' The folder is created first so the engine has a directory to write the new file into.
        ' The call does nothing if the folder already exists.
        System.IO.Directory.CreateDirectory(APP_Path & "\DBS")
        Dim engine As New SqlCeEngine(DBConnectString())
        engine.CreateDatabase()
        ' GetManifestResourceStream returns Nothing when no resource is embedded under exactly
        ' this name. StreamReader then throws, and FrmMain2_Load catches and shows that error.
        Using reader As New System.IO.StreamReader(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("IXROTO.dbMain.sql"))
            sScript = reader.ReadToEnd()
        End Using
        ' The script is split at every semicolon, so no semicolon may appear inside a statement or
        ' a literal. Blank pieces, such as the text after the final semicolon, are skipped.
        For Each sSQL As String In sScript.Split(";"c)
            If Trim(sSQL) <> "" Then
                SQLEXECUTE(sSQL)
            End If
        Next
    End Sub

    ''' <summary>Each menu button opens its screen.</summary>
    Private Sub Screen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBasic.Click, BtnEntry.Click, BtnTrade.Click, _
            BtnSilsa.Click, BtnMove.Click, BtnDetailPrint.Click, BtnMisu.Click, BtnBcode.Click, BtnOptions.Click
        Dim frm As Form

        ' The wait cursor stays on until the opened screen resets it, as FrmMove's Load does.
        Cursor.Current = Cursors.WaitCursor
        ' Each click makes a new instance, so pressing a button twice opens two copies. The
        ' FrmTradeInfo opened here is separate from the shared g_Tradeinfo.
        If sender Is BtnBasic Then
            frm = New FrmBasic
        ElseIf sender Is BtnEntry Then
            frm = New FrmMain
        ElseIf sender Is BtnTrade Then
            frm = New FrmTradeInfo
        ElseIf sender Is BtnSilsa Then
            frm = New FrmSilsa
        ElseIf sender Is BtnMove Then
            frm = New FrmMove
        ElseIf sender Is BtnDetailPrint Then
            frm = New FrmDetailPrint
        ElseIf sender Is BtnMisu Then
            frm = New FrmMisu
        ElseIf sender Is BtnBcode Then
            frm = New FrmBcode
        Else
            ' Among the handled buttons, BtnOptions is the only sender not matched above.
            frm = New FrmOptions
        End If
        frm.Show()
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

End Class
