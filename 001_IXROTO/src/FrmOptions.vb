Imports Microsoft.WindowsCE.Forms
Imports System.Runtime.InteropServices
Imports System.Data.SqlServerCe
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class FrmOptions
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' This field is Private and not WithEvents, so it cannot be used in a Handles clause. The
    ''' MenuItem fields further down are WithEvents so their Click handlers can bind with Handles.
    ''' </summary>
    Private mainMenu1 As System.Windows.Forms.MainMenu

    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ChkAT970Prt_Sale4 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDivLine As System.Windows.Forms.CheckBox
    Friend WithEvents CmbDCGubun As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents BtnHelp As System.Windows.Forms.Button
    Friend WithEvents ChkPclDC As System.Windows.Forms.CheckBox

#Region "핀셋트 프린트 버튼======================================="
    ''' <summary>
    ''' EntryPoint fixes the exported name, so the VB name can change without breaking the binding.
    ''' The DLL is loaded on the first call, not when the form loads, so a missing or renamed
    ''' library only shows up when a printer function is first used. On the Compact Framework a
    ''' String is passed as a Unicode pointer. A Boolean is passed as a 4-byte Win32 BOOL.
    ''' </summary>
    <DllImport("Porti_IrDA.dll", EntryPoint:="InitPrinter")> _
    Public Shared Function InitPrinter(ByVal sPortName As String, ByVal BaudRate As Integer, ByVal Protocol As Boolean) As Integer
    End Function

    ''' <summary>
    ''' Only a pointer to the first element of Cmd reaches the native side, so the array's own size
    ''' does not travel with it. Length must not exceed Cmd.Length, or the library reads past the
    ''' end of the array.
    ''' </summary>
    <DllImport("Porti_IrDA.dll", EntryPoint:="ControlCommand")> _
    Public Shared Function ControlCommand(ByVal Cmd() As Byte, ByVal Length As Integer) As Integer
    End Function

    ''' <summary>
    ''' FontValue and Emphasis are passed straight through as an Integer and a 4-byte BOOL. The
    ''' shown code puts no range check on FontValue.
    ''' </summary>
    <DllImport("Porti_IrDA.dll", EntryPoint:="SaveSpool")> _
    Public Shared Function SaveSpool(ByVal strData As String, ByVal FontValue As Integer, ByVal Emphasis As Boolean) As Integer
    End Function

    ''' <summary>
    ''' Delete_Spool is passed as a 4-byte BOOL like the other flags. The Integer result is returned
    ''' unchanged, so its meaning belongs to the library.
    ''' </summary>
    <DllImport("Porti_IrDA.dll", EntryPoint:="PrintSpool")> _
    Public Shared Function PrintSpool(ByVal Delete_Spool As Boolean) As Integer
    End Function

    ''' <summary>
    ''' This is a Sub, so the native call returns nothing here. Any card data must reach the program
    ''' some other way than this return value.
    ''' </summary>
    <DllImport("Porti_IrDA.dll", EntryPoint:="CardRead")> _
    Public Shared Sub CardRead(ByVal Track2 As Boolean)
    End Sub

    ''' <summary>
    ''' Takes no arguments and returns nothing, so the caller gets no sign of whether there was
    ''' anything to cancel.
    ''' </summary>
    <DllImport("Porti_IrDA.dll", EntryPoint:="CardCancel")> _
    Public Shared Sub CardCancel()
    End Sub

    ''' <summary>
    ''' The native BOOL result comes back as True for any nonzero value.
    ''' </summary>
    <DllImport("Porti_IrDA.dll", EntryPoint:="ClosePrinter")> _
    Public Shared Function ClosePrinter() As Boolean
    End Function

    ''' <summary>
    ''' Declare without an Alias looks up an export named exactly Close_Printer, which is a
    ''' different entry from the one ClosePrinter binds to. Renaming this function changes which
    ''' export is looked up, so the first call would fail at run time.
    ''' </summary>
    Public Declare Function Close_Printer Lib "Porti_IrDA.dll" () As Boolean
#End Region

End Class
