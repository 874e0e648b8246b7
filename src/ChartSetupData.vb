Imports System.Drawing

''' <summary>
''' A class to hold the graphing parameters to be send to the Chart control
''' </summary>

Public Class ChartSetupData

    ''' <summary>
    ''' The list starts as Nothing until a caller assigns one.
    ''' </summary>
    Public Property DataValues As List(Of Single)
    Public Property FirstDate As Date
    Public Property HighColor As Color
    Public Property HighLimit As Single
    Public Property LowColor As Color
    Public Property LowLimit As Single
    Public Property MediumColor As Color
    Public Property Xtitle As String
    Public Property Ymax As Single
    Public Property Yinterval As Integer
    Public Property Ytitle As String
End Class
