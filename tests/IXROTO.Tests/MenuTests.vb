''' <summary>The screens' menus open the screen each item names.</summary>
<Collection("UI")>
Public Class MenuTests
    Implements IDisposable

    ''' <summary>
    ''' Records the message boxes raised during each test case; the tests read them from Messages
    ''' and set Answer to reply to the confirmations.
    ''' </summary>
    Private ReadOnly catcher As New MessageCatcher

    ''' <summary>
    ''' Each test case starts from a fresh local database holding one storehouse and two partners,
    ''' so every screen under test has rows to show.
    ''' </summary>
    Public Sub New()
        NewDatabase()
        SQLEXECUTE("INSERT INTO storehouse (code, name) VALUES (1, '본창고')")
        ' 기초관리 opens on its partner list, which Mono's read-only DataGrid can't enter while it
        ' is empty (the running program's UnhandledException handler passes over that).
        SQLEXECUTE("INSERT INTO customer (code, compname, part) VALUES ('C1', '한빛상사', 1), ('C2', '동해유통', 0)")
    End Sub

    ''' <summary>
    ''' Runs after each test case: it disposes the forms left open, then releases the message
    ''' catcher.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        DisposeForms()
        catcher.Dispose()
    End Sub

    ''' <summary>
    ''' Each case names a screen, one of its menu items and the form that item should open; the item
    ''' must also dispose the screen it was clicked on.
    ''' </summary>
    <Theory>
    <InlineData("FrmBasic", "MenuItem4", "FrmMain")>
    <InlineData("FrmBasic", "MenuItem5", "FrmTradeInfo")>
    <InlineData("FrmBasic", "MenuItem12", "FrmInfo")>
    <InlineData("FrmBasic", "MenuItem13", "FrmInfo")>
    <InlineData("FrmBasic", "MenuItem7", "FrmSilsa")>
    <InlineData("FrmBasic", "MenuItem10", "FrmDetailPrint")>
    <InlineData("FrmDetailPrint", "MenuItem4", "FrmBasic")>
    <InlineData("FrmDetailPrint", "MenuItem5", "FrmMain")>
    <InlineData("FrmDetailPrint", "MenuItem6", "FrmTradeInfo")>
    <InlineData("FrmDetailPrint", "MenuItem8", "FrmSilsa")>
    <InlineData("FrmDetailPrint", "MenuItem9", "FrmMove")>
    <InlineData("FrmDetailPrint", "MenuItem11", "FrmInfo")>
    <InlineData("FrmDetailPrint", "MenuItem12", "FrmInfo")>
    <InlineData("FrmOptions", "MenuItem4", "FrmBasic")>
    <InlineData("FrmOptions", "MenuItem5", "FrmMain")>
    <InlineData("FrmOptions", "MenuItem6", "FrmTradeInfo")>
    <InlineData("FrmOptions", "MenuItem8", "FrmSilsa")>
    <InlineData("FrmOptions", "MenuItem11", "FrmDetailPrint")>
    <InlineData("FrmOptions", "MenuItem13", "FrmInfo")>
    <InlineData("FrmOptions", "MenuItem14", "FrmInfo")>
    Public Sub MenuItemClosesTheScreenAndOpensItsTarget(ByVal screen As String, ByVal item As String, ByVal target As String)
        ' The screen is built by name from the program's assembly, so "FrmBasic" resolves to
        ' IXROTO.FrmBasic.
        Dim form As Form = CType(Activator.CreateInstance(GetType(FrmMain2).Assembly.GetType("IXROTO." & screen)), Form)
        form.Show()
        ' WithEvents controls in VB are exposed as properties, so the menu item is read through
        ' GetProperty; the flags find it whatever its access level.
        Click(form.GetType().GetProperty(item, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).GetValue(form))
        Assert.True(form.IsDisposed)
        ' Last picks the newest open form whose type name matches the target.
        Dim opened As Form = Application.OpenForms.Cast(Of Form)().Last(Function(f) f.GetType().Name = target)
        ' In VB And binds tighter than Or, so this reads as MenuItem12 on FrmDetailPrint, or
        ' MenuItem13 on FrmBasic, or MenuItem14 on any screen (FrmOptions is the only one in the
        ' data): the second FrmInfo item of each menu, which must open with cboGu on index 1.
        If item = "MenuItem12" And screen = "FrmDetailPrint" Or item = "MenuItem13" And screen = "FrmBasic" Or item = "MenuItem14" Then
            Assert.Equal(1, CType(opened, FrmInfo).cboGu.SelectedIndex)
        End If
    End Sub

End Class
