Imports SolarData

''' <summary>
''' The strip itself: start, refresh, move and close, and the fetch and display rules they rest on.
''' </summary>
Public Class StripTests
    Inherits ProgramTest

    <Fact>
    Public Sub Start_ShowsTheNewestValuesColouredByTheThresholds()
        ' The strip fetches and displays both reports when shown. The times below are the issue
        ' times the served reports carry.
        Dim strip As New frmSolarData
        strip.Show()

        Assert.Equal(New Date(2026, 12, 15, 2, 25, 0), DSDtime)
        Assert.Equal(New Date(2026, 12, 15, 3, 30, 0), DGDtime)
        Assert.Equal("SFI = 142", strip.lblSFI.Text)                ' at or over the high limit
        Assert.Equal(Color.LawnGreen, strip.lblSFI.BackColor)
        Assert.Equal("SN = 63", strip.lblSN.Text)                   ' between the limits
        Assert.Equal(Color.Yellow, strip.lblSN.BackColor)
        Assert.Equal("A = 7", strip.lblAp.Text)                     ' at or under the low limit
        Assert.Equal(Color.Red, strip.lblAp.BackColor)
        ' The low band sets the text colour as well as the background.
        Assert.Equal(Color.Yellow, strip.lblAp.ForeColor)
        ' The newest day holds only its first three-hour reading.
        Assert.Equal("K = 2.33", strip.lblKp.Text)
        ' The main timer is left running after the start, so later refreshes follow.
        Assert.True(strip.tmrMain.Enabled)
    End Sub

    <Fact>
    Public Sub Refresh_FetchesOnceTheIntervalHasPassedAndNotAgainBeforeIt()
        Assert.Equal(DEFAULT_UpdateInterval, UpdateInterval)        ' a first start stores no interval
        Dim strip As New frmSolarData
        ' Backdating the last update one minute past the interval makes the next tick due to
        ' fetch.
        LastUpdateTime = Now.AddMinutes(-UpdateInterval - 1)

        ' CallPrivate runs the timer's handler directly, as a tick would, without waiting for the
        ' timer.
        CallPrivate(strip, "tmrMain_Tick", strip.tmrMain, EventArgs.Empty)
        Assert.Equal("SFI = 142", strip.lblSFI.Text)

        ' Clearing DSDtext shows whether the second tick fetched. The first tick has just fetched,
        ' so DSDtext must stay Nothing.
        DSDtext = Nothing
        CallPrivate(strip, "tmrMain_Tick", strip.tmrMain, EventArgs.Empty)
        Assert.Null(DSDtext)
    End Sub

    <Fact>
    Public Sub Move_DraggingTheStripSavesWhereTheNextStartPutsIt()
        Dim strip As New frmSolarData
        strip.Show()
        strip.Location = New Point(100, 50)
        ' The button goes down 10 right and 10 below the strip's corner, and the pointer then
        ' moves 30 right and 20 down.
        Cursor.Position = New Point(110, 60)
        ' DoEvents lets the pointer move reach the form before the button goes down.
        Application.DoEvents()
        ' The press is given at 10,10 inside the strip, as the mouse event would deliver it.
        CallPrivate(strip, "MouseDownEventHandler", strip, New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
        Cursor.Position = New Point(140, 80)
        ' Several passes of the message loop let the strip follow the pointer before the button
        ' goes up.
        For i As Integer = 1 To 10
            Application.DoEvents()
        Next
        CallPrivate(strip, "MouseUpEventHandler", strip, New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
        ' The strip's corner at 100,50, moved by the pointer's 30,20, gives 130,70, stored when
        ' the button goes up.
        Assert.Equal(New Point(130, 70), MainWindowPosition)

        Dim nextStrip As New frmSolarData
        ' FormatDisplay places a new strip at the stored position.
        CallPrivate(nextStrip, "FormatDisplay")
        Assert.Equal(New Point(130, 70), nextStrip.Location)
    End Sub

    <Fact>
    Public Sub Close_TheMenuEndsTheStrip()
        Dim strip As New frmSolarData
        strip.Show()
        ' The Exit menu handler closes the strip, which disposes the shown form.
        CallPrivate(strip, "mnu_Exit_Click", strip.mnuExit, EventArgs.Empty)
        Assert.True(strip.IsDisposed)
    End Sub

    <Fact>
    Public Sub Fetch_AReportThatCannotBeReadGivesAMessageAndFalse()
        Dim msg As String = ""
        ' A report that cannot be read makes GetDGD return False, and its message names DGD.txt
        ' whichever path was asked for.
        Assert.False(GetDGD("ftp://ftp.swpc.noaa.gov/pub/indices/NoSuchReport.txt", CurrentAp, CurrentKp, DGDtext, DGDtime, msg))
        Assert.Contains("DGD.txt", msg)
    End Sub

    <Fact>
    Public Sub Display_ValuesThatAreMissingOrOutOfRangeShowAsSuch()
        Dim strip As New frmSolarData
        ' Unreadable SFI text and negative A and K values each get their own label text, while a
        ' valid SN still shows.
        CurrentSFI = "???" : CurrentSN = "40" : CurrentAp = -1 : CurrentKp = -1
        CallPrivate(strip, "DisplayData")
        Assert.Equal("No Data", strip.lblSFI.Text)
        Assert.Equal("ERROR", strip.lblAp.Text)
        Assert.Equal("Error", strip.lblKp.Text)
        Assert.Equal("SN = 40", strip.lblSN.Text)

        ' 63 is readable, but the label shows ERROR for it rather than No Data.
        CurrentSFI = "63"
        CallPrivate(strip, "DisplayData")
        Assert.Equal("ERROR", strip.lblSFI.Text)
    End Sub

    <Fact>
    Public Sub Parsing_IssueTimesAndPositionsFallBackWhenUnreadable()
        ' The issue line is read as a four-digit UT time followed by the day, the month name and
        ' the year.
        Assert.Equal(New Date(2026, 3, 7, 14, 5, 0), IssuedDateTime(":Issued: 1405 UT 7 Mar 2026"))
        ' An unknown month name gives Date.MinValue rather than an exception.
        Assert.Equal(Date.MinValue, IssuedDateTime(":Issued: 1405 UT 7 Foo 2026"))
        ' StringToPoint reads back Point.ToString's own form, negative coordinates included.
        Assert.Equal(New Point(-1280, 12), StringToPoint(New Point(-1280, 12).ToString))
        ' Text that lacks both coordinates gives Point.Empty.
        Assert.Equal(Point.Empty, StringToPoint("12"))
    End Sub

End Class
