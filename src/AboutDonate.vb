''' <summary>
''' The about box: logo, name and trademark, version, release date, copyright, company, author and
''' the web site, with a Donate button that opens the web site. It shows itself when it is made.
''' </summary>
Public Class AboutDonate
    Inherits Form

    Private ReadOnly m_Website As String

    ''' <param name="_modeless">Shows the box without holding up the caller; False waits for OK.</param>
    ''' <param name="_autoClose">Closes the box by itself after a few seconds.</param>
    Public Sub New(ByVal _name As String, ByVal _trademark As String, ByVal _logo As Image, ByVal _version As String,
                   ByVal _releaseDate As String, ByVal _copyright As String, ByVal _company As String, ByVal _author As String,
                   ByVal _website As String, ByVal _modeless As Boolean, ByVal _autoClose As Boolean)
        m_Website = _website
        Text = "About " & _name
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(440, 220)

        Dim picLogo As New PictureBox With {.Image = _logo, .Location = New Point(12, 12), .Size = New Size(96, 96),
            .SizeMode = PictureBoxSizeMode.Zoom}
        Dim lblInfo As New Label With {.Location = New Point(120, 12), .Size = New Size(310, 110),
            .Text = _name & vbCrLf & _trademark & vbCrLf & "Version " & _version & " (Released:  " & _releaseDate & ")" & vbCrLf &
                    "Copyright " & _copyright & vbCrLf & _company & vbCrLf & "Written by " & _author}
        Dim lnkWebsite As New LinkLabel With {.Text = _website, .Location = New Point(120, 130), .Size = New Size(310, 20)}
        Dim btnDonate As New Button With {.Text = "Donate", .Location = New Point(264, 180), .Size = New Size(75, 28)}
        Dim btnOK As New Button With {.Text = "OK", .Location = New Point(352, 180), .Size = New Size(75, 28),
            .DialogResult = DialogResult.OK}
        AddHandler lnkWebsite.LinkClicked, AddressOf OpenWebsite
        AddHandler btnDonate.Click, AddressOf OpenWebsite
        AddHandler btnOK.Click, Sub() Close()
        AcceptButton = btnOK
        Controls.AddRange(New Control() {picLogo, lblInfo, lnkWebsite, btnDonate, btnOK})

        If _autoClose Then SplashScreen.CloseAfter(Me, 5)
        If _modeless Then
            Show()
            Refresh()
        Else
            ShowDialog()
            Dispose()
        End If
    End Sub

    Private Sub OpenWebsite(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Process.Start(m_Website)
        Catch ex As Exception
            LogException(ex)
        End Try
    End Sub

End Class
