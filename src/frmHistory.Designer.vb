<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHistory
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
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHistory))
        Me.chart30Days = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.chart7Days = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.lbl30Days = New System.Windows.Forms.Label()
        Me.lbl7Days = New System.Windows.Forms.Label()
        Me.btnSFI = New System.Windows.Forms.Button()
        Me.btnSN = New System.Windows.Forms.Button()
        Me.btnAp = New System.Windows.Forms.Button()
        Me.btnKp = New System.Windows.Forms.Button()
        Me.hsbOffset = New System.Windows.Forms.HScrollBar()
        Me.lblZoom = New System.Windows.Forms.Label()
        Me.pnlKp = New System.Windows.Forms.Panel()
        Me.hsbZoom = New System.Windows.Forms.HScrollBar()
        Me.lblOffset = New System.Windows.Forms.Label()
        Me.pnlChart360 = New System.Windows.Forms.Panel()
        CType(Me.chart30Days, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chart7Days, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlKp.SuspendLayout()
        Me.pnlChart360.SuspendLayout()
        Me.SuspendLayout()
        '
        'chart30Days
        '
        Me.chart30Days.Location = New System.Drawing.Point(22, 86)
        Me.chart30Days.Name = "chart30Days"
        Series1.BorderWidth = 3
        Series1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Series1.IsVisibleInLegend = False
        Series1.Name = "30Days"
        Me.chart30Days.Series.Add(Series1)
        Me.chart30Days.Size = New System.Drawing.Size(1100, 240)
        Me.chart30Days.TabIndex = 0
        '
        'chart7Days
        '
        Me.chart7Days.Location = New System.Drawing.Point(22, 408)
        Me.chart7Days.Name = "chart7Days"
        Me.chart7Days.Size = New System.Drawing.Size(1100, 240)
        Me.chart7Days.TabIndex = 1
        '
        'lbl30Days
        '
        Me.lbl30Days.BackColor = System.Drawing.Color.SteelBlue
        Me.lbl30Days.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl30Days.ForeColor = System.Drawing.Color.White
        Me.lbl30Days.Location = New System.Drawing.Point(22, 50)
        Me.lbl30Days.Name = "lbl30Days"
        Me.lbl30Days.Size = New System.Drawing.Size(1100, 36)
        Me.lbl30Days.TabIndex = 2
        Me.lbl30Days.Text = "30-Day A-Index History"
        Me.lbl30Days.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl7Days
        '
        Me.lbl7Days.BackColor = System.Drawing.Color.SteelBlue
        Me.lbl7Days.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl7Days.ForeColor = System.Drawing.Color.White
        Me.lbl7Days.Location = New System.Drawing.Point(22, 372)
        Me.lbl7Days.Name = "lbl7Days"
        Me.lbl7Days.Size = New System.Drawing.Size(1100, 36)
        Me.lbl7Days.TabIndex = 3
        Me.lbl7Days.Text = "7-Day A-Index History"
        Me.lbl7Days.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSFI
        '
        Me.btnSFI.BackColor = System.Drawing.Color.LightGreen
        Me.btnSFI.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSFI.Location = New System.Drawing.Point(22, 12)
        Me.btnSFI.Name = "btnSFI"
        Me.btnSFI.Size = New System.Drawing.Size(163, 29)
        Me.btnSFI.TabIndex = 4
        Me.btnSFI.Text = "Solar Flux Index"
        Me.btnSFI.UseVisualStyleBackColor = False
        '
        'btnSN
        '
        Me.btnSN.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnSN.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSN.Location = New System.Drawing.Point(193, 12)
        Me.btnSN.Name = "btnSN"
        Me.btnSN.Size = New System.Drawing.Size(163, 29)
        Me.btnSN.TabIndex = 5
        Me.btnSN.Text = "Sunspot Number"
        Me.btnSN.UseVisualStyleBackColor = False
        '
        'btnAp
        '
        Me.btnAp.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnAp.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAp.Location = New System.Drawing.Point(364, 12)
        Me.btnAp.Name = "btnAp"
        Me.btnAp.Size = New System.Drawing.Size(163, 29)
        Me.btnAp.TabIndex = 6
        Me.btnAp.Text = "Planetary A-Index"
        Me.btnAp.UseVisualStyleBackColor = False
        '
        'btnKp
        '
        Me.btnKp.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnKp.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKp.Location = New System.Drawing.Point(535, 12)
        Me.btnKp.Name = "btnKp"
        Me.btnKp.Size = New System.Drawing.Size(163, 29)
        Me.btnKp.TabIndex = 7
        Me.btnKp.Text = "Planetary K-Index"
        Me.btnKp.UseVisualStyleBackColor = False
        '
        'hsbOffset
        '
        Me.hsbOffset.LargeChange = 7
        Me.hsbOffset.Location = New System.Drawing.Point(347, 6)
        Me.hsbOffset.Maximum = 29
        Me.hsbOffset.Name = "hsbOffset"
        Me.hsbOffset.Size = New System.Drawing.Size(140, 18)
        Me.hsbOffset.TabIndex = 10
        '
        'lblZoom
        '
        Me.lblZoom.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZoom.Location = New System.Drawing.Point(14, 6)
        Me.lblZoom.Name = "lblZoom"
        Me.lblZoom.Size = New System.Drawing.Size(99, 18)
        Me.lblZoom.TabIndex = 11
        Me.lblZoom.Text = "Zoom"
        Me.lblZoom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlKp
        '
        Me.pnlKp.BackColor = System.Drawing.Color.White
        Me.pnlKp.Controls.Add(Me.hsbZoom)
        Me.pnlKp.Controls.Add(Me.lblOffset)
        Me.pnlKp.Controls.Add(Me.lblZoom)
        Me.pnlKp.Controls.Add(Me.hsbOffset)
        Me.pnlKp.Location = New System.Drawing.Point(300, 3)
        Me.pnlKp.Name = "pnlKp"
        Me.pnlKp.Size = New System.Drawing.Size(501, 30)
        Me.pnlKp.TabIndex = 12
        '
        'hsbZoom
        '
        Me.hsbZoom.LargeChange = 3
        Me.hsbZoom.Location = New System.Drawing.Point(116, 6)
        Me.hsbZoom.Maximum = 16
        Me.hsbZoom.Minimum = 1
        Me.hsbZoom.Name = "hsbZoom"
        Me.hsbZoom.Size = New System.Drawing.Size(140, 18)
        Me.hsbZoom.TabIndex = 13
        Me.hsbZoom.Value = 1
        '
        'lblOffset
        '
        Me.lblOffset.AutoSize = True
        Me.lblOffset.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOffset.Location = New System.Drawing.Point(295, 6)
        Me.lblOffset.Name = "lblOffset"
        Me.lblOffset.Size = New System.Drawing.Size(49, 18)
        Me.lblOffset.TabIndex = 12
        Me.lblOffset.Text = "Offset"
        Me.lblOffset.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlChart360
        '
        Me.pnlChart360.BackColor = System.Drawing.Color.White
        Me.pnlChart360.Controls.Add(Me.pnlKp)
        Me.pnlChart360.Location = New System.Drawing.Point(22, 326)
        Me.pnlChart360.Name = "pnlChart360"
        Me.pnlChart360.Size = New System.Drawing.Size(1100, 36)
        Me.pnlChart360.TabIndex = 13
        '
        'frmHistory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(1148, 672)
        Me.Controls.Add(Me.pnlChart360)
        Me.Controls.Add(Me.btnSFI)
        Me.Controls.Add(Me.btnSN)
        Me.Controls.Add(Me.btnKp)
        Me.Controls.Add(Me.lbl7Days)
        Me.Controls.Add(Me.btnAp)
        Me.Controls.Add(Me.lbl30Days)
        Me.Controls.Add(Me.chart7Days)
        Me.Controls.Add(Me.chart30Days)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHistory"
        CType(Me.chart30Days, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chart7Days, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlKp.ResumeLayout(False)
        Me.pnlKp.PerformLayout()
        Me.pnlChart360.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chart30Days As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chart7Days As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents lbl30Days As System.Windows.Forms.Label
    Friend WithEvents lbl7Days As System.Windows.Forms.Label
    Friend WithEvents btnSFI As System.Windows.Forms.Button
    Friend WithEvents btnSN As System.Windows.Forms.Button
    Friend WithEvents btnAp As System.Windows.Forms.Button
    Friend WithEvents btnKp As System.Windows.Forms.Button
    Friend WithEvents hsbOffset As System.Windows.Forms.HScrollBar
    Friend WithEvents lblZoom As System.Windows.Forms.Label
    Friend WithEvents pnlKp As System.Windows.Forms.Panel
    Friend WithEvents lblOffset As System.Windows.Forms.Label
    Friend WithEvents hsbZoom As System.Windows.Forms.HScrollBar
    Friend WithEvents pnlChart360 As System.Windows.Forms.Panel
End Class
