Imports System.IO
Imports System.Net
Imports System.Threading.Tasks
Imports SolarData

''' <summary>
''' Check for New Version, as the menu and the start call it, kept clear of its message boxes.
''' </summary>
Public Class VersionCheckTests
    Inherits ProgramTest

    <Fact>
    Public Sub TheSameVersionOnTheWebSiteIsUpToDate()
        Dim msg As String = ""
        ' The second argument is msg, so a failed check shows its own message.
        Assert.True(CheckForNewVersion(MyInfo, False, msg), msg)
        ' The check leaves the fetched version file in the data folder, and its first line is v
        ' followed by the version.
        Assert.Equal("v" & MyInfo.Version, File.ReadAllLines(DataPath & "SolarData.txt")(0))
    End Sub

    <Fact>
    Public Sub AVersionFileThatHoldsNoVersionIsAnErrorAndLogged()
        Using site As New HttpListener
            ' A local listener answers as the web site with text that holds no version.
            site.Prefixes.Add("http://127.0.0.1:8152/")
            site.Start()
            ' Serving runs on another task because GetContext blocks until a request comes.
            Dim serving As Task = Task.Run(Sub() ServeUntilStopped(site, "latest"))
            Dim msg As String = ""
            ' The given website replaces the configured one, so this check reaches the listener.
            Dim info As New ProgramInformation(ProgramInformation.PROGRAM_TEMPLATE.WINDOWS, Nothing, Nothing, "http://127.0.0.1:8152", DataPath)
            Assert.False(CheckForNewVersion(info, False, msg))
            Assert.Contains("Invalid version file!", msg)
            Assert.Contains("Invalid version file!", File.ReadAllText(DataPath & "ErrorLog.txt"))
            ' Stopping the listener makes the blocked GetContext throw, and ServeUntilStopped
            ' swallows that exception because IsListening is now False.
            site.Stop()
        End Using
    End Sub

    <Fact>
    Public Sub AWebSiteThatDoesNotAnswerIsLeftForLater()
        ' Nothing answers at this address, so the connection fails.
        Dim info As New ProgramInformation(ProgramInformation.PROGRAM_TEMPLATE.WINDOWS, Nothing, Nothing, "http://127.0.0.1:9", DataPath)
        ' A site that does not answer is not counted as a failure: the check returns True and
        ' writes no version file.
        Assert.True(CheckForNewVersion(info, False))
        Assert.False(File.Exists(DataPath & "SolarData.txt"))
    End Sub

    ''' <summary>
    ''' Answers every request with the one text until the listener stops.
    ''' </summary>
    Private Shared Sub ServeUntilStopped(ByVal site As HttpListener, ByVal text As String)
        ' The text ends in CRLF, as a line of a version file does.
        Dim body As Byte() = System.Text.Encoding.ASCII.GetBytes(text & vbCrLf)
        Try
            While site.IsListening
                Dim context As HttpListenerContext = site.GetContext()
                ' The length is set before the body is written. A HEAD request gets the length
                ' without the body.
                context.Response.ContentLength64 = body.Length
                If context.Request.HttpMethod <> "HEAD" Then context.Response.OutputStream.Write(body, 0, body.Length)
                context.Response.Close()
            End While
        Catch ex As Exception When Not site.IsListening
        End Try
    End Sub

End Class
