''' <summary>
''' Handles the close button's click event by closing this window.
''' </summary>
Public Class frmRScaleDefs

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
