' Wraps an OpenNETCF RAPI link to a handheld device attached through ActiveSync. Init must succeed
' first, because it creates the RAPI object that every other member uses. DeviceConnect waits for
' the device, opens the link, finds the installed program folder on the device and caches it in
' m_DevicePath. GetDeviceID relies on that cached folder: it starts a program there, polls for the
' file that program writes, copies the file to the desktop and returns its text.
Imports System.Windows.Forms
Imports OpenNETCF.Desktop.Communication

Public Class mjRAPI

    Private m_Rapi As RAPI
    ''' <summary>
    ''' Empty means the program folder has not been found yet. DeviceConnect fills it only after the
    ''' folder is confirmed, and later calls then skip the lookup.
    ''' </summary>
    Private m_DevicePath As String = ""

    Public ReadOnly Property xRAPI() As RAPI
        Get
            Return m_Rapi
        End Get
    End Property

    ' 장치 경로를 구한다.
    Public ReadOnly Property DevicePath() As String
        Get
            Return m_DevicePath
        End Get
    End Property

    ' 장치 경로를 구한다.
    Private Function GetDevicePath() As String
        ' The candidates are tested in this order and the first one that exists wins. If both
        ' "\Program Files" and "\Flash Disk" exist, "\Program Files" is returned.
        Dim mDeviceList() As String = { _
            "\Program Files", _
            "\프로그램 파일", _
            "\My Storage\Program Files", _
            "\Flash Disk"}
        Try
            Dim i As Integer = 0   ' 인덱스
            For i = 0 To mDeviceList.Length - 1
                If m_Rapi.DeviceFileExists(mDeviceList(i)) Then
                    ' 경로가 존재하면
                    Return mDeviceList(i)
                End If
            Next
            ' An empty string is the failure signal that DeviceConnect checks for.
            MessageBox.Show("PDA의 Program Files경로를 알수 없습니다.")
            Return ""   ' 장치 경로를 구할 수 없음.

        Catch ex As Exception
            MessageBox.Show(ex.Message, "GetDevicePath 오류")
            Return ""
        End Try
    End Function

    ' PDA연결
    Public Function DeviceConnect() As Boolean
        Dim mDeviceConnect As Boolean = False    ' PDA연결 실패
        Dim DevicePath As String

Conn:   ' 연결 확인
        ' GoTo Conn repeats this check until a device is present or the user clicks Cancel, with
        ' no limit on retries.
        If m_Rapi.DevicePresent = False Then
            If MessageBox.Show("PDA가 액티브싱크(ActiveSync)에 연결되어 있지 않습니다." & vbCrLf & vbCrLf & _
                               "ActiveSync 연결 후 [확인]을 클릭하세요.", _
                               "액티브 싱크 체크", _
                               MessageBoxButtons.OKCancel, _
                               MessageBoxIcon.Stop, _
                               MessageBoxDefaultButton.Button1) _
                    = Windows.Forms.DialogResult.Cancel Then
                Return False
            Else
                GoTo Conn
            End If
        End If

        ' 연결
        Try
            ' The device path is looked up on each call until one finds it, also while the link
            ' stays open after a failed lookup, and is kept for later calls.
            If m_Rapi.Connected = False Or m_DevicePath = "" Then
                ' Connect is called only when the link is down, so a call made after an earlier
                ' failed folder lookup reuses the open link.
                If m_Rapi.Connected = False Then m_Rapi.Connect()

                ' 경로가 없으면.
                If m_DevicePath = "" Then

                    ' 경로 구한다.
                    DevicePath = GetDevicePath()
                    If DevicePath = "" Then
                        Return False
                    End If

                    ' PDA 경로 지정.
                    DevicePath = DevicePath & "\MJAMSL"

                    ' The program folder must already exist on the device. This code only checks
                    ' for it and never creates it.
                    If m_Rapi.DeviceFileExists(DevicePath) Then
                        ' 경로가 존재하면
                        m_DevicePath = DevicePath
                    Else
                        MessageBox.Show("PDA에 프로그램이 설치되어 있지 않습니다." & vbCrLf & vbCrLf & _
                                        "먼저 프로그램을 설치해 주십시요.")
                        Return False
                    End If
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' mDeviceConnect is never changed, so any exception makes this return False.
            Return mDeviceConnect
        End Try

        ' This reports the link's live state instead of a fixed True.
        Return m_Rapi.Connected
    End Function

    Public Function Init() As Boolean
        ' 초기화
        Try
            ' m_Rapi stays Nothing until this line runs, so every other member depends on Init
            ' having returned True.
            m_Rapi = New RAPI
            Return True
        Catch ex As Exception
            MessageBox.Show("PDA모듈 초기화 실패!" & vbCrLf & _
                            "내컴퓨터에 Active Sync가 설치되어 있는지 확인바랍니다." & _
                            vbCrLf & vbCrLf & "오류내용:" & ex.Message)
            Return False
        End Try
    End Function

    Public Function GetDeviceID(ByVal sAppPath As String) As String
        ' *****************************************************************
        ' 기능:PDA의 고유 ID를 구한다.
        ' 반환:고유 ID값
        ' sAppPath : 프로그램 실행 폴더
        ' *****************************************************************

        Dim TimeOut As Integer
        ' This guarantees that m_DevicePath is set before the program path below is built from it.
        If Not DeviceConnect() Then
            Return ""   ' PDA연결 실패
        End If

        ' 프로그램 실행.
        m_Rapi.CreateProcess(m_DevicePath & "\CreateDeviceID.exe")

        TimeOut = 0
        ' 파일 생성 확인
WaitTime:
        ' The loop sleeps one second before each check, and TimeOut counts the failed checks. That
        ' allows checks at TimeOut 0 through 10, which is 11 checks over about 11 seconds, before
        ' the method gives up.
        System.Threading.Thread.Sleep(1000) ' 1초간 대기

        If m_Rapi.DeviceFileExists(m_DevicePath & "\DeviceID.txt") Then
            GoTo ExportFile
        Else
            If TimeOut >= 10 Then
                MessageBox.Show("장치ID를 구해올 수 없습니다.(TimeOut)")
                Return ""
            Else
                TimeOut = TimeOut + 1
                GoTo WaitTime
            End If
        End If


        ' DeviceID.txt 파일을 다운로드 한다.
ExportFile:
        ' The local destination comes first and the device source second, and True lets the copy
        ' overwrite an earlier local DeviceID.txt.
        m_Rapi.CopyFileFromDevice(sAppPath & "\DeviceID.txt", m_DevicePath & "\DeviceID.txt" _
                                  , True)

        ' Local 파일에서 읽을 수 있음.
        Return IO.File.ReadAllText(sAppPath & "\DeviceID.txt")

    End Function


End Class
