<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGUI
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGUI))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFile_LoadMacro = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFile_LoadConfig = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFile_SaveConfig = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFileExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEdit_Pref = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAnalysis = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAnal_Test = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSupport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSupport_DS = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp_About = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp_Disclaimer = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp_Help = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.toolMacro = New System.Windows.Forms.ToolStripButton()
        Me.toolOpen = New System.Windows.Forms.ToolStripButton()
        Me.toolSave = New System.Windows.Forms.ToolStripButton()
        Me.toolCalc = New System.Windows.Forms.ToolStripButton()
        Me.toolNotes = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblStatus = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.lblSiliconRevId = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.optHex = New System.Windows.Forms.RadioButton()
        Me.optDecimal = New System.Windows.Forms.RadioButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabConfig = New System.Windows.Forms.TabPage()
        Me.lblUnits = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.cboSpeed = New System.Windows.Forms.ComboBox()
        Me.checkBoxAcknowladge = New System.Windows.Forms.CheckBox()
        Me.cboWLED = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.chkUserMode = New System.Windows.Forms.CheckBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.tabPref = New System.Windows.Forms.TabPage()
        Me.fraRegister = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblBitNotSet = New System.Windows.Forms.Label()
        Me.cmdUnSetFore = New System.Windows.Forms.Button()
        Me.cmdUnSetBack = New System.Windows.Forms.Button()
        Me.cmdSetFore = New System.Windows.Forms.Button()
        Me.lblBitSet = New System.Windows.Forms.Label()
        Me.cmdSetBack = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.optWeight = New System.Windows.Forms.RadioButton()
        Me.optValue = New System.Windows.Forms.RadioButton()
        Me.fraPath = New System.Windows.Forms.GroupBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtConfigPath = New System.Windows.Forms.TextBox()
        Me.fraManual = New System.Windows.Forms.GroupBox()
        Me.txtNumSteps = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.fraGeneral = New System.Windows.Forms.GroupBox()
        Me.cboDeltaV = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.chkDisableXLink = New System.Windows.Forms.CheckBox()
        Me.txtVref = New System.Windows.Forms.TextBox()
        Me.chkSaveVref = New System.Windows.Forms.CheckBox()
        Me.txtTestPath = New System.Windows.Forms.TextBox()
        Me.listPrefs = New System.Windows.Forms.ListBox()
        Me.cmdDefault = New System.Windows.Forms.Button()
        Me.cmdApply = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.tabTest = New System.Windows.Forms.TabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblReg03 = New System.Windows.Forms.Label()
        Me.reg03 = New ByteControl.myByte()
        Me.cmdWrite03 = New System.Windows.Forms.Button()
        Me.cmdWriteAll = New System.Windows.Forms.Button()
        Me.lblErrorMessage = New System.Windows.Forms.Label()
        Me.USBEventTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblReg00 = New System.Windows.Forms.Label()
        Me.reg00 = New ByteControl.myByte()
        Me.cmdWrite00 = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.cmdPrelogic = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tabConfig.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.tabPref.SuspendLayout()
        Me.fraRegister.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.fraPath.SuspendLayout()
        Me.fraManual.SuspendLayout()
        Me.fraGeneral.SuspendLayout()
        Me.tabTest.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuEdit, Me.mnuAnalysis, Me.mnuSupport, Me.mnuHelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(699, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile_LoadMacro, Me.ToolStripMenuItem1, Me.mnuFile_LoadConfig, Me.mnuFile_SaveConfig, Me.ToolStripMenuItem2, Me.mnuFileExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(35, 20)
        Me.mnuFile.Text = "File"
        '
        'mnuFile_LoadMacro
        '
        Me.mnuFile_LoadMacro.Name = "mnuFile_LoadMacro"
        Me.mnuFile_LoadMacro.Size = New System.Drawing.Size(196, 22)
        Me.mnuFile_LoadMacro.Text = "Load Macro File"
        Me.mnuFile_LoadMacro.Visible = False
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(193, 6)
        Me.ToolStripMenuItem1.Visible = False
        '
        'mnuFile_LoadConfig
        '
        Me.mnuFile_LoadConfig.Name = "mnuFile_LoadConfig"
        Me.mnuFile_LoadConfig.Size = New System.Drawing.Size(196, 22)
        Me.mnuFile_LoadConfig.Text = "Load Configuration File"
        Me.mnuFile_LoadConfig.Visible = False
        '
        'mnuFile_SaveConfig
        '
        Me.mnuFile_SaveConfig.Name = "mnuFile_SaveConfig"
        Me.mnuFile_SaveConfig.Size = New System.Drawing.Size(196, 22)
        Me.mnuFile_SaveConfig.Text = "Save Configuration File"
        Me.mnuFile_SaveConfig.Visible = False
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(193, 6)
        Me.ToolStripMenuItem2.Visible = False
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Name = "mnuFileExit"
        Me.mnuFileExit.Size = New System.Drawing.Size(196, 22)
        Me.mnuFileExit.Text = "Exit"
        '
        'mnuEdit
        '
        Me.mnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEdit_Pref})
        Me.mnuEdit.Name = "mnuEdit"
        Me.mnuEdit.Size = New System.Drawing.Size(37, 20)
        Me.mnuEdit.Text = "Edit"
        Me.mnuEdit.Visible = False
        '
        'mnuEdit_Pref
        '
        Me.mnuEdit_Pref.Name = "mnuEdit_Pref"
        Me.mnuEdit_Pref.Size = New System.Drawing.Size(143, 22)
        Me.mnuEdit_Pref.Text = "Preferences"
        '
        'mnuAnalysis
        '
        Me.mnuAnalysis.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAnal_Test})
        Me.mnuAnalysis.Name = "mnuAnalysis"
        Me.mnuAnalysis.Size = New System.Drawing.Size(58, 20)
        Me.mnuAnalysis.Text = "Analysis"
        Me.mnuAnalysis.Visible = False
        '
        'mnuAnal_Test
        '
        Me.mnuAnal_Test.Name = "mnuAnal_Test"
        Me.mnuAnal_Test.Size = New System.Drawing.Size(135, 22)
        Me.mnuAnal_Test.Text = "Test Mode"
        '
        'mnuSupport
        '
        Me.mnuSupport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSupport_DS})
        Me.mnuSupport.Name = "mnuSupport"
        Me.mnuSupport.Size = New System.Drawing.Size(57, 20)
        Me.mnuSupport.Text = "Support"
        '
        'mnuSupport_DS
        '
        Me.mnuSupport_DS.Name = "mnuSupport_DS"
        Me.mnuSupport_DS.Size = New System.Drawing.Size(160, 22)
        Me.mnuSupport_DS.Text = "View Datasheet"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelp_About, Me.mnuHelp_Disclaimer, Me.mnuHelp_Help})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(40, 20)
        Me.mnuHelp.Text = "Help"
        '
        'mnuHelp_About
        '
        Me.mnuHelp_About.Name = "mnuHelp_About"
        Me.mnuHelp_About.Size = New System.Drawing.Size(132, 22)
        Me.mnuHelp_About.Text = "About"
        '
        'mnuHelp_Disclaimer
        '
        Me.mnuHelp_Disclaimer.Name = "mnuHelp_Disclaimer"
        Me.mnuHelp_Disclaimer.Size = New System.Drawing.Size(132, 22)
        Me.mnuHelp_Disclaimer.Text = "Disclaimer"
        '
        'mnuHelp_Help
        '
        Me.mnuHelp_Help.Name = "mnuHelp_Help"
        Me.mnuHelp_Help.Size = New System.Drawing.Size(132, 22)
        Me.mnuHelp_Help.Text = "Help"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolMacro, Me.toolOpen, Me.toolSave, Me.toolCalc, Me.toolNotes, Me.ToolStripSeparator1, Me.lblStatus, Me.ToolStripSeparator2, Me.ToolStripLabel2, Me.lblSiliconRevId, Me.ToolStripSeparator3, Me.ToolStripLabel1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(699, 25)
        Me.ToolStrip1.TabIndex = 5
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'toolMacro
        '
        Me.toolMacro.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolMacro.Image = CType(resources.GetObject("toolMacro.Image"), System.Drawing.Image)
        Me.toolMacro.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolMacro.Name = "toolMacro"
        Me.toolMacro.Size = New System.Drawing.Size(23, 22)
        Me.toolMacro.Text = "ToolStripButton1"
        Me.toolMacro.ToolTipText = "Load Macro File"
        Me.toolMacro.Visible = False
        '
        'toolOpen
        '
        Me.toolOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolOpen.Image = CType(resources.GetObject("toolOpen.Image"), System.Drawing.Image)
        Me.toolOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolOpen.Name = "toolOpen"
        Me.toolOpen.Size = New System.Drawing.Size(23, 22)
        Me.toolOpen.Text = "ToolStripButton2"
        Me.toolOpen.ToolTipText = "Load Configuration File"
        Me.toolOpen.Visible = False
        '
        'toolSave
        '
        Me.toolSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolSave.Image = CType(resources.GetObject("toolSave.Image"), System.Drawing.Image)
        Me.toolSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolSave.Name = "toolSave"
        Me.toolSave.Size = New System.Drawing.Size(23, 22)
        Me.toolSave.Text = "ToolStripButton3"
        Me.toolSave.ToolTipText = "Save Configuration File"
        Me.toolSave.Visible = False
        '
        'toolCalc
        '
        Me.toolCalc.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolCalc.Image = CType(resources.GetObject("toolCalc.Image"), System.Drawing.Image)
        Me.toolCalc.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolCalc.Name = "toolCalc"
        Me.toolCalc.Size = New System.Drawing.Size(23, 22)
        Me.toolCalc.Text = "ToolStripButton4"
        Me.toolCalc.ToolTipText = "Calculator"
        Me.toolCalc.Visible = False
        '
        'toolNotes
        '
        Me.toolNotes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolNotes.Image = CType(resources.GetObject("toolNotes.Image"), System.Drawing.Image)
        Me.toolNotes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolNotes.Name = "toolNotes"
        Me.toolNotes.Size = New System.Drawing.Size(23, 22)
        Me.toolNotes.Text = "ToolStripButton5"
        Me.toolNotes.ToolTipText = "Note Pad"
        Me.toolNotes.Visible = False
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator1.Visible = False
        '
        'lblStatus
        '
        Me.lblStatus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblStatus.ForeColor = System.Drawing.Color.Red
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(141, 22)
        Me.lblStatus.Text = "<< No EVM Connected >>"
        Me.lblStatus.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator2.Visible = False
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(97, 22)
        Me.ToolStripLabel2.Text = "Silicon Revision ID:"
        Me.ToolStripLabel2.Visible = False
        '
        'lblSiliconRevId
        '
        Me.lblSiliconRevId.Name = "lblSiliconRevId"
        Me.lblSiliconRevId.Size = New System.Drawing.Size(13, 22)
        Me.lblSiliconRevId.Text = "0"
        Me.lblSiliconRevId.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator3.Visible = False
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(104, 22)
        Me.ToolStripLabel1.Text = "TALTETRA Design Tools"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.optHex)
        Me.GroupBox5.Controls.Add(Me.optDecimal)
        Me.GroupBox5.Location = New System.Drawing.Point(385, 178)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBox5.Size = New System.Drawing.Size(129, 58)
        Me.GroupBox5.TabIndex = 127
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Register Value"
        '
        'optHex
        '
        Me.optHex.Checked = True
        Me.optHex.Location = New System.Drawing.Point(6, 26)
        Me.optHex.Name = "optHex"
        Me.optHex.Size = New System.Drawing.Size(45, 16)
        Me.optHex.TabIndex = 0
        Me.optHex.TabStop = True
        Me.optHex.Text = "Hex"
        '
        'optDecimal
        '
        Me.optDecimal.Location = New System.Drawing.Point(40, 26)
        Me.optDecimal.Name = "optDecimal"
        Me.optDecimal.Size = New System.Drawing.Size(71, 16)
        Me.optDecimal.TabIndex = 1
        Me.optDecimal.Text = "Decimal"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 319)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(699, 22)
        Me.StatusStrip1.TabIndex = 128
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.AutoSize = False
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(350, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.AutoSize = False
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(250, 17)
        Me.ToolStripStatusLabel2.Text = "ToolStripStatusLabel2"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.AutoSize = False
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(75, 17)
        Me.ToolStripStatusLabel3.Text = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tabConfig)
        Me.TabControl1.Controls.Add(Me.tabPref)
        Me.TabControl1.Controls.Add(Me.tabTest)
        Me.TabControl1.Location = New System.Drawing.Point(12, 52)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(352, 219)
        Me.TabControl1.TabIndex = 129
        '
        'tabConfig
        '
        Me.tabConfig.Controls.Add(Me.lblUnits)
        Me.tabConfig.Controls.Add(Me.Label1)
        Me.tabConfig.Controls.Add(Me.Label24)
        Me.tabConfig.Controls.Add(Me.cboSpeed)
        Me.tabConfig.Controls.Add(Me.checkBoxAcknowladge)
        Me.tabConfig.Controls.Add(Me.cboWLED)
        Me.tabConfig.Controls.Add(Me.Label10)
        Me.tabConfig.Controls.Add(Me.GroupBox3)
        Me.tabConfig.Controls.Add(Me.Label21)
        Me.tabConfig.Location = New System.Drawing.Point(4, 22)
        Me.tabConfig.Name = "tabConfig"
        Me.tabConfig.Padding = New System.Windows.Forms.Padding(3)
        Me.tabConfig.Size = New System.Drawing.Size(344, 193)
        Me.tabConfig.TabIndex = 0
        Me.tabConfig.Text = "EVM Configuration"
        Me.tabConfig.UseVisualStyleBackColor = True
        '
        'lblUnits
        '
        Me.lblUnits.AutoSize = True
        Me.lblUnits.Location = New System.Drawing.Point(316, 69)
        Me.lblUnits.Name = "lblUnits"
        Me.lblUnits.Size = New System.Drawing.Size(14, 13)
        Me.lblUnits.TabIndex = 43
        Me.lblUnits.Text = "V"
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(102, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 14)
        Me.Label1.TabIndex = 42
        Me.Label1.Text = "01110010"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(6, 68)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(78, 13)
        Me.Label24.TabIndex = 41
        Me.Label24.Text = "Speed (kBit/s):"
        '
        'cboSpeed
        '
        Me.cboSpeed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpeed.FormattingEnabled = True
        Me.cboSpeed.Items.AddRange(New Object() {"166", "100", "10", "1.6"})
        Me.cboSpeed.Location = New System.Drawing.Point(102, 65)
        Me.cboSpeed.Name = "cboSpeed"
        Me.cboSpeed.Size = New System.Drawing.Size(61, 21)
        Me.cboSpeed.TabIndex = 40
        '
        'checkBoxAcknowladge
        '
        Me.checkBoxAcknowladge.AutoSize = True
        Me.checkBoxAcknowladge.Checked = True
        Me.checkBoxAcknowladge.CheckState = System.Windows.Forms.CheckState.Checked
        Me.checkBoxAcknowladge.Location = New System.Drawing.Point(207, 127)
        Me.checkBoxAcknowladge.Name = "checkBoxAcknowladge"
        Me.checkBoxAcknowladge.Size = New System.Drawing.Size(91, 17)
        Me.checkBoxAcknowladge.TabIndex = 32
        Me.checkBoxAcknowladge.Text = "Acknowledge"
        Me.checkBoxAcknowladge.UseVisualStyleBackColor = True
        '
        'cboWLED
        '
        Me.cboWLED.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWLED.Location = New System.Drawing.Point(238, 65)
        Me.cboWLED.Name = "cboWLED"
        Me.cboWLED.Size = New System.Drawing.Size(73, 21)
        Me.cboWLED.TabIndex = 35
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(176, 69)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 13)
        Me.Label10.TabIndex = 34
        Me.Label10.Text = "FB Voltage"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkUserMode)
        Me.GroupBox3.Location = New System.Drawing.Point(9, 98)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(154, 64)
        Me.GroupBox3.TabIndex = 33
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "CTRL Pin Mode"
        '
        'chkUserMode
        '
        Me.chkUserMode.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkUserMode.Location = New System.Drawing.Point(21, 24)
        Me.chkUserMode.Name = "chkUserMode"
        Me.chkUserMode.Size = New System.Drawing.Size(104, 24)
        Me.chkUserMode.TabIndex = 43
        Me.chkUserMode.Text = "IC Disabled"
        Me.chkUserMode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkUserMode.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(6, 38)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(85, 13)
        Me.Label21.TabIndex = 30
        Me.Label21.Text = "Device Address:"
        '
        'tabPref
        '
        Me.tabPref.Controls.Add(Me.fraRegister)
        Me.tabPref.Controls.Add(Me.listPrefs)
        Me.tabPref.Controls.Add(Me.cmdDefault)
        Me.tabPref.Controls.Add(Me.cmdApply)
        Me.tabPref.Controls.Add(Me.cmdCancel)
        Me.tabPref.Location = New System.Drawing.Point(4, 22)
        Me.tabPref.Name = "tabPref"
        Me.tabPref.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPref.Size = New System.Drawing.Size(344, 193)
        Me.tabPref.TabIndex = 1
        Me.tabPref.Text = "Preferences"
        Me.tabPref.UseVisualStyleBackColor = True
        '
        'fraRegister
        '
        Me.fraRegister.Controls.Add(Me.GroupBox2)
        Me.fraRegister.Controls.Add(Me.GroupBox1)
        Me.fraRegister.Controls.Add(Me.fraPath)
        Me.fraRegister.Location = New System.Drawing.Point(106, 12)
        Me.fraRegister.Name = "fraRegister"
        Me.fraRegister.Size = New System.Drawing.Size(226, 167)
        Me.fraRegister.TabIndex = 22
        Me.fraRegister.TabStop = False
        Me.fraRegister.Text = "Registers"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblBitNotSet)
        Me.GroupBox2.Controls.Add(Me.cmdUnSetFore)
        Me.GroupBox2.Controls.Add(Me.cmdUnSetBack)
        Me.GroupBox2.Controls.Add(Me.cmdSetFore)
        Me.GroupBox2.Controls.Add(Me.lblBitSet)
        Me.GroupBox2.Controls.Add(Me.cmdSetBack)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 74)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 87)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Colors"
        '
        'lblBitNotSet
        '
        Me.lblBitNotSet.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblBitNotSet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBitNotSet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblBitNotSet.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblBitNotSet.Location = New System.Drawing.Point(102, 37)
        Me.lblBitNotSet.Name = "lblBitNotSet"
        Me.lblBitNotSet.Size = New System.Drawing.Size(24, 24)
        Me.lblBitNotSet.TabIndex = 7
        Me.lblBitNotSet.Text = "0"
        Me.lblBitNotSet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdUnSetFore
        '
        Me.cmdUnSetFore.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUnSetFore.Location = New System.Drawing.Point(130, 53)
        Me.cmdUnSetFore.Name = "cmdUnSetFore"
        Me.cmdUnSetFore.Size = New System.Drawing.Size(64, 25)
        Me.cmdUnSetFore.TabIndex = 6
        Me.cmdUnSetFore.Text = "Text"
        '
        'cmdUnSetBack
        '
        Me.cmdUnSetBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUnSetBack.Location = New System.Drawing.Point(130, 22)
        Me.cmdUnSetBack.Name = "cmdUnSetBack"
        Me.cmdUnSetBack.Size = New System.Drawing.Size(64, 25)
        Me.cmdUnSetBack.TabIndex = 5
        Me.cmdUnSetBack.Text = "Background"
        '
        'cmdSetFore
        '
        Me.cmdSetFore.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSetFore.Location = New System.Drawing.Point(10, 53)
        Me.cmdSetFore.Name = "cmdSetFore"
        Me.cmdSetFore.Size = New System.Drawing.Size(64, 25)
        Me.cmdSetFore.TabIndex = 4
        Me.cmdSetFore.Text = "Text"
        '
        'lblBitSet
        '
        Me.lblBitSet.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblBitSet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBitSet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblBitSet.ForeColor = System.Drawing.Color.White
        Me.lblBitSet.Location = New System.Drawing.Point(76, 37)
        Me.lblBitSet.Name = "lblBitSet"
        Me.lblBitSet.Size = New System.Drawing.Size(24, 24)
        Me.lblBitSet.TabIndex = 3
        Me.lblBitSet.Text = "1"
        Me.lblBitSet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdSetBack
        '
        Me.cmdSetBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSetBack.Location = New System.Drawing.Point(10, 22)
        Me.cmdSetBack.Name = "cmdSetBack"
        Me.cmdSetBack.Size = New System.Drawing.Size(64, 25)
        Me.cmdSetBack.TabIndex = 2
        Me.cmdSetBack.Text = "Background"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optWeight)
        Me.GroupBox1.Controls.Add(Me.optValue)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 56)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Register Display"
        '
        'optWeight
        '
        Me.optWeight.Location = New System.Drawing.Point(119, 19)
        Me.optWeight.Name = "optWeight"
        Me.optWeight.Size = New System.Drawing.Size(67, 21)
        Me.optWeight.TabIndex = 3
        Me.optWeight.Text = "Weight"
        '
        'optValue
        '
        Me.optValue.Location = New System.Drawing.Point(16, 19)
        Me.optValue.Name = "optValue"
        Me.optValue.Size = New System.Drawing.Size(73, 21)
        Me.optValue.TabIndex = 0
        Me.optValue.Text = "Value"
        '
        'fraPath
        '
        Me.fraPath.Controls.Add(Me.Label26)
        Me.fraPath.Controls.Add(Me.Label27)
        Me.fraPath.Controls.Add(Me.txtConfigPath)
        Me.fraPath.Controls.Add(Me.fraManual)
        Me.fraPath.Controls.Add(Me.txtTestPath)
        Me.fraPath.Location = New System.Drawing.Point(30, 0)
        Me.fraPath.Name = "fraPath"
        Me.fraPath.Size = New System.Drawing.Size(226, 120)
        Me.fraPath.TabIndex = 14
        Me.fraPath.TabStop = False
        Me.fraPath.Text = "Path Variables"
        Me.fraPath.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(8, 68)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(140, 13)
        Me.Label26.TabIndex = 3
        Me.Label26.Text = "Configuration Files Location:"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(16, 16)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(99, 13)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "Test Files Location:"
        '
        'txtConfigPath
        '
        Me.txtConfigPath.Location = New System.Drawing.Point(8, 88)
        Me.txtConfigPath.Name = "txtConfigPath"
        Me.txtConfigPath.Size = New System.Drawing.Size(185, 20)
        Me.txtConfigPath.TabIndex = 1
        '
        'fraManual
        '
        Me.fraManual.Controls.Add(Me.txtNumSteps)
        Me.fraManual.Controls.Add(Me.Label5)
        Me.fraManual.Controls.Add(Me.Label6)
        Me.fraManual.Controls.Add(Me.fraGeneral)
        Me.fraManual.Controls.Add(Me.txtVref)
        Me.fraManual.Controls.Add(Me.chkSaveVref)
        Me.fraManual.Location = New System.Drawing.Point(6, 16)
        Me.fraManual.Name = "fraManual"
        Me.fraManual.Size = New System.Drawing.Size(226, 120)
        Me.fraManual.TabIndex = 11
        Me.fraManual.TabStop = False
        Me.fraManual.Text = "Manual Mode"
        Me.fraManual.Visible = False
        '
        'txtNumSteps
        '
        Me.txtNumSteps.Location = New System.Drawing.Point(172, 80)
        Me.txtNumSteps.Name = "txtNumSteps"
        Me.txtNumSteps.Size = New System.Drawing.Size(43, 20)
        Me.txtNumSteps.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(163, 28)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Maximum Number of Test Steps             (10 to 10000)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(56, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 28)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Vref (V):                       0-V to ignore this"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fraGeneral
        '
        Me.fraGeneral.Controls.Add(Me.cboDeltaV)
        Me.fraGeneral.Controls.Add(Me.Label25)
        Me.fraGeneral.Controls.Add(Me.chkDisableXLink)
        Me.fraGeneral.Location = New System.Drawing.Point(11, 0)
        Me.fraGeneral.Name = "fraGeneral"
        Me.fraGeneral.Size = New System.Drawing.Size(226, 120)
        Me.fraGeneral.TabIndex = 17
        Me.fraGeneral.TabStop = False
        Me.fraGeneral.Text = "General"
        Me.fraGeneral.Visible = False
        '
        'cboDeltaV
        '
        Me.cboDeltaV.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDeltaV.Location = New System.Drawing.Point(136, 59)
        Me.cboDeltaV.Name = "cboDeltaV"
        Me.cboDeltaV.Size = New System.Drawing.Size(72, 21)
        Me.cboDeltaV.TabIndex = 1
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(8, 62)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(126, 13)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "Min VSEL0/VSEL1 Delta"
        '
        'chkDisableXLink
        '
        Me.chkDisableXLink.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDisableXLink.Location = New System.Drawing.Point(76, 28)
        Me.chkDisableXLink.Name = "chkDisableXLink"
        Me.chkDisableXLink.Size = New System.Drawing.Size(132, 24)
        Me.chkDisableXLink.TabIndex = 0
        Me.chkDisableXLink.Text = "Disable Cross Link"
        Me.chkDisableXLink.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtVref
        '
        Me.txtVref.Location = New System.Drawing.Point(170, 48)
        Me.txtVref.Name = "txtVref"
        Me.txtVref.Size = New System.Drawing.Size(43, 20)
        Me.txtVref.TabIndex = 1
        '
        'chkSaveVref
        '
        Me.chkSaveVref.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSaveVref.Location = New System.Drawing.Point(96, 16)
        Me.chkSaveVref.Name = "chkSaveVref"
        Me.chkSaveVref.Size = New System.Drawing.Size(114, 25)
        Me.chkSaveVref.TabIndex = 0
        Me.chkSaveVref.Text = "Save Vref at Exit"
        '
        'txtTestPath
        '
        Me.txtTestPath.Location = New System.Drawing.Point(8, 36)
        Me.txtTestPath.Name = "txtTestPath"
        Me.txtTestPath.Size = New System.Drawing.Size(185, 20)
        Me.txtTestPath.TabIndex = 0
        '
        'listPrefs
        '
        Me.listPrefs.Items.AddRange(New Object() {"Registers"})
        Me.listPrefs.Location = New System.Drawing.Point(12, 12)
        Me.listPrefs.Name = "listPrefs"
        Me.listPrefs.Size = New System.Drawing.Size(88, 134)
        Me.listPrefs.TabIndex = 21
        '
        'cmdDefault
        '
        Me.cmdDefault.Location = New System.Drawing.Point(12, 156)
        Me.cmdDefault.Name = "cmdDefault"
        Me.cmdDefault.Size = New System.Drawing.Size(88, 23)
        Me.cmdDefault.TabIndex = 24
        Me.cmdDefault.Text = "Use Defaults"
        '
        'cmdApply
        '
        Me.cmdApply.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdApply.Location = New System.Drawing.Point(12, 135)
        Me.cmdApply.Name = "cmdApply"
        Me.cmdApply.Size = New System.Drawing.Size(88, 22)
        Me.cmdApply.TabIndex = 23
        Me.cmdApply.Text = "Apply"
        Me.cmdApply.Visible = False
        '
        'cmdCancel
        '
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(12, 85)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(88, 22)
        Me.cmdCancel.TabIndex = 25
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.Visible = False
        '
        'tabTest
        '
        Me.tabTest.Controls.Add(Me.Panel3)
        Me.tabTest.Location = New System.Drawing.Point(4, 22)
        Me.tabTest.Name = "tabTest"
        Me.tabTest.Size = New System.Drawing.Size(344, 193)
        Me.tabTest.TabIndex = 2
        Me.tabTest.Text = "Test Mode"
        Me.tabTest.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.lblReg03)
        Me.Panel3.Controls.Add(Me.reg03)
        Me.Panel3.Controls.Add(Me.cmdWrite03)
        Me.Panel3.Location = New System.Drawing.Point(15, 31)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(307, 38)
        Me.Panel3.TabIndex = 142
        '
        'lblReg03
        '
        Me.lblReg03.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblReg03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblReg03.Location = New System.Drawing.Point(270, 3)
        Me.lblReg03.Name = "lblReg03"
        Me.lblReg03.Size = New System.Drawing.Size(29, 24)
        Me.lblReg03.TabIndex = 72
        Me.lblReg03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg03
        '
        Me.reg03.BitClearBackColor = System.Drawing.Color.Teal
        Me.reg03.BitClearForeColor = System.Drawing.Color.White
        Me.reg03.BitReadOnlyClearBackColor = System.Drawing.Color.LightGray
        Me.reg03.BitReadOnlyClearForeColor = System.Drawing.Color.DarkGray
        Me.reg03.BitReadOnlySetBackColor = System.Drawing.Color.Gray
        Me.reg03.BitReadOnlySetForeColor = System.Drawing.Color.DarkGray
        Me.reg03.BitSetBackColor = System.Drawing.SystemColors.ActiveCaption
        Me.reg03.BitSetForeColor = System.Drawing.Color.White
        Me.reg03.DisplayMode = ByteControl.myByte.ModeType.ByteMode
        Me.reg03.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.reg03.Location = New System.Drawing.Point(58, 3)
        Me.reg03.Name = "reg03"
        Me.reg03.Size = New System.Drawing.Size(210, 28)
        Me.reg03.TabIndex = 71
        '
        'cmdWrite03
        '
        Me.cmdWrite03.Location = New System.Drawing.Point(3, 3)
        Me.cmdWrite03.Name = "cmdWrite03"
        Me.cmdWrite03.Size = New System.Drawing.Size(52, 28)
        Me.cmdWrite03.TabIndex = 70
        Me.cmdWrite03.Text = "Write"
        '
        'cmdWriteAll
        '
        Me.cmdWriteAll.Location = New System.Drawing.Point(380, 242)
        Me.cmdWriteAll.Name = "cmdWriteAll"
        Me.cmdWriteAll.Size = New System.Drawing.Size(307, 31)
        Me.cmdWriteAll.TabIndex = 130
        Me.cmdWriteAll.Text = "Write To All Registers"
        Me.cmdWriteAll.Visible = False
        '
        'lblErrorMessage
        '
        Me.lblErrorMessage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblErrorMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErrorMessage.ForeColor = System.Drawing.Color.Red
        Me.lblErrorMessage.Location = New System.Drawing.Point(12, 285)
        Me.lblErrorMessage.Name = "lblErrorMessage"
        Me.lblErrorMessage.Size = New System.Drawing.Size(675, 22)
        Me.lblErrorMessage.TabIndex = 140
        Me.lblErrorMessage.Text = "lblErrorMessage"
        Me.lblErrorMessage.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.lblReg00)
        Me.Panel1.Controls.Add(Me.reg00)
        Me.Panel1.Controls.Add(Me.cmdWrite00)
        Me.Panel1.Location = New System.Drawing.Point(380, 127)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(307, 38)
        Me.Panel1.TabIndex = 141
        '
        'lblReg00
        '
        Me.lblReg00.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblReg00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblReg00.Location = New System.Drawing.Point(270, 3)
        Me.lblReg00.Name = "lblReg00"
        Me.lblReg00.Size = New System.Drawing.Size(29, 24)
        Me.lblReg00.TabIndex = 72
        Me.lblReg00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reg00
        '
        Me.reg00.BitClearBackColor = System.Drawing.Color.Teal
        Me.reg00.BitClearForeColor = System.Drawing.Color.White
        Me.reg00.BitReadOnlyClearBackColor = System.Drawing.Color.LightGray
        Me.reg00.BitReadOnlyClearForeColor = System.Drawing.Color.DarkGray
        Me.reg00.BitReadOnlySetBackColor = System.Drawing.Color.Gray
        Me.reg00.BitReadOnlySetForeColor = System.Drawing.Color.DarkGray
        Me.reg00.BitSetBackColor = System.Drawing.SystemColors.ActiveCaption
        Me.reg00.BitSetForeColor = System.Drawing.Color.White
        Me.reg00.DisplayMode = ByteControl.myByte.ModeType.ByteMode
        Me.reg00.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.reg00.Location = New System.Drawing.Point(58, 3)
        Me.reg00.Name = "reg00"
        Me.reg00.Size = New System.Drawing.Size(210, 28)
        Me.reg00.TabIndex = 71
        '
        'cmdWrite00
        '
        Me.cmdWrite00.Location = New System.Drawing.Point(3, 3)
        Me.cmdWrite00.Name = "cmdWrite00"
        Me.cmdWrite00.Size = New System.Drawing.Size(52, 28)
        Me.cmdWrite00.TabIndex = 70
        Me.cmdWrite00.Text = "Write"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(377, 111)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(101, 13)
        Me.Label11.TabIndex = 144
        Me.Label11.Text = "FB Voltage Register"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'cmdPrelogic
        '
        Me.cmdPrelogic.Location = New System.Drawing.Point(520, 196)
        Me.cmdPrelogic.Name = "cmdPrelogic"
        Me.cmdPrelogic.Size = New System.Drawing.Size(166, 24)
        Me.cmdPrelogic.TabIndex = 145
        Me.cmdPrelogic.Text = "Send Prelogic Signal"
        Me.cmdPrelogic.UseVisualStyleBackColor = True
        Me.cmdPrelogic.Visible = False
        '
        'frmGUI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(699, 341)
        Me.Controls.Add(Me.cmdPrelogic)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.cmdWriteAll)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblErrorMessage)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmGUI"
        Me.Text = "TPS6116x/70 Controller Software"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.tabConfig.ResumeLayout(False)
        Me.tabConfig.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.tabPref.ResumeLayout(False)
        Me.fraRegister.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.fraPath.ResumeLayout(False)
        Me.fraPath.PerformLayout()
        Me.fraManual.ResumeLayout(False)
        Me.fraManual.PerformLayout()
        Me.fraGeneral.ResumeLayout(False)
        Me.fraGeneral.PerformLayout()
        Me.tabTest.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFile_LoadMacro As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFile_LoadConfig As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFile_SaveConfig As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFileExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEdit_Pref As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAnalysis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAnal_Test As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSupport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSupport_DS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp_About As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp_Disclaimer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp_Help As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents toolMacro As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolCalc As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolNotes As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblStatus As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lblSiliconRevId As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents optHex As System.Windows.Forms.RadioButton
    Friend WithEvents optDecimal As System.Windows.Forms.RadioButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabConfig As System.Windows.Forms.TabPage
    Friend WithEvents tabPref As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents cboSpeed As System.Windows.Forms.ComboBox
    Friend WithEvents checkBoxAcknowladge As System.Windows.Forms.CheckBox
    Friend WithEvents cboWLED As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents fraRegister As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblBitNotSet As System.Windows.Forms.Label
    Friend WithEvents cmdUnSetFore As System.Windows.Forms.Button
    Friend WithEvents cmdUnSetBack As System.Windows.Forms.Button
    Friend WithEvents cmdSetFore As System.Windows.Forms.Button
    Friend WithEvents lblBitSet As System.Windows.Forms.Label
    Friend WithEvents cmdSetBack As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents optWeight As System.Windows.Forms.RadioButton
    Friend WithEvents optValue As System.Windows.Forms.RadioButton
    Friend WithEvents fraPath As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtConfigPath As System.Windows.Forms.TextBox
    Friend WithEvents fraManual As System.Windows.Forms.GroupBox
    Friend WithEvents txtNumSteps As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents fraGeneral As System.Windows.Forms.GroupBox
    Friend WithEvents cboDeltaV As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents chkDisableXLink As System.Windows.Forms.CheckBox
    Friend WithEvents txtVref As System.Windows.Forms.TextBox
    Friend WithEvents chkSaveVref As System.Windows.Forms.CheckBox
    Friend WithEvents txtTestPath As System.Windows.Forms.TextBox
    Friend WithEvents listPrefs As System.Windows.Forms.ListBox
    Friend WithEvents cmdDefault As System.Windows.Forms.Button
    Friend WithEvents cmdApply As System.Windows.Forms.Button
    Friend WithEvents tabTest As System.Windows.Forms.TabPage
    Friend WithEvents cmdWriteAll As System.Windows.Forms.Button
    Friend WithEvents lblErrorMessage As System.Windows.Forms.Label
    Friend WithEvents USBEventTimer As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblReg00 As System.Windows.Forms.Label
    Friend WithEvents reg00 As ByteControl.myByte
    Friend WithEvents cmdWrite00 As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblReg03 As System.Windows.Forms.Label
    Friend WithEvents reg03 As ByteControl.myByte
    Friend WithEvents cmdWrite03 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents chkUserMode As System.Windows.Forms.CheckBox
    Friend WithEvents lblUnits As System.Windows.Forms.Label
    Friend WithEvents cmdPrelogic As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
