Imports System.Reflection

''' <summary>
''' Test helpers: a program folder of its own for each test, clicks on controls that are not shown,
''' and a catcher that answers every message box the program opens and keeps its text.
''' </summary>
Friend Module TestHelpers

    Public Function NewProgramFolder() As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "ixroto_" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(path)
        APP_Path = path
        Return path
    End Function

    ''' <summary>A fresh program folder with the database the start creates, default options.</summary>
    Public Sub NewDatabase()
        NewProgramFolder()
        Using f As New FrmMain2
            f.CreateDataBase()
        End Using
        ' The options of an earlier test are module values: back to the defaults.
        Option_Check()
    End Sub

    ''' <summary>Disposes the forms a test left open (message boxes aside).</summary>
    Public Sub DisposeForms()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name <> "MessageBoxForm" Then f.Dispose()
        Next
    End Sub

    Public Sub Click(ByVal c As Object)
        c.GetType().GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, New Type() {GetType(EventArgs)}, Nothing).Invoke(c, New Object() {EventArgs.Empty})
    End Sub

    Public Function Scalar(ByVal sql As String) As Object
        Dim cn As System.Data.SqlServerCe.SqlCeConnection = Nothing
        Dim dr As System.Data.SqlServerCe.SqlCeDataReader = Nothing
        GetSQLResult(cn, sql, dr)
        Try
            If dr.Read() Then Return dr.Item(0)
            Return Nothing
        Finally
            dr.Close()
            cn.Close()
        End Try
    End Function

End Module

''' <summary>
''' While alive, answers each message box as it opens (with Answer) and keeps its text; WhenShown
''' runs an action once on the first open form of a type, inside whatever modal loop is running.
''' </summary>
Friend Class MessageCatcher
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    Private ReadOnly m_Actions As New List(Of KeyValuePair(Of String, Action(Of Form)))
    Private WithEvents m_Timer As New Timer With {.Interval = 30}

    Public Sub New()
        m_Timer.Start()
    End Sub

    Public Sub WhenShown(Of T As Form)(ByVal action As Action(Of T))
        WhenShownNamed(GetType(T).Name, Sub(f) action(CType(f, T)))
    End Sub

    Public Sub WhenShownNamed(ByVal typeName As String, ByVal action As Action(Of Form))
        m_Actions.Add(New KeyValuePair(Of String, Action(Of Form))(typeName, action))
    End Sub

    Private Sub m_Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles m_Timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = Answer
                Exit Sub
            End If
            For Each a In m_Actions.ToList()
                If a.Key = f.GetType().Name AndAlso f.Visible Then
                    m_Actions.Remove(a)
                    a.Value.Invoke(f)
                    Exit Sub
                End If
            Next
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_Timer.Stop()
        m_Timer.Dispose()
    End Sub

End Class
