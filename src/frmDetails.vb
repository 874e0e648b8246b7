Imports System.ComponentModel

Public Class frmDetails

    Dim strSolarDataTime As String
    Dim strGeomagneticDataTime As String

    Private Sub frmDetails_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        'Remember the current position of this form for the next time it is opened...
        SetWindowPosition(Location, Me)
        ' Load reads this back to reopen the window at the same spot.
        DetailsWindowPosition = Location

    End Sub

    Private Sub frmDetails_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Add version info to title...
        Text = "SolarData v" & MyInfo.Version & " (Released:  " & MyInfo.ReleaseDate & ")"

        'Override startup location and set the location to last location...
        Location = DetailsWindowPosition

        'Set details timestamps as labels in their respective tabs...
        Dim solarTime As String = Format(DSDtime, "MMMM d, yyyy") & " at " & Format(DSDtime, "HHmm UTC")
        ' HHmm is a 24-hour clock, so half past two in the afternoon shows as "1430 UTC".
        Dim geomagneticTime As String = Format(DGDtime, "MMMM d, yyyy") & " at " & Format(DGDtime, "HHmm UTC")

        ' Labels treat a single ampersand as a mnemonic marker, so "&&" is needed to show one "&".
        lblSolarDataTitle.Text = "Solar Flux && Sunspot Number Details as of " & solarTime
        lblGeomagneticDataTitle.Text = "A-Index && K-Index Details as of " & geomagneticTime

        'Set details text...
        rtbSolarData.Text = DSDtext
        rtbGeomagneticDataDetails.Text = DGDtext

    End Sub

End Class
