Option Strict Off
Option Explicit On 
Module ModDownLoad
	
	Private Const BUFFERSIZE As Integer = 1024
	Private Const OFFSET As Integer = 0
    ''' <summary>
    ''' Checked after each read; once True, the loop closes everything and stops, keeping the
    ''' partial file.
    ''' </summary>
    Public g_IsStopDownload As Boolean = False
	
	Public Function DownLoad(ByVal sDownUrl As String) As Integer
		
		Dim objRequest As System.Net.WebRequest
		Dim objResponse As System.Net.WebResponse
		Dim objStream As System.IO.Stream
		Dim lngFileSize As Long
		Dim objFile As System.IO.FileStream
		Dim lngBytesReceived As Long
		Dim lngBytesSize As Integer
		' Upper bound 1024 gives 1025 bytes, and each Read asks for at most 1024.
		Dim bteBuffer(BUFFERSIZE) As Byte
		
        ' Only the Catch block resets this, so it reports the outcome of the download.
        g_bInternet = True
		
		Try
			objRequest = System.Net.WebRequest.Create(sDownUrl)
			objResponse = objRequest.GetResponse
			lngFileSize = objResponse.ContentLength
			objStream = objResponse.GetResponseStream
            ' FileMode.Create overwrites any earlier file of this name.
            objFile = New System.IO.FileStream(APP_Path & "\RALNETIA.CAB", System.IO.FileMode.Create)

			Do 
                lngBytesSize = objStream.Read(bteBuffer, OFFSET, BUFFERSIZE)
                ' Read returns 0 at end of stream, so finishing and stopping share the closing
                ' branch.
                If lngBytesSize > 0 And g_IsStopDownload = False Then
					objFile.Write(bteBuffer, OFFSET, lngBytesSize)
					lngBytesReceived = lngBytesReceived + lngBytesSize
                    ' Keeps window messages flowing between chunks.
                    System.Windows.Forms.Application.DoEvents()
                Else
                    objFile.Close()
                    objStream.Close()
                    objResponse.Close()
                    System.Threading.Thread.Sleep(50)
                    Exit Do
				End If
			Loop
			
		Catch exp As Exception
			' Objects not yet created when the error hit are still Nothing.
			If Not objFile Is Nothing Then objFile.Close()
			If Not objStream Is Nothing Then objStream.Close()
			If Not objResponse Is Nothing Then objResponse.Close()
			Windows.Forms.MessageBox.Show("인터넷 연결을 확인 후 재시도 하세요.", "인터넷 연결오류")
			g_bInternet = False
		End Try
		
	End Function
End Module
