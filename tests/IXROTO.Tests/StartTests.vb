''' <summary>The start: database, login window, main menu.</summary>
<Collection("UI")>
Public Class StartTests

    ''' <summary>
    ''' The user has code 10, password 1234 and ocode 3. Call this only after NewDatabase has
    ''' created the local_user table.
    ''' </summary>
    Private Sub AddUser()
        SQLEXECUTE("INSERT INTO local_user (code, ocode, userid, passwd, name, hpno) VALUES ('10', 3, 'kim', '1234', '김영업', '010-1111-2222')")
    End Sub

    <Fact>
    Public Sub FreshFolderGetsItsDatabaseAndNoLoginEndsTheProgram()
        ' Only an empty folder is made here; showing the menu has to create the DBS\dbMain.sdf
        ' database itself.
        Dim folder As String = NewProgramFolder()
        Using catcher As New MessageCatcher, menu As New FrmMain2
            ' The login window is closed without logging in, which should end the program.
            catcher.WhenShown(Of FrmLogin)(Sub(f) f.Close())
            menu.Show()
            ' DoEvents pumps the pending messages, so the start, the login window and the
            ' catcher's timer run before the checks.
            Application.DoEvents()
            Assert.True(IO.File.Exists(IO.Path.Combine(folder, "DBS", "dbMain.sdf")))
            ' The new database has the invn_chk table, and it starts with no rows.
            Assert.Equal(0, GetSQLCount("invn_chk", "1 = 1"))
            ' Either outcome counts: the menu disposed or left hidden.
            Assert.True(menu.IsDisposed OrElse Not menu.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub LoginRefusesWrongPasswordAndUnknownCode()
        NewDatabase()
        AddUser()
        Using catcher As New MessageCatcher, login As New FrmLogin
            login.TxtCode.Text = "10"
            login.TxtPasswd.Text = "9999"
            Click(login.BtnLogin)
            ' A code with no user gets the same message as a wrong password.
            login.TxtCode.Text = "77"
            login.TxtPasswd.Text = "1234"
            Click(login.BtnLogin)
            Assert.Equal(2, catcher.Messages.Count)
            Assert.All(catcher.Messages, Sub(m) Assert.Equal("사원코드 또는 비밀번호가 맞지 않습니다.", m))
            Assert.NotEqual(DialogResult.OK, login.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub LoginLetsUserInAndReadsOptions()
        NewDatabase()
        AddUser()
        ' The option is written before login, so the check on KeyNumView_Opt shows that logging in
        ' reads the options.
        SetOptionValue("KeyNumView", "False")
        Using login As New FrmLogin
            login.TxtCode.Text = "10"
            login.TxtPasswd.Text = "1234"
            Click(login.BtnLogin)
            Assert.Equal(DialogResult.OK, login.DialogResult)
        End Using
        ' The global user values come from the local_user row added by AddUser.
        Assert.Equal("10", g_sUsercode)
        Assert.Equal("kim", g_sLogginID)
        Assert.Equal("김영업", g_sUsernm)
        Assert.Equal(3, g_nOcode)
        Assert.Equal("False", KeyNumView_Opt)
    End Sub

    <Fact>
    Public Sub MainMenuShowsAfterLogin()
        NewDatabase()
        AddUser()
        Using catcher As New MessageCatcher, menu As New FrmMain2
            ' This action fills in the login window while its modal loop runs inside menu.Show.
            catcher.WhenShown(Of FrmLogin)(Sub(f)
                                                f.TxtCode.Text = "10"
                                                f.TxtPasswd.Text = "1234"
                                                Click(f.BtnLogin)
                                            End Sub)
            menu.Show()
            Application.DoEvents()
            Assert.True(menu.Visible)
            Assert.Equal("김영업", menu.LblTitle.Text)
            Assert.Empty(catcher.Messages)
            Click(menu.BtnEntry)
            Dim entry As FrmMain = Application.OpenForms.OfType(Of FrmMain)().Single()
            ' The entry button opens FrmMain on tab 1, titled 매출등록.
            Assert.Equal(1, entry.TabSelect.SelectedIndex)
            Assert.Equal("매출등록", entry.Text)
            ' Using disposes only the catcher and the menu, so the entry form is closed here.
            entry.Close()
        End Using
    End Sub

End Class
