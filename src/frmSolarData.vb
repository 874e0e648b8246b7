' Shows four solar readings (SFI, A, K and SN) as colored labels, refreshes them on a timer, and
' lets the user drag the window and open popup menus. Load builds the program information, shows a
' splash, prepares the data folder, fetches the data, places the window and fills the labels, then
' starts the timer. Any load failure shows the message and ends the program. Three mouse handlers
' share the drag fields, and a left release stores the window position in MainWindowPosition,
' which FormatDisplay applies at the next load. While either menu is open, the timer is stopped.
Option Explicit On

Imports System
Imports System.Drawing
Imports System.Windows.Forms

Public Class frmSolarData
	Inherits Form

	' Main entry point
	<STAThread()> Public Shared Sub Main()
		' Runs the message loop on the form's default instance, so closing this form ends the
		' program.
		Application.Run(frmSolarData)
	End Sub

	' ************************* INTERNAL DATA DECLARATIONS *************************
	Private m_Dragging As Boolean
	''' <summary>
	''' Press point in the form's client coordinates, fixed for the whole drag.
	''' </summary>
	Private m_DragStart As Point


	Private Sub frmSolarData_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

		Dim sMsg As String = ""
		' Declared outside the Try so it can still be closed after the Try ends.
		Dim frmSplash As SplashScreen = Nothing

		Try
			' Initialize Application Information
			MyInfo = New ProgramInformation(ProgramInformation.PROGRAM_TEMPLATE.WINDOWS, Nothing, Nothing, Nothing, Nothing)

			Dim frmAbout As New AboutDonate(MyInfo.Name, MyInfo.Trademark, My.Resources.ProgramLogo, MyInfo.Version, MyInfo.ReleaseDate,
			 MyInfo.Copyright, MyInfo.Company, MyInfo.Author, MyInfo.Website, _
			 True, True)

			' Show Splash Screen
			frmSplash = New SplashScreen(MyInfo.Name, "Version " & MyInfo.Version, MyInfo.Description,
			 MyInfo.Copyright, 3, False, False)

			' Load Known Color Names once
			GetKnownColorNames(KnownColorNames)

			' Set Program Settings Data Filename
			SettingsDataFile = MyInfo.DataPath & MyInfo.Name & ".xml"

			' Set Program Files Path
			If Not My.Computer.FileSystem.DirectoryExists(MyInfo.DataPath) Then
				My.Computer.FileSystem.CreateDirectory(MyInfo.DataPath)
			End If

			' Check for new version of program
			If StartupVersionCheck Then CheckForNewVersion(MyInfo, False, "")

			' Load Last Update Time
			' Backdating by two intervals puts the last update well past the threshold checked in
			' tmrMain_Tick, so a tick finds it overdue at once unless something moves it forward.
			' Example: interval 15 gives 30 minutes ago.
			LastUpdateTime = Now.AddMinutes(-2 * UpdateInterval)

			' Get Solar Data
			If Not GetSolarData(sMsg) Then Throw New ApplicationException(sMsg)

			' Reset Display
			FormatDisplay()
			' FormatDisplay runs first, so the window is positioned and its topmost setting
			' applied before the labels are filled.
			DisplayData()

			' Start main timer
			tmrMain.Enabled = True

		Catch exc As Exception
			' Any failure ends the program, including a false return from GetSolarData, whose
			' message becomes the exception text, so the splash close below runs only after a
			' successful load.
			MsgBox(exc.Message, MsgBoxStyle.Exclamation, "LOAD ERROR")
			Me.Close()
			End
		End Try

		If Not IsNothing(frmSplash) Then frmSplash.Close()
	End Sub

	Private Sub MouseDownEventHandler(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseDown, lblSFI.MouseDown, lblAp.MouseDown,
	 lblKp.MouseDown, lblSN.MouseDown
		If e.Button = MouseButtons.Left Then
			' Capture keeps mouse events coming to the form when a fast drag leaves the pointer
			' outside it, so the start is kept in the form's coordinates even when a label is pressed.
			Capture = True
			' Example: pressing a label at (5,5) whose top left sits at client (10,20) gives a
			' start of (15,25).
			m_DragStart = PointToClient(CType(sender, Control).PointToScreen(e.Location))
			m_Dragging = True
		End If
	End Sub

	Private Sub MouseMoveEventHandler(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseMove, lblSFI.MouseMove, lblAp.MouseMove,
	 lblKp.MouseMove, lblSN.MouseMove
		' The form holds capture, so e.Location is relative to the form, which moves with the
		' pointer. If the start is (15,25) and the pointer is now at (18,25), the form moves 3
		' pixels right, and the pointer is back at (15,25).
		If m_Dragging Then
			'Move the window to the new location
			Me.Location += New System.Drawing.Size(e.Location.X - m_DragStart.X, e.Location.Y - m_DragStart.Y)

			'Refresh the screen
			Application.DoEvents()
		End If
	End Sub

	Private Sub MouseUpEventHandler(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseUp, lblSFI.MouseUp, lblAp.MouseUp,
	 lblKp.MouseUp, lblSN.MouseUp
		' The position is saved only on a left release, and a right release opens the popup at the
		' form's top left screen corner.
		Select Case e.Button
			Case MouseButtons.Left
				Capture = False
				MainWindowPosition = Me.Location
			Case MouseButtons.Right
				Me.mnuPopUp.Show(Me.Location)
		End Select

		' Cleared for every button, so a stray move after any release does nothing.
		m_Dragging = False
	End Sub

	Private Sub tmrMain_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrMain.Tick
		Dim sMsg As String = ""
		' Example: with an interval of 15 and a last update at 10:00, the first tick after 10:15
		' fetches. If the fetch fails, the labels keep their old values and the message is
		' dropped.
		If Now > LastUpdateTime.AddMinutes(UpdateInterval) Then
			If GetSolarData(sMsg) Then DisplayData()
		End If
	End Sub


	' ============================= TOP LEVEL MENU ==============================

	Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
		Dim frmAbout As New AboutDonate(MyInfo.Name, MyInfo.Trademark, My.Resources.ProgramLogo, MyInfo.Version, MyInfo.ReleaseDate,
		  MyInfo.Copyright, MyInfo.Company, MyInfo.Author, MyInfo.Website, _
		  False, False)
	End Sub

	Private Sub mnuDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDetails.Click
		' Closing and disposing the default instance makes the next menu click create a fresh
		' form.
		Call frmDetails.ShowDialog()
		Call frmDetails.Close()
		Call frmDetails.Dispose()
	End Sub

	''' <summary>
	''' Also handles a click on mnuSystemTray itself, so that click closes the window as well.
	''' </summary>
	Private Sub mnu_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click, mnuSystemTray.Click
		Call Me.Close()
	End Sub

	Private Sub mnuHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelp.Click
		' Looks for the documentation PDF in the data folder, named after the program.
		Call DisplayDocument(MyInfo.DataPath & MyInfo.Name & ".pdf", "program documentation")
	End Sub

	Private Sub mnuHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHistory.Click
		Call frmHistory.ShowDialog()
		Call frmHistory.Close()
		Call frmHistory.Dispose()
	End Sub

	Private Sub mnuNewVersionCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewVersionCheck.Click
		CheckForNewVersion(MyInfo, True, "")
	End Sub

	Private Sub mnuSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSettings.Click
		Call dlgSettings.ShowDialog()
	End Sub

	Private Sub mnu_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles mnuPopUp.Opening, mnuSystemTray.Opening
		' Pausing the timer keeps a refresh from running while a menu is shown, and Closing turns
		' it back on.
		tmrMain.Enabled = False
	End Sub

	Private Sub mnu_Closing(ByVal sender As Object, ByVal e As ToolStripDropDownClosingEventArgs) Handles mnuPopUp.Closing, mnuSystemTray.Closing
		tmrMain.Enabled = True
	End Sub


	' ************************* INTERNAL CONTROL ROUTINES *************************

	Private Sub DisplayData()
		' Format SFI Value
		If InStr(CurrentSFI, "?") > 0 Then
			lblSFI.ForeColor = Color.Red
			lblSFI.BackColor = Color.White
			lblSFI.Text = "No Data"
		ElseIf Val(CurrentSFI) < 64 Then
			lblSFI.ForeColor = Color.Yellow
			lblSFI.BackColor = Color.Red
			lblSFI.Text = "ERROR"
		ElseIf Val(CurrentSFI) <= SFI_LowLimit.Value Then
			lblSFI.ForeColor = SFI_LowLimit.ForeColor
			lblSFI.BackColor = SFI_LowLimit.BackColor
			lblSFI.Text = "SFI = " & CurrentSFI
		ElseIf Val(CurrentSFI) >= SFI_HighLimit.Value Then
			lblSFI.ForeColor = SFI_HighLimit.ForeColor
			lblSFI.BackColor = SFI_HighLimit.BackColor
			lblSFI.Text = "SFI = " & CurrentSFI
		Else
			lblSFI.ForeColor = SFI_MediumColors.ForeColor
			lblSFI.BackColor = SFI_MediumColors.BackColor
			lblSFI.Text = "SFI = " & CurrentSFI
		End If

		' Format Ap Value
		If CurrentAp < 0 Then
			lblAp.ForeColor = Color.Yellow
			lblAp.BackColor = Color.Red
			lblAp.Text = "ERROR"
		ElseIf CurrentAp <= Ap_LowLimit.Value Then
			lblAp.ForeColor = Ap_LowLimit.ForeColor
			lblAp.BackColor = Ap_LowLimit.BackColor
			lblAp.Text = "A = " & CurrentAp.ToString
		ElseIf CurrentAp >= Ap_HighLimit.Value Then
			lblAp.ForeColor = Ap_HighLimit.ForeColor
			lblAp.BackColor = Ap_HighLimit.BackColor
			lblAp.Text = "A = " & CurrentAp.ToString
		Else
			lblAp.ForeColor = Ap_MediumColors.ForeColor
			lblAp.BackColor = Ap_MediumColors.BackColor
			lblAp.Text = "A = " & CurrentAp.ToString
		End If

		' Format Kp Value
		If CurrentKp < 0 Then
			lblKp.ForeColor = Color.Yellow
			lblKp.BackColor = Color.Red
			lblKp.Text = "Error"
		ElseIf CurrentKp <= Kp_LowLimit.Value Then
			lblKp.ForeColor = Kp_LowLimit.ForeColor
			lblKp.BackColor = Kp_LowLimit.BackColor
			' K is shown with two decimals, so 2.333 appears as 2.33.
			lblKp.Text = "K = " & CurrentKp.ToString("0.00")
		ElseIf CurrentKp >= Kp_HighLimit.Value Then
			lblKp.ForeColor = Kp_HighLimit.ForeColor
			lblKp.BackColor = Kp_HighLimit.BackColor
			lblKp.Text = "K = " & CurrentKp.ToString("0.00")
		Else
			lblKp.ForeColor = Kp_MediumColors.ForeColor
			lblKp.BackColor = Kp_MediumColors.BackColor
			lblKp.Text = "K = " & CurrentKp.ToString("0.00")
		End If

		' Format SN Value
		If InStr(CurrentSN, "?") > 0 Then
			lblSN.ForeColor = Color.Red
			lblSN.BackColor = Color.White
			lblSN.Text = "No Data"
		ElseIf Val(CurrentSN) < 0 Then
			lblSN.ForeColor = Color.Yellow
			lblSN.BackColor = Color.Red
			lblSN.Text = "Error"
		ElseIf Val(CurrentSN) <= SN_LowLimit.Value Then
			lblSN.ForeColor = SN_LowLimit.ForeColor
			lblSN.BackColor = SN_LowLimit.BackColor
			lblSN.Text = "SN = " & CurrentSN
		ElseIf Val(CurrentSN) >= SN_HighLimit.Value Then
			lblSN.ForeColor = SN_HighLimit.ForeColor
			lblSN.BackColor = SN_HighLimit.BackColor
			lblSN.Text = "SN = " & CurrentSN
		Else
			lblSN.ForeColor = SN_MediumColors.ForeColor
			lblSN.BackColor = SN_MediumColors.BackColor
			lblSN.Text = "SN = " & CurrentSN
		End If
	End Sub

	''' <summary>
	''' Applies the saved window position and the always on top setting, and is called once during
	''' load.
	''' </summary>
	Private Sub FormatDisplay()
		' *** SETUP WINDOW ***
		' Move window to last location
		Me.Location = MainWindowPosition

		' Set Always on Top
		Me.TopMost = AlwaysOnTop
	End Sub

End Class
