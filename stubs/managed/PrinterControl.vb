' Stand-in for PrinterControl (the STM7100 PDA printer SDK), a device that can't be had here. What
' is printed goes, as text, to the printer output file; a print always completes (999).
Public NotInheritable Class PrinterControl

    Private Shared m_Open As Boolean

    Public Shared Function PrinterOpen() As Integer
        m_Open = True
        PrinterOutput.Write("STM", "OPEN")
        Return 0
    End Function

    Public Shared Function PrinterSetBarCodeHeight(ByVal height As Integer) As Integer
        Return 0
    End Function

    Public Shared Function PrinterSetBarCodeWidth(ByVal width As Integer) As Integer
        Return 0
    End Function

    Public Shared Function PrinterSetBarcodeText(ByVal position As Integer) As Integer
        Return 0
    End Function

    Public Shared Function PrinterSetFont(ByVal font As Integer, ByVal bold As Integer, ByVal underline As Integer, ByVal reverse As Integer, ByVal rotate As Integer) As Integer
        Return 0
    End Function

    Public Shared Function PrinterSetFontSize(ByVal width As Integer, ByVal height As Integer) As Integer
        Return 0
    End Function

    Public Shared Function PrinterSetAlign(ByVal align As Integer) As Integer
        Return 0
    End Function

    Public Shared Function PrinterSetBold(ByVal bold As Integer) As Integer
        Return 0
    End Function

    Public Shared Function PrinterPrint(ByVal text As String) As Integer
        If m_Open Then PrinterOutput.Write("STM", text.TrimEnd(ChrW(13), ChrW(10)))
        Return 0
    End Function

    Public Shared Function PrinterLineFeed(ByVal lines As Integer) As Integer
        Return 0
    End Function

    Public Shared Function PrinterWaitComplete() As Integer
        Return 999
    End Function

    Public Shared Function PrinterClose() As Integer
        If m_Open Then PrinterOutput.Write("STM", "CLOSE")
        m_Open = False
        Return 0
    End Function

End Class
