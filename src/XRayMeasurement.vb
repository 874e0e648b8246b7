' Holds one X-ray reading and formats it as a text line of date, time, flux and the R value
' derived from flux.
Imports System.Globalization

''' <summary>
''' A class to hold data for one X-ray measurement, as reported by GOES
''' </summary>
Public Class XRayMeasurement

    Public Property time_tag As String
    Public Property satellite As Integer
    Public Property flux As Double
    Public Property observed_flux As Double
    Public Property electron_correction As Double
    Public Property electron_contaminaton As Boolean
    Public Property energy As String

    ''' <summary>
    ''' Recomputed from flux through FluxToR on every read, never stored.
    ''' </summary>
    Public ReadOnly Property r_value As Integer
        Get
            Return FluxToR(flux)
        End Get
    End Property

    Public Overrides Function ToString() As String
        Dim dateText As String = Mid(time_tag, 1, 10)
        ' Mid is 1-based, so this skips character 11 between date and time.
        Dim timeText As String = Mid(time_tag, 12, 8)
        ' Invariant culture keeps the decimal separator fixed across locales.
        Dim f As String = flux.ToString("e16", CultureInfo.InvariantCulture)
        Dim r As String = CStr(FluxToR(flux))
        Return dateText & " " & timeText & "  " & f & "  " & r
    End Function
End Class
