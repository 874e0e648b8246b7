Imports Microsoft.Win32
Imports System.IO
Imports System.Text
Imports System.Net

Module modSolarData

    ''' <summary>
    ''' The ANSI entry point, so strings are marshalled as ANSI.
    ''' </summary>
    Public Declare Function FindExecutable Lib "shell32.dll" Alias "FindExecutableA" (ByVal lpFile As String, ByVal lpDirectory As String, ByVal lpResult As StringBuilder) As Integer

    ''' <summary>
    ''' Result of CanOpenFile. UnknownError means an exception was caught, not a code from the
    ''' shell.
    ''' </summary>
    Friend Enum CanOpenFileReturnCodes As Byte
        NoError
        NotFound
        NoDefault
        UnknownError
    End Enum

    Friend Const SolarDataURL As String = "ftp://ftp.swpc.noaa.gov/pub/indices/DSD.txt"
    Friend Const GeomagneticDataURL As String = "ftp://ftp.swpc.noaa.gov/pub/indices//DGD.txt"

    ''' <summary>
    ''' Minutes, matching the unit of the UpdateInterval setting.
    ''' </summary>
    Friend Const DEFAULT_UpdateInterval As Integer = 5                      'minutes
    ''' <summary>
    ''' Kept as strings because they are passed straight to RegistryKey.GetValue as the fallback
    ''' text.
    ''' </summary>
    Friend ReadOnly Property DEFAULT_AlwaysOnTop As String = False.ToString
    Friend ReadOnly Property DEFAULT_StartupVersionCheck As String = True.ToString

    Public ReadOnly Property DEFAULT_SFI_HighLimit As LimitData = New LimitData(120, Color.Black, Color.LawnGreen)
    Public ReadOnly Property DEFAULT_SFI_MediumColors As LimitData = New LimitData(0, Color.Black, Color.Yellow)
    Public ReadOnly Property DEFAULT_SFI_LowLimit As LimitData = New LimitData(80, Color.Yellow, Color.Red)

    Public ReadOnly Property DEFAULT_Ap_HighLimit As LimitData = New LimitData(30, Color.Black, Color.LawnGreen)
    Public ReadOnly Property DEFAULT_Ap_MediumColors As LimitData = New LimitData(0, Color.Black, Color.Yellow)
    Public ReadOnly Property DEFAULT_Ap_LowLimit As LimitData = New LimitData(15, Color.Yellow, Color.Red)

    Public ReadOnly Property DEFAULT_Kp_HighLimit As LimitData = New LimitData(5, Color.Black, Color.LawnGreen)
    Public ReadOnly Property DEFAULT_Kp_MediumColors As LimitData = New LimitData(0, Color.Black, Color.Yellow)
    Public ReadOnly Property DEFAULT_Kp_LowLimit As LimitData = New LimitData(4, Color.Yellow, Color.Red)

    Public ReadOnly Property DEFAULT_SN_HighLimit As LimitData = New LimitData(100, Color.Black, Color.LawnGreen)
    Public ReadOnly Property DEFAULT_SN_MediumColors As LimitData = New LimitData(0, Color.Black, Color.Yellow)
    Public ReadOnly Property DEFAULT_SN_LowLimit As LimitData = New LimitData(50, Color.Yellow, Color.Red)

    Friend MyInfo As ProgramInformation
    Friend dsSettings As System.Data.DataSet
    Friend SettingsDataFile As String
    Friend KnownColorNames As New List(Of String)

    'solar data from SWPC
    Friend DSDtext As String
    ''' <summary>
    ''' Set from the report's ":Issued:" line; Date.MinValue means that line could not be parsed.
    ''' </summary>
    Friend DSDtime As Date
    Friend DSDdata As List(Of DSDvalues)
    ''' <summary>
    ''' Kept as text taken from the newest DSD row.
    ''' </summary>
    Friend CurrentSFI As String               'from DSD.txt file
    Friend CurrentSN As String                'from DSD.txt file

    'geomagnetic data from SWPC
    Friend DGDtext As String
    Friend DGDtime As Date
    Friend DGDdata As List(Of DGDvalues)
    Friend CurrentAp As Integer
    ''' <summary>
    ''' -1 means no Kp reading was found for the newest day.
    ''' </summary>
    Friend CurrentKp As Single
    Friend LastUpdateTime As Date

    ''' <summary>
    ''' Stored as Point.ToString text under the user's key and parsed back with StringToPoint. A
    ''' missing subkey or value gives (0, 0).
    ''' </summary>
    Friend Property MainWindowPosition() As Point
        Get
            'default value
            Dim pnt As New Point(0, 0)
            'open the subkey
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.OpenSubKey(subKeyName, False)
            'if the subkey doesn't exist, return default value
            If IsNothing(regKey) Then Return pnt
            'return value from registry
            Return StringToPoint(CStr(regKey.GetValue("MainWindowPosition", pnt.ToString)))
        End Get
        Set(value As Point)
            'save value to registry
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            ' CreateSubKey opens the key or creates it, so the first save works on a fresh
            ' install.
            Dim regKey As RegistryKey = Registry.CurrentUser.CreateSubKey(subKeyName)
            regKey.SetValue("MainWindowPosition", value.ToString, RegistryValueKind.String)
        End Set
    End Property

    Friend Property HistoryWindowPosition() As Point
        Get
            'default value
            Dim pnt As New Point(0, 0)
            'open the subkey
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.OpenSubKey(subKeyName, False)
            'if the subkey doesn't exist, return default value
            If IsNothing(regKey) Then Return pnt
            'return value from registry
            Return StringToPoint(CStr(regKey.GetValue("HistoryWindowPosition", pnt.ToString)))
        End Get
        Set(value As Point)
            'save value to registry
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.CreateSubKey(subKeyName)
            regKey.SetValue("HistoryWindowPosition", value.ToString, RegistryValueKind.String)
        End Set
    End Property

    Friend Property SetupWindowPosition() As Point
        Get
            'default value
            Dim pnt As New Point(0, 0)
            'open the subkey
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.OpenSubKey(subKeyName, False)
            'if the subkey doesn't exist, return default value
            If IsNothing(regKey) Then Return pnt
            'return value from registry
            Return StringToPoint(CStr(regKey.GetValue("SetupWindowPosition", pnt.ToString)))
        End Get
        Set(value As Point)
            'save value to registry
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.CreateSubKey(subKeyName)
            regKey.SetValue("SetupWindowPosition", value.ToString, RegistryValueKind.String)
        End Set
    End Property

    Friend Property DetailsWindowPosition() As Point
        Get
            'default value
            Dim pnt As New Point(0, 0)
            'open the subkey
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.OpenSubKey(subKeyName, False)
            'if the subkey doesn't exist, return default value
            If IsNothing(regKey) Then Return pnt
            'return value from registry
            Return StringToPoint(CStr(regKey.GetValue("DetailsWindowPosition", pnt.ToString)))
        End Get
        Set(value As Point)
            'save value to registry
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.CreateSubKey(subKeyName)
            regKey.SetValue("DetailsWindowPosition", value.ToString, RegistryValueKind.String)
        End Set
    End Property

    ''' <summary>
    ''' Saved as the text "True" or "False", which CBool reads back. The default is kept as a string
    ''' so it can be handed to GetValue as is.
    ''' </summary>
    Friend Property AlwaysOnTop As Boolean
        Get
            'open the subkey
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.OpenSubKey(subKeyName, False)
            'if the subkey doesn't exist, return default value
            If IsNothing(regKey) Then Return CBool(DEFAULT_AlwaysOnTop)
            'return value from registry
            Return CBool(regKey.GetValue("AlwaysOnTop", DEFAULT_AlwaysOnTop))
        End Get
        Set(value As Boolean)
            'save value to registry
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.CreateSubKey(subKeyName)
            regKey.SetValue("AlwaysOnTop", value.ToString, RegistryValueKind.String)
        End Set
    End Property

    Friend Property StartupVersionCheck As Boolean
        Get
            'open the subkey
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.OpenSubKey(subKeyName, False)
            'if the subkey doesn't exist, return default value
            If IsNothing(regKey) Then Return CBool(DEFAULT_StartupVersionCheck)
            'return value from registry
            Return CBool(regKey.GetValue("StartupVersionCheck", DEFAULT_StartupVersionCheck))
        End Get
        Set(value As Boolean)
            'save value to registry
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.CreateSubKey(subKeyName)
            regKey.SetValue("StartupVersionCheck", value.ToString, RegistryValueKind.String)
        End Set
    End Property

    ''' <summary>
    ''' The value is in minutes, the same unit as DEFAULT_UpdateInterval, and it is stored as text
    ''' and read back with CInt.
    ''' </summary>
    Friend Property UpdateInterval As Integer
        Get
            'open the subkey
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.OpenSubKey(subKeyName, False)
            'if the subkey doesn't exist, return default value
            If IsNothing(regKey) Then Return DEFAULT_UpdateInterval
            'return value from registry
            Return CInt(regKey.GetValue("UpdateInterval", DEFAULT_UpdateInterval.ToString))
        End Get
        Set(value As Integer)
            'save value to registry
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.CreateSubKey(subKeyName)
            regKey.SetValue("UpdateInterval", value.ToString, RegistryValueKind.String)
        End Set
    End Property

    ''' <summary>
    ''' Each limit is saved with LimitData.ToString and rebuilt with the String constructor, so
    ''' those two must stay compatible. A missing subkey returns the default object; a missing value
    ''' is rebuilt from the default's text.
    ''' </summary>
    Friend Property SFI_HighLimit As LimitData
        Get
            'open the subkey
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.OpenSubKey(subKeyName, False)
            'if the subkey doesn't exist, return default value
            If IsNothing(regKey) Then Return DEFAULT_SFI_HighLimit
            'return value from registry
            Return New LimitData(CStr(regKey.GetValue("SFI_HighLimit", DEFAULT_SFI_HighLimit.ToString)))
        End Get
        Set(value As LimitData)
            'save value to registry
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.CreateSubKey(subKeyName)
            regKey.SetValue("SFI_HighLimit", value.ToString, RegistryValueKind.String)
        End Set
    End Property
    Friend Property SFI_LowLimit As LimitData
        Get
            'open the subkey
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.OpenSubKey(subKeyName, False)
            'if the subkey doesn't exist, return default value
            If IsNothing(regKey) Then Return DEFAULT_SFI_LowLimit
            'return value from registry
            Return New LimitData(CStr(regKey.GetValue("SFI_LowLimit", DEFAULT_SFI_LowLimit.ToString)))
        End Get
        Set(value As LimitData)
            'save value to registry
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.CreateSubKey(subKeyName)
            regKey.SetValue("SFI_LowLimit", value.ToString, RegistryValueKind.String)
        End Set
    End Property
    Friend Property SFI_MediumColors As LimitData
        Get
            'open the subkey
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.OpenSubKey(subKeyName, False)
            'if the subkey doesn't exist, return default value
            If IsNothing(regKey) Then Return DEFAULT_SFI_MediumColors
            'return value from registry
            Return New LimitData(CStr(regKey.GetValue("SFI_MediumColors", DEFAULT_SFI_MediumColors.ToString)))
        End Get
        Set(value As LimitData)
            'save value to registry
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.CreateSubKey(subKeyName)
            regKey.SetValue("SFI_MediumColors", value.ToString, RegistryValueKind.String)
        End Set
    End Property


    Friend Property Ap_HighLimit As LimitData
        Get
            'open the subkey
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.OpenSubKey(subKeyName, False)
            'if the subkey doesn't exist, return default value
            If IsNothing(regKey) Then Return DEFAULT_Ap_HighLimit
            'return value from registry
            Return New LimitData(CStr(regKey.GetValue("Ap_HighLimit", DEFAULT_Ap_HighLimit.ToString)))
        End Get
        Set(value As LimitData)
            'save value to registry
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.CreateSubKey(subKeyName)
            regKey.SetValue("Ap_HighLimit", value.ToString, RegistryValueKind.String)
        End Set
    End Property
    Friend Property Ap_LowLimit As LimitData
        Get
            'open the subkey
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.OpenSubKey(subKeyName, False)
            'if the subkey doesn't exist, return default value
            If IsNothing(regKey) Then Return DEFAULT_Ap_LowLimit
            'return value from registry
            Return New LimitData(CStr(regKey.GetValue("Ap_LowLimit", DEFAULT_Ap_LowLimit.ToString)))
        End Get
        Set(value As LimitData)
            'save value to registry
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.CreateSubKey(subKeyName)
            regKey.SetValue("Ap_LowLimit", value.ToString, RegistryValueKind.String)
        End Set
    End Property
    Friend Property Ap_MediumColors As LimitData
        Get
            'open the subkey
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.OpenSubKey(subKeyName, False)
            'if the subkey doesn't exist, return default value
            If IsNothing(regKey) Then Return DEFAULT_Ap_MediumColors
            'return value from registry
            Return New LimitData(CStr(regKey.GetValue("Ap_MediumColors", DEFAULT_Ap_MediumColors.ToString)))
        End Get
        Set(value As LimitData)
            'save value to registry
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.CreateSubKey(subKeyName)
            regKey.SetValue("Ap_MediumColors", value.ToString, RegistryValueKind.String)
        End Set
    End Property


    Friend Property Kp_HighLimit As LimitData
        Get
            'open the subkey
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.OpenSubKey(subKeyName, False)
            'if the subkey doesn't exist, return default value
            If IsNothing(regKey) Then Return DEFAULT_Kp_HighLimit
            'return value from registry
            Return New LimitData(CStr(regKey.GetValue("Kp_HighLimit", DEFAULT_Kp_HighLimit.ToString)))
        End Get
        Set(value As LimitData)
            'save value to registry
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.CreateSubKey(subKeyName)
            regKey.SetValue("Kp_HighLimit", value.ToString, RegistryValueKind.String)
        End Set
    End Property
    Friend Property Kp_LowLimit As LimitData
        Get
            'open the subkey
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.OpenSubKey(subKeyName, False)
            'if the subkey doesn't exist, return default value
            If IsNothing(regKey) Then Return DEFAULT_Kp_LowLimit
            'return value from registry
            Return New LimitData(CStr(regKey.GetValue("Kp_LowLimit", DEFAULT_Kp_LowLimit.ToString)))
        End Get
        Set(value As LimitData)
            'save value to registry
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.CreateSubKey(subKeyName)
            regKey.SetValue("Kp_LowLimit", value.ToString, RegistryValueKind.String)
        End Set
    End Property
    Friend Property Kp_MediumColors As LimitData
        Get
            'open the subkey
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.OpenSubKey(subKeyName, False)
            'if the subkey doesn't exist, return default value
            If IsNothing(regKey) Then Return DEFAULT_Kp_MediumColors
            'return value from registry
            Return New LimitData(CStr(regKey.GetValue("Kp_MediumColors", DEFAULT_Kp_MediumColors.ToString)))
        End Get
        Set(value As LimitData)
            'save value to registry
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.CreateSubKey(subKeyName)
            regKey.SetValue("Kp_MediumColors", value.ToString, RegistryValueKind.String)
        End Set
    End Property


    Friend Property SN_HighLimit As LimitData
        Get
            'open the subkey
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.OpenSubKey(subKeyName, False)
            'if the subkey doesn't exist, return default value
            If IsNothing(regKey) Then Return DEFAULT_SN_HighLimit
            'return value from registry
            Return New LimitData(CStr(regKey.GetValue("SN_HighLimit", DEFAULT_SN_HighLimit.ToString)))
        End Get
        Set(value As LimitData)
            'save value to registry
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.CreateSubKey(subKeyName)
            regKey.SetValue("SN_HighLimit", value.ToString, RegistryValueKind.String)
        End Set
    End Property
    Friend Property SN_LowLimit As LimitData
        Get
            'open the subkey
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.OpenSubKey(subKeyName, False)
            'if the subkey doesn't exist, return default value
            If IsNothing(regKey) Then Return DEFAULT_SN_LowLimit
            'return value from registry
            Return New LimitData(CStr(regKey.GetValue("SN_LowLimit", DEFAULT_SN_LowLimit.ToString)))
        End Get
        Set(value As LimitData)
            'save value to registry
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.CreateSubKey(subKeyName)
            regKey.SetValue("SN_LowLimit", value.ToString, RegistryValueKind.String)
        End Set
    End Property
    Friend Property SN_MediumColors As LimitData
        Get
            'open the subkey
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.OpenSubKey(subKeyName, False)
            'if the subkey doesn't exist, return default value
            If IsNothing(regKey) Then Return DEFAULT_SN_MediumColors
            'return value from registry
            Return New LimitData(CStr(regKey.GetValue("SN_MediumColors", DEFAULT_SN_MediumColors.ToString)))
        End Get
        Set(value As LimitData)
            'save value to registry
            Dim subKeyName As String = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
            Dim regKey As RegistryKey = Registry.CurrentUser.CreateSubKey(subKeyName)
            regKey.SetValue("SN_MediumColors", value.ToString, RegistryValueKind.String)
        End Set
    End Property

    Friend Function CanOpenFile(ByVal strFile As String) As CanOpenFileReturnCodes
        Try
            ' The file is checked first because FindExecutable can only look up the program for an
            ' existing file.
            If Not File.Exists(strFile) Then Return CanOpenFileReturnCodes.NotFound

            Dim strDirectory As String = Nothing

            ' Receives the path of the associated executable. Only the return code is used.
            Dim sbResult As New StringBuilder(255)
            Dim intResult As Integer = FindExecutable(strFile, strDirectory, sbResult)

            ' FindExecutable returns error codes below 32. Here any such code is reported as the
            ' file having no associated program.
            If intResult < 32 Then Return CanOpenFileReturnCodes.NoDefault
            Return CanOpenFileReturnCodes.NoError
        Catch ex As Exception
            Return CanOpenFileReturnCodes.UnknownError
        End Try
    End Function

    ''' <summary>
    ''' With NoError the file is opened with its associated program; every other result shows a
    ''' message naming strDescription instead.
    ''' </summary>
    Friend Sub DisplayDocument(ByVal strFileName As String, ByVal strDescription As String)
        Dim crc As CanOpenFileReturnCodes = CanOpenFile(strFileName)
        If crc = CanOpenFileReturnCodes.NoError Then
            Process.Start(strFileName)
        Else
            Dim strMessage As String = ""
            Select Case crc
                Case CanOpenFileReturnCodes.NoDefault
                    strMessage = "You must have Adobe Acrobat Reader or similar program installed in order to view the " & strDescription & "!"
                Case CanOpenFileReturnCodes.NotFound
                    strMessage = "Cannot find the " & strDescription & "!"
                Case CanOpenFileReturnCodes.UnknownError
                    strMessage = "An unknown error occurred while trying to view the " & strDescription & "!"
            End Select
            MsgBox(strMessage, MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Error Viewing the " & strDescription)
        End If
    End Sub

    ''' <summary>
    ''' Logs in anonymously and reads the whole file as text. Any exception returns False with its
    ''' message in ErrMsg, and _contents is then left as the caller passed it.
    ''' </summary>
    Friend Function FtpDownload(ByVal _url As String, ByRef _contents As String, Optional ByRef ErrMsg As String = "") As Boolean
        Dim ftpResponse As FtpWebResponse = Nothing
        Dim sr As StreamReader = Nothing
        Try
            Dim ftpRequest As FtpWebRequest = CType(WebRequest.Create(_url), FtpWebRequest)
            ftpRequest.Method = WebRequestMethods.Ftp.DownloadFile
            ftpRequest.Credentials = New NetworkCredential("anonymous", "support@mail.example")
            ftpResponse = CType(ftpRequest.GetResponse, FtpWebResponse)
            Dim responseStream As Stream = ftpResponse.GetResponseStream
            sr = New StreamReader(responseStream)
            _contents = sr.ReadToEnd

            Return True
        Catch ex As Exception
            ErrMsg = ex.Message
            Return False
        Finally
            ' The reader is closed before the response, and both are closed on success and failure
            ' alike.
            If sr IsNot Nothing Then sr.Close()
            If ftpResponse IsNot Nothing Then ftpResponse.Close()
        End Try
    End Function

    ''' <summary>
    ''' DSD is fetched before DGD, and a DSD failure stops before DGD is tried. Results go straight
    ''' into the module fields ByRef, so if DGD fails the SFI and SN fields already hold the new
    ''' values. Only a fetch of both moves LastUpdateTime forward to now.
    ''' </summary>
    Friend Function GetSolarData(Optional ByRef ErrMsg As String = "") As Boolean
        Try
            'get SFI & SN data from website
            Dim ErrorMessage As String = ""

            'get data from Solar Data report
            If Not GetDSD(SolarDataURL, CurrentSFI, CurrentSN, DSDtext, DSDtime, ErrorMessage) Then
                Throw New System.ApplicationException(ErrorMessage)
            End If

            'get data from Geomagnetic Data report
            If Not GetDGD(GeomagneticDataURL, CurrentAp, CurrentKp, DGDtext, DGDtime, ErrorMessage) Then
                Throw New System.ApplicationException(ErrorMessage)
            End If

            LastUpdateTime = Now
            Return True         'success
        Catch ex As Exception
            ErrMsg = ex.Message
            Return False
        End Try
    End Function

    Friend Function GetDGD(ByVal _url As String, ByRef _ap As Integer, ByRef _kp As Single, ByRef _text As String, ByRef _time As Date, Optional ByRef ErrMsg As String = "") As Boolean
        Dim ErrorMessage As String
        Try
            ErrorMessage = ""

            Dim DGD As String = ""
            If Not FtpDownload(_url, DGD, ErrorMessage) Then
                Throw New System.ApplicationException(ErrorMessage)
            End If
            ' The raw report is handed back before line breaks are rewritten, so _text matches the
            ' downloaded file.
            _text = DGD

            'remove the carriage returns
            DGD = Replace(DGD, vbCrLf, "|")
            ' vbCrLf was replaced first so each CR LF pair becomes one separator; doing the single
            ' characters first would turn every pair into two separators and put an empty line
            ' between all lines.
            DGD = Replace(DGD, vbCr, "|")
            DGD = Replace(DGD, vbLf, "|")
            ' Strips trailing separators so Split does not yield empty last entries, which would
            ' become data rows and shift which row counts as the newest.
            While Right$(DGD, 1) = "|"
                DGD = Mid(DGD, 1, DGD.Length - 1)
            End While

            'split the lines into an array
            Dim DGDLines() As String = Split(DGD, "|")

            'process the DGD data into a data object array
            DGDdata = New List(Of DGDvalues)
            For Each Line As String In DGDLines
                ' The issued line starts with ":", so it is read here before the Select below
                ' discards it. If several lines match, the last one wins; if none matches, _time
                ' keeps whatever the caller passed in.
                If InStr(Line, ":Issued:") > 0 Then
                    _time = IssuedDateTime(Line)
                End If

                ' Mid of an empty line returns "", so blank lines fall to Case Else and are handed
                ' to DGDvalues like data rows.
                Select Case Mid(Line, 1, 1)
                    Case ":"
                        'ignore all lines starting with "#" or ":"
                    Case "#"
                        'ignore all lines starting with "#" or ":"
                    Case Else
                        'create new DGD value object & add it to the data list
                        DGDdata.Add(New DGDvalues(Line))
                End Select
            Next
            ' The last parsed row is taken as the current day. If no data rows were parsed,
            ' indexing Count - 1 throws, and the general Catch below reports it as a parsing
            ' error.
            _ap = DGDdata(DGDdata.Count - 1).Ap         'get last entry in list
            _kp = -1
            ' The loop stops at the first -1, so _kp ends as the last filled reading of the newest
            ' day. Example: Kp(0..3) = 2, 3, -1, -1 gives 3. If Kp(0) is already -1, _kp stays at
            ' the -1 set just above.
            For i As Integer = 0 To UBound(DGDdata(DGDdata.Count - 1).Kp)          'get last entry in list
                If DGDdata(DGDdata.Count - 1).Kp(i) = -1 Then Exit For
                _kp = DGDdata(DGDdata.Count - 1).Kp(i)       'get last entry in list
            Next

            Return True         'success
        Catch ex As WebException
            ErrMsg = "Error downloading DGD.txt file from SWPC website." & vbCrLf & vbCrLf &
                     "ERROR:  " & ex.Message
            Return False
        Catch ex As Exception
            ErrMsg = "Error getting Ap & Kp indices from DGD.txt file." & vbCrLf & vbCrLf &
                     "ERROR:  " & ex.Message
            Return False
        End Try
    End Function

    Friend Function GetDSD(ByVal _url As String, ByRef _sfi As String, ByRef _sn As String, ByRef _text As String, ByRef _time As Date, Optional ByRef ErrMsg As String = "") As Boolean
        Dim ErrorMessage As String
        Try
            ErrorMessage = ""

            Dim DSD As String = ""
            If Not FtpDownload(_url, DSD, ErrorMessage) Then
                Throw New System.ApplicationException(ErrorMessage)
            End If
            ' The raw text is saved before parsing changes the line breaks.
            _text = DSD

            'remove the carriage returns
            DSD = Replace(DSD, vbCrLf, "|")
            ' vbCrLf goes first so a CR LF pair becomes one separator, not two with an empty line
            ' between them.
            DSD = Replace(DSD, vbCr, "|")
            DSD = Replace(DSD, vbLf, "|")
            ' Trailing separators are removed so Split adds no empty final rows.
            While Right$(DSD, 1) = "|"
                DSD = Mid(DSD, 1, DSD.Length - 1)
            End While

            'split the lines into an array
            Dim DSDLines() As String = Split(DSD, "|")

            'process the DSD data into a data object array
            DSDdata = New List(Of DSDvalues)
            For Each Line As String In DSDLines
                ' Same rule as the DGD parser: the ":Issued:" line is read before the Select
                ' discards ":" lines, the last match wins, and with no match _time keeps the
                ' caller's value.
                If InStr(Line, ":Issued:") > 0 Then
                    _time = IssuedDateTime(Line)
                End If

                Select Case Mid(Line, 1, 1)
                    Case ":"
                        'ignore all lines starting with "#" or ":"
                    Case "#"
                        'ignore all lines starting with "#" or ":"
                    Case Else
                        'create new DSD value object & add it to the data list
                        DSDdata.Add(New DSDvalues(Line))
                End Select
            Next
            ' The newest day is the last row. An empty list throws here, and the error comes back
            ' through the general Catch as a parsing failure.
            _sfi = CStr(DSDdata(DSDdata.Count - 1).SFI)         'get last entry in list
            _sn = CStr(DSDdata(DSDdata.Count - 1).SN)           'get last entry in list

            Return True         'success
        Catch ex As WebException
            ErrMsg = "Error downloading DSD.txt file from SWPC website." & vbCrLf & vbCrLf &
                     "ERROR:  " & ex.Message
            Return False
        Catch ex As Exception
            ErrMsg = "Error getting SFI & SN from DSD.txt file." & vbCrLf & vbCrLf &
                     "ERROR:  " & ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The list is cleared first so repeated calls do not add duplicate names. Names come out in
    ''' KnownColor enum order.
    ''' </summary>
    Friend Sub GetKnownColorNames(ByRef lstColorNames As List(Of String))
        lstColorNames.Clear()
        For Each KColor As Drawing.KnownColor In System.Enum.GetValues(GetType(KnownColor))
            lstColorNames.Add(System.Enum.GetName(GetType(KnownColor), KColor))
        Next
    End Sub


    ''' <summary>
    ''' Expects a line shaped like ":Issued: HHMM UT day month year". The first token splits into
    ''' hour and minute, e.g. "0230" gives H = 2, N = 30. A month name not in the list leaves M = 0,
    ''' New Date throws, and the caller gets Date.MinValue. Every failure returns that value.
    ''' </summary>
    Friend Function IssuedDateTime(ByVal _text As String) As Date
        Try
            Dim Dt As String = Replace(_text, ":Issued:", "")
            Dt = Replace(Dt, "UT", "")
            ' This replaces each pair of spaces once, so a double gap between tokens becomes a
            ' single space before the Split.
            Dt = Replace(Dt, "  ", " ")
            Dt = Trim(Dt)
            Dim vals() As String = Split(Dt, " ")
            Dim Y As Integer
            Dim M As Integer
            Dim D As Integer
            Dim H As Integer = CInt(Val(Mid(vals(0), 1, 2)))
            Dim N As Integer = CInt(Val(Mid(vals(0), 3, 2)))
            D = CInt(Val(vals(1)))
            Select Case vals(2).ToUpper
                Case "JAN", "JANUARY" : M = 1
                Case "FEB", "FEBRUARY" : M = 2
                Case "MAR", "MARCH" : M = 3
                Case "APR", "APRIL" : M = 4
                Case "MAY" : M = 5
                Case "JUN", "JUNE" : M = 6
                Case "JUL", "JULY" : M = 7
                Case "AUG", "AUGUST" : M = 8
                Case "SEP", "SEPTEMBER" : M = 9
                Case "OCT", "OCTOBER" : M = 10
                Case "NOV", "NOVEMBER" : M = 11
                Case "DEC", "DECEMBER" : M = 12
            End Select
            Y = CInt(Val(vals(3)))
            Return New Date(Y, M, D, H, N, 0)
        Catch ex As Exception
            Return Date.MinValue
        End Try
    End Function

    ''' <summary>
    ''' Appends every report to ErrorLog.txt in the data folder, creating the folder if needed, and
    ''' shows it in a message box only when DisplayError is True.
    ''' </summary>
    Public Sub LogException(ByVal ex As Exception, Optional DisplayError As Boolean = True)
        ' The "zzz" part adds the local UTC offset so entries from different time zones can be
        ' compared.
        Dim strMsg As String = "***** " & MyInfo.Name & " v" & MyInfo.Version & " (" & MyInfo.ReleaseDate & ") -- " & Format(Now, "yyyy-MM-dd HH:mm:ss (zzz)") & " *****"
        ' The header length sets the width of the dash and star rules, so they always match the
        ' header line.
        Dim nLength As Integer = strMsg.Length
        strMsg = strMsg & vbCrLf & StrDup(nLength, "-") & vbCrLf &
            "Source:  " & ex.Source & vbCrLf &
            "Method:  " & ex.TargetSite.ToString & vbCrLf &
            "Type:  " & ex.GetType.ToString & vbCrLf & vbCrLf &
            "Message:  " & ex.Message & vbCrLf & vbCrLf &
            "StackTrace" & vbCrLf &
            "----------" & vbCrLf &
            ex.StackTrace & vbCrLf & vbCrLf &
            StrDup(nLength, "*") & vbCrLf & vbCrLf & vbCrLf
        If Not Directory.Exists(MyInfo.DataPath) Then Directory.CreateDirectory(MyInfo.DataPath)
        ' DataPath is joined to the file name with no separator, so it must end with one.
        File.AppendAllText(MyInfo.DataPath & "ErrorLog.txt", strMsg)
        If DisplayError Then MsgBox(strMsg, MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "ERROR")
    End Sub

    Public Sub SetWindowPosition(ByVal NewPosition As Point, ByRef Window As Form)
        'ensure the position is within the window's bounds
        Window.WindowState = FormWindowState.Normal
        ' The working area is taken from the screen that holds the requested point, so the clamp
        ' uses that monitor's taskbar-free area.
        Dim screenArea As Rectangle = Screen.GetWorkingArea(NewPosition)
        ' The right and bottom edges are clamped first and the area's left and top edges are
        ' applied after, so a window larger than the area ends up at its left or top edge. Example:
        ' area right edge 1920, width 800, X = 1500 gives X = 1120.
        Dim newX As Integer = Math.Min(NewPosition.X, screenArea.Right - Window.Width)
        Dim newY As Integer = Math.Min(NewPosition.Y, screenArea.Bottom - Window.Height)
        newX = Math.Max(newX, screenArea.Left)
        newY = Math.Max(newY, screenArea.Top)

        'set the window's position
        Window.Location = New Point(newX, newY)
    End Sub

    ''' <summary>
    ''' Reads back Point.ToString text such as "{X=-5,Y=12}". Only digits, "-" and "," are kept,
    ''' giving "-5,12" and the point (-5, 12). Any input that does not leave exactly two
    ''' comma-separated fields gives (0, 0).
    ''' </summary>
    Public Function StringToPoint(ByVal strPoint As String) As Point
        Dim newNum As String = ""
        For j As Integer = 1 To strPoint.Length
            If IsNumeric(Mid(strPoint, j, 1)) Or Mid(strPoint, j, 1) = "-" Or Mid(strPoint, j, 1) = "," Then
                newNum = newNum & Mid(strPoint, j, 1)
            End If
        Next
        Dim strCoord() As String = Split(newNum, ",")
        If Not strCoord.Length = 2 Then
            ReDim strCoord(1)
            strCoord(0) = "0"
            strCoord(1) = "0"
        End If
        Return New Point(CInt(Val(strCoord(0))), CInt(Val(strCoord(1))))
    End Function

    ''' <summary>
    ''' Sends a HEAD request so no body is downloaded. Any exception, including malformed URLs,
    ''' error status codes and non-HTTP URLs that fail the cast, returns False.
    ''' </summary>
    Public Function URLExists(ByVal url As String) As Boolean
        Try
            Dim Request As System.Net.WebRequest = System.Net.WebRequest.Create(url)
            Request.Method = "HEAD"

            Using Response As System.Net.HttpWebResponse = CType(Request.GetResponse(), System.Net.HttpWebResponse)

                ' Only status OK counts; any other status that comes back without an exception also
                ' returns False.
                If Response.StatusCode.ToString = "OK" Then
                    Return True
                Else
                    Return False
                End If
            End Using
        Catch
            Return False
        End Try
    End Function

End Module
