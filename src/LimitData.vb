''' <summary>
''' Pairs an integer limit with fore and back colours. toString writes "value,fore,back" using
''' colour names, and the string constructor splits on commas to rebuild the object.
''' </summary>
Public Class LimitData
   Property Value As Integer = 0
   Property BackColor As Color = Color.White
   Property ForeColor As Color = Color.Black

   Public Sub New()

      Value = 0
      ForeColor = Color.Black
      BackColor = Color.White
   End Sub

   Public Sub New(_limit As String)

      Dim _data() As String = Split(_limit, ",")
      Value = _data(0)
      ForeColor = Color.FromName(_data(1))
      BackColor = Color.FromName(_data(2))

   End Sub

   Public Sub New(_value As Single, _fore As Color, _back As Color)

      ' CInt rounds half to even, so 2.5 gives 2 and 3.5 gives 4.
      Value = CInt(_value)
      ForeColor = _fore
      BackColor = _back

   End Sub

   Public Overrides Function toString() As String
      Return Value.ToString & "," & ForeColor.Name & "," & BackColor.Name
   End Function
End Class
