''' <summary>
''' Holds a date, an integer Ap and eight Kp values, set directly, parsed from a fixed-column text
''' line, or defaulted with every Kp at -1.
''' </summary>
Public Class DGDvalues
   Public Sub New()

      DataDate = #1/1/1900#
      Ap = 0
      Kp = {-1, -1, -1, -1, -1, -1, -1, -1}

   End Sub
   Public Sub New(ByVal _daydata As String)

      ' Year, month and day sit at characters 1-4, 6-7 and 9-10.
      Dim _year As Integer = CType(Val(Mid(_daydata, 1, 4)), Integer)
      Dim _month As Integer = CType(Val(Mid(_daydata, 6, 2)), Integer)
      Dim _day As Integer = CType(Val(Mid(_daydata, 9, 2)), Integer)
      DataDate = New Date(_year, _month, _day)

      Dim _data As String = Trim(Mid(_daydata, 58))
      ' Values begin at column 58, and shrinking each run of spaces to one lets Split yield one
      ' token per value.
      While InStr(_data, "  ") > 0 : _data = Replace(_data, "  ", " ") : End While

      Dim _parts() As String = Split(_data, " ")
      Ap = CType(_parts(0), Integer)

      ReDim Kp(7)
      ' Tokens after Ap fill Kp in order, and slots with no token keep 0 from ReDim.
      For i As Integer = 1 To UBound(_parts)
         Kp(i - 1) = CType(Val(_parts(i)), Single)
      Next
   End Sub

   Public Sub New(ByVal _year As Integer, ByVal _month As Integer, ByVal _day As Integer, ByVal _ap As Integer, ByVal _kp() As Single)

      DataDate = New Date(_year, _month, _day)
      Ap = _ap
      Kp = _kp

   End Sub


   Property Ap As Integer
   Property DataDate As Date
   Property Kp As Single()

   Public ReadOnly Property DateString As String
      Get
         Return Format(DataDate, "MM/dd")
      End Get
   End Property
End Class
