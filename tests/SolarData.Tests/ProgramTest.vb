Imports System.IO
Imports System.Reflection
Imports Microsoft.Win32
Imports SolarData

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test starts as on a first start: the program's registry settings are set aside (and put
''' back afterwards), MyInfo's data folder is a new temporary folder, made as the start makes it,
''' and the colour names are read.
''' The SWPC stand-in must be running (stubs/swpc/start.sh), and the web site stand-in for the
''' version check (stubs/website/start.sh).
''' </summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Protected ReadOnly DataPath As String = Path.Combine(Path.GetTempPath(), "SolarData.Tests." & Guid.NewGuid.ToString("N")) & Path.DirectorySeparatorChar
    Protected ReadOnly m_KeyName As String
    Private ReadOnly m_SavedSettings As New Dictionary(Of String, Object)

    Protected Sub New()
        MyInfo = New ProgramInformation(ProgramInformation.PROGRAM_TEMPLATE.WINDOWS, Nothing, Nothing, Nothing, DataPath)
        Directory.CreateDirectory(DataPath)
        GetKnownColorNames(KnownColorNames)
        m_KeyName = "Software\" & MyInfo.Trademark & "\" & MyInfo.Name
        Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(m_KeyName)
            If key IsNot Nothing Then
                For Each name As String In key.GetValueNames
                    m_SavedSettings(name) = key.GetValue(name)
                Next
            End If
        End Using
        Registry.CurrentUser.DeleteSubKeyTree(m_KeyName, False)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList
            frm.Dispose()
        Next
        Registry.CurrentUser.DeleteSubKeyTree(m_KeyName, False)
        If m_SavedSettings.Count > 0 Then
            Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(m_KeyName)
                For Each setting As KeyValuePair(Of String, Object) In m_SavedSettings
                    key.SetValue(setting.Key, setting.Value)
                Next
            End Using
        End If
        If Directory.Exists(DataPath) Then Directory.Delete(DataPath, True)
    End Sub

    ''' <summary>
    ''' Calls a form's own private handler or routine, as its event or caller would.
    ''' </summary>
    Protected Shared Function CallPrivate(ByVal target As Object, ByVal name As String, ParamArray args() As Object) As Object
        Return target.GetType.GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, args)
    End Function

    ''' <summary>
    ''' Runs the action on the modal form of type T from inside its own message loop, once it shows.
    ''' </summary>
    Protected Shared Sub WhenShown(Of T As Form)(ByVal action As Action(Of T))
        Dim tmrWait As New Timer With {.Interval = 50}
        AddHandler tmrWait.Tick, Sub()
                                     Dim frm As T = Application.OpenForms.OfType(Of T).FirstOrDefault
                                     If frm Is Nothing OrElse Not frm.Visible Then Return
                                     tmrWait.Dispose()
                                     action(frm)
                                 End Sub
        tmrWait.Start()
    End Sub

End Class
