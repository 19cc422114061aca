''' <summary>자료수신 from the login window, against the PC stand-in.</summary>
<Collection("UI")>
Public Class ReceiveTests

    ''' <summary>
    ''' The thirteen tables a full receive copies. Each table's local row count must equal the PC's
    ''' after the copy.
    ''' </summary>
    Private Shared ReadOnly Tables() As String = {"local_user", "customer", "storehouse", "product_m", "product_d", "invn_real", "options_pc",
                                                  "crcard", "bankbook", "multy_price", "custprodmatch", "pclass", "pclsdc"}

    ''' <summary>
    ''' Drives the receive on the project's default login form, with the employee code and the full
    ''' or partial choice. It returns the messages raised during the receive.
    ''' </summary>
    Private Shared Function Receive(ByVal code As String, ByVal all As Boolean) As List(Of String)
        Using catcher As New MessageCatcher
            Dim login As FrmLogin = IXROTO.My.MyProject.Forms.FrmLogin
            login.TxtCode.Text = code
            login.ChkAll.Checked = all
            Click(login.BtnReceive)
            Return catcher.Messages
        End Using
    End Function

    <Fact>
    Public Sub FullReceiveFillsEveryTableThenTheUserLogsIn()
        NewDatabase()
        Using pc As New PcLink("10", "9")
            ' User 10 matches the PC's user and version 9 its version, so the receive completes
            ' with one message.
            Assert.Equal(New String() {"자료수신을 완료했습니다."}, Receive("10", True))
            For Each table As String In Tables
                Assert.Equal(CInt(pc.Scalar("SELECT COUNT(*) FROM " & table)), GetSQLCount(table, "1 = 1"))
            Next
            Assert.Equal("1", IXROTO.My.MyProject.Forms.FrmLogin.TxtCount.Text)
            Assert.Equal("한빛상사", Scalar("SELECT compname FROM customer WHERE code = 'C1'"))
            Assert.Equal("동해유통", Scalar("SELECT compname FROM customer WHERE code = 'C2'"))
            Assert.Equal(40.0, Scalar("SELECT packqnt FROM product_m WHERE code = 'P1'"))
            ' A full receive leaves exactly one backup file under MJbackup in this fresh database.
            Assert.Equal(1, IO.Directory.GetFiles(IO.Path.Combine(APP_Path, "MJbackup")).Length)

            Dim login As FrmLogin = IXROTO.My.MyProject.Forms.FrmLogin
            ' The received user row lets employee 10 log in with its password; the login returns
            ' OK and leaves g_bPriceChang false.
            login.TxtPasswd.Text = "pw10"
            Click(login.BtnLogin)
            Assert.Equal(DialogResult.OK, login.DialogResult)
            Assert.False(g_bPriceChang)
            login.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PartialReceiveReplacesTheRowsSentAndKeepsTheOthers()
        NewDatabase()
        SQLEXECUTE("INSERT INTO customer (code, compname, part) VALUES ('C1', '옛이름', 1), ('C9', '남는거래처', 1)")
        SQLEXECUTE("INSERT INTO invn_real (scode, pcode, qnt) VALUES (1, 'P1', 3), (1, 'P9', 7)")
        Using pc As New PcLink("10", "9")
            ' A partial receive overwrites the rows the PC sends, keyed by code (C1 takes the PC's
            ' name, and P1 in storehouse 1 becomes 100), and keeps local rows it does not send,
            ' such as C9 and P9.
            Assert.Equal(New String() {"자료수신을 완료했습니다."}, Receive("10", False))
        End Using
        Assert.Equal(1, GetSQLCount("customer", "code = 'C1'"))
        Assert.Equal("한빛상사", Scalar("SELECT compname FROM customer WHERE code = 'C1'"))
        Assert.Equal(1, GetSQLCount("customer", "code = 'C9'"))
        Assert.Equal(100.0, Scalar("SELECT qnt FROM invn_real WHERE scode = 1 AND pcode = 'P1'"))
        Assert.Equal(7.0, Scalar("SELECT qnt FROM invn_real WHERE pcode = 'P9'"))
    End Sub

    <Fact>
    Public Sub OtherVersionOrOtherEmployeeStopsTheReceive()
        NewDatabase()
        ' A PC on version 8 gives the version message, and a PC for employee 20 gives the login
        ' message. Neither run writes any local user.
        Using pc As New PcLink("10", "8")
            Assert.Equal(New String() {g_sVerErrorMSG}, Receive("10", True))
        End Using
        Using pc As New PcLink("20", "9")
            Assert.Equal(New String() {g_sLoginErrorMSG}, Receive("10", True))
        End Using
        Assert.Equal(0, GetSQLCount("local_user", "1 = 1"))
    End Sub

    <Fact>
    Public Sub PcThatDoesNotAnswerGivesTheVersionMessage()
        NewDatabase()
        Dim port As Integer
        ' Binding port 0 and stopping again finds a free port that nothing listens on.
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        port = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        SetRegeditValue("ServerIP", "127.0.0.1")
        SetRegeditValue("ServerPort", port.ToString())
        ' An unreachable PC is reported with the same message as a version mismatch, and
        ' GetTransDate's result then starts with "e".
        Assert.Equal(New String() {g_sVerErrorMSG}, Receive("10", True))
        Assert.StartsWith("e", modTransServer.GetTransDate("001"))
    End Sub

    <Fact>
    Public Sub TableThePcAnswersWithNoRowsIsEmptiedByAFullCopy()
        NewDatabase()
        ' This local row must be gone after the full copy, because the PC sends no rows for the
        ' table.
        SQLEXECUTE("INSERT INTO product_d (pcode, ccode, price, part) VALUES ('P1', 'C1', 950, 1)")
        ' A PC whose answer is the success mark alone.
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Dim server = Threading.Tasks.Task.Run(Sub()
                                                  Using client = listener.AcceptTcpClient(), stream = client.GetStream()
                                                      Dim buffer(1023) As Byte
                                                      ' Reads and discards the request until the client
                                                      ' ends its side of the connection, then answers with
                                                      ' the single byte "s".
                                                      Do While stream.Read(buffer, 0, buffer.Length) > 0
                                                      Loop
                                                      stream.Write(New Byte() {AscW("s"c)}, 0, 1)
                                                  End Using
                                              End Sub)
        SetRegeditValue("ServerIP", "127.0.0.1")
        SetRegeditValue("ServerPort", CType(listener.LocalEndpoint, Net.IPEndPoint).Port.ToString())
        ' "1" asks for a full copy, which empties the local table before inserting what arrives.
        chkalldate = "1"
        Using catcher As New MessageCatcher
            Assert.True(Insert_Productd())
            Assert.Empty(catcher.Messages)
        End Using
        ' Waits for the server to finish answering before the listener stops.
        server.Wait()
        listener.Stop()
        Assert.Equal(0, GetSQLCount("product_d", "1 = 1"))
    End Sub

End Class
