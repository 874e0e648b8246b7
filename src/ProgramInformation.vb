Imports System.Configuration
Imports System.IO
Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices

''' <summary>
''' The program's name, version, maker, web site and data folder. Most values come from the
''' assembly's own information; Website comes from the program's config file.
''' </summary>
Public Class ProgramInformation

    Public Enum PROGRAM_TEMPLATE
        WINDOWS
    End Enum

    ''' <summary>
    ''' Each of the four optional values replaces the one read from the assembly or config file;
    ''' Nothing keeps the value read.
    ''' </summary>
    Public Sub New(ByVal _template As PROGRAM_TEMPLATE, ByVal _name As String, ByVal _version As String,
                   ByVal _website As String, ByVal _dataPath As String)
        Dim asm As Assembly = Assembly.GetExecutingAssembly
        Dim info As New AssemblyInfo(asm)

        Name = If(_name, info.Title)
        Trademark = info.Trademark
        ' Three parts, e.g. "1.2.3", the form VersionToInteger reads.
        Version = If(_version, info.Version.ToString(3))
        Copyright = info.Copyright
        Company = info.CompanyName
        Description = info.Description
        For Each meta As AssemblyMetadataAttribute In asm.GetCustomAttributes(GetType(AssemblyMetadataAttribute), False)
            If meta.Key = "Author" Then Author = meta.Value
        Next
        ReleaseDate = Format(File.GetLastWriteTime(asm.Location), "yyyy-MM-dd")
        Website = If(_website, ConfigurationManager.AppSettings("Website"))

        Select Case _template
            Case PROGRAM_TEMPLATE.WINDOWS
                DataPath = If(_dataPath, Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData),
                                                       Company, Name) & Path.DirectorySeparatorChar)
        End Select
    End Sub

    Public ReadOnly Property Name As String
    Public ReadOnly Property Trademark As String
    Public ReadOnly Property Version As String
    Public ReadOnly Property Copyright As String
    Public ReadOnly Property Company As String
    Public ReadOnly Property Description As String
    Public ReadOnly Property Author As String
    Public ReadOnly Property ReleaseDate As String
    Public ReadOnly Property Website As String
    ''' <summary>
    ''' Ends with a directory separator, so a file name can be joined to it directly.
    ''' </summary>
    Public ReadOnly Property DataPath As String

End Class
