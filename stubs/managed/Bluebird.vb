' Stand-in for Bluebird.BIP.Printer (the Bluebird BIP-1250/1300 PDA printer SDK), a device that
' can't be had here. What is printed goes, as text, to the printer output file.
Namespace Bluebird.BIP.Printer

    Public Class Printer

        Private m_Open As Boolean

        Public Function Open(ByVal port As Integer) As Boolean
            m_Open = True
            PrinterOutput.Write("BIP", "OPEN")
            Return True
        End Function

        Public Sub SetDensity(ByVal density As Integer)
        End Sub

        Public Sub SetLineSpacing(ByVal spacing As Integer)
        End Sub

        Public Sub RegisterFontType(ByVal fontType As Integer)
        End Sub

        Public Sub PrintText(ByVal text As String, ByVal attribute As Integer)
            If m_Open Then PrinterOutput.Write("BIP", text.TrimEnd(ChrW(13), ChrW(10)))
        End Sub

        Public Sub WaitUntilPrintEnd()
        End Sub

        Public Sub Close()
            If m_Open Then PrinterOutput.Write("BIP", "CLOSE")
            m_Open = False
        End Sub

    End Class

End Namespace
