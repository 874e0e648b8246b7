' Stand-in for the .NET Framework's chart control (System.Windows.Forms.DataVisualization), which
' Mono leaves unimplemented. It holds only the members that SolarData's history window calls, and
' draws one column chart: a column for each point, labels under the X axis, the Y axis title.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>
    ''' A column chart. Changing its chart areas or series redraws it.
    ''' </summary>
    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Private Const MarginLeft As Integer = 70
        Private Const MarginTop As Integer = 10
        Private Const MarginRight As Integer = 10
        Private Const MarginBottom As Integer = 45

        Public Sub New()
            ChartAreas = New ChartElementCollection(Of ChartArea)(AddressOf Invalidate)
            Series = New ChartElementCollection(Of Series)(AddressOf Invalidate)
            BackColor = Color.White
            DoubleBuffered = True
            ResizeRedraw = True
        End Sub

        Public ReadOnly Property ChartAreas As ChartElementCollection(Of ChartArea)
        Public ReadOnly Property Series As ChartElementCollection(Of Series)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If ChartAreas.Count = 0 Then Return
            Dim area As ChartArea = ChartAreas(0)
            Dim ax As Axis = area.AxisX
            Dim ay As Axis = area.AxisY
            If ax.Maximum <= ax.Minimum OrElse ay.Maximum <= ay.Minimum Then Return

            Dim g As Graphics = e.Graphics
            Dim plot As New Rectangle(MarginLeft, MarginTop, Width - MarginLeft - MarginRight, Height - MarginTop - MarginBottom)
            If plot.Width <= 0 OrElse plot.Height <= 0 Then Return
            Dim xToPixel As Func(Of Double, Single) = Function(x) CSng(plot.Left + (x - ax.Minimum) / (ax.Maximum - ax.Minimum) * plot.Width)
            Dim yToPixel As Func(Of Double, Single) = Function(y) CSng(plot.Bottom - (Math.Min(Math.Max(y, ay.Minimum), ay.Maximum) - ay.Minimum) / (ay.Maximum - ay.Minimum) * plot.Height)

            ' Grid lines where an interval is set; the Y axis is always labelled at its ends.
            Using gridPen As New Pen(Color.LightGray)
                If ax.Interval > 0 Then
                    For x As Double = ax.Minimum + ax.IntervalOffset To ax.Maximum Step ax.Interval
                        g.DrawLine(gridPen, xToPixel(x), plot.Top, xToPixel(x), plot.Bottom)
                    Next
                End If
                Dim yLabels As New List(Of Double) From {ay.Minimum, ay.Maximum}
                If ay.Interval > 0 Then
                    For y As Double = ay.Minimum + ay.IntervalOffset + ay.Interval To ay.Maximum - ay.Interval / 2 Step ay.Interval
                        g.DrawLine(gridPen, plot.Left, yToPixel(y), plot.Right, yToPixel(y))
                        yLabels.Add(y)
                    Next
                End If
                For Each y As Double In yLabels
                    Dim text As String = y.ToString()
                    Dim size As SizeF = g.MeasureString(text, Font)
                    g.DrawString(text, Font, Brushes.Black, plot.Left - size.Width - 4, yToPixel(y) - size.Height / 2)
                Next
            End Using

            ' One column for each point, at X = 1, 2, 3 and on, from the Y axis' floor (or zero).
            Dim columnWidth As Single = Math.Max(1.0F, CSng(0.8 * plot.Width / (ax.Maximum - ax.Minimum)))
            Dim baseline As Single = yToPixel(Math.Max(0, ay.Minimum))
            g.SetClip(plot)
            For Each s As Series In Series
                For i As Integer = 0 To s.Points.Count - 1
                    Dim top As Single = yToPixel(s.Points(i).YValue)
                    Dim columnColor As Color = If(s.Points(i).Color.IsEmpty, Color.SteelBlue, s.Points(i).Color)
                    Using columnBrush As New SolidBrush(columnColor)
                        g.FillRectangle(columnBrush, xToPixel(i + 1) - columnWidth / 2, Math.Min(top, baseline), columnWidth, Math.Abs(baseline - top))
                    End Using
                Next
            Next
            g.ResetClip()
            g.DrawRectangle(Pens.Black, plot)

            ' Each custom label under the middle of its range, turned where the label style says.
            For Each label As CustomLabel In ax.CustomLabels
                Dim middle As Double = (label.FromPosition + label.ToPosition) / 2
                If String.IsNullOrEmpty(label.Text) OrElse middle < ax.Minimum OrElse middle > ax.Maximum Then Continue For
                Dim size As SizeF = g.MeasureString(label.Text, Font)
                Dim state As GraphicsState = g.Save()
                g.TranslateTransform(xToPixel(middle), plot.Bottom + 4)
                If ax.LabelStyle.Angle <> 0 Then
                    g.RotateTransform(ax.LabelStyle.Angle)
                    g.DrawString(label.Text, Font, Brushes.Black, -size.Width, -size.Height / 2)
                Else
                    g.DrawString(label.Text, Font, Brushes.Black, -size.Width / 2, 0)
                End If
                g.Restore(state)
            Next

            ' The Y axis title, turned to read upwards.
            If Not String.IsNullOrEmpty(ay.Title) Then
                Dim titleFont As Font = If(ay.TitleFont, Font)
                Dim size As SizeF = g.MeasureString(ay.Title, titleFont)
                Dim state As GraphicsState = g.Save()
                g.TranslateTransform(4, plot.Top + plot.Height / 2.0F)
                g.RotateTransform(-90)
                g.DrawString(ay.Title, titleFont, Brushes.Black, -size.Width / 2, 0)
                g.Restore(state)
            End If
        End Sub

    End Class

    ''' <summary>
    ''' A list that tells its chart when it changes.
    ''' </summary>
    Public Class ChartElementCollection(Of T)
        Inherits Collection(Of T)

        Private ReadOnly m_Changed As Action

        Friend Sub New(ByVal changed As Action)
            m_Changed = changed
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
            MyBase.InsertItem(index, item)
            m_Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            m_Changed()
        End Sub
    End Class

    Public Class ChartArea
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
    End Class

    Public Class Axis
        Public Property Minimum As Double
        Public Property Maximum As Double
        ''' <summary>
        ''' Grid lines every Interval, from Minimum + IntervalOffset; 0 draws none.
        ''' </summary>
        Public Property Interval As Double
        Public Property IntervalOffset As Double
        Public Property Title As String
        Public Property TitleFont As Font
        Public ReadOnly Property CustomLabels As New Collection(Of CustomLabel)
        Public ReadOnly Property LabelStyle As New LabelStyle
    End Class

    Public Class LabelStyle
        ''' <summary>
        ''' Degrees the labels are turned by; -90 reads upwards.
        ''' </summary>
        Public Property Angle As Integer
    End Class

    Public Class CustomLabel
        Public Property Text As String
        Public Property FromPosition As Double
        Public Property ToPosition As Double
    End Class

    Public Class Series
        Public Property Name As String
        Public Property BorderWidth As Integer
        Public Property Font As Font
        Public Property IsVisibleInLegend As Boolean = True
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        ''' <summary>
        ''' Adds a point by its value alone; it is drawn at the next whole X position.
        ''' </summary>
        Public Overloads Function Add(ByVal yValue As Double) As DataPoint
            Dim point As New DataPoint With {.YValue = yValue}
            Add(point)
            Return point
        End Function
    End Class

    Public Class DataPoint
        Public Property YValue As Double
        Public Property Color As Color
    End Class

End Namespace
