<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgSettings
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

    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents udSFIlow As System.Windows.Forms.NumericUpDown
    Friend WithEvents udSFIhigh As System.Windows.Forms.NumericUpDown
    Friend WithEvents udAhigh As System.Windows.Forms.NumericUpDown
    Friend WithEvents udAlow As System.Windows.Forms.NumericUpDown
    Friend WithEvents udKlow As System.Windows.Forms.NumericUpDown
    Friend WithEvents udKhigh As System.Windows.Forms.NumericUpDown
    Friend WithEvents upUpdateInterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblHighSFI As System.Windows.Forms.Label
    Friend WithEvents lblLowSFI As System.Windows.Forms.Label
    Friend WithEvents lblMedSFI As System.Windows.Forms.Label
    Friend WithEvents lblMedAindex As System.Windows.Forms.Label
    Friend WithEvents lblLowAindex As System.Windows.Forms.Label
    Friend WithEvents lblHighAindex As System.Windows.Forms.Label
    Friend WithEvents lblMedKindex As System.Windows.Forms.Label
    Friend WithEvents lblLowKindex As System.Windows.Forms.Label
    Friend WithEvents lblHighKindex As System.Windows.Forms.Label
    Friend WithEvents txtAKdataURL As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtSFIdataURL As System.Windows.Forms.TextBox
    Friend WithEvents lblMedSN As System.Windows.Forms.Label
    Friend WithEvents lblLowSN As System.Windows.Forms.Label
    Friend WithEvents lblHighSN As System.Windows.Forms.Label
    Friend WithEvents udSNlow As System.Windows.Forms.NumericUpDown
    Friend WithEvents tmrFlash As System.Windows.Forms.Timer
    Friend WithEvents pnlSFIsettings As System.Windows.Forms.Panel
    Friend WithEvents lblSFIsettings As System.Windows.Forms.Label
    Friend WithEvents pnlAsettings As System.Windows.Forms.Panel
    Friend WithEvents pnlKsettings As System.Windows.Forms.Panel
    Friend WithEvents pnlSSNsettings As System.Windows.Forms.Panel
    Friend WithEvents pnlDataSourceURLs As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnDiscard As System.Windows.Forms.Button
    Friend WithEvents btnDefault As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents chkAlwaysOnTop As System.Windows.Forms.CheckBox
    Friend WithEvents chkStartupVersionCheck As System.Windows.Forms.CheckBox
    Friend WithEvents udSNhigh As System.Windows.Forms.NumericUpDown
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblMedSFI = New System.Windows.Forms.Label()
        Me.lblLowSFI = New System.Windows.Forms.Label()
        Me.lblHighSFI = New System.Windows.Forms.Label()
        Me.udSFIlow = New System.Windows.Forms.NumericUpDown()
        Me.udSFIhigh = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblMedAindex = New System.Windows.Forms.Label()
        Me.lblLowAindex = New System.Windows.Forms.Label()
        Me.lblHighAindex = New System.Windows.Forms.Label()
        Me.udAlow = New System.Windows.Forms.NumericUpDown()
        Me.udAhigh = New System.Windows.Forms.NumericUpDown()
        Me.lblMedKindex = New System.Windows.Forms.Label()
        Me.lblLowKindex = New System.Windows.Forms.Label()
        Me.lblHighKindex = New System.Windows.Forms.Label()
        Me.udKlow = New System.Windows.Forms.NumericUpDown()
        Me.udKhigh = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtAKdataURL = New System.Windows.Forms.TextBox()
        Me.txtSFIdataURL = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.upUpdateInterval = New System.Windows.Forms.NumericUpDown()
        Me.lblMedSN = New System.Windows.Forms.Label()
        Me.lblLowSN = New System.Windows.Forms.Label()
        Me.lblHighSN = New System.Windows.Forms.Label()
        Me.udSNlow = New System.Windows.Forms.NumericUpDown()
        Me.udSNhigh = New System.Windows.Forms.NumericUpDown()
        Me.tmrFlash = New System.Windows.Forms.Timer(Me.components)
        Me.pnlSFIsettings = New System.Windows.Forms.Panel()
        Me.lblSFIsettings = New System.Windows.Forms.Label()
        Me.pnlAsettings = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.pnlKsettings = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.pnlSSNsettings = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.pnlDataSourceURLs = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnDiscard = New System.Windows.Forms.Button()
        Me.btnDefault = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.chkStartupVersionCheck = New System.Windows.Forms.CheckBox()
        Me.chkAlwaysOnTop = New System.Windows.Forms.CheckBox()
        Me.Label31 = New System.Windows.Forms.Label()
        CType(Me.udSFIlow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udSFIhigh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udAlow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udAhigh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udKlow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udKhigh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.upUpdateInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udSNlow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udSNhigh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSFIsettings.SuspendLayout()
        Me.pnlAsettings.SuspendLayout()
        Me.pnlKsettings.SuspendLayout()
        Me.pnlSSNsettings.SuspendLayout()
        Me.pnlDataSourceURLs.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblMedSFI
        '
        Me.lblMedSFI.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblMedSFI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMedSFI.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMedSFI.Location = New System.Drawing.Point(160, 115)
        Me.lblMedSFI.Name = "lblMedSFI"
        Me.lblMedSFI.Size = New System.Drawing.Size(68, 20)
        Me.lblMedSFI.TabIndex = 18
        Me.lblMedSFI.Text = "SFI = ###"
        Me.lblMedSFI.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLowSFI
        '
        Me.lblLowSFI.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblLowSFI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLowSFI.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLowSFI.Location = New System.Drawing.Point(160, 173)
        Me.lblLowSFI.Name = "lblLowSFI"
        Me.lblLowSFI.Size = New System.Drawing.Size(68, 20)
        Me.lblLowSFI.TabIndex = 17
        Me.lblLowSFI.Text = "SFI = ###"
        Me.lblLowSFI.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHighSFI
        '
        Me.lblHighSFI.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblHighSFI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHighSFI.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHighSFI.Location = New System.Drawing.Point(160, 57)
        Me.lblHighSFI.Name = "lblHighSFI"
        Me.lblHighSFI.Size = New System.Drawing.Size(68, 20)
        Me.lblHighSFI.TabIndex = 16
        Me.lblHighSFI.Text = "SFI = ###"
        Me.lblHighSFI.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'udSFIlow
        '
        Me.udSFIlow.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.udSFIlow.Location = New System.Drawing.Point(160, 143)
        Me.udSFIlow.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.udSFIlow.Name = "udSFIlow"
        Me.udSFIlow.Size = New System.Drawing.Size(44, 22)
        Me.udSFIlow.TabIndex = 12
        Me.udSFIlow.Value = New Decimal(New Integer() {64, 0, 0, 0})
        '
        'udSFIhigh
        '
        Me.udSFIhigh.BackColor = System.Drawing.Color.WhiteSmoke
        Me.udSFIhigh.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.udSFIhigh.Location = New System.Drawing.Point(160, 85)
        Me.udSFIhigh.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.udSFIhigh.Name = "udSFIhigh"
        Me.udSFIhigh.Size = New System.Drawing.Size(44, 22)
        Me.udSFIhigh.TabIndex = 11
        Me.udSFIhigh.Value = New Decimal(New Integer() {64, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 143)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 20)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Medium-Low Threshold"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 85)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 20)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "High-Medium Threshold"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 173)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 20)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Low Value Display"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 115)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 20)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Medium Value Display"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "High Value Display"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMedAindex
        '
        Me.lblMedAindex.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblMedAindex.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMedAindex.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMedAindex.Location = New System.Drawing.Point(160, 115)
        Me.lblMedAindex.Name = "lblMedAindex"
        Me.lblMedAindex.Size = New System.Drawing.Size(68, 20)
        Me.lblMedAindex.TabIndex = 21
        Me.lblMedAindex.Text = "Ap = ###"
        Me.lblMedAindex.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLowAindex
        '
        Me.lblLowAindex.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblLowAindex.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLowAindex.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLowAindex.Location = New System.Drawing.Point(160, 173)
        Me.lblLowAindex.Name = "lblLowAindex"
        Me.lblLowAindex.Size = New System.Drawing.Size(68, 20)
        Me.lblLowAindex.TabIndex = 20
        Me.lblLowAindex.Text = "Ap = ###"
        Me.lblLowAindex.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHighAindex
        '
        Me.lblHighAindex.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblHighAindex.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHighAindex.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHighAindex.Location = New System.Drawing.Point(160, 57)
        Me.lblHighAindex.Name = "lblHighAindex"
        Me.lblHighAindex.Size = New System.Drawing.Size(68, 20)
        Me.lblHighAindex.TabIndex = 19
        Me.lblHighAindex.Text = "Ap = ###"
        Me.lblHighAindex.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'udAlow
        '
        Me.udAlow.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.udAlow.Location = New System.Drawing.Point(160, 143)
        Me.udAlow.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.udAlow.Name = "udAlow"
        Me.udAlow.Size = New System.Drawing.Size(44, 22)
        Me.udAlow.TabIndex = 12
        Me.udAlow.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'udAhigh
        '
        Me.udAhigh.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.udAhigh.Location = New System.Drawing.Point(160, 85)
        Me.udAhigh.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.udAhigh.Name = "udAhigh"
        Me.udAhigh.Size = New System.Drawing.Size(44, 22)
        Me.udAhigh.TabIndex = 11
        Me.udAhigh.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblMedKindex
        '
        Me.lblMedKindex.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblMedKindex.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMedKindex.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMedKindex.Location = New System.Drawing.Point(160, 115)
        Me.lblMedKindex.Name = "lblMedKindex"
        Me.lblMedKindex.Size = New System.Drawing.Size(68, 20)
        Me.lblMedKindex.TabIndex = 21
        Me.lblMedKindex.Text = "Kp = ##"
        Me.lblMedKindex.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLowKindex
        '
        Me.lblLowKindex.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblLowKindex.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLowKindex.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLowKindex.Location = New System.Drawing.Point(160, 173)
        Me.lblLowKindex.Name = "lblLowKindex"
        Me.lblLowKindex.Size = New System.Drawing.Size(68, 20)
        Me.lblLowKindex.TabIndex = 20
        Me.lblLowKindex.Text = "Kp = ##"
        Me.lblLowKindex.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHighKindex
        '
        Me.lblHighKindex.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblHighKindex.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHighKindex.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHighKindex.Location = New System.Drawing.Point(160, 57)
        Me.lblHighKindex.Name = "lblHighKindex"
        Me.lblHighKindex.Size = New System.Drawing.Size(68, 20)
        Me.lblHighKindex.TabIndex = 19
        Me.lblHighKindex.Text = "Kp = ##"
        Me.lblHighKindex.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'udKlow
        '
        Me.udKlow.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.udKlow.Location = New System.Drawing.Point(160, 143)
        Me.udKlow.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.udKlow.Name = "udKlow"
        Me.udKlow.Size = New System.Drawing.Size(44, 22)
        Me.udKlow.TabIndex = 12
        Me.udKlow.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'udKhigh
        '
        Me.udKhigh.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.udKhigh.Location = New System.Drawing.Point(160, 85)
        Me.udKhigh.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.udKhigh.Name = "udKhigh"
        Me.udKhigh.Size = New System.Drawing.Size(44, 22)
        Me.udKhigh.TabIndex = 11
        Me.udKhigh.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(505, 93)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(291, 16)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "A-Index && K-Index Data Source"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(11, 93)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(188, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Solar Flux Index && Sunspot Number Data Source"
        '
        'txtAKdataURL
        '
        Me.txtAKdataURL.BackColor = System.Drawing.Color.Gainsboro
        Me.txtAKdataURL.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAKdataURL.Location = New System.Drawing.Point(508, 109)
        Me.txtAKdataURL.Name = "txtAKdataURL"
        Me.txtAKdataURL.ReadOnly = True
        Me.txtAKdataURL.Size = New System.Drawing.Size(489, 22)
        Me.txtAKdataURL.TabIndex = 3
        '
        'txtSFIdataURL
        '
        Me.txtSFIdataURL.BackColor = System.Drawing.Color.Gainsboro
        Me.txtSFIdataURL.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSFIdataURL.Location = New System.Drawing.Point(11, 109)
        Me.txtSFIdataURL.Name = "txtSFIdataURL"
        Me.txtSFIdataURL.ReadOnly = True
        Me.txtSFIdataURL.Size = New System.Drawing.Size(491, 22)
        Me.txtSFIdataURL.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(699, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Minutes"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'upUpdateInterval
        '
        Me.upUpdateInterval.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.upUpdateInterval.Location = New System.Drawing.Point(633, 55)
        Me.upUpdateInterval.Maximum = New Decimal(New Integer() {1440, 0, 0, 0})
        Me.upUpdateInterval.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.upUpdateInterval.Name = "upUpdateInterval"
        Me.upUpdateInterval.Size = New System.Drawing.Size(60, 26)
        Me.upUpdateInterval.TabIndex = 0
        Me.upUpdateInterval.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.upUpdateInterval.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'lblMedSN
        '
        Me.lblMedSN.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblMedSN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMedSN.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMedSN.Location = New System.Drawing.Point(160, 115)
        Me.lblMedSN.Name = "lblMedSN"
        Me.lblMedSN.Size = New System.Drawing.Size(72, 20)
        Me.lblMedSN.TabIndex = 18
        Me.lblMedSN.Text = "SN = ###"
        Me.lblMedSN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLowSN
        '
        Me.lblLowSN.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblLowSN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLowSN.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLowSN.Location = New System.Drawing.Point(160, 173)
        Me.lblLowSN.Name = "lblLowSN"
        Me.lblLowSN.Size = New System.Drawing.Size(72, 20)
        Me.lblLowSN.TabIndex = 17
        Me.lblLowSN.Text = "SN = ###"
        Me.lblLowSN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHighSN
        '
        Me.lblHighSN.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblHighSN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHighSN.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHighSN.Location = New System.Drawing.Point(160, 57)
        Me.lblHighSN.Name = "lblHighSN"
        Me.lblHighSN.Size = New System.Drawing.Size(72, 20)
        Me.lblHighSN.TabIndex = 16
        Me.lblHighSN.Text = "SN = ###"
        Me.lblHighSN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'udSNlow
        '
        Me.udSNlow.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.udSNlow.Location = New System.Drawing.Point(160, 143)
        Me.udSNlow.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.udSNlow.Name = "udSNlow"
        Me.udSNlow.Size = New System.Drawing.Size(44, 22)
        Me.udSNlow.TabIndex = 12
        Me.udSNlow.Value = New Decimal(New Integer() {64, 0, 0, 0})
        '
        'udSNhigh
        '
        Me.udSNhigh.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.udSNhigh.Location = New System.Drawing.Point(160, 85)
        Me.udSNhigh.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.udSNhigh.Name = "udSNhigh"
        Me.udSNhigh.Size = New System.Drawing.Size(44, 22)
        Me.udSNhigh.TabIndex = 11
        Me.udSNhigh.Value = New Decimal(New Integer() {64, 0, 0, 0})
        '
        'tmrFlash
        '
        Me.tmrFlash.Enabled = True
        Me.tmrFlash.Interval = 750
        '
        'pnlSFIsettings
        '
        Me.pnlSFIsettings.BackColor = System.Drawing.Color.Gainsboro
        Me.pnlSFIsettings.Controls.Add(Me.lblHighSFI)
        Me.pnlSFIsettings.Controls.Add(Me.lblMedSFI)
        Me.pnlSFIsettings.Controls.Add(Me.lblSFIsettings)
        Me.pnlSFIsettings.Controls.Add(Me.lblLowSFI)
        Me.pnlSFIsettings.Controls.Add(Me.Label2)
        Me.pnlSFIsettings.Controls.Add(Me.udSFIlow)
        Me.pnlSFIsettings.Controls.Add(Me.Label3)
        Me.pnlSFIsettings.Controls.Add(Me.udSFIhigh)
        Me.pnlSFIsettings.Controls.Add(Me.Label4)
        Me.pnlSFIsettings.Controls.Add(Me.Label8)
        Me.pnlSFIsettings.Controls.Add(Me.Label6)
        Me.pnlSFIsettings.Location = New System.Drawing.Point(12, 163)
        Me.pnlSFIsettings.Name = "pnlSFIsettings"
        Me.pnlSFIsettings.Size = New System.Drawing.Size(248, 206)
        Me.pnlSFIsettings.TabIndex = 13
        '
        'lblSFIsettings
        '
        Me.lblSFIsettings.BackColor = System.Drawing.Color.SteelBlue
        Me.lblSFIsettings.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSFIsettings.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSFIsettings.ForeColor = System.Drawing.Color.White
        Me.lblSFIsettings.Location = New System.Drawing.Point(0, 0)
        Me.lblSFIsettings.Name = "lblSFIsettings"
        Me.lblSFIsettings.Size = New System.Drawing.Size(248, 47)
        Me.lblSFIsettings.TabIndex = 0
        Me.lblSFIsettings.Text = "Solar Flux Index" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Display Settings"
        Me.lblSFIsettings.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlAsettings
        '
        Me.pnlAsettings.BackColor = System.Drawing.Color.Gainsboro
        Me.pnlAsettings.Controls.Add(Me.Label10)
        Me.pnlAsettings.Controls.Add(Me.Label11)
        Me.pnlAsettings.Controls.Add(Me.Label12)
        Me.pnlAsettings.Controls.Add(Me.Label13)
        Me.pnlAsettings.Controls.Add(Me.Label14)
        Me.pnlAsettings.Controls.Add(Me.lblHighAindex)
        Me.pnlAsettings.Controls.Add(Me.Label17)
        Me.pnlAsettings.Controls.Add(Me.lblMedAindex)
        Me.pnlAsettings.Controls.Add(Me.lblLowAindex)
        Me.pnlAsettings.Controls.Add(Me.udAlow)
        Me.pnlAsettings.Controls.Add(Me.udAhigh)
        Me.pnlAsettings.Location = New System.Drawing.Point(266, 163)
        Me.pnlAsettings.Name = "pnlAsettings"
        Me.pnlAsettings.Size = New System.Drawing.Size(248, 206)
        Me.pnlAsettings.TabIndex = 14
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 57)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(150, 20)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "High Value Display"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 115)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(150, 20)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "Medium Value Display"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 173)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(150, 20)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "Low Value Display"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(8, 143)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(150, 20)
        Me.Label13.TabIndex = 27
        Me.Label13.Text = "Medium-Low Threshold"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(8, 85)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(150, 20)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "High-Medium Threshold"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.SteelBlue
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label17.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(0, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(248, 47)
        Me.Label17.TabIndex = 22
        Me.Label17.Text = "Ap Index" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Display Settings"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlKsettings
        '
        Me.pnlKsettings.BackColor = System.Drawing.Color.Gainsboro
        Me.pnlKsettings.Controls.Add(Me.Label18)
        Me.pnlKsettings.Controls.Add(Me.Label19)
        Me.pnlKsettings.Controls.Add(Me.Label20)
        Me.pnlKsettings.Controls.Add(Me.Label21)
        Me.pnlKsettings.Controls.Add(Me.Label22)
        Me.pnlKsettings.Controls.Add(Me.lblHighKindex)
        Me.pnlKsettings.Controls.Add(Me.Label23)
        Me.pnlKsettings.Controls.Add(Me.lblMedKindex)
        Me.pnlKsettings.Controls.Add(Me.lblLowKindex)
        Me.pnlKsettings.Controls.Add(Me.udKlow)
        Me.pnlKsettings.Controls.Add(Me.udKhigh)
        Me.pnlKsettings.Location = New System.Drawing.Point(520, 163)
        Me.pnlKsettings.Name = "pnlKsettings"
        Me.pnlKsettings.Size = New System.Drawing.Size(248, 206)
        Me.pnlKsettings.TabIndex = 15
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(8, 57)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(150, 20)
        Me.Label18.TabIndex = 23
        Me.Label18.Text = "High Value Display"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(8, 115)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(150, 20)
        Me.Label19.TabIndex = 24
        Me.Label19.Text = "Medium Value Display"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(8, 173)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(150, 20)
        Me.Label20.TabIndex = 25
        Me.Label20.Text = "Low Value Display"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(8, 143)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(150, 20)
        Me.Label21.TabIndex = 27
        Me.Label21.Text = "Medium-Low Threshold"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(8, 85)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(150, 20)
        Me.Label22.TabIndex = 26
        Me.Label22.Text = "High-Medium Threshold"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.SteelBlue
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label23.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(0, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(248, 47)
        Me.Label23.TabIndex = 22
        Me.Label23.Text = "Kp Index" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Display Settings"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlSSNsettings
        '
        Me.pnlSSNsettings.BackColor = System.Drawing.Color.Gainsboro
        Me.pnlSSNsettings.Controls.Add(Me.Label24)
        Me.pnlSSNsettings.Controls.Add(Me.Label25)
        Me.pnlSSNsettings.Controls.Add(Me.Label26)
        Me.pnlSSNsettings.Controls.Add(Me.Label27)
        Me.pnlSSNsettings.Controls.Add(Me.Label28)
        Me.pnlSSNsettings.Controls.Add(Me.lblHighSN)
        Me.pnlSSNsettings.Controls.Add(Me.Label30)
        Me.pnlSSNsettings.Controls.Add(Me.lblMedSN)
        Me.pnlSSNsettings.Controls.Add(Me.lblLowSN)
        Me.pnlSSNsettings.Controls.Add(Me.udSNlow)
        Me.pnlSSNsettings.Controls.Add(Me.udSNhigh)
        Me.pnlSSNsettings.Location = New System.Drawing.Point(774, 163)
        Me.pnlSSNsettings.Name = "pnlSSNsettings"
        Me.pnlSSNsettings.Size = New System.Drawing.Size(248, 206)
        Me.pnlSSNsettings.TabIndex = 16
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(8, 57)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(150, 20)
        Me.Label24.TabIndex = 20
        Me.Label24.Text = "High Value Display"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(8, 115)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(150, 20)
        Me.Label25.TabIndex = 21
        Me.Label25.Text = "Medium Value Display"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(8, 173)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(150, 20)
        Me.Label26.TabIndex = 22
        Me.Label26.Text = "Low Value Display"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(8, 143)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(150, 20)
        Me.Label27.TabIndex = 24
        Me.Label27.Text = "Medium-Low Threshold"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(8, 85)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(150, 20)
        Me.Label28.TabIndex = 23
        Me.Label28.Text = "High-Medium Threshold"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.SteelBlue
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label30.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(0, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(248, 47)
        Me.Label30.TabIndex = 19
        Me.Label30.Text = "Sunspot Number" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Display Settings"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlDataSourceURLs
        '
        Me.pnlDataSourceURLs.BackColor = System.Drawing.Color.LemonChiffon
        Me.pnlDataSourceURLs.Controls.Add(Me.txtAKdataURL)
        Me.pnlDataSourceURLs.Controls.Add(Me.txtSFIdataURL)
        Me.pnlDataSourceURLs.Controls.Add(Me.Label7)
        Me.pnlDataSourceURLs.Controls.Add(Me.Label15)
        Me.pnlDataSourceURLs.Controls.Add(Me.Label5)
        Me.pnlDataSourceURLs.Controls.Add(Me.Label9)
        Me.pnlDataSourceURLs.Location = New System.Drawing.Point(12, 375)
        Me.pnlDataSourceURLs.Name = "pnlDataSourceURLs"
        Me.pnlDataSourceURLs.Size = New System.Drawing.Size(1010, 147)
        Me.pnlDataSourceURLs.TabIndex = 20
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Yellow
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Red
        Me.Label15.Location = New System.Drawing.Point(11, 52)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(986, 30)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "NOTE:  These URLs are displayed for information only and cannot be changed."
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.SteelBlue
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(1010, 38)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Data Source URLs"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(502, 60)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(130, 16)
        Me.Label16.TabIndex = 10
        Me.Label16.Text = "Data Update Interval"
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Black
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(1038, 43)
        Me.lblTitle.TabIndex = 22
        Me.lblTitle.Text = "SolarData Program Settings"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnSave.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(12, 528)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(502, 39)
        Me.btnSave.TabIndex = 23
        Me.btnSave.Text = "Save Changes"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'btnDiscard
        '
        Me.btnDiscard.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnDiscard.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDiscard.Location = New System.Drawing.Point(520, 529)
        Me.btnDiscard.Name = "btnDiscard"
        Me.btnDiscard.Size = New System.Drawing.Size(502, 39)
        Me.btnDiscard.TabIndex = 24
        Me.btnDiscard.Text = "Discard Changes"
        Me.btnDiscard.UseVisualStyleBackColor = False
        '
        'btnDefault
        '
        Me.btnDefault.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnDefault.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDefault.Location = New System.Drawing.Point(773, 52)
        Me.btnDefault.Name = "btnDefault"
        Me.btnDefault.Size = New System.Drawing.Size(223, 29)
        Me.btnDefault.TabIndex = 25
        Me.btnDefault.Text = "Reset to Default Settings"
        Me.btnDefault.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel3.Controls.Add(Me.chkStartupVersionCheck)
        Me.Panel3.Controls.Add(Me.chkAlwaysOnTop)
        Me.Panel3.Controls.Add(Me.btnDefault)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.Label31)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.upUpdateInterval)
        Me.Panel3.Location = New System.Drawing.Point(12, 59)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1010, 98)
        Me.Panel3.TabIndex = 26
        '
        'chkStartupVersionCheck
        '
        Me.chkStartupVersionCheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStartupVersionCheck.Location = New System.Drawing.Point(240, 46)
        Me.chkStartupVersionCheck.Name = "chkStartupVersionCheck"
        Me.chkStartupVersionCheck.Size = New System.Drawing.Size(200, 44)
        Me.chkStartupVersionCheck.TabIndex = 26
        Me.chkStartupVersionCheck.Text = "Check for New Version when Program Starts"
        '
        'chkAlwaysOnTop
        '
        Me.chkAlwaysOnTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAlwaysOnTop.Location = New System.Drawing.Point(34, 47)
        Me.chkAlwaysOnTop.Name = "chkAlwaysOnTop"
        Me.chkAlwaysOnTop.Size = New System.Drawing.Size(144, 44)
        Me.chkAlwaysOnTop.TabIndex = 12
        Me.chkAlwaysOnTop.Text = "Always on Top of Other Windows"
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.SteelBlue
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label31.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(0, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(1010, 38)
        Me.Label31.TabIndex = 11
        Me.Label31.Text = "General Program Settings"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dlgSettings
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(1038, 580)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.btnDiscard)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.pnlDataSourceURLs)
        Me.Controls.Add(Me.pnlSSNsettings)
        Me.Controls.Add(Me.pnlKsettings)
        Me.Controls.Add(Me.pnlAsettings)
        Me.Controls.Add(Me.pnlSFIsettings)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "dlgSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.udSFIlow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udSFIhigh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udAlow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udAhigh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udKlow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udKhigh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.upUpdateInterval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udSNlow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udSNhigh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSFIsettings.ResumeLayout(False)
        Me.pnlAsettings.ResumeLayout(False)
        Me.pnlKsettings.ResumeLayout(False)
        Me.pnlSSNsettings.ResumeLayout(False)
        Me.pnlDataSourceURLs.ResumeLayout(False)
        Me.pnlDataSourceURLs.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
