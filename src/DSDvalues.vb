''' <summary>
''' Holds a date with integer SFI and SN values, set directly, parsed from one space-separated line
''' of year, month, day, SFI and SN, or defaulted to SFI 64 and SN 0. DateString shows only the
''' month and day.
''' </summary>
Public Class DSDvalues
   Public Sub New()

      DataDate = #1/1/1900#
      SFI = 64
      SN = 0
   End Sub


   Public Sub New(ByVal _data As String)
      ' Collapsing repeated spaces lets Split index the five fields by position.
      While InStr(_data, "  ") > 0 : _data = Replace(_data, "  ", " ") : End While

      Dim _vals() As String = Split(_data, " ")
      Dim _year As Integer = CType(Val(_vals(0)), Integer)
      Dim _month As Integer = CType(Val(_vals(1)), Integer)
      Dim _day As Integer = CType(Val(_vals(2)), Integer)
      DataDate = New Date(_year, _month, _day)

      SFI = CType(Val(_vals(3)), Integer)
      SN = CType(Val(_vals(4)), Integer)
   End Sub


   Public Sub New(ByVal _year As Integer, ByVal _month As Integer, ByVal _day As Integer, ByVal _sfi As Integer, ByVal _sn As Integer)

      DataDate = New Date(_year, _month, _day)
      SFI = _sfi
      SN = _sn

   End Sub

   Property DataDate As Date
   Property SFI As Integer
   Property SN As Integer

   Public ReadOnly Property DateString As String
      Get
         Return Format(DataDate, "MM/dd")
      End Get
   End Property
End Class
