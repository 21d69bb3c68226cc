<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SARComm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SARComm))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MSComm1 = New System.IO.Ports.SerialPort(Me.components)
        Me.sFile = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblConfigFile = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblScriptFile = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScriptsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadScriptToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveScriptToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.comboPort = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.btnReadSettings = New System.Windows.Forms.Button()
        Me.btnWriteSettings = New System.Windows.Forms.Button()
        Me.updnRR = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.updnFL = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.updnIE = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.updnPP = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.updnPS = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.updnSF = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.updnSR = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.tbxScript = New System.Windows.Forms.RichTextBox()
        Me.btnRunScript = New System.Windows.Forms.Button()
        Me.btnClearScript = New System.Windows.Forms.Button()
        Me.msTimer = New System.Windows.Forms.Timer(Me.components)
        Me.secTimer = New System.Windows.Forms.Timer(Me.components)
        Me.tbxOutput = New System.Windows.Forms.RichTextBox()
        Me.led1 = New System.Windows.Forms.Button()
        Me.btnStopScript = New System.Windows.Forms.Button()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.tbxCommands = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.led2 = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.chbxAddLC = New System.Windows.Forms.CheckBox()
        Me.chbxAddRC = New System.Windows.Forms.CheckBox()
        Me.led3 = New System.Windows.Forms.Button()
        Me.led4 = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.updnRR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updnFL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updnIE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updnPP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updnPS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updnSF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updnSR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(17, 17)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblConfigFile, Me.lblScriptFile})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 628)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1349, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblConfigFile
        '
        Me.lblConfigFile.AutoSize = False
        Me.lblConfigFile.Margin = New System.Windows.Forms.Padding(3, 3, 0, 2)
        Me.lblConfigFile.Name = "lblConfigFile"
        Me.lblConfigFile.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.lblConfigFile.Size = New System.Drawing.Size(300, 17)
        Me.lblConfigFile.Text = "Configuration file:"
        Me.lblConfigFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblScriptFile
        '
        Me.lblScriptFile.AutoSize = False
        Me.lblScriptFile.Margin = New System.Windows.Forms.Padding(3, 3, 0, 2)
        Me.lblScriptFile.Name = "lblScriptFile"
        Me.lblScriptFile.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.lblScriptFile.Size = New System.Drawing.Size(300, 17)
        Me.lblScriptFile.Text = "Script file:"
        Me.lblScriptFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 22.09901!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(539, 591)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(488, 37)
        Me.Label1.TabIndex = 205
        Me.Label1.Text = "SAR-CommVS Ventilator Control"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(17, 17)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsToolStripMenuItem, Me.ScriptsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1349, 25)
        Me.MenuStrip1.TabIndex = 206
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadSettingsToolStripMenuItem, Me.SaveSettingsToolStripMenuItem})
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(66, 21)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'LoadSettingsToolStripMenuItem
        '
        Me.LoadSettingsToolStripMenuItem.Name = "LoadSettingsToolStripMenuItem"
        Me.LoadSettingsToolStripMenuItem.Size = New System.Drawing.Size(155, 24)
        Me.LoadSettingsToolStripMenuItem.Text = "&Load settings"
        '
        'SaveSettingsToolStripMenuItem
        '
        Me.SaveSettingsToolStripMenuItem.Name = "SaveSettingsToolStripMenuItem"
        Me.SaveSettingsToolStripMenuItem.Size = New System.Drawing.Size(155, 24)
        Me.SaveSettingsToolStripMenuItem.Text = "&Save settings"
        '
        'ScriptsToolStripMenuItem
        '
        Me.ScriptsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadScriptToolStripMenuItem, Me.SaveScriptToolStripMenuItem})
        Me.ScriptsToolStripMenuItem.Name = "ScriptsToolStripMenuItem"
        Me.ScriptsToolStripMenuItem.Size = New System.Drawing.Size(59, 21)
        Me.ScriptsToolStripMenuItem.Text = "Scripts"
        '
        'LoadScriptToolStripMenuItem
        '
        Me.LoadScriptToolStripMenuItem.Name = "LoadScriptToolStripMenuItem"
        Me.LoadScriptToolStripMenuItem.Size = New System.Drawing.Size(142, 24)
        Me.LoadScriptToolStripMenuItem.Text = "&Load script"
        '
        'SaveScriptToolStripMenuItem
        '
        Me.SaveScriptToolStripMenuItem.Name = "SaveScriptToolStripMenuItem"
        Me.SaveScriptToolStripMenuItem.Size = New System.Drawing.Size(142, 24)
        Me.SaveScriptToolStripMenuItem.Text = "&Save script"
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.Silver
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.11881!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Location = New System.Drawing.Point(1200, 528)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(102, 50)
        Me.btnExit.TabIndex = 207
        Me.btnExit.Text = "EXIT"
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'comboPort
        '
        Me.comboPort.FormattingEnabled = True
        Me.comboPort.Location = New System.Drawing.Point(1061, 551)
        Me.comboPort.Name = "comboPort"
        Me.comboPort.Size = New System.Drawing.Size(99, 21)
        Me.comboPort.TabIndex = 224
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.11881!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(1051, 528)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(107, 20)
        Me.Label41.TabIndex = 225
        Me.Label41.Text = "COM PORT"
        '
        'btnReadSettings
        '
        Me.btnReadSettings.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnReadSettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.980198!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReadSettings.Location = New System.Drawing.Point(43, 551)
        Me.btnReadSettings.Name = "btnReadSettings"
        Me.btnReadSettings.Size = New System.Drawing.Size(164, 49)
        Me.btnReadSettings.TabIndex = 226
        Me.btnReadSettings.Text = "READ SETTINGS FROM VENTILATOR"
        Me.btnReadSettings.UseVisualStyleBackColor = False
        '
        'btnWriteSettings
        '
        Me.btnWriteSettings.BackColor = System.Drawing.Color.Lime
        Me.btnWriteSettings.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnWriteSettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.980198!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteSettings.Location = New System.Drawing.Point(43, 490)
        Me.btnWriteSettings.Name = "btnWriteSettings"
        Me.btnWriteSettings.Size = New System.Drawing.Size(164, 49)
        Me.btnWriteSettings.TabIndex = 227
        Me.btnWriteSettings.Text = "WRITE SETTINGS TO VENTILATOR"
        Me.btnWriteSettings.UseVisualStyleBackColor = False
        '
        'updnRR
        '
        Me.updnRR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.980198!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.updnRR.Location = New System.Drawing.Point(78, 60)
        Me.updnRR.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.updnRR.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.updnRR.Name = "updnRR"
        Me.updnRR.Size = New System.Drawing.Size(93, 23)
        Me.updnRR.TabIndex = 228
        Me.updnRR.Value = New Decimal(New Integer() {55, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.11881!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(31, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 20)
        Me.Label2.TabIndex = 229
        Me.Label2.Text = "RR"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.11881!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(169, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 20)
        Me.Label3.TabIndex = 230
        Me.Label3.Text = "bpm"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.11881!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(169, 121)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 20)
        Me.Label4.TabIndex = 233
        Me.Label4.Text = "ml/min"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.11881!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(33, 118)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 20)
        Me.Label5.TabIndex = 232
        Me.Label5.Text = "FL"
        '
        'updnFL
        '
        Me.updnFL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.980198!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.updnFL.Location = New System.Drawing.Point(78, 118)
        Me.updnFL.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.updnFL.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.updnFL.Name = "updnFL"
        Me.updnFL.Size = New System.Drawing.Size(93, 23)
        Me.updnFL.TabIndex = 231
        Me.updnFL.Value = New Decimal(New Integer() {300, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.11881!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(169, 183)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(25, 20)
        Me.Label6.TabIndex = 236
        Me.Label6.Text = "%"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.11881!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(33, 180)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(26, 20)
        Me.Label7.TabIndex = 235
        Me.Label7.Text = "IE"
        '
        'updnIE
        '
        Me.updnIE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.980198!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.updnIE.Location = New System.Drawing.Point(78, 180)
        Me.updnIE.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.updnIE.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.updnIE.Name = "updnIE"
        Me.updnIE.Size = New System.Drawing.Size(93, 23)
        Me.updnIE.TabIndex = 234
        Me.updnIE.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.11881!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(169, 247)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 20)
        Me.Label8.TabIndex = 239
        Me.Label8.Text = "mmH2O"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.11881!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(33, 244)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(33, 20)
        Me.Label9.TabIndex = 238
        Me.Label9.Text = "PP"
        '
        'updnPP
        '
        Me.updnPP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.980198!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.updnPP.Location = New System.Drawing.Point(78, 244)
        Me.updnPP.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.updnPP.Name = "updnPP"
        Me.updnPP.Size = New System.Drawing.Size(93, 23)
        Me.updnPP.TabIndex = 237
        Me.updnPP.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.11881!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(169, 310)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(77, 20)
        Me.Label10.TabIndex = 242
        Me.Label10.Text = "mmH2O"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.11881!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(33, 307)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(33, 20)
        Me.Label11.TabIndex = 241
        Me.Label11.Text = "PS"
        '
        'updnPS
        '
        Me.updnPS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.980198!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.updnPS.Location = New System.Drawing.Point(78, 307)
        Me.updnPS.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.updnPS.Name = "updnPS"
        Me.updnPS.Size = New System.Drawing.Size(93, 23)
        Me.updnPS.TabIndex = 240
        Me.updnPS.Value = New Decimal(New Integer() {150, 0, 0, 0})
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.11881!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(169, 378)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 20)
        Me.Label12.TabIndex = 245
        Me.Label12.Text = "/br"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.11881!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(33, 375)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(32, 20)
        Me.Label13.TabIndex = 244
        Me.Label13.Text = "SF"
        '
        'updnSF
        '
        Me.updnSF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.980198!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.updnSF.Location = New System.Drawing.Point(78, 375)
        Me.updnSF.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.updnSF.Name = "updnSF"
        Me.updnSF.Size = New System.Drawing.Size(93, 23)
        Me.updnSF.TabIndex = 243
        Me.updnSF.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.11881!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(169, 444)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(25, 20)
        Me.Label14.TabIndex = 248
        Me.Label14.Text = "%"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.11881!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(33, 441)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(34, 20)
        Me.Label15.TabIndex = 247
        Me.Label15.Text = "SR"
        '
        'updnSR
        '
        Me.updnSR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.980198!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.updnSR.Location = New System.Drawing.Point(78, 441)
        Me.updnSR.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.updnSR.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.updnSR.Name = "updnSR"
        Me.updnSR.Size = New System.Drawing.Size(93, 23)
        Me.updnSR.TabIndex = 246
        Me.updnSR.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.980198!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(77, 40)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(75, 17)
        Me.Label16.TabIndex = 249
        Me.Label16.Text = "Resp Rate"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.980198!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(79, 98)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(66, 17)
        Me.Label17.TabIndex = 250
        Me.Label17.Text = "Insp Flow"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.980198!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(73, 160)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(87, 17)
        Me.Label18.TabIndex = 251
        Me.Label18.Text = "Percent Insp"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.980198!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(66, 224)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(101, 17)
        Me.Label19.TabIndex = 252
        Me.Label19.Text = "Peak Pressure"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.980198!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(64, 287)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(97, 17)
        Me.Label20.TabIndex = 253
        Me.Label20.Text = "Sigh Pressure"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.980198!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(62, 355)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(107, 17)
        Me.Label21.TabIndex = 254
        Me.Label21.Text = "Sigh Frequency"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.980198!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(64, 421)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(105, 17)
        Me.Label22.TabIndex = 255
        Me.Label22.Text = "Sigh Percent TI"
        '
        'tbxScript
        '
        Me.tbxScript.EnableAutoDragDrop = True
        Me.tbxScript.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.11881!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxScript.Location = New System.Drawing.Point(283, 60)
        Me.tbxScript.Name = "tbxScript"
        Me.tbxScript.Size = New System.Drawing.Size(216, 401)
        Me.tbxScript.TabIndex = 256
        Me.tbxScript.Text = ""
        '
        'btnRunScript
        '
        Me.btnRunScript.BackColor = System.Drawing.Color.Green
        Me.btnRunScript.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.69307!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRunScript.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnRunScript.Location = New System.Drawing.Point(283, 478)
        Me.btnRunScript.Name = "btnRunScript"
        Me.btnRunScript.Size = New System.Drawing.Size(105, 58)
        Me.btnRunScript.TabIndex = 257
        Me.btnRunScript.Text = "RUN SCRIPT"
        Me.btnRunScript.UseVisualStyleBackColor = False
        '
        'btnClearScript
        '
        Me.btnClearScript.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnClearScript.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.69307!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearScript.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnClearScript.Location = New System.Drawing.Point(283, 542)
        Me.btnClearScript.Name = "btnClearScript"
        Me.btnClearScript.Size = New System.Drawing.Size(216, 58)
        Me.btnClearScript.TabIndex = 258
        Me.btnClearScript.Text = "CLEAR SCRIPT"
        Me.btnClearScript.UseVisualStyleBackColor = False
        '
        'msTimer
        '
        Me.msTimer.Interval = 1
        '
        'secTimer
        '
        Me.secTimer.Interval = 1000
        '
        'tbxOutput
        '
        Me.tbxOutput.EnableAutoDragDrop = True
        Me.tbxOutput.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.11881!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxOutput.Location = New System.Drawing.Point(535, 490)
        Me.tbxOutput.Name = "tbxOutput"
        Me.tbxOutput.Size = New System.Drawing.Size(173, 29)
        Me.tbxOutput.TabIndex = 259
        Me.tbxOutput.Text = ""
        '
        'led1
        '
        Me.led1.Location = New System.Drawing.Point(715, 490)
        Me.led1.Name = "led1"
        Me.led1.Size = New System.Drawing.Size(25, 25)
        Me.led1.TabIndex = 260
        Me.led1.UseVisualStyleBackColor = True
        '
        'btnStopScript
        '
        Me.btnStopScript.BackColor = System.Drawing.Color.Red
        Me.btnStopScript.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Maroon
        Me.btnStopScript.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.69307!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStopScript.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnStopScript.Location = New System.Drawing.Point(394, 478)
        Me.btnStopScript.Name = "btnStopScript"
        Me.btnStopScript.Size = New System.Drawing.Size(105, 58)
        Me.btnStopScript.TabIndex = 0
        Me.btnStopScript.Text = "STOP SCRIPT"
        Me.btnStopScript.UseVisualStyleBackColor = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.11881!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(288, 37)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(188, 20)
        Me.Label23.TabIndex = 263
        Me.Label23.Text = "Type commands here"
        '
        'tbxCommands
        '
        Me.tbxCommands.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbxCommands.Font = New System.Drawing.Font("Liberation Mono", 10.69307!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxCommands.ForeColor = System.Drawing.Color.RoyalBlue
        Me.tbxCommands.Location = New System.Drawing.Point(954, 60)
        Me.tbxCommands.Margin = New System.Windows.Forms.Padding(12, 6, 6, 6)
        Me.tbxCommands.Multiline = True
        Me.tbxCommands.Name = "tbxCommands"
        Me.tbxCommands.Size = New System.Drawing.Size(364, 459)
        Me.tbxCommands.TabIndex = 264
        Me.tbxCommands.Text = resources.GetString("tbxCommands.Text")
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.11881!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(978, 36)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(311, 20)
        Me.Label24.TabIndex = 265
        Me.Label24.Text = "SCRIPT COMMANDS AND SYNTAX"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.11881!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(539, 462)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(158, 20)
        Me.Label25.TabIndex = 266
        Me.Label25.Text = "Current command"
        '
        'BackgroundWorker2
        '
        '
        'led2
        '
        Me.led2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.841584!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.led2.Location = New System.Drawing.Point(779, 490)
        Me.led2.Name = "led2"
        Me.led2.Size = New System.Drawing.Size(38, 25)
        Me.led2.TabIndex = 270
        Me.led2.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.11881!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(763, 467)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(68, 20)
        Me.Label28.TabIndex = 275
        Me.Label28.Text = "Repeat"
        '
        'chbxAddLC
        '
        Me.chbxAddLC.AutoSize = True
        Me.chbxAddLC.Checked = True
        Me.chbxAddLC.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbxAddLC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.11881!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbxAddLC.Location = New System.Drawing.Point(543, 417)
        Me.chbxAddLC.Name = "chbxAddLC"
        Me.chbxAddLC.Size = New System.Drawing.Size(148, 24)
        Me.chbxAddLC.TabIndex = 276
        Me.chbxAddLC.Text = "Add LC to end"
        Me.chbxAddLC.UseVisualStyleBackColor = True
        '
        'chbxAddRC
        '
        Me.chbxAddRC.AutoSize = True
        Me.chbxAddRC.Checked = True
        Me.chbxAddRC.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbxAddRC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.11881!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbxAddRC.Location = New System.Drawing.Point(543, 387)
        Me.chbxAddRC.Name = "chbxAddRC"
        Me.chbxAddRC.Size = New System.Drawing.Size(200, 24)
        Me.chbxAddRC.TabIndex = 277
        Me.chbxAddRC.Text = "Add RC to beginning"
        Me.chbxAddRC.UseVisualStyleBackColor = True
        '
        'led3
        '
        Me.led3.Location = New System.Drawing.Point(213, 564)
        Me.led3.Name = "led3"
        Me.led3.Size = New System.Drawing.Size(25, 25)
        Me.led3.TabIndex = 278
        Me.led3.UseVisualStyleBackColor = True
        '
        'led4
        '
        Me.led4.Location = New System.Drawing.Point(213, 503)
        Me.led4.Name = "led4"
        Me.led4.Size = New System.Drawing.Size(25, 25)
        Me.led4.TabIndex = 279
        Me.led4.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.11881!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(539, 359)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(231, 20)
        Me.Label26.TabIndex = 280
        Me.Label26.Text = "Start/Stop Remote Control"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.68317!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(1185, 594)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(126, 29)
        Me.Label27.TabIndex = 281
        Me.Label27.Text = "DALNENOR, Inc."
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(543, 287)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(88, 52)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 282
        Me.PictureBox1.TabStop = False
        '
        'SARComm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1349, 650)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.led4)
        Me.Controls.Add(Me.led3)
        Me.Controls.Add(Me.chbxAddRC)
        Me.Controls.Add(Me.chbxAddLC)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.led2)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.tbxCommands)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.btnStopScript)
        Me.Controls.Add(Me.led1)
        Me.Controls.Add(Me.tbxOutput)
        Me.Controls.Add(Me.btnClearScript)
        Me.Controls.Add(Me.btnRunScript)
        Me.Controls.Add(Me.tbxScript)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.updnSR)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.updnSF)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.updnPS)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.updnPP)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.updnIE)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.updnFL)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.updnRR)
        Me.Controls.Add(Me.btnWriteSettings)
        Me.Controls.Add(Me.btnReadSettings)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.comboPort)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "SARComm"
        Me.Text = "SAR-CommVS v1.1"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.updnRR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updnFL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updnIE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updnPP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updnPS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updnSF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updnSR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents MSComm1 As System.IO.Ports.SerialPort
    Friend WithEvents sFile As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents comboPort As System.Windows.Forms.ComboBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents btnReadSettings As System.Windows.Forms.Button
    Friend WithEvents btnWriteSettings As System.Windows.Forms.Button
    Friend WithEvents updnRR As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents updnFL As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents updnIE As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents updnPP As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents updnPS As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents updnSF As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents updnSR As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents tbxScript As System.Windows.Forms.RichTextBox
    Friend WithEvents btnRunScript As System.Windows.Forms.Button
    Friend WithEvents btnClearScript As System.Windows.Forms.Button
    Friend WithEvents ScriptsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadScriptToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveScriptToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msTimer As System.Windows.Forms.Timer
    Friend WithEvents secTimer As System.Windows.Forms.Timer
    Friend WithEvents lblConfigFile As ToolStripStatusLabel
    Friend WithEvents lblScriptFile As ToolStripStatusLabel
    Friend WithEvents tbxOutput As RichTextBox
    Friend WithEvents led1 As Button
    Friend WithEvents btnStopScript As Button
    Friend WithEvents Label23 As Label
    Friend WithEvents tbxCommands As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents led2 As Button
    Friend WithEvents Label28 As Label
    Friend WithEvents chbxAddLC As CheckBox
    Friend WithEvents chbxAddRC As CheckBox
    Friend WithEvents led3 As Button
    Friend WithEvents led4 As Button
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents PictureBox1 As PictureBox
End Class
