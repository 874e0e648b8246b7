Imports System.Windows.Forms.DataVisualization.Charting
Imports Microsoft.Win32
Imports SolarData

''' <summary>
''' The windows the strip's menu opens: Detailed Reports, History, Change Settings (with the colour
''' picker) and About.
''' </summary>
Public Class WindowTests
    Inherits ProgramTest

    <Fact>
    Public Sub Details_ShowsBothReportsAndTheirIssueTimes()
        ' GetSolarData fills the report fields that the windows read, and the test stops if it
        ' fails.
        Assert.True(GetSolarData())
        Dim details As New frmDetails
        details.Show()
        ' Carriage returns are dropped from both sides because the rich text box keeps only line
        ' feeds.
        Assert.Equal(DSDtext.Replace(vbCr, ""), details.rtbSolarData.Text.Replace(vbCr, ""))
        Assert.Equal(DGDtext.Replace(vbCr, ""), details.rtbGeomagneticDataDetails.Text.Replace(vbCr, ""))
        ' Each title ends with the report's issue time, written as a long date and a four-digit
        ' UTC time.
        Assert.EndsWith("as of December 15, 2026 at 0225 UTC", details.lblSolarDataTitle.Text)
        Assert.EndsWith("as of December 15, 2026 at 0330 UTC", details.lblGeomagneticDataTitle.Text)
    End Sub

    <Fact>
    Public Sub History_KpChartsHoldEveryReadingInThresholdColoursAndFollowZoomAndOffset()
        Assert.True(GetSolarData())
        Dim history As New frmHistory
        history.Show()
        ' PerformClick switches both charts to Kp, as a click would.
        history.btnKp.PerformClick()

        Dim week As Series = history.chart7Days.Series(0)
        ' Eight three-hour readings a day over 7 days give 56 points, plus 1 for the newest day,
        ' which holds only its first reading.
        Assert.Equal(7 * 8 + 1, week.Points.Count)
        ' The week starts with the first reading of DGDdata(23), compared to two decimals.
        Assert.Equal(DGDdata(23).Kp(0), week.Points(0).YValue, 2)
        Dim month As Series = history.chart30Days.Series(0)
        ' Thirty days give 240 points plus 1. Point 8 * 8 + k is reading k of the ninth day in the
        ' chart.
        Assert.Equal(30 * 8 + 1, month.Points.Count)
        Assert.Equal(Color.Red, month.Points(8 * 8 + 0).Color)           ' 11/24, Kp 3.33: at or under 4
        Assert.Equal(Color.Yellow, month.Points(8 * 8 + 2).Color)        ' 11/24, Kp 4.67: between
        Assert.Equal(Color.LawnGreen, month.Points(9 * 8 + 0).Color)     ' 11/25, Kp 5.67: at or over 5

        ' Zoom 2 halves the X axis: 8 readings times 31 days, divided by 2, gives 124.
        history.hsbZoom.Value = 2
        Assert.Equal(8 * 31 / 2, history.chart30Days.ChartAreas(0).AxisX.Maximum)
        ' An offset of 5 leaves 25 days of 8 readings plus 1 point. The second custom label then
        ' names DGDdata(5).
        history.hsbOffset.Value = 5
        Assert.Equal(25 * 8 + 1, history.chart30Days.Series(0).Points.Count)
        Assert.Equal(DGDdata(5).DateString, history.chart30Days.ChartAreas(0).AxisX.CustomLabels(1).Text)
    End Sub

    <Fact>
    Public Sub History_SfiChartsDrawEachDayOfTheSolarReport()
        Assert.True(GetSolarData())
        Dim history As New frmHistory
        history.Show()                                                   ' opens on SFI

        Dim month As Series = history.chart30Days.Series(0)
        ' The solar report gives one SFI value a day, so 30 days give 30 points plus 1.
        Assert.Equal(30 + 1, month.Points.Count)
        ' Point 29 holds 142, the value the strip shows, and is coloured as at or over the high
        ' limit.
        Assert.Equal(142, month.Points(29).YValue)
        Assert.Equal(Color.LawnGreen, month.Points(29).Color)
        Assert.Equal(Color.Red, month.Points(21).Color)                 ' 12/06, SFI 79
        Dim axisY As Axis = history.chart7Days.ChartAreas(0).AxisY
        ' The week chart holds seven days plus one point.
        Assert.Equal(8, history.chart7Days.Series(0).Points.Count)
        Assert.Equal(50, axisY.Minimum)
        Assert.Equal(200, axisY.Maximum)                                ' 156 rounded up to fifties
    End Sub

    <Fact>
    Public Sub Settings_ShowsTheStoredSettingsAndResetThenSaveStoresTheDefaults()
        ' The settings are stored before the dialog opens, so the test can see that the dialog
        ' reads them.
        UpdateInterval = 30
        AlwaysOnTop = True
        SFI_HighLimit = New LimitData(150, Color.Blue, Color.White)
        Dim shownInterval, shownHighSFI As Decimal
        ' The dialog work waits on a timer because mnuSettings_Click shows the dialog modally and
        ' returns only once it closes.
        WhenShown(Of dlgSettings)(Sub(dlg)
                                      shownInterval = dlg.upUpdateInterval.Value
                                      shownHighSFI = dlg.udSFIhigh.Value
                                      ' Default resets every field, and Save then stores those
                                      ' defaults over the values set above.
                                      dlg.btnDefault.PerformClick()
                                      dlg.btnSave.PerformClick()
                                  End Sub)
        Dim strip As New frmSolarData
        ' The handler returns after Save closes the dialog, so the asserts below see what was
        ' stored.
        CallPrivate(strip, "mnuSettings_Click", strip.mnuSettings, EventArgs.Empty)

        ' 30 and 150 prove that the fields were filled from the stored settings before Default was
        ' pressed.
        Assert.Equal(30D, shownInterval)
        Assert.Equal(150D, shownHighSFI)
        Assert.Equal(DEFAULT_UpdateInterval, UpdateInterval)
        Assert.False(AlwaysOnTop)
        ' Limits are compared as text, value then back and fore colour, e.g. "150,Blue,White".
        Assert.Equal(DEFAULT_SFI_HighLimit.ToString, SFI_HighLimit.ToString)
        Assert.Equal(DEFAULT_Kp_LowLimit.ToString, Kp_LowLimit.ToString)
        Assert.Equal(DEFAULT_SN_MediumColors.ToString, SN_MediumColors.ToString)
    End Sub

    <Fact>
    Public Sub Settings_DiscardStoresNothing()
        SFI_HighLimit = New LimitData(150, Color.Blue, Color.White)
        WhenShown(Of dlgSettings)(Sub(dlg)
                                      dlg.btnDefault.PerformClick()
                                      ' Discard closes the dialog without storing the defaults
                                      ' that Default put in the fields.
                                      dlg.btnDiscard.PerformClick()
                                  End Sub)
        Dim strip As New frmSolarData
        CallPrivate(strip, "mnuSettings_Click", strip.mnuSettings, EventArgs.Empty)

        Assert.Equal("150,Blue,White", SFI_HighLimit.ToString)
        Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(m_KeyName)
            ' The key was emptied when the test began, so only the limit set above and the
            ' dialog's window position are left.
            Assert.Equal({"SFI_HighLimit", "SetupWindowPosition"}, key.GetValueNames.OrderBy(Function(n) n, StringComparer.Ordinal))
        End Using
    End Sub

    <Fact>
    Public Sub Settings_AStoredLimitOutsideItsFieldIsClampedAndTheLaterFieldsStillFilled()
        ' Kp 12 is above the field's maximum of 9, while SN 40 is within its field.
        Kp_LowLimit = New LimitData(12, Color.Yellow, Color.Red)
        SN_LowLimit = New LimitData(40, Color.Yellow, Color.Red)
        Dim dlg As New dlgSettings
        ' DisplaySettings still returns True and goes on to fill the fields after the clamped one.
        Assert.True(CallPrivate(dlg, "DisplaySettings", ""))
        Assert.Equal(dlg.udKlow.Maximum, dlg.udKlow.Value)
        ' The clamped value is stored back: 12 becomes 9, and the colours are kept.
        Assert.Equal("9,Yellow,Red", Kp_LowLimit.ToString)
        Assert.Equal(40D, dlg.udSNlow.Value)
    End Sub

    <Fact>
    Public Sub Settings_APickedColourIsSavedAndColoursTheStripAtTheNextRefresh()
        Dim strip As New frmSolarData
        strip.Show()
        ' The picker is waited for inside the dialog's action because SetColor_MouseUp shows it
        ' modally from there.
        WhenShown(Of dlgSettings)(Sub(dlg)
                                      WhenShown(Of ColorPicker)(Sub(picker)
                                                                    ' Selecting Orchid sets the picker's SelectedColor,
                                                                    ' and OK then closes the picker.
                                                                    picker.Controls.OfType(Of ListBox).Single.SelectedItem = "Orchid"
                                                                    picker.AcceptButton.PerformClick()
                                                                End Sub)
                                      ' A right click sets the high SFI sample's background.
                                      CallPrivate(dlg, "SetColor_MouseUp", dlg.lblHighSFI, New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
                                      ' Save stores the picked colour in SFI_HighLimit before the
                                      ' dialog closes.
                                      dlg.btnSave.PerformClick()
                                  End Sub)
        CallPrivate(strip, "mnuSettings_Click", strip.mnuSettings, EventArgs.Empty)
        Assert.Equal(Color.Orchid, SFI_HighLimit.BackColor)

        ' The next tick colours the labels again from the stored limits.
        CallPrivate(strip, "tmrMain_Tick", strip.tmrMain, EventArgs.Empty)
        Assert.Equal(Color.Orchid, strip.lblSFI.BackColor)
    End Sub

    <Fact>
    Public Sub Settings_ThresholdsOutOfOrderBlink()
        Dim dlg As New dlgSettings
        dlg.Show()
        ' The low A threshold is set one above the high threshold, which puts them out of order.
        dlg.udAlow.Value = dlg.udAhigh.Value + 1
        Dim seen As New List(Of Color)
        ' Over two ticks the out-of-order field shows pink on one and its normal colour on the
        ' other. Ordering by name keeps the check independent of which tick comes first.
        For tick As Integer = 1 To 2
            CallPrivate(dlg, "tmrFlash_Tick", dlg.tmrFlash, EventArgs.Empty)
            seen.Add(dlg.udAlow.BackColor)
            Assert.Equal(Color.WhiteSmoke, dlg.udSFIhigh.BackColor)     ' in order: steady
        Next
        Assert.Equal({Color.Pink, Color.WhiteSmoke}, seen.OrderBy(Function(c) c.Name))
    End Sub

    <Fact>
    Public Sub About_TheMenuShowsTheProgramInformationUntilOK()
        Dim shown As String = Nothing
        WhenShown(Of AboutDonate)(Sub(about)
                                      ' Every control's text is joined, so the label's lines and
                                      ' the link's text are searched together.
                                      shown = String.Join(vbLf, about.Controls.Cast(Of Control).Select(Function(c) c.Text))
                                      ' OK closes the box, which lets ShowDialog in the
                                      ' AboutDonate constructor return.
                                      about.AcceptButton.PerformClick()
                                  End Sub)
        Dim strip As New frmSolarData
        CallPrivate(strip, "mnuAbout_Click", strip.mnuAbout, EventArgs.Empty)
        ' The version line reads Version followed by MyInfo.Version.
        Assert.Contains("Version " & MyInfo.Version, shown)
        Assert.Contains(MyInfo.Copyright, shown)
        Assert.Contains(MyInfo.Website, shown)
    End Sub

End Class
