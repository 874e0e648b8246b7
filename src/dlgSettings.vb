' Lets the user view and edit the program's settings: data sources, update interval, window
' options, and the high and low thresholds plus text and background colours for four readings
' (SFI, A-index, K-index and sunspot number). On Load, DisplaySettings copies the stored settings
' into the controls, clamping any threshold that falls outside its up-down control's range and
' storing the clamped value back. Default refills the controls from the DEFAULT_ values without
' storing anything. Save copies the controls back through SaveSettings and closes with OK or
' Abort, and Discard closes with Cancel. A timer makes any threshold box whose value breaks its
' range or its high/low order blink, and every close resets the update time and the remembered
' window position.
Imports System.ComponentModel

Public Class dlgSettings

#Region "    Form Events"

    ''' <summary>
    ''' Runs on every close, whatever the DialogResult, so a Discard or Abort also forces the early
    ''' refresh and saves the position. With UpdateInterval = 5, LastUpdateTime is pushed 10 minutes
    ''' into the past, twice the interval.
    ''' </summary>
    Private Sub dlgSettings_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing

        '   This next line causes the Data Update Display to show up to date
        '   and the program to immediately load and display the latest numbers
        '   after pressing OK.  Otherwise, it doesn't cause a problem but
        '   after clicking apply, you wouldn't see any new data, or see the
        '   data that was presently displayed refresh until it synch'd back to
        '   the nearest 5 minute interval.  Looks better/cleaner this way...
        LastUpdateTime = Now.AddMinutes(-2 * UpdateInterval)

        '   This makes sure the next startup will use the current "last-position",
        '   so the settings window will re-open at the last location where it closed.
        SetWindowPosition(Location, Me)

        '   This remembers the current position so that it can be restored on the
        '   next activation of the Options dialog, if the user has clicked 'Cancel'.
        SetupWindowPosition = Location

    End Sub

    ''' <summary>
    ''' Sets the title, tooltips and position first, and only then fills the controls from the
    ''' stored settings.
    ''' </summary>
    Private Sub dlgSettings_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim ToolTip1 As ToolTip
        Dim SetColorToolTip As String

        chkAlwaysOnTop.Text = "Always on Top of Other Windows"

        ToolTip1 = New ToolTip

        Me.Text = "Solar Data Version " & MyInfo.Version & " " & _
            "(Released:  " & MyInfo.ReleaseDate & ") -- " & _
            "Copyright " & MyInfo.Copyright & " by Northwind Sky Works"

        ' The tip stays up for 10 seconds and appears after half a second. With ShowAlways False
        ' it shows only while this form is the active window.
        ToolTip1.AutoPopDelay = 10000
        ToolTip1.InitialDelay = 500
        ToolTip1.ReshowDelay = 500
        ToolTip1.ShowAlways = False

        SetColorToolTip = "Left-Click to set text color." & vbCrLf & _
            "Right-Click to set background color."

        ' Only the SFI, A-index and K-index labels get the tip. The sunspot labels still change
        ' colour on click, because SetColor_MouseUp handles them too.
        ToolTip1.SetToolTip(lblHighSFI, SetColorToolTip)
        ToolTip1.SetToolTip(lblMedSFI, SetColorToolTip)
        ToolTip1.SetToolTip(lblLowSFI, SetColorToolTip)
        ToolTip1.SetToolTip(lblHighAindex, SetColorToolTip)
        ToolTip1.SetToolTip(lblMedAindex, SetColorToolTip)
        ToolTip1.SetToolTip(lblLowAindex, SetColorToolTip)
        ToolTip1.SetToolTip(lblHighKindex, SetColorToolTip)
        ToolTip1.SetToolTip(lblMedKindex, SetColorToolTip)
        ToolTip1.SetToolTip(lblLowKindex, SetColorToolTip)

        '   Restore the current window position, which is hopefully
        '   the default (center screen) if this is a first-time Load.
        Location = SetupWindowPosition

        ' Runs after Location is set, so the fields fill in at the restored position. A failure
        ' leaves the later fields unfilled, so it is shown to the user.
        Dim ErrMsg As String = ""
        If Not DisplaySettings(ErrMsg) Then MsgBox(ErrMsg, MsgBoxStyle.Exclamation, "ERROR")

    End Sub

#End Region


#Region "    Button Events"

    ''' <summary>
    ''' Setting DialogResult closes the modal form, so the Closing handler runs next in both cases.
    ''' SaveSettings is called without an argument, so its error text is dropped and the caller only
    ''' sees Abort.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        If SaveSettings() = True Then

            '   Save method is successful...
            Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Else

            '   Save method failed...
            Me.DialogResult = System.Windows.Forms.DialogResult.Abort

        End If

    End Sub

    ''' <summary>
    ''' Nothing is written back here, but limits that DisplaySettings clamped during Load stay
    ''' clamped in the stored settings.
    ''' </summary>
    Private Sub btnDiscard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiscard.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

    End Sub

    ''' <summary>
    ''' Only the controls change, and the defaults take effect only if Save follows. The Boolean
    ''' result is ignored, so a failure midway leaves some controls showing defaults and the rest
    ''' showing earlier values, with no message.
    ''' </summary>
    Private Sub btnDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefault.Click

        DisplayDefaultSettings()

    End Sub

