Imports System.Data.SqlServerCe

''' <summary>
''' Starts the PC stand-in (stubs/pcserver) on this machine with its own database, loaded with rows, and points the program's registry settings at it.
''' </summary>
Friend Class PcLink
    Implements IDisposable

    Public ReadOnly DbFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "pc_" & Guid.NewGuid().ToString("N") & ".db")
    Private ReadOnly m_Process As Process

    ''' <summary>Loaded with the sample rows shipped with the stand-in (stubs/pcserver/sample.sql), then extraRows.</summary>
    Public Sub New(ByVal user As String, ByVal version As String, Optional ByVal extraRows As String = "")
        Dim folder As String = AppDomain.CurrentDomain.BaseDirectory
        IO.File.WriteAllText(DbFile & ".sql", extraRows, Text.Encoding.UTF8)
        Dim info As New ProcessStartInfo("mono", """" & IO.Path.Combine(folder, "PcServer.exe") & """ --db """ & DbFile & """ --user " & user & " --version " & version &
                                         " --load """ & IO.Path.Combine(folder, "sample.sql") & """ --load """ & DbFile & ".sql""")
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        m_Process = Process.Start(info)
        SetRegeditValue("ServerIP", "127.0.0.1")
        SetRegeditValue("ServerPort", m_Process.StandardOutput.ReadLine())
    End Sub

    ''' <summary>The first value of a query on the PC's own database.</summary>
    Public Function Scalar(ByVal sql As String) As String
        Using cn As New SqlCeConnection("Data Source=" & DbFile)
            cn.Open()
            Return Convert.ToString(New SqlCeCommand(sql, cn).ExecuteScalar())
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not m_Process.HasExited Then m_Process.Kill()
        m_Process.WaitForExit()
    End Sub

End Class
