Option Explicit On
Option Strict On

Friend Module modCheckVersion
    ''' <summary>
    ''' Returns True when the check completes or is skipped (no network in release builds, or no
    ''' version file on the server) and False only when an exception is caught, with ErrMsg filled
    ''' in. If the user accepts an update, the setup program is started and End stops this process,
    ''' so the call never returns in that case.
    ''' </summary>
    Public Function CheckForNewVersion(MyInfo As ProgramInformation, ReportNoNewVersion As Boolean, Optional ByRef ErrMsg As String = "") As Boolean
        Dim intLocalVer As Integer
        Dim intRemoteVer As Integer
        Dim strRemotePath As String
        Dim strVerFileName As String
        Dim strVerFileRemote As String
        Dim strVerFileLocal As String
        Dim strSetupFileName As String
        Dim strNewFileRemote As String
        Dim strNewFileLocal As String
        Dim Temp() As String
        Dim msgQ As MsgBoxResult

        Try
            'Check for program update
#If DEBUG = False Then
            ' This network check is compiled only into non-debug builds, so debug builds always go
            ' on to contact the server.
            If My.Computer.Network.IsAvailable = False Then Return True
#End If
            ' DataPath is joined without a separator, so it must already end with one for the
            ' local files to land inside that folder.
            strRemotePath = MyInfo.Website & "/downloads/" & MyInfo.Name & "/"
            strVerFileName = MyInfo.Name & ".txt"
            strVerFileRemote = strRemotePath & strVerFileName
            strVerFileLocal = MyInfo.DataPath & strVerFileName
            strSetupFileName = MyInfo.Name & "Setup.exe"
            strNewFileRemote = strRemotePath & strSetupFileName
            strNewFileLocal = MyInfo.DataPath & strSetupFileName
            ' This sets the process-wide protocol before any request is made, so it also applies
            ' to every later request from this process.
            Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12

            If URLExists(strVerFileRemote) = True Then
                ' Arguments are no progress UI, a 5000 ms connection timeout and overwrite, so a
                ' version file left by an earlier check is replaced.
                My.Computer.Network.DownloadFile(strVerFileRemote, strVerFileLocal, "", "", False, 5000, True)
            Else
                Return True
            End If

            Temp = IO.File.ReadAllLines(strVerFileLocal)
            If Temp(0) Like "v*.*.*" = False Then Throw New ApplicationException("Invalid version file!")

            intRemoteVer = VersionToInteger(Temp(0))
            intLocalVer = VersionToInteger(MyInfo.Version)

            ' Only a strictly newer remote version prompts; an equal or older one goes to the
            ' up-to-date branch.
            If intRemoteVer > intLocalVer Then
                msgQ = MsgBox("A new version of " & MyInfo.Name & " is available." & vbCrLf & vbCrLf &
                              "v" & MyInfo.Version & " is currently installed." & vbCrLf &
                              Temp(0) & " is available." & vbCrLf & vbCrLf &
                              "Do you want to download & install the new version?",
                              MsgBoxStyle.Question Or MsgBoxStyle.YesNo,
                              "NEW VERSION AVAILABLE!")
                If msgQ = MsgBoxResult.Yes Then
                    ' Here the download shows progress UI, uses a 500 ms connection timeout and
                    ' overwrites any earlier setup file.
                    My.Computer.Network.DownloadFile(strNewFileRemote, strNewFileLocal, "", "", True, 500, True)
                    Process.Start(strNewFileLocal)
                    End
                End If
            Else
                If ReportNoNewVersion = True Then MsgBox("Your software is up to date." & vbCrLf & vbCrLf & "No new version of " & MyInfo.Name & " is available.", MsgBoxStyle.Information, "UP TO DATE!")
            End If

            Return True
        Catch ex As Exception
            LogException(ex, False)
            ErrMsg = "There was an error checking for updates!  Please try again later." & vbCrLf & vbCrLf & "ERROR:  " & ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends a HEAD request so only headers are fetched. A 404, a network failure or a non-HTTP
    ''' response all throw inside the Try and yield False. Create is outside the Try, so a malformed
    ''' URL throws to the caller, where CheckForNewVersion catches it.
    ''' </summary>
    Public Function URLExists(url As String) As Boolean
        Dim request As System.Net.WebRequest = Net.WebRequest.Create(url)
        request.Method = "HEAD"

        Try
            Using response As Net.HttpWebResponse = DirectCast(request.GetResponse(), Net.HttpWebResponse)
                ' Comparing the enum name means only status 200 counts; any other success code
                ' returns False.
                If response.StatusCode.ToString = "OK" Then
                    Return True
                Else
                    Return False
                End If
            End Using
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Function will convert the passed version string into an integer. 
    ''' Supports version numbers with a minor part up to 99 and a build part up to 999.
    ''' </summary>
    Private Function VersionToInteger(VerStr As String) As Integer
        Dim Temp() As String

        ' Replace with start 1 and count 1 removes only the first "v". For "v2.15.7" this gives
        ' "2.15.7" and 200000 + 15000 + 7 = 215007. ReDim Preserve keeps exactly three parts:
        ' extra parts are dropped, and "2.1" gets a Nothing third part that CInt turns into 0.
        Temp = Split(Replace(VerStr, "v", "", 1, 1), ".")
        ReDim Preserve Temp(2)

        Return (100000 * CInt(Temp(0))) + (1000 * CInt(Temp(1))) + CInt(Temp(2))
    End Function

End Module