#End Region


    ''' <summary>
    ''' One handler serves all twelve colour labels. Because sender is typed Object, ForeColor and
    ''' BackColor are reached through late binding on whichever label raised the event. The left
    ''' button edits the text colour and the right button edits the background. Any other button
    ''' falls through the Select, so the picker is created and disposed without being shown.
    ''' </summary>
    Private Sub SetColor_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblHighAindex.MouseUp, lblHighKindex.MouseUp, lblHighSFI.MouseUp, lblHighSN.MouseUp, lblLowAindex.MouseUp, lblLowKindex.MouseUp, lblLowSFI.MouseUp, _
    lblLowSN.MouseUp, lblMedAindex.MouseUp, lblMedKindex.MouseUp, lblMedSFI.MouseUp, lblMedSN.MouseUp

        Dim cPicker As ColorPicker

        cPicker = New ColorPicker

        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                ' The picker opens on the label's current colour, so Cancel, or OK without a
                ' change, leaves it as it was. A new colour lives only on the label until
                ' SaveSettings reads it.
                cPicker.SelectedColor = sender.ForeColor
                If cPicker.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    sender.foreColor = cPicker.SelectedColor
                End If

            Case Windows.Forms.MouseButtons.Right
                cPicker.SelectedColor = sender.BackColor
                If cPicker.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    sender.BackColor = cPicker.SelectedColor
                End If

        End Select
        ' Runs after either branch or neither, so each click's picker is released.
        cPicker.Dispose()

    End Sub

    ''' <summary>
    ''' Each tick flips the Static flag, so an invalid box alternates between Pink and WhiteSmoke
    ''' and appears to blink, while a valid box is held at plain WhiteSmoke. The flag starts False,
    ''' so the first tick paints invalid boxes WhiteSmoke.
    ''' </summary>
    Private Sub tmrFlash_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrFlash.Tick

        Static flash As Boolean
        Dim errColor As Color

        If flash = True Then
            errColor = Color.Pink
        Else
            errColor = Color.WhiteSmoke
        End If

        ' The SFI pair is checked against a fixed lower bound of 64 instead of the control's
        ' Minimum. The cross-check means one bad pair flashes both boxes: with high 100 and low
        ' 120, high fails because 100 < 120 and low fails because 120 > 100.
        If udSFIhigh.Value < 64 Then
            udSFIhigh.BackColor = errColor
        ElseIf udSFIhigh.Value > udSFIhigh.Maximum Then
            udSFIhigh.BackColor = errColor
        ElseIf udSFIhigh.Value < udSFIlow.Value Then
            udSFIhigh.BackColor = errColor
        Else
            udSFIhigh.BackColor = Color.WhiteSmoke
        End If

        ' Mirrors the high check from the other side. A low value equal to the high value is
        ' accepted here and in every pair below.
        If udSFIlow.Value < 64 Then
            udSFIlow.BackColor = errColor
        ElseIf udSFIlow.Value > udSFIlow.Maximum Then
            udSFIlow.BackColor = errColor
        ElseIf udSFIlow.Value > udSFIhigh.Value Then
            udSFIlow.BackColor = errColor
        Else
            udSFIlow.BackColor = Color.WhiteSmoke
        End If

        ' The remaining pairs use each control's own Minimum and Maximum, followed by the same
        ' high-versus-low cross-check.
        If udAhigh.Value < udAhigh.Minimum Then
            udAhigh.BackColor = errColor
        ElseIf udAhigh.Value > udAhigh.Maximum Then
            udAhigh.BackColor = errColor
        ElseIf udAhigh.Value < udAlow.Value Then
            udAhigh.BackColor = errColor
        Else
            udAhigh.BackColor = Color.WhiteSmoke
        End If

        If udAlow.Value < udAlow.Minimum Then
            udAhigh.BackColor = errColor
        ElseIf udAlow.Value > udAlow.Maximum Then
            udAlow.BackColor = errColor
        ElseIf udAlow.Value > udAhigh.Value Then
            udAlow.BackColor = errColor
        Else
            udAlow.BackColor = Color.WhiteSmoke
        End If

        If udKhigh.Value < udKhigh.Minimum Then
            udKhigh.BackColor = errColor
        ElseIf udKhigh.Value > udKhigh.Maximum Then
            udKhigh.BackColor = errColor
        ElseIf udKhigh.Value < udKlow.Value Then
            udKhigh.BackColor = errColor
        Else
            udKhigh.BackColor = Color.WhiteSmoke
        End If

        If udKlow.Value < udKlow.Minimum Then
            udKlow.BackColor = errColor
        ElseIf udKlow.Value > udKlow.Maximum Then
            udKlow.BackColor = errColor
        ElseIf udKlow.Value > udKhigh.Value Then
            udKlow.BackColor = errColor
        Else
            udKlow.BackColor = Color.WhiteSmoke
        End If

        If udSNhigh.Value < udSNhigh.Minimum Then
            udSNhigh.BackColor = errColor
        ElseIf udSNhigh.Value > udSNhigh.Maximum Then
            udSNhigh.BackColor = errColor
        ElseIf udSNhigh.Value < udSNlow.Value Then
            udSNhigh.BackColor = errColor
        Else
            udSNhigh.BackColor = Color.WhiteSmoke
        End If

        If udSNlow.Value < udSNlow.Minimum Then
            udSNlow.BackColor = errColor
        ElseIf udSNlow.Value > udSNlow.Maximum Then
            udSNlow.BackColor = errColor
        ElseIf udSNlow.Value > udSNhigh.Value Then
            udSNlow.BackColor = errColor
        Else
            udSNlow.BackColor = Color.WhiteSmoke
        End If

        ' Flipped once after all boxes are painted, so every invalid box blinks in the same phase.
        flash = Not flash


    End Sub

#Region "    Private Methods"

    ''' <summary>
    ''' Fills every control from the DEFAULT_ values. The first exception stops the fill and returns
    ''' False with its message in ErrMsg, leaving the earlier assignments in place. Unlike
    ''' DisplaySettings it does no clamping, so a default outside an up-down control's
    ''' Minimum–Maximum makes the Value assignment throw.
    ''' </summary>
    Private Function DisplayDefaultSettings(Optional ByRef ErrMsg As String = "") As Boolean

        Try

            '   Data sources
            txtSFIdataURL.Text = SolarDataURL
            txtAKdataURL.Text = GeomagneticDataURL

            '   General Program Settings
            chkAlwaysOnTop.Checked = DEFAULT_AlwaysOnTop
            chkStartupVersionCheck.Checked = DEFAULT_StartupVersionCheck
            ' The default must stay between 1 and 1440.
            upUpdateInterval.Value = DEFAULT_UpdateInterval

            '   Solar Flux Index Stuff
            lblHighSFI.ForeColor = DEFAULT_SFI_HighLimit.ForeColor
            lblHighSFI.BackColor = DEFAULT_SFI_HighLimit.BackColor
            lblMedSFI.ForeColor = DEFAULT_SFI_MediumColors.ForeColor
            lblMedSFI.BackColor = DEFAULT_SFI_MediumColors.BackColor
            lblLowSFI.ForeColor = DEFAULT_SFI_LowLimit.ForeColor
            lblLowSFI.BackColor = DEFAULT_SFI_LowLimit.BackColor
            ' High is set before low in each pair. While the two values pass each other, the timer
            ' may briefly flag them until both are set.
            udSFIhigh.Value = DEFAULT_SFI_HighLimit.Value
            udSFIlow.Value = DEFAULT_SFI_LowLimit.Value

            '   A-index Stuff
            lblHighAindex.ForeColor = DEFAULT_Ap_HighLimit.ForeColor
            lblHighAindex.BackColor = DEFAULT_Ap_HighLimit.BackColor
            lblMedAindex.ForeColor = DEFAULT_Ap_MediumColors.ForeColor
            lblMedAindex.BackColor = DEFAULT_Ap_MediumColors.BackColor
            lblLowAindex.ForeColor = DEFAULT_Ap_LowLimit.ForeColor
            lblLowAindex.BackColor = DEFAULT_Ap_LowLimit.BackColor
            udAhigh.Value = DEFAULT_Ap_HighLimit.Value
            udAlow.Value = DEFAULT_Ap_LowLimit.Value

            '   K-index Stuff
            lblHighKindex.ForeColor = DEFAULT_Kp_HighLimit.ForeColor
            lblHighKindex.BackColor = DEFAULT_Kp_HighLimit.BackColor
            lblMedKindex.ForeColor = DEFAULT_Kp_MediumColors.ForeColor
            lblMedKindex.BackColor = DEFAULT_Kp_MediumColors.BackColor
            lblLowKindex.ForeColor = DEFAULT_Kp_LowLimit.ForeColor
            lblLowKindex.BackColor = DEFAULT_Kp_LowLimit.BackColor
            udKhigh.Value = DEFAULT_Kp_HighLimit.Value
            udKlow.Value = DEFAULT_Kp_LowLimit.Value

            '   Sunspot Number Stuff
            lblHighSN.ForeColor = DEFAULT_SN_HighLimit.ForeColor
            lblHighSN.BackColor = DEFAULT_SN_HighLimit.BackColor
            lblMedSN.ForeColor = DEFAULT_SN_MediumColors.ForeColor
            lblMedSN.BackColor = DEFAULT_SN_MediumColors.BackColor
            lblLowSN.ForeColor = DEFAULT_SN_LowLimit.ForeColor
            lblLowSN.BackColor = DEFAULT_SN_LowLimit.BackColor
            udSNhigh.Value = DEFAULT_SN_HighLimit.Value
            udSNlow.Value = DEFAULT_SN_LowLimit.Value

            Return True

        Catch ex As Exception

            ErrMsg = ex.Message
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Loads the current settings into the controls in the same order as DisplayDefaultSettings.
    ''' Each threshold is first clamped to its up-down control's range. Clamping replaces the stored
    ''' LimitData with a new one that keeps the colours, so the corrected value stays in memory even
    ''' if the dialog is then discarded. Any exception returns False and stops the fill at that
    ''' point.
    ''' </summary>
    Private Function DisplaySettings(Optional ByRef ErrMsg As String = "") As Boolean

        Try

            '   Data sources
            txtSFIdataURL.Text = SolarDataURL
            txtAKdataURL.Text = GeomagneticDataURL

            '   General Program Settings
            chkAlwaysOnTop.Checked = AlwaysOnTop
            chkStartupVersionCheck.Checked = StartupVersionCheck
            ' UpdateInterval is assigned without clamping. A stored value outside the control's
            ' range throws here, so the Load handler reports the message and none of the threshold
            ' fields below get filled.
            upUpdateInterval.Value = UpdateInterval

            '   Solar Flux Index Stuff
            lblHighSFI.ForeColor = SFI_HighLimit.ForeColor
            lblHighSFI.BackColor = SFI_HighLimit.BackColor
            lblMedSFI.ForeColor = SFI_MediumColors.ForeColor
            lblMedSFI.BackColor = SFI_MediumColors.BackColor
            lblLowSFI.ForeColor = SFI_LowLimit.ForeColor
            lblLowSFI.BackColor = SFI_LowLimit.BackColor
            ' Control bounds are Decimal, so CInt turns them into whole numbers before the
            ' comparison and before they go into the new LimitData. If SFI_HighLimit.Value were
            ' 500 and udSFIhigh.Maximum were 300, SFI_HighLimit would become 300 with its colours
            ' unchanged.
            If SFI_HighLimit.Value < CInt(udSFIhigh.Minimum) Then
                SFI_HighLimit = New LimitData(CInt(udSFIhigh.Minimum), SFI_HighLimit.ForeColor, SFI_HighLimit.BackColor)
            ElseIf SFI_HighLimit.Value > CInt(udSFIhigh.Maximum) Then
                SFI_HighLimit = New LimitData(CInt(udSFIhigh.Maximum), SFI_HighLimit.ForeColor, SFI_HighLimit.BackColor)
            End If
            udSFIhigh.Value = SFI_HighLimit.Value
            ' Low is clamped independently of high, so a stored low above the stored high passes
            ' through and is left for the timer's flashing to show.
            If SFI_LowLimit.Value < CInt(udSFIlow.Minimum) Then
                SFI_LowLimit = New LimitData(CInt(udSFIlow.Minimum), SFI_LowLimit.ForeColor, SFI_LowLimit.BackColor)
            ElseIf SFI_LowLimit.Value > CInt(udSFIlow.Maximum) Then
                SFI_LowLimit = New LimitData(CInt(udSFIlow.Maximum), SFI_LowLimit.ForeColor, SFI_LowLimit.BackColor)
            End If
            udSFIlow.Value = SFI_LowLimit.Value

            '   A-index Stuff
            lblHighAindex.ForeColor = Ap_HighLimit.ForeColor
            lblHighAindex.BackColor = Ap_HighLimit.BackColor
            lblMedAindex.ForeColor = Ap_MediumColors.ForeColor
            lblMedAindex.BackColor = Ap_MediumColors.BackColor
            lblLowAindex.ForeColor = Ap_LowLimit.ForeColor
            lblLowAindex.BackColor = Ap_LowLimit.BackColor
            If Ap_HighLimit.Value < CInt(udAhigh.Minimum) Then
                Ap_HighLimit = New LimitData(CInt(udAhigh.Minimum), Ap_HighLimit.ForeColor, Ap_HighLimit.BackColor)
            ElseIf Ap_HighLimit.Value > CInt(udAhigh.Maximum) Then
                Ap_HighLimit = New LimitData(CInt(udAhigh.Maximum), Ap_HighLimit.ForeColor, Ap_HighLimit.BackColor)
            End If
            udAhigh.Value = Ap_HighLimit.Value
            If Ap_LowLimit.Value < CInt(udAlow.Minimum) Then
                Ap_LowLimit = New LimitData(CInt(udAlow.Minimum), Ap_LowLimit.ForeColor, Ap_LowLimit.BackColor)
            ElseIf Ap_LowLimit.Value > CInt(udAlow.Maximum) Then
                Ap_LowLimit = New LimitData(CInt(udAlow.Maximum), Ap_LowLimit.ForeColor, Ap_LowLimit.BackColor)
            End If
            udAlow.Value = Ap_LowLimit.Value

            '   K-index Stuff
            lblHighKindex.ForeColor = Kp_HighLimit.ForeColor
            lblHighKindex.BackColor = Kp_HighLimit.BackColor
            lblMedKindex.ForeColor = Kp_MediumColors.ForeColor
            lblMedKindex.BackColor = Kp_MediumColors.BackColor
            lblLowKindex.ForeColor = Kp_LowLimit.ForeColor
            lblLowKindex.BackColor = Kp_LowLimit.BackColor
            If Kp_HighLimit.Value < CInt(udKhigh.Minimum) Then
                Kp_HighLimit = New LimitData(CInt(udKhigh.Minimum), Kp_HighLimit.ForeColor, Kp_HighLimit.BackColor)
            ElseIf Kp_HighLimit.Value > CInt(udKhigh.Maximum) Then
                Kp_HighLimit = New LimitData(CInt(udKhigh.Maximum), Kp_HighLimit.ForeColor, Kp_HighLimit.BackColor)
            End If
            udKhigh.Value = Kp_HighLimit.Value
            If Kp_LowLimit.Value < CInt(udKlow.Minimum) Then
                Kp_LowLimit = New LimitData(CInt(udKlow.Minimum), Kp_LowLimit.ForeColor, Kp_LowLimit.BackColor)
            ElseIf Kp_LowLimit.Value > CInt(udKlow.Maximum) Then
                Kp_LowLimit = New LimitData(CInt(udKlow.Maximum), Kp_LowLimit.ForeColor, Kp_LowLimit.BackColor)
            End If
            udKlow.Value = Kp_LowLimit.Value

            '   Sunspot Number Stuff
            lblHighSN.ForeColor = SN_HighLimit.ForeColor
            lblHighSN.BackColor = SN_HighLimit.BackColor
            lblMedSN.ForeColor = SN_MediumColors.ForeColor
            lblMedSN.BackColor = SN_MediumColors.BackColor
            lblLowSN.ForeColor = SN_LowLimit.ForeColor
            lblLowSN.BackColor = SN_LowLimit.BackColor
            If SN_HighLimit.Value < CInt(udSNhigh.Minimum) Then
                SN_HighLimit = New LimitData(CInt(udSNhigh.Minimum), SN_HighLimit.ForeColor, SN_HighLimit.BackColor)
            ElseIf SN_HighLimit.Value > CInt(udSNhigh.Maximum) Then
                SN_HighLimit = New LimitData(CInt(udSNhigh.Maximum), SN_HighLimit.ForeColor, SN_HighLimit.BackColor)
            End If
            udSNhigh.Value = SN_HighLimit.Value
            If SN_LowLimit.Value < CInt(udSNlow.Minimum) Then
                SN_LowLimit = New LimitData(CInt(udSNlow.Minimum), SN_LowLimit.ForeColor, SN_LowLimit.BackColor)
            ElseIf SN_LowLimit.Value > CInt(udSNlow.Maximum) Then
                SN_LowLimit = New LimitData(CInt(udSNlow.Maximum), SN_LowLimit.ForeColor, SN_LowLimit.BackColor)
            End If
            udSNlow.Value = SN_LowLimit.Value

            Return True

        Catch ex As Exception

            ErrMsg = ex.Message
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Copies the controls back into the shared settings, in the reverse direction of
    ''' DisplaySettings. Nothing here checks that a high limit is at least its low limit; only the
    ''' timer's flashing signals that. The two data-source text boxes are not read back. A failure
    ''' part-way leaves the earlier settings already replaced and returns False.
    ''' </summary>
    Private Function SaveSettings(Optional ByRef ErrMsg As String = "") As Boolean

        Try

            '   General Program Settings
            AlwaysOnTop = chkAlwaysOnTop.Checked
            StartupVersionCheck = chkStartupVersionCheck.Checked
            ' The up-down Value is Decimal, so it is converted to Integer for UpdateInterval and
            ' to Single for the limits below.
            UpdateInterval = CInt(upUpdateInterval.Value)

            '   Solar Flux Index Stuff
            SFI_HighLimit = New LimitData(CSng(udSFIhigh.Value), lblHighSFI.ForeColor, lblHighSFI.BackColor)
            SFI_LowLimit = New LimitData(CSng(udSFIlow.Value), lblLowSFI.ForeColor, lblLowSFI.BackColor)
            ' A medium entry carries only the colours for the band between the two limits. Its
            ' value is always stored as 0, since the band has no threshold of its own.
            SFI_MediumColors = New LimitData(0.0F, lblMedSFI.ForeColor, lblMedSFI.BackColor)

            '   A-index Stuff
            Ap_HighLimit = New LimitData(CSng(udAhigh.Value), lblHighAindex.ForeColor, lblHighAindex.BackColor)
            Ap_LowLimit = New LimitData(CSng(udAlow.Value), lblLowAindex.ForeColor, lblLowAindex.BackColor)
            Ap_MediumColors = New LimitData(0.0F, lblMedAindex.ForeColor, lblMedAindex.BackColor)

            '   K-index Stuff
            Kp_HighLimit = New LimitData(CSng(udKhigh.Value), lblHighKindex.ForeColor, lblHighKindex.BackColor)
            Kp_LowLimit = New LimitData(CSng(udKlow.Value), lblLowKindex.ForeColor, lblLowKindex.BackColor)
            Kp_MediumColors = New LimitData(0.0F, lblMedKindex.ForeColor, lblMedKindex.BackColor)

            '   Sunspot Number Stuff
            SN_HighLimit = New LimitData(CSng(udSNhigh.Value), lblHighSN.ForeColor, lblHighSN.BackColor)
            SN_LowLimit = New LimitData(CSng(udSNlow.Value), lblLowSN.ForeColor, lblLowSN.BackColor)
            SN_MediumColors = New LimitData(0.0F, lblMedSN.ForeColor, lblMedSN.BackColor)

            Return True

        Catch ex As Exception

            ErrMsg = ex.Message
            Return False

        End Try

    End Function


#End Region

End Class
