''' <summary>
''' One set of levels for each hour within a given date.
''' </summary>
Public Class RLevelMeasurementObject
    Public Property RDate As Date
    Public Property RLevels As Integer()

    ''' <summary>
    ''' A measurement object. Carries arrays as a 24-hr time segment
    ''' </summary>
    ''' <param name="_date">The daily date for these data</param>
    Public Sub New(ByVal _date As Date)
        RDate = _date
        ' Upper bound 23 gives 24 hourly slots. Each starts at -1 so hours never assigned stand
        ' apart from set levels.
        ReDim RLevels(23)
        For c = 0 To 23
            RLevels(c) = -1
        Next
    End Sub

    ' The date in String form
    Public ReadOnly Property DateString As String
        Get
            ' The year is dropped, and the slash follows the current culture's date separator.
            Return Format(RDate, "MM/dd")
        End Get
    End Property
End Class
