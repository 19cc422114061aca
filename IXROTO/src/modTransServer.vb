Imports System.Data.SqlServerCe
Imports System.Net.Sockets
Imports System.Text
Module modTransServer

    '///////////////////////////////////////////////////////////////////////////////////////////////////
    ' PC 전송 : 요청 하나에 TCP 연결 하나. 머리글(LoginID TAB UserCode TAB Code TAB Count CR) + 본문을
    ' UTF-8 로 보내고 송신을 닫으면 PC 가 "s"+자료 또는 "e"+메시지로 답하고 연결을 닫는다.
    '///////////////////////////////////////////////////////////////////////////////////////////////////
    Public Function GetSQLResult(ByVal sRequest As String) As String
        Try
            Using client As New TcpClient()
                client.ReceiveTimeout = 60000
                client.SendTimeout = 60000
                client.Connect(GetRegeditValue("ServerIP", ""), CInt(Val(GetRegeditValue("ServerPort", "0"))))
                Dim stream As NetworkStream = client.GetStream()
                Dim bytes() As Byte = Encoding.UTF8.GetBytes(sRequest)
                stream.Write(bytes, 0, bytes.Length)
                client.Client.Shutdown(SocketShutdown.Send)
                Using reader As New IO.StreamReader(stream, Encoding.UTF8)
                    GetSQLResult = reader.ReadToEnd()
                End Using
            End Using
            If GetSQLResult = "" Then GetSQLResult = "e" & "PC 응답이 없습니다."
        Catch ex As Exception
            GetSQLResult = "e" & ex.Message
        End Try
    End Function

    ''' <summary>
    ''' A "002" query on the PC: the SQL with ? for each value, the values one a line after it.
    ''' </summary>
    Public Function GetPCResult(ByVal sql As String, ByVal nCols As Integer, ByVal ParamArray values() As String) As String
        GetPCResult = GetSQLResult(g_sLogginID & vbTab & g_sUsercode & vbTab & "002" & vbTab & nCols & vbCr & sql & _
                                   String.Concat(Array.ConvertAll(values, Function(v) vbCr & v)))
    End Function

    Public Function GetTransDate(ByVal sCode As String) As String
        GetTransDate = GetSQLResult(g_sLogginID & vbTab & g_sUsercode & vbTab & sCode & vbTab & "0" & vbCr)
    End Function

    Public Function GetTransDate2(ByVal sBarcode As String) As String
        GetTransDate2 = GetSQLResult(g_sLogginID & vbTab & g_sUsercode & vbTab & "700" & vbTab & "0" & vbCr & sBarcode)
        ' A barcode the PC did not take is an error, its reason the message, for the caller to show.
        If Left(GetTransDate2, 1) = "e" Then Throw New Exception(Mid(GetTransDate2, 2))
    End Function

    '///////////////////////////////////////////////////////////////////////////////////////////////////
    ' 로컬 DB : APP_Path\DBS\dbMain.sdf. 새 SQL 의 값은 @p0, @p1 ... 매개변수로 넘긴다.
    '///////////////////////////////////////////////////////////////////////////////////////////////////
    Public Function DBConnectString() As String
        DBConnectString = "Data Source=" & APP_Path & "\DBS\dbMain.sdf"
    End Function

    Private Function NewCommand(ByVal cn As SqlCeConnection, ByVal sql As String, ByVal values() As Object) As SqlCeCommand
        NewCommand = New SqlCeCommand(sql, cn)
        For i As Integer = 0 To values.Length - 1
            NewCommand.Parameters.AddWithValue("@p" & i, values(i))
        Next
    End Function

    Public Sub GetSQLResult(ByRef cn As SqlCeConnection, ByVal sql As String, ByRef dr As SqlCeDataReader, ByVal ParamArray values() As Object)
        dr = Nothing
        Try
            cn = New SqlCeConnection(DBConnectString())
            cn.Open()
            dr = NewCommand(cn, sql, values).ExecuteReader()
        Catch ex As Exception
            dr = Nothing
        End Try
    End Sub

    Public Function SQLEXECUTE(ByVal sql As String, ByVal ParamArray values() As Object) As Boolean
        Try
            Using cn As New SqlCeConnection(DBConnectString())
                cn.Open()
                NewCommand(cn, sql, values).ExecuteNonQuery()
            End Using
            SQLEXECUTE = True
        Catch ex As Exception
            SQLEXECUTE = False
        End Try
    End Function

    Public Function GetSQLCount(ByVal sTable As String, ByVal sWhere As String) As Integer
        Try
            Using cn As New SqlCeConnection(DBConnectString())
                cn.Open()
                GetSQLCount = CInt(NewCommand(cn, "SELECT COUNT(*) FROM " & sTable & " WHERE " & sWhere, New Object() {}).ExecuteScalar())
            End Using
        Catch ex As Exception
            GetSQLCount = 0
        End Try
    End Function

    ''' <summary>The first value of sExpr over the rows of sTable that match sWhere; "" for NULL or no row.</summary>
    Public Function GetRecord(ByVal sTable As String, ByVal sExpr As String, ByVal sWhere As String) As String
        Try
            Using cn As New SqlCeConnection(DBConnectString())
                cn.Open()
                GetRecord = Convert.ToString(NewCommand(cn, "SELECT " & sExpr & " FROM " & sTable & " WHERE " & sWhere, New Object() {}).ExecuteScalar())
            End Using
        Catch ex As Exception
            GetRecord = ""
        End Try
    End Function

End Module
