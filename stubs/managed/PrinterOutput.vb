' Shared by the printer stand-ins: what a printer is sent goes, as text, to one output file so a run
' can be read. The path is IXROTO_PRINTER_OUT, else printer_output.txt beside the program.
Friend Module PrinterOutput

    Public Function FilePath() As String
        Dim path As String = Environment.GetEnvironmentVariable("IXROTO_PRINTER_OUT")
        If String.IsNullOrEmpty(path) Then path = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "printer_output.txt")
        Return path
    End Function

    Public Sub Write(ByVal device As String, ByVal text As String)
        IO.File.AppendAllText(FilePath(), "[" & device & "] " & text & vbLf, Global.System.Text.Encoding.UTF8)
    End Sub

End Module
