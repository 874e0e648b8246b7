<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSolarData
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSolarData))
		Me.lblSFI = New System.Windows.Forms.Label()
		Me.lblAp = New System.Windows.Forms.Label()
		Me.lblKp = New System.Windows.Forms.Label()
		Me.lblSN = New System.Windows.Forms.Label()
		Me.tmrMain = New System.Windows.Forms.Timer(Me.components)
		Me.mnuPopUp = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.mnuDetails = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuHistory = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuSeparator1 = New System.Windows.Forms.ToolStripSeparator()
		Me.mnuSettings = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuNewVersionCheck = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuSeparator2 = New System.Windows.Forms.ToolStripSeparator()
		Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
		Me.iconSystemTray = New System.Windows.Forms.NotifyIcon(Me.components)
		Me.mnuSystemTray = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.mnuSystemTray_Exit = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuPopUp.SuspendLayout()
		Me.mnuSystemTray.SuspendLayout()
		Me.SuspendLayout()
		'
		'lblSFI
		'
		Me.lblSFI.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.lblSFI.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblSFI.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblSFI.Location = New System.Drawing.Point(4, 4)
		Me.lblSFI.Name = "lblSFI"
		Me.lblSFI.Size = New System.Drawing.Size(76, 20)
		Me.lblSFI.TabIndex = 0
		Me.lblSFI.Text = "SFI = ???"
		Me.lblSFI.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblAp
		'
		Me.lblAp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.lblAp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblAp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblAp.Location = New System.Drawing.Point(84, 4)
		Me.lblAp.Name = "lblAp"
		Me.lblAp.Size = New System.Drawing.Size(68, 20)
		Me.lblAp.TabIndex = 1
		Me.lblAp.Text = "A = ??"
		Me.lblAp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblKp
		'
		Me.lblKp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.lblKp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblKp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblKp.Location = New System.Drawing.Point(156, 4)
		Me.lblKp.Name = "lblKp"
		Me.lblKp.Size = New System.Drawing.Size(68, 20)
		Me.lblKp.TabIndex = 2
		Me.lblKp.Text = "K = ??"
		Me.lblKp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblSN
		'
		Me.lblSN.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.lblSN.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblSN.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblSN.Location = New System.Drawing.Point(228, 4)
		Me.lblSN.Name = "lblSN"
		Me.lblSN.Size = New System.Drawing.Size(76, 20)
		Me.lblSN.TabIndex = 3
		Me.lblSN.Text = "SN = ???"
		Me.lblSN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'tmrMain
		'
		Me.tmrMain.Interval = 1000
		'
		'mnuPopUp
		'
		Me.mnuPopUp.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDetails, Me.mnuHistory, Me.mnuSeparator1, Me.mnuSettings, Me.mnuHelp, Me.mnuAbout, Me.mnuNewVersionCheck, Me.mnuSeparator2, Me.mnuExit})
		Me.mnuPopUp.Name = "mnuExit"
		Me.mnuPopUp.Size = New System.Drawing.Size(194, 170)
		Me.mnuPopUp.Text = "Exit"
		'
		'mnuDetails
		'
		Me.mnuDetails.Name = "mnuDetails"
		Me.mnuDetails.Size = New System.Drawing.Size(193, 22)
		Me.mnuDetails.Text = "Detailed Reports"
		'
		'mnuHistory
		'
		Me.mnuHistory.Name = "mnuHistory"
		Me.mnuHistory.Size = New System.Drawing.Size(193, 22)
		Me.mnuHistory.Text = "History"
		'
		'mnuSeparator1
		'
		Me.mnuSeparator1.Name = "mnuSeparator1"
		Me.mnuSeparator1.Size = New System.Drawing.Size(190, 6)
		'
		'mnuSettings
		'
		Me.mnuSettings.Name = "mnuSettings"
		Me.mnuSettings.Size = New System.Drawing.Size(193, 22)
		Me.mnuSettings.Text = "Change Settings"
		'
		'mnuHelp
		'
		Me.mnuHelp.Name = "mnuHelp"
		Me.mnuHelp.Size = New System.Drawing.Size(193, 22)
		Me.mnuHelp.Text = "Documentation"
		'
		'mnuAbout
		'
		Me.mnuAbout.Name = "mnuAbout"
		Me.mnuAbout.Size = New System.Drawing.Size(193, 22)
		Me.mnuAbout.Text = "About SolarData"
		'
		'mnuNewVersionCheck
		'
		Me.mnuNewVersionCheck.Name = "mnuNewVersionCheck"
		Me.mnuNewVersionCheck.Size = New System.Drawing.Size(193, 22)
		Me.mnuNewVersionCheck.Text = "Check for New Version"
		'
		'mnuSeparator2
		'
		Me.mnuSeparator2.Name = "mnuSeparator2"
		Me.mnuSeparator2.Size = New System.Drawing.Size(190, 6)
		'
		'mnuExit
		'
		Me.mnuExit.Name = "mnuExit"
		Me.mnuExit.Size = New System.Drawing.Size(193, 22)
		Me.mnuExit.Text = "Close SolarData"
		'
		'iconSystemTray
		'
		Me.iconSystemTray.ContextMenuStrip = Me.mnuPopUp
		Me.iconSystemTray.Icon = CType(resources.GetObject("iconSystemTray.Icon"), System.Drawing.Icon)
		Me.iconSystemTray.Text = "SolarData"
		Me.iconSystemTray.Visible = True
		'
		'mnuSystemTray
		'
		Me.mnuSystemTray.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSystemTray_Exit})
		Me.mnuSystemTray.Name = "mnuExit"
		Me.mnuSystemTray.Size = New System.Drawing.Size(157, 26)
		Me.mnuSystemTray.Text = "Exit"
		'
		'mnuSystemTray_Exit
		'
		Me.mnuSystemTray_Exit.Name = "mnuSystemTray_Exit"
		Me.mnuSystemTray_Exit.Size = New System.Drawing.Size(156, 22)
		Me.mnuSystemTray_Exit.Text = "Close SolarData"
		'
		'frmSolarData
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(308, 28)
		Me.ControlBox = False
		Me.Controls.Add(Me.lblSN)
		Me.Controls.Add(Me.lblKp)
		Me.Controls.Add(Me.lblAp)
		Me.Controls.Add(Me.lblSFI)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Name = "frmSolarData"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.mnuPopUp.ResumeLayout(False)
		Me.mnuSystemTray.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

	Friend WithEvents lblAp As System.Windows.Forms.Label
	Friend WithEvents lblKp As System.Windows.Forms.Label
	Friend WithEvents lblSN As System.Windows.Forms.Label
	Friend WithEvents tmrMain As System.Windows.Forms.Timer
	Friend WithEvents mnuPopUp As System.Windows.Forms.ContextMenuStrip
	Friend WithEvents mnuSettings As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mnuSeparator1 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mnuSeparator2 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents iconSystemTray As System.Windows.Forms.NotifyIcon
	Friend WithEvents mnuSystemTray As System.Windows.Forms.ContextMenuStrip
	Friend WithEvents mnuSystemTray_Exit As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mnuDetails As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mnuNewVersionCheck As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mnuHistory As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents lblSFI As System.Windows.Forms.Label

End Class
