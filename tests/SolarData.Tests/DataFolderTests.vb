Imports System.IO
Imports SolarData

''' <summary>
''' What the program keeps in its data folder: the documentation and the error log.
''' </summary>
Public Class DataFolderTests
    Inherits ProgramTest

    <Fact>
    Public Sub Documentation_AMissingFileIsNotFound()
        ' MyInfo.DataPath is a new, empty temporary folder, so a file named after MyInfo.Name
        ' cannot be found there.
        Assert.Equal(CanOpenFileReturnCodes.NotFound, CanOpenFile(MyInfo.DataPath & MyInfo.Name & ".pdf"))
    End Sub

    <Fact>
    Public Sub ErrorLog_EachExceptionIsAppendedToErrorLogInTheDataFolder()
        For Each message As String In {"first", "second"}
            Try
                Throw New ApplicationException(message)
            Catch ex As Exception
                ' Each exception must be added to the one log file rather than replace it, which
                ' is why both messages are looked for below.
                LogException(ex, False)
            End Try
        Next
        Dim log As String = File.ReadAllText(DataPath & "ErrorLog.txt")
        ' The log opens with a header giving the program's name and MyInfo.Version.
        Assert.StartsWith("***** SolarData v" & MyInfo.Version, log)
        Assert.Contains("Message:  first", log)
        Assert.Contains("Message:  second", log)
    End Sub

End Class
