' Stand-in for PrinterDLL_Net (the AT970 printer SDK), a device that can't be had here. Text packets
' are collected and written to the printer output file when sent; the print always completes (0).
Namespace PrinterDLL_Net

    Public Class Printer

        Public Class TextOptions
            Public bFont_A_B As Byte
            Public bEmphasized As Byte
            Public bDouble_Height As Byte
            Public bDouble_Width As Byte
            Public bUnderline As Byte
            Public nJustification As Integer
            Public nLineFeed_mm As Integer
        End Class

        Private m_Packet As New Global.System.Text.StringBuilder

        Public Function PrnDef_CurrentMax421(ByVal speed As Integer, ByVal strobe1 As Integer, ByVal strobe2 As Integer) As Integer
            Return 0
        End Function

        Public Function PrnDef_TextPacketSetOptions(ByVal options As TextOptions) As Integer
            Return 0
        End Function

        Public Function PrnDef_TextPacketAddString(ByVal text As String) As Integer
            m_Packet.Append(text)
            Return 0
        End Function

        Public Function PrnDef_TextPacketSend() As Integer
            PrinterOutput.Write("AT970", m_Packet.ToString())
            m_Packet.Length = 0
            Return 0
        End Function

        Public Function PrnDef_PrintAndWaitComplete(ByVal timeout As Integer) As Integer
            Return 0
        End Function

    End Class

End Namespace
