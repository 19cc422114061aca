''' <summary>스캐너: barcodes to the PC.</summary>
<Collection("UI")>
Public Class BcodeTests

    <Fact>
    Public Sub MainMenuOpensScannerThatSendsBarcodesButNotBlanks()
        NewDatabase()
        Using pc As New PcLink("10", "9"), menu As New FrmMain2
            Click(menu.BtnBcode)
            Dim scanner As FrmBcode = Application.OpenForms.OfType(Of FrmBcode)().Single()
            scanner.TxtBcode.Text = "8801234567893"
            ' OnKeyPress is protected, so reflection raises it with Chr(13) to act as Enter in the
            ' box, which sends the barcode just as BtnSend does.
            scanner.TxtBcode.GetType().GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(scanner.TxtBcode, New Object() {New KeyPressEventArgs(Chr(13))})
            scanner.TxtBcode.Text = "   "
            Click(scanner.BtnSend)
            scanner.TxtBcode.Text = "ABC-1"
            Click(scanner.BtnSend)
            ' Two rows, not three: the all-space text was not sent, while the Enter-key barcode
            ' and "ABC-1" were.
            Assert.Equal("2", pc.Scalar("SELECT COUNT(*) FROM barcode"))
            Assert.Equal("8801234567893", pc.Scalar("SELECT barcode FROM barcode ORDER BY code LIMIT 1"))
            Assert.Equal("ABC-1", pc.Scalar("SELECT barcode FROM barcode ORDER BY code DESC LIMIT 1"))
            ' After a send the box is emptied, ready for the next scan.
            Assert.Equal("", scanner.TxtBcode.Text)

            ' MenuItem3 toggles the soft keyboard up and then down again; MenuItem2 closes the
            ' form.
            Click(scanner.MenuItem3)
            Assert.True(scanner.InputPanel1.Enabled)
            Click(scanner.MenuItem3)
            Assert.False(scanner.InputPanel1.Enabled)
            Click(scanner.MenuItem2)
            Assert.True(scanner.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub BarcodeStaysWithTheReasonWhenThePcDoesNotAnswer()
        NewDatabase()
        ' Port 0 lets the system choose a free port; stopping the listener once the port is saved
        ' leaves nothing listening there. The connect fails, GetSQLResult returns "e" plus the
        ' error text, and GetTransDate2 throws that text.
        Dim closed As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        closed.Start()
        SetRegeditValue("ServerIP", "127.0.0.1")
        SetRegeditValue("ServerPort", CType(closed.LocalEndpoint, Net.IPEndPoint).Port.ToString())
        closed.Stop()
        Using catcher As New MessageCatcher, menu As New FrmMain2
            Click(menu.BtnBcode)
            Using scanner As FrmBcode = Application.OpenForms.OfType(Of FrmBcode)().Single()
                scanner.TxtBcode.Text = "8801234567893"
                Click(scanner.BtnSend)
                ' The barcode stays in the box, and exactly one message, not empty, is shown.
                Assert.Equal("8801234567893", scanner.TxtBcode.Text)
                Assert.NotEmpty(catcher.Messages.Single())
            End Using
        End Using
    End Sub

End Class
