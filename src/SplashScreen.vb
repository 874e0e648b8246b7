''' <summary>
''' The start-up splash screen. It shows itself without holding up the caller and closes itself
''' after the given number of seconds, unless the caller closes it first.
''' </summary>
Public Class SplashScreen
    Inherits Form

    ''' <param name="_topMost">Keeps the splash screen above every other window.</param>
    ''' <param name="_showBorder">Draws a window border with the program's name as its title.</param>
    Public Sub New(ByVal _name As String, ByVal _version As String, ByVal _description As String,
                   ByVal _copyright As String, ByVal _seconds As Integer, ByVal _topMost As Boolean, ByVal _showBorder As Boolean)
        Text = _name
        FormBorderStyle = If(_showBorder, FormBorderStyle.FixedSingle, FormBorderStyle.None)
        ControlBox = False
        TopMost = _topMost
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(400, 160)
        BackColor = Color.SteelBlue
        ForeColor = Color.White

        Dim lblName As New Label With {.Text = _name, .Font = New Font("Arial", 24, FontStyle.Bold),
            .Dock = DockStyle.Top, .Height = 60, .TextAlign = ContentAlignment.MiddleCenter}
        Dim lblDetails As New Label With {.Text = _version & vbCrLf & _description & vbCrLf & "Copyright " & _copyright,
            .Font = New Font("Arial", 10), .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.TopCenter}
        Controls.Add(lblDetails)
        Controls.Add(lblName)

        CloseAfter(Me, _seconds)
        Show()
        Refresh()
    End Sub

    ''' <summary>
    ''' Closes the form once the seconds have passed, if nothing has closed it by then.
    ''' </summary>
    Friend Shared Sub CloseAfter(ByVal frm As Form, ByVal _seconds As Integer)
        Dim tmrClose As New Timer With {.Interval = 1000 * _seconds}
        AddHandler tmrClose.Tick, Sub()
                                      tmrClose.Dispose()
                                      If Not frm.IsDisposed Then frm.Close()
                                  End Sub
        AddHandler frm.FormClosed, Sub() tmrClose.Dispose()
        tmrClose.Start()
    End Sub

End Class
