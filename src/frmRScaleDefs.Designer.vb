<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRScaleDefs
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblR0def = New System.Windows.Forms.Label
        Me.lblR5def = New System.Windows.Forms.Label
        Me.lblR0 = New System.Windows.Forms.Label
        Me.lblR1def = New System.Windows.Forms.Label
        Me.lblR1 = New System.Windows.Forms.Label
        Me.lblR4 = New System.Windows.Forms.Label
        Me.lblR2def = New System.Windows.Forms.Label
        Me.lblR2 = New System.Windows.Forms.Label
        Me.lblR4def = New System.Windows.Forms.Label
        Me.lblR3def = New System.Windows.Forms.Label
        Me.lblR3 = New System.Windows.Forms.Label
        Me.lblR5 = New System.Windows.Forms.Label
        Me.pnlRtitle = New System.Windows.Forms.Panel
        Me.lblRtitle = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.pnlClose = New System.Windows.Forms.Panel
        Me.pnlRtitle.SuspendLayout()
        Me.pnlClose.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblR0def
        '
        Me.lblR0def.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR0def.Location = New System.Drawing.Point(58, 349)
        Me.lblR0def.Name = "lblR0def"
        Me.lblR0def.Size = New System.Drawing.Size(589, 40)
        Me.lblR0def.TabIndex = 29
        Me.lblR0def.Text = "No degradation of HF radio communication."
        Me.lblR0def.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblR5def
        '
        Me.lblR5def.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR5def.Location = New System.Drawing.Point(58, 69)
        Me.lblR5def.Name = "lblR5def"
        Me.lblR5def.Size = New System.Drawing.Size(589, 40)
        Me.lblR5def.TabIndex = 24
        Me.lblR5def.Text = "Complete HF radio blackout on the entire sunlit side of the Earth lasting for a nu" & _
            "mber of hours. This results in no HF radio contacts in this sector."
        Me.lblR5def.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblR0
        '
        Me.lblR0.BackColor = System.Drawing.Color.LawnGreen
        Me.lblR0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblR0.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR0.ForeColor = System.Drawing.Color.Black
        Me.lblR0.Location = New System.Drawing.Point(12, 349)
        Me.lblR0.Name = "lblR0"
        Me.lblR0.Size = New System.Drawing.Size(40, 40)
        Me.lblR0.TabIndex = 35
        Me.lblR0.Text = "R0"
        Me.lblR0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblR1def
        '
        Me.lblR1def.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR1def.Location = New System.Drawing.Point(58, 293)
        Me.lblR1def.Name = "lblR1def"
        Me.lblR1def.Size = New System.Drawing.Size(589, 40)
        Me.lblR1def.TabIndex = 28
        Me.lblR1def.Text = "Weak or minor degradation of HF radio communication on sunlit side of Earth, occa" & _
            "sional loss of radio contact."
        Me.lblR1def.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblR1
        '
        Me.lblR1.BackColor = System.Drawing.Color.Khaki
        Me.lblR1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblR1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR1.ForeColor = System.Drawing.Color.Black
        Me.lblR1.Location = New System.Drawing.Point(12, 293)
        Me.lblR1.Name = "lblR1"
        Me.lblR1.Size = New System.Drawing.Size(40, 40)
        Me.lblR1.TabIndex = 34
        Me.lblR1.Text = "R1"
        Me.lblR1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblR4
        '
        Me.lblR4.BackColor = System.Drawing.Color.Red
        Me.lblR4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblR4.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR4.ForeColor = System.Drawing.Color.White
        Me.lblR4.Location = New System.Drawing.Point(12, 125)
        Me.lblR4.Name = "lblR4"
        Me.lblR4.Size = New System.Drawing.Size(40, 40)
        Me.lblR4.TabIndex = 31
        Me.lblR4.Text = "R4"
        Me.lblR4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblR2def
        '
        Me.lblR2def.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR2def.Location = New System.Drawing.Point(58, 237)
        Me.lblR2def.Name = "lblR2def"
        Me.lblR2def.Size = New System.Drawing.Size(589, 40)
        Me.lblR2def.TabIndex = 27
        Me.lblR2def.Text = "Limited blackout of HF radio communication on sunlit side of Earth, loss of radio " & _
            "contact for tens of minutes."
        Me.lblR2def.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblR2
        '
        Me.lblR2.BackColor = System.Drawing.Color.Gold
        Me.lblR2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblR2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR2.ForeColor = System.Drawing.Color.Black
        Me.lblR2.Location = New System.Drawing.Point(12, 237)
        Me.lblR2.Name = "lblR2"
        Me.lblR2.Size = New System.Drawing.Size(40, 40)
        Me.lblR2.TabIndex = 33
        Me.lblR2.Text = "R2"
        Me.lblR2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblR4def
        '
        Me.lblR4def.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR4def.Location = New System.Drawing.Point(58, 125)
        Me.lblR4def.Name = "lblR4def"
        Me.lblR4def.Size = New System.Drawing.Size(589, 40)
        Me.lblR4def.TabIndex = 25
        Me.lblR4def.Text = "HF radio communication blackout on most of the sunlit side of Earth for one to two" & _
            " hours. HF radio contact lost during this time."
        Me.lblR4def.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblR3def
        '
        Me.lblR3def.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR3def.Location = New System.Drawing.Point(58, 181)
        Me.lblR3def.Name = "lblR3def"
        Me.lblR3def.Size = New System.Drawing.Size(589, 40)
        Me.lblR3def.TabIndex = 26
        Me.lblR3def.Text = "Wide area blackout of HF radio communication, loss of radio contact for about an " & _
            "hour on sunlit side of Earth."
        Me.lblR3def.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblR3
        '
        Me.lblR3.BackColor = System.Drawing.Color.Orange
        Me.lblR3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblR3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR3.ForeColor = System.Drawing.Color.Black
        Me.lblR3.Location = New System.Drawing.Point(12, 181)
        Me.lblR3.Name = "lblR3"
        Me.lblR3.Size = New System.Drawing.Size(40, 40)
        Me.lblR3.TabIndex = 32
        Me.lblR3.Text = "R3"
        Me.lblR3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblR5
        '
        Me.lblR5.BackColor = System.Drawing.Color.Firebrick
        Me.lblR5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblR5.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR5.ForeColor = System.Drawing.Color.White
        Me.lblR5.Location = New System.Drawing.Point(12, 69)
        Me.lblR5.Name = "lblR5"
        Me.lblR5.Size = New System.Drawing.Size(40, 40)
        Me.lblR5.TabIndex = 30
        Me.lblR5.Text = "R5"
        Me.lblR5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlRtitle
        '
        Me.pnlRtitle.BackColor = System.Drawing.Color.DimGray
        Me.pnlRtitle.Controls.Add(Me.lblRtitle)
        Me.pnlRtitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlRtitle.Location = New System.Drawing.Point(0, 0)
        Me.pnlRtitle.Name = "pnlRtitle"
        Me.pnlRtitle.Size = New System.Drawing.Size(659, 54)
        Me.pnlRtitle.TabIndex = 36
        '
        'lblRtitle
        '
        Me.lblRtitle.AutoSize = True
        Me.lblRtitle.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRtitle.ForeColor = System.Drawing.Color.White
        Me.lblRtitle.Location = New System.Drawing.Point(21, 13)
        Me.lblRtitle.Name = "lblRtitle"
        Me.lblRtitle.Size = New System.Drawing.Size(617, 29)
        Me.lblRtitle.TabIndex = 0
        Me.lblRtitle.Text = "Radio Blackout Scale Definitions (X-Ray Flux Levels)"
        Me.lblRtitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnClose.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(269, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(121, 26)
        Me.btnClose.TabIndex = 37
        Me.btnClose.Text = "Close Window"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'pnlClose
        '
        Me.pnlClose.BackColor = System.Drawing.Color.Silver
        Me.pnlClose.Controls.Add(Me.btnClose)
        Me.pnlClose.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlClose.Location = New System.Drawing.Point(0, 404)
        Me.pnlClose.Name = "pnlClose"
        Me.pnlClose.Size = New System.Drawing.Size(659, 43)
        Me.pnlClose.TabIndex = 38
        '
        'frmRScaleDefs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(659, 447)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlClose)
        Me.Controls.Add(Me.pnlRtitle)
        Me.Controls.Add(Me.lblR0def)
        Me.Controls.Add(Me.lblR5def)
        Me.Controls.Add(Me.lblR0)
        Me.Controls.Add(Me.lblR1def)
        Me.Controls.Add(Me.lblR1)
        Me.Controls.Add(Me.lblR4)
        Me.Controls.Add(Me.lblR2def)
        Me.Controls.Add(Me.lblR2)
        Me.Controls.Add(Me.lblR4def)
        Me.Controls.Add(Me.lblR3def)
        Me.Controls.Add(Me.lblR3)
        Me.Controls.Add(Me.lblR5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRScaleDefs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.pnlRtitle.ResumeLayout(False)
        Me.pnlRtitle.PerformLayout()
        Me.pnlClose.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblR0def As System.Windows.Forms.Label
    Friend WithEvents lblR5def As System.Windows.Forms.Label
    Friend WithEvents lblR0 As System.Windows.Forms.Label
    Friend WithEvents lblR1def As System.Windows.Forms.Label
    Friend WithEvents lblR1 As System.Windows.Forms.Label
    Friend WithEvents lblR4 As System.Windows.Forms.Label
    Friend WithEvents lblR2def As System.Windows.Forms.Label
    Friend WithEvents lblR2 As System.Windows.Forms.Label
    Friend WithEvents lblR4def As System.Windows.Forms.Label
    Friend WithEvents lblR3def As System.Windows.Forms.Label
    Friend WithEvents lblR3 As System.Windows.Forms.Label
    Friend WithEvents lblR5 As System.Windows.Forms.Label
    Friend WithEvents pnlRtitle As System.Windows.Forms.Panel
    Friend WithEvents lblRtitle As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents pnlClose As System.Windows.Forms.Panel
End Class
