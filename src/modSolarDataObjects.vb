Option Explicit On
Option Strict On

Imports System.Drawing

''' <summary>
''' Hosts a NumericUpDown in a tool strip and exposes Value, Minimum and Maximum as Integer. It
''' re-raises the inner ValueChanged from the item itself.
''' </summary>
Public Class ToolStripNumericUpDown
    Inherits ToolStripControlHost

    ' Call the base constructor passing in a NumericUpDown instance.
    Public Sub New()
        MyBase.New(New NumericUpDown())
    End Sub

    Public ReadOnly Property NumericUpDownControl() As NumericUpDown
        Get
            ' Control is the NumericUpDown passed to the base constructor, so this cast always
            ' succeeds.
            Return DirectCast(Control, NumericUpDown)
        End Get
    End Property

    ' Call the numericUpDownControl for pass-through implementation.
    Public Property Value() As Integer
        Get
            ' The decimal value is rounded to an Integer. Setting a value outside Minimum..Maximum
            ' makes NumericUpDown throw ArgumentOutOfRangeException.
            Return Convert.ToInt32(NumericUpDownControl.Value)
        End Get
        Set(value As Integer)
            NumericUpDownControl.Value = value
        End Set
    End Property

    Public Property Minimum() As Integer
        Get
            Return Convert.ToInt32(NumericUpDownControl.Minimum)
        End Get
        Set(value As Integer)
            NumericUpDownControl.Minimum = value
        End Set
    End Property

    Public Property Maximum() As Integer
        Get
            Return Convert.ToInt32(NumericUpDownControl.[Maximum])
        End Get
        Set(value As Integer)
            NumericUpDownControl.Maximum = value
        End Set
    End Property

    Protected Overrides Sub OnSubscribeControlEvents(c As Control)
        ' Call the base so the base events are connected.
        MyBase.OnSubscribeControlEvents(c)

        ' Cast the control to a numericUpDownControl control.
        Dim hostedNumericUpDown As NumericUpDown = DirectCast(c, NumericUpDown)

        ' Add the event.
        AddHandler hostedNumericUpDown.ValueChanged, AddressOf HandleValueChanged
    End Sub

    Protected Overrides Sub OnUnsubscribeControlEvents(c As Control)
        ' Call the base method so the basic events are unsubscribed.
        MyBase.OnUnsubscribeControlEvents(c)

        ' Cast the control to a numericUpDownControl control.
        Dim hostedNumericUpDown As NumericUpDown = DirectCast(c, NumericUpDown)

        ' Remove the event.
        RemoveHandler hostedNumericUpDown.ValueChanged, AddressOf HandleValueChanged
    End Sub

    ' Declare the ValueChanged event.
    Public Event ValueChanged As EventHandler

    ''' <summary>
    ''' The sender is replaced with Me, so subscribers receive the tool strip item rather than the
    ''' inner control.
    ''' </summary>
    Private Sub HandleValueChanged(sender As Object, e As EventArgs)
        ' Raise the ValueChanged event.
        RaiseEvent ValueChanged(Me, e)
    End Sub
End Class

''' <summary>
''' Built from a comma-separated string of eight fields: two integer limits, then six colour names
''' in low, medium, high text/back order. ToString writes the same order, so the string round-trips.
''' For example, "10,50,Black,White,..." gives LowLimit 10 and HighLimit 50. Fewer than eight fields
''' or non-numeric limits make the constructor throw.
''' </summary>
Friend Class DisplaySettingsObject
    Friend Sub New(strObj As String)
        Dim Temp() As String

        Temp = Split(strObj, ",")
        LowLimit = CInt(Temp(0))
        HighLimit = CInt(Temp(1))
        ' Color.FromName keeps the given name even when it is not a known colour, so ToString
        ' writes the same text back.
        LowValueTextColor = Color.FromName(Temp(2))
        LowValueBackColor = Color.FromName(Temp(3))
        MediumValueTextColor = Color.FromName(Temp(4))
        MediumValueBackColor = Color.FromName(Temp(5))
        HighValueTextColor = Color.FromName(Temp(6))
        HighValueBackColor = Color.FromName(Temp(7))
    End Sub

    Friend Property LowLimit As Integer
    Friend Property HighLimit As Integer
    Friend Property LowValueTextColor As Color
    Friend Property LowValueBackColor As Color
    Friend Property MediumValueTextColor As Color
    Friend Property MediumValueBackColor As Color
    Friend Property HighValueTextColor As Color
    Friend Property HighValueBackColor As Color

    Public Overrides Function ToString() As String
        Return LowLimit.ToString & "," & HighLimit.ToString & "," &
            LowValueTextColor.Name & "," & LowValueBackColor.Name & "," &
            MediumValueTextColor.Name & "," & MediumValueBackColor.Name & "," &
            HighValueTextColor.Name & "," & HighValueBackColor.Name
    End Function
End Class
