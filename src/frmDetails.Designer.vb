<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDetails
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.rtbGeomagneticDataDetails = New System.Windows.Forms.RichTextBox()
        Me.rtbSolarData = New System.Windows.Forms.RichTextBox()
        Me.tabDetails = New System.Windows.Forms.TabControl()
        Me.pgSolarDataDetails = New System.Windows.Forms.TabPage()
        Me.pnlSolarDataDetailsTitle = New System.Windows.Forms.Panel()
        Me.lblSolarDataTitle = New System.Windows.Forms.Label()
        Me.pgGeomagneticDataDetails = New System.Windows.Forms.TabPage()
        Me.pnlGeomagneticDataTitle = New System.Windows.Forms.Panel()
        Me.lblGeomagneticDataTitle = New System.Windows.Forms.Label()
        Me.pnlApLevels = New System.Windows.Forms.Panel()
        Me.lblApLevel3 = New System.Windows.Forms.Label()
        Me.lblApLevel6 = New System.Windows.Forms.Label()
        Me.lblApLevel4 = New System.Windows.Forms.Label()
        Me.lblApLevel2 = New System.Windows.Forms.Label()
        Me.lblApLevel5 = New System.Windows.Forms.Label()
        Me.lblApLevel1 = New System.Windows.Forms.Label()
        Me.lblApTitle = New System.Windows.Forms.Label()
        Me.pnlKpLevels = New System.Windows.Forms.Panel()
        Me.lblKpTitle = New System.Windows.Forms.Label()
        Me.lblKpLevel9 = New System.Windows.Forms.Label()
        Me.lblKpLevel0 = New System.Windows.Forms.Label()
        Me.lblKpLevel8 = New System.Windows.Forms.Label()
        Me.lblKpLevel1 = New System.Windows.Forms.Label()
        Me.lblKpLevel7 = New System.Windows.Forms.Label()
        Me.lblKpLevel2 = New System.Windows.Forms.Label()
        Me.lblKpLevel6 = New System.Windows.Forms.Label()
        Me.lblKpLevel3 = New System.Windows.Forms.Label()
        Me.lblKpLevel5 = New System.Windows.Forms.Label()
        Me.lblKpLevel4 = New System.Windows.Forms.Label()
        Me.tabDetails.SuspendLayout()
        Me.pgSolarDataDetails.SuspendLayout()
        Me.pnlSolarDataDetailsTitle.SuspendLayout()
        Me.pgGeomagneticDataDetails.SuspendLayout()
        Me.pnlGeomagneticDataTitle.SuspendLayout()
        Me.pnlApLevels.SuspendLayout()
        Me.pnlKpLevels.SuspendLayout()
        Me.SuspendLayout()
        '
        'rtbGeomagneticDataDetails
        '
        Me.rtbGeomagneticDataDetails.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtbGeomagneticDataDetails.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbGeomagneticDataDetails.Location = New System.Drawing.Point(25, 172)
        Me.rtbGeomagneticDataDetails.Name = "rtbGeomagneticDataDetails"
        Me.rtbGeomagneticDataDetails.ReadOnly = True
        Me.rtbGeomagneticDataDetails.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtbGeomagneticDataDetails.Size = New System.Drawing.Size(846, 415)
        Me.rtbGeomagneticDataDetails.TabIndex = 15
        Me.rtbGeomagneticDataDetails.Text = ""
        '
        'rtbSolarData
        '
        Me.rtbSolarData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtbSolarData.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbSolarData.Location = New System.Drawing.Point(143, 75)
        Me.rtbSolarData.Name = "rtbSolarData"
        Me.rtbSolarData.ReadOnly = True
        Me.rtbSolarData.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtbSolarData.Size = New System.Drawing.Size(614, 505)
        Me.rtbSolarData.TabIndex = 12
        Me.rtbSolarData.Text = ""
        '
        'tabDetails
        '
        Me.tabDetails.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.tabDetails.Controls.Add(Me.pgSolarDataDetails)
        Me.tabDetails.Controls.Add(Me.pgGeomagneticDataDetails)
        Me.tabDetails.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabDetails.Location = New System.Drawing.Point(12, 12)
        Me.tabDetails.Name = "tabDetails"
        Me.tabDetails.SelectedIndex = 0
        Me.tabDetails.Size = New System.Drawing.Size(908, 637)
        Me.tabDetails.TabIndex = 16
        '
        'pgSolarDataDetails
        '
        Me.pgSolarDataDetails.BackColor = System.Drawing.Color.Khaki
        Me.pgSolarDataDetails.Controls.Add(Me.pnlSolarDataDetailsTitle)
        Me.pgSolarDataDetails.Controls.Add(Me.rtbSolarData)
        Me.pgSolarDataDetails.Location = New System.Drawing.Point(4, 28)
        Me.pgSolarDataDetails.Name = "pgSolarDataDetails"
        Me.pgSolarDataDetails.Padding = New System.Windows.Forms.Padding(3)
        Me.pgSolarDataDetails.Size = New System.Drawing.Size(900, 605)
        Me.pgSolarDataDetails.TabIndex = 0
        Me.pgSolarDataDetails.Text = "Solar Data Details"
        '
        'pnlSolarDataDetailsTitle
        '
        Me.pnlSolarDataDetailsTitle.BackColor = System.Drawing.Color.Gold
        Me.pnlSolarDataDetailsTitle.Controls.Add(Me.lblSolarDataTitle)
        Me.pnlSolarDataDetailsTitle.Location = New System.Drawing.Point(0, 0)
        Me.pnlSolarDataDetailsTitle.Name = "pnlSolarDataDetailsTitle"
        Me.pnlSolarDataDetailsTitle.Size = New System.Drawing.Size(900, 54)
        Me.pnlSolarDataDetailsTitle.TabIndex = 17
        '
        'lblSolarDataTitle
        '
        Me.lblSolarDataTitle.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSolarDataTitle.Location = New System.Drawing.Point(0, 13)
        Me.lblSolarDataTitle.Name = "lblSolarDataTitle"
        Me.lblSolarDataTitle.Size = New System.Drawing.Size(900, 29)
        Me.lblSolarDataTitle.TabIndex = 0
        Me.lblSolarDataTitle.Text = "Solar Flux Index and Data Details as of "
        Me.lblSolarDataTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pgGeomagneticDataDetails
        '
        Me.pgGeomagneticDataDetails.BackColor = System.Drawing.Color.Khaki
        Me.pgGeomagneticDataDetails.Controls.Add(Me.pnlGeomagneticDataTitle)
        Me.pgGeomagneticDataDetails.Controls.Add(Me.pnlApLevels)
        Me.pgGeomagneticDataDetails.Controls.Add(Me.pnlKpLevels)
        Me.pgGeomagneticDataDetails.Controls.Add(Me.rtbGeomagneticDataDetails)
        Me.pgGeomagneticDataDetails.Location = New System.Drawing.Point(4, 28)
        Me.pgGeomagneticDataDetails.Name = "pgGeomagneticDataDetails"
        Me.pgGeomagneticDataDetails.Padding = New System.Windows.Forms.Padding(3)
        Me.pgGeomagneticDataDetails.Size = New System.Drawing.Size(900, 605)
        Me.pgGeomagneticDataDetails.TabIndex = 1
        Me.pgGeomagneticDataDetails.Text = "Geomagnetic Data Details"
        '
        'pnlGeomagneticDataTitle
        '
        Me.pnlGeomagneticDataTitle.BackColor = System.Drawing.Color.SteelBlue
        Me.pnlGeomagneticDataTitle.Controls.Add(Me.lblGeomagneticDataTitle)
        Me.pnlGeomagneticDataTitle.Location = New System.Drawing.Point(0, 0)
        Me.pnlGeomagneticDataTitle.Name = "pnlGeomagneticDataTitle"
        Me.pnlGeomagneticDataTitle.Size = New System.Drawing.Size(900, 54)
        Me.pnlGeomagneticDataTitle.TabIndex = 19
        '
        'lblGeomagneticDataTitle
        '
        Me.lblGeomagneticDataTitle.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGeomagneticDataTitle.ForeColor = System.Drawing.Color.White
        Me.lblGeomagneticDataTitle.Location = New System.Drawing.Point(0, 13)
        Me.lblGeomagneticDataTitle.Name = "lblGeomagneticDataTitle"
        Me.lblGeomagneticDataTitle.Size = New System.Drawing.Size(900, 29)
        Me.lblGeomagneticDataTitle.TabIndex = 0
        Me.lblGeomagneticDataTitle.Text = "Geomagnetic Data Details as of "
        Me.lblGeomagneticDataTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlApLevels
        '
        Me.pnlApLevels.BackColor = System.Drawing.Color.LightSteelBlue
        Me.pnlApLevels.Controls.Add(Me.lblApLevel3)
        Me.pnlApLevels.Controls.Add(Me.lblApLevel6)
        Me.pnlApLevels.Controls.Add(Me.lblApLevel4)
        Me.pnlApLevels.Controls.Add(Me.lblApLevel2)
        Me.pnlApLevels.Controls.Add(Me.lblApLevel5)
        Me.pnlApLevels.Controls.Add(Me.lblApLevel1)
        Me.pnlApLevels.Controls.Add(Me.lblApTitle)
        Me.pnlApLevels.Location = New System.Drawing.Point(0, 54)
        Me.pnlApLevels.Name = "pnlApLevels"
        Me.pnlApLevels.Size = New System.Drawing.Size(900, 40)
        Me.pnlApLevels.TabIndex = 16
        '
        'lblApLevel3
        '
        Me.lblApLevel3.AutoSize = True
        Me.lblApLevel3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblApLevel3.Location = New System.Drawing.Point(349, 11)
        Me.lblApLevel3.Name = "lblApLevel3"
        Me.lblApLevel3.Size = New System.Drawing.Size(103, 16)
        Me.lblApLevel3.TabIndex = 7
        Me.lblApLevel3.Text = "8-15 = Unsettled"
        '
        'lblApLevel6
        '
        Me.lblApLevel6.AutoSize = True
        Me.lblApLevel6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblApLevel6.Location = New System.Drawing.Point(718, 11)
        Me.lblApLevel6.Name = "lblApLevel6"
        Me.lblApLevel6.Size = New System.Drawing.Size(147, 16)
        Me.lblApLevel6.TabIndex = 6
        Me.lblApLevel6.Text = "100-400 = Severe Storm" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'lblApLevel4
        '
        Me.lblApLevel4.AutoSize = True
        Me.lblApLevel4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblApLevel4.Location = New System.Drawing.Point(469, 11)
        Me.lblApLevel4.Name = "lblApLevel4"
        Me.lblApLevel4.Size = New System.Drawing.Size(126, 16)
        Me.lblApLevel4.TabIndex = 5
        Me.lblApLevel4.Text = "50-99 = Major Storm"
        '
        'lblApLevel2
        '
        Me.lblApLevel2.AutoSize = True
        Me.lblApLevel2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblApLevel2.Location = New System.Drawing.Point(206, 11)
        Me.lblApLevel2.Name = "lblApLevel2"
        Me.lblApLevel2.Size = New System.Drawing.Size(126, 16)
        Me.lblApLevel2.TabIndex = 4
        Me.lblApLevel2.Text = "30-49 = Minor Storm"
        '
        'lblApLevel5
        '
        Me.lblApLevel5.AutoSize = True
        Me.lblApLevel5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblApLevel5.Location = New System.Drawing.Point(612, 11)
        Me.lblApLevel5.Name = "lblApLevel5"
        Me.lblApLevel5.Size = New System.Drawing.Size(89, 16)
        Me.lblApLevel5.TabIndex = 3
        Me.lblApLevel5.Text = "16-29 = Active" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'lblApLevel1
        '
        Me.lblApLevel1.AutoSize = True
        Me.lblApLevel1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblApLevel1.Location = New System.Drawing.Point(117, 11)
        Me.lblApLevel1.Name = "lblApLevel1"
        Me.lblApLevel1.Size = New System.Drawing.Size(72, 16)
        Me.lblApLevel1.TabIndex = 1
        Me.lblApLevel1.Text = "0-7 = Quiet"
        '
        'lblApTitle
        '
        Me.lblApTitle.AutoSize = True
        Me.lblApTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblApTitle.Location = New System.Drawing.Point(21, 10)
        Me.lblApTitle.Name = "lblApTitle"
        Me.lblApTitle.Size = New System.Drawing.Size(76, 19)
        Me.lblApTitle.TabIndex = 0
        Me.lblApTitle.Text = "Ap Index"
        '
        'pnlKpLevels
        '
        Me.pnlKpLevels.BackColor = System.Drawing.Color.LightSteelBlue
        Me.pnlKpLevels.Controls.Add(Me.lblKpTitle)
        Me.pnlKpLevels.Controls.Add(Me.lblKpLevel9)
        Me.pnlKpLevels.Controls.Add(Me.lblKpLevel0)
        Me.pnlKpLevels.Controls.Add(Me.lblKpLevel8)
        Me.pnlKpLevels.Controls.Add(Me.lblKpLevel1)
        Me.pnlKpLevels.Controls.Add(Me.lblKpLevel7)
        Me.pnlKpLevels.Controls.Add(Me.lblKpLevel2)
        Me.pnlKpLevels.Controls.Add(Me.lblKpLevel6)
        Me.pnlKpLevels.Controls.Add(Me.lblKpLevel3)
        Me.pnlKpLevels.Controls.Add(Me.lblKpLevel5)
        Me.pnlKpLevels.Controls.Add(Me.lblKpLevel4)
        Me.pnlKpLevels.Location = New System.Drawing.Point(0, 94)
        Me.pnlKpLevels.Name = "pnlKpLevels"
        Me.pnlKpLevels.Size = New System.Drawing.Size(900, 60)
        Me.pnlKpLevels.TabIndex = 18
        '
        'lblKpTitle
        '
        Me.lblKpTitle.AutoSize = True
        Me.lblKpTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKpTitle.Location = New System.Drawing.Point(21, 21)
        Me.lblKpTitle.Name = "lblKpTitle"
        Me.lblKpTitle.Size = New System.Drawing.Size(77, 19)
        Me.lblKpTitle.TabIndex = 18
        Me.lblKpTitle.Text = "Kp Index"
        '
        'lblKpLevel9
        '
        Me.lblKpLevel9.AutoSize = True
        Me.lblKpLevel9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKpLevel9.Location = New System.Drawing.Point(394, 34)
        Me.lblKpLevel9.Name = "lblKpLevel9"
        Me.lblKpLevel9.Size = New System.Drawing.Size(167, 16)
        Me.lblKpLevel9.TabIndex = 17
        Me.lblKpLevel9.Text = "9= Extremely Severe Storm"
        '
        'lblKpLevel0
        '
        Me.lblKpLevel0.AutoSize = True
        Me.lblKpLevel0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKpLevel0.Location = New System.Drawing.Point(118, 10)
        Me.lblKpLevel0.Name = "lblKpLevel0"
        Me.lblKpLevel0.Size = New System.Drawing.Size(73, 16)
        Me.lblKpLevel0.TabIndex = 8
        Me.lblKpLevel0.Text = "0 = Inactive"
        '
        'lblKpLevel8
        '
        Me.lblKpLevel8.AutoSize = True
        Me.lblKpLevel8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKpLevel8.Location = New System.Drawing.Point(239, 34)
        Me.lblKpLevel8.Name = "lblKpLevel8"
        Me.lblKpLevel8.Size = New System.Drawing.Size(138, 16)
        Me.lblKpLevel8.TabIndex = 16
        Me.lblKpLevel8.Text = "8 = Very Severe Storm"
        '
        'lblKpLevel1
        '
        Me.lblKpLevel1.AutoSize = True
        Me.lblKpLevel1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKpLevel1.Location = New System.Drawing.Point(208, 10)
        Me.lblKpLevel1.Name = "lblKpLevel1"
        Me.lblKpLevel1.Size = New System.Drawing.Size(91, 16)
        Me.lblKpLevel1.TabIndex = 9
        Me.lblKpLevel1.Text = "1 = Very Quiet"
        '
        'lblKpLevel7
        '
        Me.lblKpLevel7.AutoSize = True
        Me.lblKpLevel7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKpLevel7.Location = New System.Drawing.Point(116, 34)
        Me.lblKpLevel7.Name = "lblKpLevel7"
        Me.lblKpLevel7.Size = New System.Drawing.Size(108, 16)
        Me.lblKpLevel7.TabIndex = 15
        Me.lblKpLevel7.Text = "7 = Severe Storm"
        '
        'lblKpLevel2
        '
        Me.lblKpLevel2.AutoSize = True
        Me.lblKpLevel2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKpLevel2.Location = New System.Drawing.Point(316, 10)
        Me.lblKpLevel2.Name = "lblKpLevel2"
        Me.lblKpLevel2.Size = New System.Drawing.Size(61, 16)
        Me.lblKpLevel2.TabIndex = 10
        Me.lblKpLevel2.Text = "2 = Quiet"
        '
        'lblKpLevel6
        '
        Me.lblKpLevel6.AutoSize = True
        Me.lblKpLevel6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKpLevel6.Location = New System.Drawing.Point(695, 10)
        Me.lblKpLevel6.Name = "lblKpLevel6"
        Me.lblKpLevel6.Size = New System.Drawing.Size(101, 16)
        Me.lblKpLevel6.TabIndex = 14
        Me.lblKpLevel6.Text = "6 = Major Storm"
        '
        'lblKpLevel3
        '
        Me.lblKpLevel3.AutoSize = True
        Me.lblKpLevel3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKpLevel3.Location = New System.Drawing.Point(394, 10)
        Me.lblKpLevel3.Name = "lblKpLevel3"
        Me.lblKpLevel3.Size = New System.Drawing.Size(85, 16)
        Me.lblKpLevel3.TabIndex = 11
        Me.lblKpLevel3.Text = "3 = Unsettled"
        '
        'lblKpLevel5
        '
        Me.lblKpLevel5.AutoSize = True
        Me.lblKpLevel5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKpLevel5.Location = New System.Drawing.Point(577, 10)
        Me.lblKpLevel5.Name = "lblKpLevel5"
        Me.lblKpLevel5.Size = New System.Drawing.Size(101, 16)
        Me.lblKpLevel5.TabIndex = 13
        Me.lblKpLevel5.Text = "5 = Minor Storm"
        '
        'lblKpLevel4
        '
        Me.lblKpLevel4.AutoSize = True
        Me.lblKpLevel4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKpLevel4.Location = New System.Drawing.Point(496, 10)
        Me.lblKpLevel4.Name = "lblKpLevel4"
        Me.lblKpLevel4.Size = New System.Drawing.Size(64, 16)
        Me.lblKpLevel4.TabIndex = 12
        Me.lblKpLevel4.Text = "4 = Active"
        '
        'frmDetails
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(934, 661)
        Me.Controls.Add(Me.tabDetails)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDetails"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Solar Data as of 0000 UTC"
        Me.tabDetails.ResumeLayout(False)
        Me.pgSolarDataDetails.ResumeLayout(False)
        Me.pnlSolarDataDetailsTitle.ResumeLayout(False)
        Me.pgGeomagneticDataDetails.ResumeLayout(False)
        Me.pnlGeomagneticDataTitle.ResumeLayout(False)
        Me.pnlApLevels.ResumeLayout(False)
        Me.pnlApLevels.PerformLayout()
        Me.pnlKpLevels.ResumeLayout(False)
        Me.pnlKpLevels.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rtbGeomagneticDataDetails As System.Windows.Forms.RichTextBox
    Friend WithEvents tabDetails As System.Windows.Forms.TabControl
    Friend WithEvents pgSolarDataDetails As System.Windows.Forms.TabPage
    Friend WithEvents pgGeomagneticDataDetails As System.Windows.Forms.TabPage
    Friend WithEvents pnlSolarDataDetailsTitle As System.Windows.Forms.Panel
    Friend WithEvents lblSolarDataTitle As System.Windows.Forms.Label
    Friend WithEvents pnlApLevels As System.Windows.Forms.Panel
    Friend WithEvents lblApLevel3 As System.Windows.Forms.Label
    Friend WithEvents lblApLevel6 As System.Windows.Forms.Label
    Friend WithEvents lblApLevel4 As System.Windows.Forms.Label
    Friend WithEvents lblApLevel2 As System.Windows.Forms.Label
    Friend WithEvents lblApLevel5 As System.Windows.Forms.Label
    Friend WithEvents lblApLevel1 As System.Windows.Forms.Label
    Friend WithEvents lblApTitle As System.Windows.Forms.Label
    Friend WithEvents lblKpLevel8 As System.Windows.Forms.Label
    Friend WithEvents lblKpLevel7 As System.Windows.Forms.Label
    Friend WithEvents lblKpLevel6 As System.Windows.Forms.Label
    Friend WithEvents lblKpLevel5 As System.Windows.Forms.Label
    Friend WithEvents lblKpLevel4 As System.Windows.Forms.Label
    Friend WithEvents lblKpLevel3 As System.Windows.Forms.Label
    Friend WithEvents lblKpLevel2 As System.Windows.Forms.Label
    Friend WithEvents lblKpLevel1 As System.Windows.Forms.Label
    Friend WithEvents lblKpLevel0 As System.Windows.Forms.Label
    Friend WithEvents lblKpLevel9 As System.Windows.Forms.Label
    Friend WithEvents lblKpTitle As System.Windows.Forms.Label
    Friend WithEvents pnlGeomagneticDataTitle As System.Windows.Forms.Panel
    Friend WithEvents lblGeomagneticDataTitle As System.Windows.Forms.Label
    Friend WithEvents pnlKpLevels As System.Windows.Forms.Panel
    Friend WithEvents rtbSolarData As System.Windows.Forms.RichTextBox
End Class
