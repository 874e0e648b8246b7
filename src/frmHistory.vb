Imports System.ComponentModel
Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>
''' Shows 30-day and 7-day history charts. SFI and SN come from DSDdata, while Ap and Kp come from
''' DGDdata.
''' </summary>
Public Class frmHistory

    Private Enum DisplayModes As Integer
        SFI = 0
        SN = 1
        Ap = 2
        Kp = 3
    End Enum

    Private Sub frmHistory_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Read back by frmHistory_Load, so the window reopens where it was closed.
        HistoryWindowPosition = Me.Location
    End Sub

    Private Sub frmHistory_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Text = "SolarData v" & MyInfo.Version & " (Released:  " & MyInfo.ReleaseDate & ")"

        Me.Location = HistoryWindowPosition

        ' Matches btnSFI being shown green in the designer.
        DisplayMode = DisplayModes.SFI      ' Initial Condition
    End Sub

    Private Sub btnAp_Click(sender As Object, e As EventArgs) Handles btnAp.Click
        DisplayMode = DisplayModes.Ap
    End Sub

    Private Sub btnKp_Click(sender As Object, e As EventArgs) Handles btnKp.Click
        DisplayMode = DisplayModes.Kp
    End Sub

    Private Sub btnSFI_Click(sender As Object, e As EventArgs) Handles btnSFI.Click
        DisplayMode = DisplayModes.SFI
    End Sub

    Private Sub btnSN_Click(sender As Object, e As EventArgs) Handles btnSN.Click
        DisplayMode = DisplayModes.SN
    End Sub

    ''' <summary>
    ''' Only the 30-day chart depends on offset and zoom, so the 7-day Kp chart is left as it is.
    ''' </summary>
    Private Sub hsbOffset_ValueChanged(sender As Object, e As EventArgs) Handles hsbOffset.ValueChanged
        Display30DayKp()
    End Sub

    Private Sub hsbZoom_ValueChanged(sender As Object, e As EventArgs) Handles hsbZoom.ValueChanged
        lblZoom.Text = "Zoom (x" & hsbZoom.Value.ToString & ")"
        Display30DayKp()
    End Sub

    ''' <summary>
    ''' Nothing stores the mode; each assignment redraws both charts and recolours the buttons. A
    ''' value outside the enum does nothing.
    ''' </summary>
    Private WriteOnly Property DisplayMode() As DisplayModes
        Set(value As DisplayModes)
            Select Case value
                Case DisplayModes.SFI : Display_SFI()
                Case DisplayModes.SN : Display_SN()
                Case DisplayModes.Ap : Display_Ap()
                Case DisplayModes.Kp : Display_Kp()
            End Select
        End Set
    End Property


    ' One font serves every redraw, so none is left undisposed when a chart's title font is replaced.
    Private ReadOnly m_YTitleFont As New Font("Arial", 14, FontStyle.Bold)
    Private ReadOnly Property YTitleFont() As Font
        Get
            Return m_YTitleFont
        End Get
    End Property

    ''' <summary>
    ''' Builds a stand-alone 7-day X axis, labelled from DGDdata or DSDdata according to _type.
    ''' </summary>
    Private ReadOnly Property Xaxis7(_type As String) As Axis
        ' This function creates the x axis for a 7 day chart
        ' 7 days includes the present day, so it will be 8 days backwards
        Get
            Dim Xaxis As New Axis
            Xaxis.Maximum = 6
            Xaxis.Minimum = 0
            Xaxis.CustomLabels.Clear()
            Dim label As CustomLabel

            Select Case _type
                Case "DGD"  ' Daily Geophysical Data
                    ' Takes the last eight entries (Count = 30 gives 22 to 29) and needs at least
                    ' eight. A type other than "DGD" or "DSD" gives an axis with no labels.
                    For j As Integer = DGDdata.Count - 8 To DGDdata.Count - 1
                        label = New CustomLabel
                        label.Text = DGDdata(j).DateString
                        Xaxis.CustomLabels.Add(label)
                    Next
                Case "DSD"  ' Daily Solar Data
                    For j As Integer = DSDdata.Count - 8 To DSDdata.Count - 1
                        label = New CustomLabel
                        label.Text = DSDdata(j).DateString
                        Xaxis.CustomLabels.Add(label)
                    Next
            End Select


            Return Xaxis
        End Get
    End Property


    ''' <summary>
    ''' Draws one Ap bar per day, for every DGDdata day and for the last seven.
    ''' </summary>
    Private Sub Display_Ap()
        Dim ymax As Integer = 0
        Dim x_i As Integer
        Dim x0_i As Integer
        Dim label As CustomLabel

        btnAp.BackColor = Color.LightGreen
        btnKp.BackColor = Color.WhiteSmoke
        btnSFI.BackColor = Color.WhiteSmoke
        btnSN.BackColor = Color.WhiteSmoke

        pnlKp.Visible = False

        ' Display 30 Days
        lbl30Days.Text = "30-Day Planetary A-Index (Ap) History"

        ' Clear and set up chart 30Days
        chart30Days.ChartAreas.Clear()
        chart30Days.ChartAreas.Add(New ChartArea)    ' Define 30day chart area
        chart30Days.ChartAreas(0).AxisY.Title = "Ap"
        chart30Days.ChartAreas(0).AxisY.TitleFont = YTitleFont
        chart30Days.ChartAreas(0).AxisX.Minimum = 0
        ' Days occupy 1 to Count and the trailing point sits at Count + 1. With 30 days the axis
        ' runs 0 to 31.
        chart30Days.ChartAreas(0).AxisX.Maximum = DGDdata.Count + 1

        ' Define Series
        chart30Days.Series.Clear()
        chart30Days.Series.Add(New Series)   ' define 30Days series
        chart30Days.Series(0).Points.Clear()

        ' Set up Labels
        chart30Days.ChartAreas(0).AxisX.CustomLabels.Clear()
        label = New CustomLabel
        label.Text = ""
        label.FromPosition = -0.5
        label.ToPosition = 0.5
        chart30Days.ChartAreas(0).AxisX.CustomLabels.Add(label)

        For i = 0 To DGDdata.Count - 1
            ' Get high point
            ymax = Math.Max(ymax, DGDdata(i).Ap)

            ' Points added by Y value alone are placed at 1, 2, 3 and onward, so day i sits at i +
            ' 1. Its label spans i + 0.5 to i + 1.5.
            x0_i = i + 1    ' x0_i Needs to start as 1.  So we will add 1

            ' Add the point data
            Dim dp As DataPoint = chart30Days.Series(0).Points.Add(DGDdata(i).Ap)

            ' Set the points color
            Select Case DGDdata(i).Ap
                ' Low is tested first, so a value at or under the low limit takes the low colour
                ' even if it also reaches the high limit. Medium applies only strictly between the
                ' two limits.
                Case Is <= Ap_LowLimit.Value : dp.Color = Ap_LowLimit.BackColor
                Case Is >= Ap_HighLimit.Value : dp.Color = Ap_HighLimit.BackColor
                Case Else : dp.Color = Ap_MediumColors.BackColor
            End Select


            ' Add associated label
            label = New CustomLabel
            label.Text = DGDdata(i).DateString
            label.FromPosition = x0_i - 0.5
            label.ToPosition = x0_i + 0.5
            chart30Days.ChartAreas(0).AxisX.CustomLabels.Add(label)
        Next

        ' Add a dummy point at the end so the last day will get a proper label.
        chart30Days.Series(0).Points.Add(0)

        ' Set up Y Axis
        chart30Days.ChartAreas(0).AxisY.Minimum = 0
        ' Rounds up to the next multiple of 50, so 137 becomes 137 + 50 - 37 = 150. Exact
        ' multiples such as 150 stay as they are.
        If ymax Mod 50 > 0 Then ymax = ymax + 50 - (ymax Mod 50)
        chart30Days.ChartAreas(0).AxisY.Maximum = ymax
        chart30Days.ChartAreas(0).AxisY.Minimum = 0


        ' Display 7 Day History
        lbl7Days.Text = "7-Day Planetary A-Index (Ap) History"

        ' Clear and set up chart 7Days
        chart7Days.ChartAreas.Clear()
        chart7Days.ChartAreas.Add(New ChartArea)    ' Define 7day chart area
        chart7Days.ChartAreas(0).AxisY.Title = "Ap"
        chart7Days.ChartAreas(0).AxisY.TitleFont = YTitleFont
        chart7Days.ChartAreas(0).AxisX.Minimum = 0
        chart7Days.ChartAreas(0).AxisX.Maximum = 8

        ' Define Series
        chart7Days.Series.Clear()
        chart7Days.Series.Add(New Series)   ' define 7Days series
        chart7Days.Series(0).Points.Clear()

        ' Set up labels
        chart7Days.ChartAreas(0).AxisX.CustomLabels.Clear()
        label = New CustomLabel
        label.Text = ""
        label.FromPosition = -0.5
        label.ToPosition = 0.5
        chart7Days.ChartAreas(0).AxisX.CustomLabels.Add(label)

        For j As Integer = 0 To 6
            ' Takes the last seven entries, so with Count = 30 the indices are 23 to 29. Needs at
            ' least seven entries.
            x_i = j + DGDdata.Count - 7
            Dim dp As DataPoint = chart7Days.Series(0).Points.Add(DGDdata(x_i).Ap)

            Select Case DGDdata(x_i).Ap
                Case Is <= Ap_LowLimit.Value : dp.Color = Ap_LowLimit.BackColor
                Case Is >= Ap_HighLimit.Value : dp.Color = Ap_HighLimit.BackColor
                Case Else : dp.Color = Ap_MediumColors.BackColor
            End Select

            ' Add associated label
            label = New CustomLabel
            label.Text = DGDdata(x_i).DateString
            label.FromPosition = j + 1 - 0.5
            label.ToPosition = j + 1 + 0.5
            chart7Days.ChartAreas(0).AxisX.CustomLabels.Add(label)

        Next
        ' Add a dummy point at the end so the last day will get a proper label
        chart7Days.Series(0).Points.Add(0)



        ' Set up Y Axis
        chart7Days.ChartAreas(0).AxisY.Minimum = 0
        ' Reuses ymax from the 30-day data so both charts share one scale. The last seven days
        ' always lie within that range.
        chart7Days.ChartAreas(0).AxisY.Maximum = ymax
        chart7Days.ChartAreas(0).AxisY.Minimum = 0
    End Sub ' Display_Ap


    ''' <summary>
    ''' Kp has eight readings per day. This resets zoom and offset, then draws both charts.
    ''' </summary>
    Private Sub Display_Kp()
        Dim label As CustomLabel


        btnAp.BackColor = Color.WhiteSmoke
        btnKp.BackColor = Color.LightGreen
        btnSFI.BackColor = Color.WhiteSmoke
        btnSN.BackColor = Color.WhiteSmoke

        pnlKp.Visible = True

        Dim x_i As Integer      ' Index to DGDdata

        ' Setting Value raises ValueChanged only when the value actually changes, and that redraws
        ' the 30-day chart early. The explicit call below covers the case where zoom and offset
        ' were already 1 and 0.
        hsbZoom.Value = 1
        hsbOffset.Value = 0
        ' Repeated here because hsbZoom_ValueChanged does not run when the zoom was already 1.
        lblZoom.Text = "Zoom (x" & hsbZoom.Value.ToString & ")"


        ' Display 30 Days
        lbl30Days.Text = "30-Day Planetary K-Index (Kp) History"
        Display30DayKp()

        ' Display 7 Day history
        lbl7Days.Text = "7-Day Planetary K-Index (Kp) History"

        ' Clear and set up chart 7Days
        chart7Days.ChartAreas.Clear()
        chart7Days.ChartAreas.Add(New ChartArea)    ' Define 7day chart area
        chart7Days.ChartAreas(0).AxisY.Title = "Kp"
        chart7Days.ChartAreas(0).AxisY.TitleFont = YTitleFont
        chart7Days.ChartAreas(0).AxisX.Minimum = 0
        ' 7 days times 8 readings is 56 points, plus the trailing zero point at 57.
        chart7Days.ChartAreas(0).AxisX.Maximum = 57
        chart7Days.ChartAreas(0).AxisX.Interval = 8
        ' Grid lines then fall at 0.5, 8.5, 16.5 and so on, between the day blocks.
        chart7Days.ChartAreas(0).AxisX.IntervalOffset = 0.5

        ' Set up Series
        chart7Days.Series.Clear()
        chart7Days.Series.Add(New Series)   ' define 7Days series
        chart7Days.Series(0).Points.Clear()

        chart7Days.ChartAreas(0).AxisX.CustomLabels.Clear()
        label = New CustomLabel
        label.Text = ""
        label.FromPosition = -0.5
        label.ToPosition = 0.5
        chart7Days.ChartAreas(0).AxisX.CustomLabels.Add(label)

        ' Uses the same seven entries as the Ap chart, each with eight readings Kp(0) to Kp(7).
        For j As Integer = 0 To 6               ' 7 Days of data
            x_i = j + DGDdata.Count - 7
            For i As Integer = 0 To 7
                Dim dp As DataPoint = chart7Days.Series(0).Points.Add(DGDdata(x_i).Kp(i))
                Select Case DGDdata(x_i).Kp(i)
                    Case Is <= Kp_LowLimit.Value : dp.Color = Kp_LowLimit.BackColor
                    Case Is >= Kp_HighLimit.Value : dp.Color = Kp_HighLimit.BackColor
                    Case Else : dp.Color = Kp_MediumColors.BackColor
                End Select

                ' Add associated label
                If i = 0 Then
                    label = New CustomLabel
                    label.Text = DGDdata(x_i).DateString
                    ' Day j's eight readings land on positions 8j+1 through 8j+8, so the label
                    ' covers the whole block. For j = 6 that is 49 to 56.
                    label.FromPosition = 8 * j + 1
                    label.ToPosition = 8 * j + 8
                    chart7Days.ChartAreas(0).AxisX.CustomLabels.Add(label)
                End If

            Next
        Next

        ' Add a dummy point at the end so the last day will get a proper label
        chart7Days.Series(0).Points.Add(0)

        ' Set up Y Axis
        chart7Days.ChartAreas(0).AxisY.Minimum = 0
        ' The Kp axis is fixed at 0 to 9 rather than derived from the data.
        chart7Days.ChartAreas(0).AxisY.Maximum = 9
        chart7Days.ChartAreas(0).AxisY.Minimum = 0
        chart7Days.ChartAreas(0).AxisY.Interval = 1     ' Show all labels

    End Sub ' Display_Kp

    ''' <summary>
    ''' Draws one SFI bar per DSDdata day, for all days and for the last seven.
    ''' </summary>
    Private Sub Display_SFI()
        Dim ymax As Integer = 0
        Dim x0_i As Integer
        Dim label As CustomLabel
        Dim x_i As Integer

        btnAp.BackColor = Color.WhiteSmoke
        btnKp.BackColor = Color.WhiteSmoke
        btnSFI.BackColor = Color.LightGreen
        btnSN.BackColor = Color.WhiteSmoke

        pnlKp.Visible = False

        ' Display 30 Days
        lbl30Days.Text = "30-Day Solar Flux Index (SFI) History"

        ' Clear and set up chart 30Days
        chart30Days.ChartAreas.Clear()
        chart30Days.ChartAreas.Add(New ChartArea)    ' Define 30day chart area
        chart30Days.ChartAreas(0).AxisY.Title = "SFI"
        chart30Days.ChartAreas(0).AxisY.TitleFont = YTitleFont
        chart30Days.ChartAreas(0).AxisX.Minimum = 0
        chart30Days.ChartAreas(0).AxisX.Maximum = DSDdata.Count + 1

        ' Define Series
        chart30Days.Series.Clear()
        chart30Days.Series.Add(New Series)   ' define 30Days series
        chart30Days.Series(0).Points.Clear()

        ' Set up Labels
        chart30Days.ChartAreas(0).AxisX.CustomLabels.Clear()
        label = New CustomLabel
        label.Text = ""
        label.FromPosition = -0.5
        label.ToPosition = 0.5
        chart30Days.ChartAreas(0).AxisX.CustomLabels.Add(label)

        For i = 0 To DSDdata.Count - 1
            ' Get high point
            ymax = Math.Max(ymax, DSDdata(i).SFI)

            x0_i = i + 1    ' x0_i Needs to start as 1.  So we will add 1

            ' Add the point data
            Dim dataPoint As DataPoint = chart30Days.Series(0).Points.Add(DSDdata(i).SFI)

            ' Set the points color
            Select Case DSDdata(i).SFI
                Case Is <= SFI_LowLimit.Value : dataPoint.Color = SFI_LowLimit.BackColor
                Case Is >= SFI_HighLimit.Value : dataPoint.Color = SFI_HighLimit.BackColor
                Case Else : dataPoint.Color = SFI_MediumColors.BackColor
            End Select


            ' Add associated label
            label = New CustomLabel
            label.Text = DSDdata(i).DateString
            label.FromPosition = x0_i - 0.5
            label.ToPosition = x0_i + 0.5
            chart30Days.ChartAreas(0).AxisX.CustomLabels.Add(label)
        Next

        ' Add a dummy point at the end so the last day will get a proper label.
        chart30Days.Series(0).Points.Add(0)

        ' Set up Y Axis
        chart30Days.ChartAreas(0).AxisY.Minimum = 0
        If ymax Mod 50 > 0 Then ymax = ymax + 50 - (ymax Mod 50)
        chart30Days.ChartAreas(0).AxisY.Maximum = ymax
        ' SFI bars start at 50 rather than 0, and the 7-day chart does the same.
        chart30Days.ChartAreas(0).AxisY.Minimum = 50


        ' Display 7 Day History
        lbl7Days.Text = "7-Day Solar Flux Index (SFI) History"

        ' Clear and set up chart 7Days
        chart7Days.ChartAreas.Clear()
        chart7Days.ChartAreas.Add(New ChartArea)    ' Define 7day chart area
        chart7Days.ChartAreas(0).AxisY.Title = "SFI"
        chart7Days.ChartAreas(0).AxisY.TitleFont = YTitleFont
        chart7Days.ChartAreas(0).AxisX.Minimum = 0
        chart7Days.ChartAreas(0).AxisX.Maximum = 8

        ' Define Series
        chart7Days.Series.Clear()
        chart7Days.Series.Add(New Series)   ' define 7Days series
        chart7Days.Series(0).Points.Clear()

        ' Set up labels
        chart7Days.ChartAreas(0).AxisX.CustomLabels.Clear()
        label = New CustomLabel
        label.Text = ""
        label.FromPosition = -0.5
        label.ToPosition = 0.5
        chart7Days.ChartAreas(0).AxisX.CustomLabels.Add(label)

        For j As Integer = 0 To 6
            x_i = j + DSDdata.Count - 7
            Dim dataPoint As DataPoint = chart7Days.Series(0).Points.Add(DSDdata(x_i).SFI)

            Select Case DSDdata(x_i).SFI
                Case Is <= SFI_LowLimit.Value : dataPoint.Color = SFI_LowLimit.BackColor
                Case Is >= SFI_HighLimit.Value : dataPoint.Color = SFI_HighLimit.BackColor
                Case Else : dataPoint.Color = SFI_MediumColors.BackColor
            End Select

            ' Add associated label
            label = New CustomLabel
            label.Text = DSDdata(x_i).DateString
            label.FromPosition = j + 1 - 0.5
            label.ToPosition = j + 1 + 0.5
            chart7Days.ChartAreas(0).AxisX.CustomLabels.Add(label)

        Next
        ' Add a dummy point at the end so the last day will get a proper label
        chart7Days.Series(0).Points.Add(0)



        ' Set up Y Axis
        chart7Days.ChartAreas(0).AxisY.Minimum = 0
        chart7Days.ChartAreas(0).AxisY.Maximum = ymax
        chart7Days.ChartAreas(0).AxisY.Minimum = 50      ' set minimum at 50
    End Sub ' Display_SFI

    ''' <summary>
    ''' Draws one SN bar per DSDdata day, for all days and for the last seven.
    ''' </summary>
    Private Sub Display_SN()
        Dim ymax As Integer = 0
        Dim x0_i As Integer
        Dim label As CustomLabel
        Dim x_i As Integer

        btnAp.BackColor = Color.WhiteSmoke
        btnKp.BackColor = Color.WhiteSmoke
        btnSFI.BackColor = Color.WhiteSmoke
        btnSN.BackColor = Color.LightGreen

        pnlKp.Visible = False

        ' Display 30 Days
        lbl30Days.Text = "30-Day Sunspot Number (SN) History"

        ' Clear and set up chart 30Days
        chart30Days.ChartAreas.Clear()
        chart30Days.ChartAreas.Add(New ChartArea)    ' Define 30day chart area
        chart30Days.ChartAreas(0).AxisY.Title = "SN"
        chart30Days.ChartAreas(0).AxisY.TitleFont = YTitleFont
        chart30Days.ChartAreas(0).AxisX.Minimum = 0
        chart30Days.ChartAreas(0).AxisX.Maximum = DSDdata.Count + 1

        ' Define Series
        chart30Days.Series.Clear()
        chart30Days.Series.Add(New Series)   ' define 30Days series
        chart30Days.Series(0).Points.Clear()

        ' Set up Labels
        chart30Days.ChartAreas(0).AxisX.CustomLabels.Clear()
        label = New CustomLabel
        label.Text = ""
        label.FromPosition = -0.5
        label.ToPosition = 0.5
        chart30Days.ChartAreas(0).AxisX.CustomLabels.Add(label)

        For i = 0 To DSDdata.Count - 1
            ' Get high point
            ymax = Math.Max(ymax, DSDdata(i).SN)

            x0_i = i + 1    ' x0_i Needs to start as 1.  So we will add 1

            ' Add the point data
            Dim dataPoint As DataPoint = chart30Days.Series(0).Points.Add(DSDdata(i).SN)

            ' Set the points color
            Select Case DSDdata(i).SN
                Case Is <= SN_LowLimit.Value : dataPoint.Color = SN_LowLimit.BackColor
                Case Is >= SN_HighLimit.Value : dataPoint.Color = SN_HighLimit.BackColor
                Case Else : dataPoint.Color = SN_MediumColors.BackColor
            End Select


            ' Add associated label
            label = New CustomLabel
            label.Text = DSDdata(i).DateString
            label.FromPosition = x0_i - 0.5
            label.ToPosition = x0_i + 0.5
            chart30Days.ChartAreas(0).AxisX.CustomLabels.Add(label)
        Next

        ' Add a dummy point at the end so the last day will get a proper label.
        chart30Days.Series(0).Points.Add(0)

        ' Set up Y Axis
        chart30Days.ChartAreas(0).AxisY.Minimum = 0
        If ymax Mod 50 > 0 Then ymax = ymax + 50 - (ymax Mod 50)
        chart30Days.ChartAreas(0).AxisY.Maximum = ymax
        chart30Days.ChartAreas(0).AxisY.Minimum = 0


        ' Display 7 Day History
        lbl7Days.Text = "7-Day Sunspot Number (SN) History"

        ' Clear and set up chart 7Days
        chart7Days.ChartAreas.Clear()
        chart7Days.ChartAreas.Add(New ChartArea)    ' Define 7day chart area
        chart7Days.ChartAreas(0).AxisY.Title = "SN"
        chart7Days.ChartAreas(0).AxisY.TitleFont = YTitleFont
        chart7Days.ChartAreas(0).AxisX.Minimum = 0
        chart7Days.ChartAreas(0).AxisX.Maximum = 8

        ' Define Series
        chart7Days.Series.Clear()
        chart7Days.Series.Add(New Series)   ' define 7Days series
        chart7Days.Series(0).Points.Clear()

        ' Set up labels
        chart7Days.ChartAreas(0).AxisX.CustomLabels.Clear()
        label = New CustomLabel
        label.Text = ""
        label.FromPosition = -0.5
        label.ToPosition = 0.5
        chart7Days.ChartAreas(0).AxisX.CustomLabels.Add(label)

        For j As Integer = 0 To 6
            x_i = j + DSDdata.Count - 7
            Dim dataPoint As DataPoint = chart7Days.Series(0).Points.Add(DSDdata(x_i).SN)

            Select Case DSDdata(x_i).SN
                Case Is <= SN_LowLimit.Value : dataPoint.Color = SN_LowLimit.BackColor
                Case Is >= SN_HighLimit.Value : dataPoint.Color = SN_HighLimit.BackColor
                Case Else : dataPoint.Color = SN_MediumColors.BackColor
            End Select

            ' Add associated label
            label = New CustomLabel
            label.Text = DSDdata(x_i).DateString
            label.FromPosition = j + 1 - 0.5
            label.ToPosition = j + 1 + 0.5
            chart7Days.ChartAreas(0).AxisX.CustomLabels.Add(label)

        Next
        ' Add a dummy point at the end so the last day will get a proper label
        chart7Days.Series(0).Points.Add(0)



        ' Set up Y Axis
        chart7Days.ChartAreas(0).AxisY.Minimum = 0
        chart7Days.ChartAreas(0).AxisY.Maximum = ymax
        chart7Days.ChartAreas(0).AxisY.Minimum = 0
    End Sub ' Display_SN


    ''' <summary>
    ''' Redraws only the 30-day Kp chart from the current zoom and offset. Both scrollbars call it.
    ''' </summary>
    Private Sub Display30DayKp()
        Dim label As CustomLabel

        ' Retrieve Kp History horizontal scrollbar values
        Dim L_zoom As Integer = hsbZoom.Value
        ' Dragging the scrollbar reaches at most Maximum - LargeChange + 1 = 23. An offset past
        ' the last day leaves only the trailing zero point.
        Dim L_offset As Integer = hsbOffset.Value


        ' Kp for 30 days, 8 measurements per day
        chart30Days.ChartAreas.Clear()
        chart30Days.ChartAreas.Add(New ChartArea)    ' Define 30day chart area
        chart30Days.ChartAreas(0).AxisY.Title = "Kp"
        chart30Days.ChartAreas(0).AxisY.TitleFont = YTitleFont
        chart30Days.ChartAreas(0).AxisX.Minimum = 0
        ' VB "/" yields a Double, so the visible range can be fractional. With 30 days and zoom 4,
        ' (8 * 31) / 4 = 62 positions, about 7.75 days of readings.
        chart30Days.ChartAreas(0).AxisX.Maximum = (8 * (DGDdata.Count + 1)) / L_zoom

        ' Define Series
        chart30Days.Series.Clear()
        chart30Days.Series.Add(New Series)   ' define 30Days series
        chart30Days.Series(0).Points.Clear()
        ' Grid lines every 8 points, one per day.
        chart30Days.ChartAreas(0).AxisX.Interval = 8        ' label each day with date, every 8th point

        ' Set up labels
        chart30Days.ChartAreas(0).AxisX.CustomLabels.Clear()
        label = New CustomLabel
        label.Text = ""
        label.FromPosition = -0.5
        label.ToPosition = 0.5
        chart30Days.ChartAreas(0).AxisX.CustomLabels.Add(label)

        ' Days before the offset are skipped, so day L_offset is drawn from position 1 and every
        ' later day shifts left with it.
        For j As Integer = L_offset To DGDdata.Count - 1           ' For each day of earth geophysical data

            ' Add an axis label every 8 points
            label = New CustomLabel
            label.Text = DGDdata(j).DateString
            ' A shown day k has its points at 8k+1 to 8k+8, and this narrow label sits around
            ' 8k+5, near the middle of that block. With offset 2 and j = 2 it spans 4.5 to 5.5.
            label.FromPosition = 8 * (j - L_offset) + 4.5
            label.ToPosition = 8 * (j - L_offset) + 5.5
            ' Vertical date labels fit inside the eight-point day blocks.
            chart30Days.ChartAreas(0).AxisX.LabelStyle.Angle = -90
            chart30Days.ChartAreas(0).AxisX.CustomLabels.Add(label)

            For i As Integer = 0 To 7
                Dim dp As DataPoint = chart30Days.Series(0).Points.Add(DGDdata(j).Kp(i))
                Select Case DGDdata(j).Kp(i)
                    Case Is <= Kp_LowLimit.Value : dp.Color = Kp_LowLimit.BackColor
                    Case Is >= Kp_HighLimit.Value : dp.Color = Kp_HighLimit.BackColor
                    Case Else : dp.Color = Kp_MediumColors.BackColor
                End Select

            Next
        Next
        ' Add a dummy point at the end so the last day will get a proper label.
        chart30Days.Series(0).Points.Add(0)

        ' Set up Y Axis
        chart30Days.ChartAreas(0).AxisY.Minimum = 0
        chart30Days.ChartAreas(0).AxisY.Maximum = 9
        chart30Days.ChartAreas(0).AxisY.Interval = 1     ' Show all labels
    End Sub

End Class
