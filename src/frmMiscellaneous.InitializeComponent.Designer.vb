Friend Partial Class frmMiscellaneous
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMiscellaneous))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me._CmdAction_1 = New System.Windows.Forms.Button
		Me.CboRepeaterMode = New System.Windows.Forms.ComboBox
		Me.txtVOXResetTime = New System.Windows.Forms.TextBox
		Me.txtAutoTXResetTime = New System.Windows.Forms.TextBox
		Me.txtAutoTXResetTimeDig = New System.Windows.Forms.TextBox
		Me.fraKeyLockMode = New System.Windows.Forms.GroupBox
		Me.chkMuteKey = New System.Windows.Forms.CheckBox
		Me.chkCallKey = New System.Windows.Forms.CheckBox
		Me.chkPTTKey = New System.Windows.Forms.CheckBox
		Me.txtTTLTime = New System.Windows.Forms.TextBox
		Me._CboCTCSSdeviation_2 = New System.Windows.Forms.ComboBox
		Me.txtStartingChannel = New System.Windows.Forms.TextBox
		Me.updPoweronResume = New System.Windows.Forms.DomainUpDown
		Me.updDecodeoutalways = New System.Windows.Forms.DomainUpDown
		Me.cboTXInhibit = New System.Windows.Forms.ComboBox
		Me.chkSquelchSetFix = New System.Windows.Forms.CheckBox
		Me.cboSquelchSetFix = New System.Windows.Forms.ComboBox
		Me.updKeyONBeep = New System.Windows.Forms.DomainUpDown
		Me.updPTTONBeep = New System.Windows.Forms.DomainUpDown
		Me.updPTTOFFBeep = New System.Windows.Forms.DomainUpDown
		Me.updAutoVoiceMute = New System.Windows.Forms.DomainUpDown
		Me.updTXPowerChange = New System.Windows.Forms.DomainUpDown
		Me.updInformationDisplay = New System.Windows.Forms.DomainUpDown
		Me.CboCTCSScutoff = New System.Windows.Forms.ComboBox
		Me._CboCTCSSdeviation_1 = New System.Windows.Forms.ComboBox
		Me._CboCTCSSdeviation_0 = New System.Windows.Forms.ComboBox
		Me.cboGroup = New System.Windows.Forms.ComboBox
		Me.txtHangTime = New System.Windows.Forms.TextBox
		Me.cboHangTimeMode = New System.Windows.Forms.ComboBox
		Me.txtEndForcus = New System.Windows.Forms.TextBox
		Me.fraAction = New System.Windows.Forms.GroupBox
		Me.fraMiscellaneous = New System.Windows.Forms.GroupBox
		Me.GroupBox6 = New System.Windows.Forms.GroupBox
		Me._lblMiscellaneous_14 = New System.Windows.Forms.Label
		Me._lblMiscellaneous_13 = New System.Windows.Forms.Label
		Me._lblMiscellaneous_9 = New System.Windows.Forms.Label
		Me._lblMiscellaneous_10 = New System.Windows.Forms.Label
		Me.updCTSSMute = New System.Windows.Forms.DomainUpDown
		Me._lblMiscellaneous_21 = New System.Windows.Forms.Label
		Me.updLowBatteryAlarm = New System.Windows.Forms.DomainUpDown
		Me._lblMiscellaneous_7 = New System.Windows.Forms.Label
		Me._lblMiscellaneous_25 = New System.Windows.Forms.Label
		Me.cboSquelchSetVer = New System.Windows.Forms.ComboBox
		Me._optSquelchSet_0 = New System.Windows.Forms.RadioButton
		Me._optSquelchSet_1 = New System.Windows.Forms.RadioButton
		Me.GroupBox5 = New System.Windows.Forms.GroupBox
		Me._lblMiscellaneous_3 = New System.Windows.Forms.Label
		Me._lblMiscellaneous_4 = New System.Windows.Forms.Label
		Me._lblMiscellaneous_5 = New System.Windows.Forms.Label
		Me.GroupBox4 = New System.Windows.Forms.GroupBox
		Me._lblMiscellaneous_22 = New System.Windows.Forms.Label
		Me._cboKeyAssign_0 = New System.Windows.Forms.ComboBox
		Me._cboKeyAssign_1 = New System.Windows.Forms.ComboBox
		Me._lblMiscellaneous_23 = New System.Windows.Forms.Label
		Me._lblMiscellaneous_24 = New System.Windows.Forms.Label
		Me._cboKeyAssign_2 = New System.Windows.Forms.ComboBox
		Me._lblMiscellaneous_19 = New System.Windows.Forms.Label
		Me._lblMiscellaneous_12 = New System.Windows.Forms.Label
		Me._lblMiscellaneous_16 = New System.Windows.Forms.Label
		Me.updToneSystemChange = New System.Windows.Forms.DomainUpDown
		Me._lblMiscellaneous_17 = New System.Windows.Forms.Label
		Me.cboCHNameDelay = New System.Windows.Forms.ComboBox
		Me._lblMiscellaneous_18 = New System.Windows.Forms.Label
		Me.lblGroup = New System.Windows.Forms.Label
		Me.GroupBox2 = New System.Windows.Forms.GroupBox
		Me._lblMiscellaneous_35 = New System.Windows.Forms.Label
		Me._lblMiscellaneous_34 = New System.Windows.Forms.Label
		Me._lblMiscellaneous_2 = New System.Windows.Forms.Label
		Me.labTTLTime = New System.Windows.Forms.Label
		Me.cboPOWOFFTime = New System.Windows.Forms.ComboBox
		Me._lblMiscellaneous_6 = New System.Windows.Forms.Label
		Me.cboPowerSaveTime = New System.Windows.Forms.ComboBox
		Me._lblMiscellaneous_8 = New System.Windows.Forms.Label
		Me._lblMiscellaneous_27 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me._lblMiscellaneous_11 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me._lblMiscellaneous_20 = New System.Windows.Forms.Label
		Me._lblMiscellaneous_33 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.GroupBox3 = New System.Windows.Forms.GroupBox
		Me.CboVotingInterval = New System.Windows.Forms.ComboBox
		Me._lblMiscellaneous_32 = New System.Windows.Forms.Label
		Me._lblMiscellaneous_31 = New System.Windows.Forms.Label
		Me.CboTransmissionTime = New System.Windows.Forms.ComboBox
		Me.CboVotingTone = New System.Windows.Forms.ComboBox
		Me._lblMiscellaneous_26 = New System.Windows.Forms.Label
		Me._lblMiscellaneous_30 = New System.Windows.Forms.Label
		Me._lblMiscellaneous_29 = New System.Windows.Forms.Label
		Me._lblMiscellaneous_28 = New System.Windows.Forms.Label
		Me.CboCTCSSdeviation = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(Me.components)
		Me.CmdAction = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
		Me.cboKeyAssign = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(Me.components)
		Me.lblMiscellaneous = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.optSquelchSet = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.updChangeSelect = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
		Me.mnuHelp = New System.Windows.Forms.MenuItem
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
		Me.fraKeyLockMode.SuspendLayout()
		Me.fraAction.SuspendLayout()
		Me.fraMiscellaneous.SuspendLayout()
		Me.GroupBox6.SuspendLayout()
		Me.GroupBox5.SuspendLayout()
		Me.GroupBox4.SuspendLayout()
		Me.GroupBox2.SuspendLayout()
		Me.GroupBox3.SuspendLayout()
		CType(Me.CboCTCSSdeviation, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CmdAction, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cboKeyAssign, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblMiscellaneous, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.optSquelchSet, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.updChangeSelect, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox1.SuspendLayout()
		Me.SuspendLayout()
		'
		'_CmdAction_1
		'
		Me._CmdAction_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me._CmdAction_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._CmdAction_1.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._CmdAction_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdAction.SetIndex(Me._CmdAction_1, CType(1, Short))
		Me._CmdAction_1.Location = New System.Drawing.Point(16, 24)
		Me._CmdAction_1.Name = "_CmdAction_1"
		Me._CmdAction_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._CmdAction_1.Size = New System.Drawing.Size(56, 32)
		Me._CmdAction_1.TabIndex = 0
		Me._CmdAction_1.Text = "Exit"
		Me.ToolTip1.SetToolTip(Me._CmdAction_1, "Close this menu")
		Me._CmdAction_1.UseVisualStyleBackColor = False
		'
		'CboRepeaterMode
		'
		Me.CboRepeaterMode.BackColor = System.Drawing.SystemColors.Window
		Me.CboRepeaterMode.Cursor = System.Windows.Forms.Cursors.Default
		Me.CboRepeaterMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CboRepeaterMode.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.CboRepeaterMode.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CboRepeaterMode.Items.AddRange(New Object() {"Internal Rptr Controller", "External Rptr Controller"})
		Me.CboRepeaterMode.Location = New System.Drawing.Point(128, 176)
		Me.CboRepeaterMode.Name = "CboRepeaterMode"
		Me.CboRepeaterMode.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CboRepeaterMode.Size = New System.Drawing.Size(136, 22)
		Me.CboRepeaterMode.TabIndex = 29
		Me.ToolTip1.SetToolTip(Me.CboRepeaterMode, "Internal/External repeater controller")
		'
		'txtVOXResetTime
		'
		Me.txtVOXResetTime.AcceptsReturn = True
		Me.txtVOXResetTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtVOXResetTime.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtVOXResetTime.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.txtVOXResetTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtVOXResetTime.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtVOXResetTime.Location = New System.Drawing.Point(192, 104)
		Me.txtVOXResetTime.MaxLength = 3
		Me.txtVOXResetTime.Name = "txtVOXResetTime"
		Me.txtVOXResetTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtVOXResetTime.Size = New System.Drawing.Size(40, 20)
		Me.txtVOXResetTime.TabIndex = 15
		Me.ToolTip1.SetToolTip(Me.txtVOXResetTime, "Valid range : 0.0-9.9(sec)")
		'
		'txtAutoTXResetTime
		'
		Me.txtAutoTXResetTime.AcceptsReturn = True
		Me.txtAutoTXResetTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtAutoTXResetTime.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAutoTXResetTime.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.txtAutoTXResetTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAutoTXResetTime.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtAutoTXResetTime.Location = New System.Drawing.Point(192, 56)
		Me.txtAutoTXResetTime.MaxLength = 3
		Me.txtAutoTXResetTime.Name = "txtAutoTXResetTime"
		Me.txtAutoTXResetTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAutoTXResetTime.Size = New System.Drawing.Size(40, 20)
		Me.txtAutoTXResetTime.TabIndex = 23
		Me.ToolTip1.SetToolTip(Me.txtAutoTXResetTime, "Valid range : 0.0-9.9(sec)")
		Me.txtAutoTXResetTime.Visible = False
		'
		'txtAutoTXResetTimeDig
		'
		Me.txtAutoTXResetTimeDig.AcceptsReturn = True
		Me.txtAutoTXResetTimeDig.BackColor = System.Drawing.SystemColors.Window
		Me.txtAutoTXResetTimeDig.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAutoTXResetTimeDig.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.txtAutoTXResetTimeDig.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAutoTXResetTimeDig.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtAutoTXResetTimeDig.Location = New System.Drawing.Point(192, 80)
		Me.txtAutoTXResetTimeDig.MaxLength = 3
		Me.txtAutoTXResetTimeDig.Name = "txtAutoTXResetTimeDig"
		Me.txtAutoTXResetTimeDig.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAutoTXResetTimeDig.Size = New System.Drawing.Size(40, 20)
		Me.txtAutoTXResetTimeDig.TabIndex = 24
		Me.ToolTip1.SetToolTip(Me.txtAutoTXResetTimeDig, "Valid range : 0.0-9.9(sec)")
		Me.txtAutoTXResetTimeDig.Visible = False
		'
		'fraKeyLockMode
		'
		Me.fraKeyLockMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.fraKeyLockMode.Controls.Add(Me.chkMuteKey)
		Me.fraKeyLockMode.Controls.Add(Me.chkCallKey)
		Me.fraKeyLockMode.Controls.Add(Me.chkPTTKey)
		Me.fraKeyLockMode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraKeyLockMode.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraKeyLockMode.Location = New System.Drawing.Point(600, 240)
		Me.fraKeyLockMode.Name = "fraKeyLockMode"
		Me.fraKeyLockMode.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraKeyLockMode.Size = New System.Drawing.Size(192, 104)
		Me.fraKeyLockMode.TabIndex = 37
		Me.fraKeyLockMode.TabStop = False
		Me.fraKeyLockMode.Text = "Key Lock Settings"
		Me.ToolTip1.SetToolTip(Me.fraKeyLockMode, "Check On " & ChrW(&H81) & "¨ DISABLE")
		'
		'chkMuteKey
		'
		Me.chkMuteKey.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.chkMuteKey.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkMuteKey.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkMuteKey.Location = New System.Drawing.Point(16, 72)
		Me.chkMuteKey.Name = "chkMuteKey"
		Me.chkMuteKey.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkMuteKey.Size = New System.Drawing.Size(168, 21)
		Me.chkMuteKey.TabIndex = 2
		Me.chkMuteKey.Text = "Mute Key [DISABLE]"
		Me.ToolTip1.SetToolTip(Me.chkMuteKey, "Select to lock MON key when key lock is on")
		Me.chkMuteKey.UseVisualStyleBackColor = False
		'
		'chkCallKey
		'
		Me.chkCallKey.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.chkCallKey.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkCallKey.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkCallKey.Location = New System.Drawing.Point(16, 48)
		Me.chkCallKey.Name = "chkCallKey"
		Me.chkCallKey.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkCallKey.Size = New System.Drawing.Size(168, 21)
		Me.chkCallKey.TabIndex = 1
		Me.chkCallKey.Text = "Call Key [DISABLE]"
		Me.ToolTip1.SetToolTip(Me.chkCallKey, "Select to lock CALL key when key lock is on")
		Me.chkCallKey.UseVisualStyleBackColor = False
		'
		'chkPTTKey
		'
		Me.chkPTTKey.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.chkPTTKey.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkPTTKey.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkPTTKey.Location = New System.Drawing.Point(16, 24)
		Me.chkPTTKey.Name = "chkPTTKey"
		Me.chkPTTKey.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkPTTKey.Size = New System.Drawing.Size(168, 21)
		Me.chkPTTKey.TabIndex = 0
		Me.chkPTTKey.Text = "PTT  Key [DISABLE]"
		Me.ToolTip1.SetToolTip(Me.chkPTTKey, "Select to lock PTT when key lock is on")
		Me.chkPTTKey.UseVisualStyleBackColor = False
		'
		'txtTTLTime
		'
		Me.txtTTLTime.AcceptsReturn = True
		Me.txtTTLTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtTTLTime.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtTTLTime.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.txtTTLTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTTLTime.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtTTLTime.Location = New System.Drawing.Point(192, 32)
		Me.txtTTLTime.MaxLength = 3
		Me.txtTTLTime.Name = "txtTTLTime"
		Me.txtTTLTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTTLTime.Size = New System.Drawing.Size(40, 20)
		Me.txtTTLTime.TabIndex = 6
		Me.ToolTip1.SetToolTip(Me.txtTTLTime, "Valid range : 0-255(sec)")
		'
		'_CboCTCSSdeviation_2
		'
		Me._CboCTCSSdeviation_2.BackColor = System.Drawing.SystemColors.Window
		Me._CboCTCSSdeviation_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._CboCTCSSdeviation_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._CboCTCSSdeviation_2.Font = New System.Drawing.Font("Arial", 8.0!)
		Me._CboCTCSSdeviation_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CboCTCSSdeviation.SetIndex(Me._CboCTCSSdeviation_2, CType(2, Short))
		Me._CboCTCSSdeviation_2.Items.AddRange(New Object() {"Max", "6", "5", "4", "3", "2", "1", "Min"})
		Me._CboCTCSSdeviation_2.Location = New System.Drawing.Point(192, 72)
		Me._CboCTCSSdeviation_2.Name = "_CboCTCSSdeviation_2"
		Me._CboCTCSSdeviation_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._CboCTCSSdeviation_2.Size = New System.Drawing.Size(72, 22)
		Me._CboCTCSSdeviation_2.TabIndex = 34
		Me.ToolTip1.SetToolTip(Me._CboCTCSSdeviation_2, "4 KHz CTCSS/DCS level")
		'
		'txtStartingChannel
		'
		Me.txtStartingChannel.AcceptsReturn = True
		Me.txtStartingChannel.BackColor = System.Drawing.SystemColors.Window
		Me.txtStartingChannel.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtStartingChannel.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.txtStartingChannel.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtStartingChannel.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtStartingChannel.Location = New System.Drawing.Point(192, 32)
		Me.txtStartingChannel.MaxLength = 3
		Me.txtStartingChannel.Name = "txtStartingChannel"
		Me.txtStartingChannel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtStartingChannel.Size = New System.Drawing.Size(48, 20)
		Me.txtStartingChannel.TabIndex = 18
		Me.ToolTip1.SetToolTip(Me.txtStartingChannel, "Power-on channel for selected group")
		'
		'updPoweronResume
		'
		Me.updPoweronResume.BackColor = System.Drawing.Color.White
		Me.updPoweronResume.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.updPoweronResume.Items.Add("DISABLE")
		Me.updPoweronResume.Items.Add("ENABLE")
		Me.updPoweronResume.Location = New System.Drawing.Point(192, 56)
		Me.updPoweronResume.Name = "updPoweronResume"
		Me.updPoweronResume.ReadOnly = True
		Me.updPoweronResume.Size = New System.Drawing.Size(72, 20)
		Me.updPoweronResume.TabIndex = 17
		Me.updPoweronResume.Text = "DISABLE"
		Me.ToolTip1.SetToolTip(Me.updPoweronResume, "Resume current settings at power-on")
		'
		'updDecodeoutalways
		'
		Me.updDecodeoutalways.BackColor = System.Drawing.Color.White
		Me.updDecodeoutalways.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.updDecodeoutalways.Items.Add("DISABLE")
		Me.updDecodeoutalways.Items.Add("ENABLE")
		Me.updDecodeoutalways.Location = New System.Drawing.Point(192, 80)
		Me.updDecodeoutalways.Name = "updDecodeoutalways"
		Me.updDecodeoutalways.ReadOnly = True
		Me.updDecodeoutalways.Size = New System.Drawing.Size(72, 20)
		Me.updDecodeoutalways.TabIndex = 14
		Me.updDecodeoutalways.Text = "DISABLE"
		Me.ToolTip1.SetToolTip(Me.updDecodeoutalways, "Enable to listen to all channel traffic")
		'
		'cboTXInhibit
		'
		Me.cboTXInhibit.BackColor = System.Drawing.SystemColors.Window
		Me.cboTXInhibit.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboTXInhibit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboTXInhibit.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.cboTXInhibit.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboTXInhibit.Items.AddRange(New Object() {"OFF", "Channel Busy", "Channel Not Busy", "CTCSS/DCS Decoded", "CTCSS/DCS Not Decoded", "5T/DTMF Decoded", "5T/DTMF Not Decoded", "Busy w/o CTCSS/DCS"})
		Me.cboTXInhibit.Location = New System.Drawing.Point(128, 152)
		Me.cboTXInhibit.Name = "cboTXInhibit"
		Me.cboTXInhibit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboTXInhibit.Size = New System.Drawing.Size(136, 22)
		Me.cboTXInhibit.TabIndex = 11
		Me.ToolTip1.SetToolTip(Me.cboTXInhibit, "Busy channel lockout selection")
		'
		'chkSquelchSetFix
		'
		Me.chkSquelchSetFix.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkSquelchSetFix.Location = New System.Drawing.Point(16, 208)
		Me.chkSquelchSetFix.Name = "chkSquelchSetFix"
		Me.chkSquelchSetFix.Size = New System.Drawing.Size(136, 23)
		Me.chkSquelchSetFix.TabIndex = 4
		Me.chkSquelchSetFix.Text = "Fixed Squelch"
		Me.chkSquelchSetFix.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.ToolTip1.SetToolTip(Me.chkSquelchSetFix, "Select for fixed squelch level")
		'
		'cboSquelchSetFix
		'
		Me.cboSquelchSetFix.BackColor = System.Drawing.SystemColors.Window
		Me.cboSquelchSetFix.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboSquelchSetFix.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboSquelchSetFix.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.cboSquelchSetFix.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboSquelchSetFix.IntegralHeight = False
		Me.cboSquelchSetFix.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
		Me.cboSquelchSetFix.Location = New System.Drawing.Point(192, 200)
		Me.cboSquelchSetFix.Name = "cboSquelchSetFix"
		Me.cboSquelchSetFix.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboSquelchSetFix.Size = New System.Drawing.Size(72, 22)
		Me.cboSquelchSetFix.TabIndex = 5
		Me.ToolTip1.SetToolTip(Me.cboSquelchSetFix, "Fixed squelch level")
		'
		'updKeyONBeep
		'
		Me.updKeyONBeep.BackColor = System.Drawing.Color.White
		Me.updKeyONBeep.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.updKeyONBeep.Items.Add("OFF")
		Me.updKeyONBeep.Items.Add("ON")
		Me.updKeyONBeep.Location = New System.Drawing.Point(112, 24)
		Me.updKeyONBeep.Name = "updKeyONBeep"
		Me.updKeyONBeep.ReadOnly = True
		Me.updKeyONBeep.Size = New System.Drawing.Size(72, 20)
		Me.updKeyONBeep.TabIndex = 7
		Me.updKeyONBeep.Text = "OFF"
		Me.ToolTip1.SetToolTip(Me.updKeyONBeep, "Speaker beep on key press")
		'
		'updPTTONBeep
		'
		Me.updPTTONBeep.BackColor = System.Drawing.Color.White
		Me.updPTTONBeep.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.updPTTONBeep.Items.Add("OFF")
		Me.updPTTONBeep.Items.Add("ON")
		Me.updPTTONBeep.Location = New System.Drawing.Point(112, 48)
		Me.updPTTONBeep.Name = "updPTTONBeep"
		Me.updPTTONBeep.ReadOnly = True
		Me.updPTTONBeep.Size = New System.Drawing.Size(72, 20)
		Me.updPTTONBeep.TabIndex = 8
		Me.updPTTONBeep.Text = "OFF"
		Me.ToolTip1.SetToolTip(Me.updPTTONBeep, "Speaker beep on PTT")
		'
		'updPTTOFFBeep
		'
		Me.updPTTOFFBeep.BackColor = System.Drawing.Color.White
		Me.updPTTOFFBeep.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.updPTTOFFBeep.Items.Add("OFF")
		Me.updPTTOFFBeep.Items.Add("ON")
		Me.updPTTOFFBeep.Location = New System.Drawing.Point(112, 72)
		Me.updPTTOFFBeep.Name = "updPTTOFFBeep"
		Me.updPTTOFFBeep.ReadOnly = True
		Me.updPTTOFFBeep.Size = New System.Drawing.Size(72, 20)
		Me.updPTTOFFBeep.TabIndex = 9
		Me.updPTTOFFBeep.Text = "OFF"
		Me.ToolTip1.SetToolTip(Me.updPTTOFFBeep, "Speaker beep on PTT release")
		'
		'updAutoVoiceMute
		'
		Me.updAutoVoiceMute.BackColor = System.Drawing.Color.White
		Me.updAutoVoiceMute.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.updAutoVoiceMute.Items.Add("ENABLE")
		Me.updAutoVoiceMute.Items.Add("DISABLE")
		Me.updAutoVoiceMute.Location = New System.Drawing.Point(192, 48)
		Me.updAutoVoiceMute.Name = "updAutoVoiceMute"
		Me.updAutoVoiceMute.ReadOnly = True
		Me.updAutoVoiceMute.Size = New System.Drawing.Size(72, 20)
		Me.updAutoVoiceMute.TabIndex = 22
		Me.updAutoVoiceMute.Text = "ENABLE"
		Me.ToolTip1.SetToolTip(Me.updAutoVoiceMute, "Enable to allow user to monitor channel")
		'
		'updTXPowerChange
		'
		Me.updTXPowerChange.BackColor = System.Drawing.Color.White
		Me.updTXPowerChange.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.updTXPowerChange.Items.Add("DISABLE")
		Me.updTXPowerChange.Items.Add("ENABLE")
		Me.updTXPowerChange.Location = New System.Drawing.Point(192, 24)
		Me.updTXPowerChange.Name = "updTXPowerChange"
		Me.updTXPowerChange.ReadOnly = True
		Me.updTXPowerChange.SelectedIndex = 0
		Me.updTXPowerChange.Size = New System.Drawing.Size(72, 20)
		Me.updTXPowerChange.TabIndex = 16
		Me.updTXPowerChange.Text = "DISABLE"
		Me.ToolTip1.SetToolTip(Me.updTXPowerChange, "Enable to allow user can select high/low power")
		'
		'updInformationDisplay
		'
		Me.updInformationDisplay.BackColor = System.Drawing.Color.White
		Me.updInformationDisplay.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.updInformationDisplay.Items.Add("DISABLE")
		Me.updInformationDisplay.Items.Add("ENABLE")
		Me.updInformationDisplay.Location = New System.Drawing.Point(192, 96)
		Me.updInformationDisplay.Name = "updInformationDisplay"
		Me.updInformationDisplay.ReadOnly = True
		Me.updInformationDisplay.SelectedIndex = 0
		Me.updInformationDisplay.Size = New System.Drawing.Size(72, 20)
		Me.updInformationDisplay.TabIndex = 20
		Me.updInformationDisplay.Text = "DISABLE"
		Me.ToolTip1.SetToolTip(Me.updInformationDisplay, "Enable to allow user to view channel and system information")
		'
		'CboCTCSScutoff
		'
		Me.CboCTCSScutoff.BackColor = System.Drawing.SystemColors.Window
		Me.CboCTCSScutoff.Cursor = System.Windows.Forms.Cursors.Default
		Me.CboCTCSScutoff.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CboCTCSScutoff.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.CboCTCSScutoff.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CboCTCSScutoff.Items.AddRange(New Object() {"OFF", "10 msec", "20 msec", "30 msec", "40 msec", "50 msec", "60 msec", "70 msec", "80 msec", "90 msec", "100 msec", "110 msec", "120 msec", "130 msec", "140 msec", "150 msec", "160 msec", "170 msec", "180 msec", "190 msec", "200 msec", "210 msec", "220 msec", "230 msec", "240 msec", "250 msec", "260 msec", "270 msec", "280 msec", "290 msec", "300 msec", "310 msec", "320 msec", "330 msec", "340 msec", "350 msec", "360 msec", "370 msec", "380 msec", "390 msec", "400 msec", "410 msec", "420 msec", "430 msec", "440 msec", "450 msec", "460 msec", "470 msec", "480 msec", "490 msec", "500 msec"})
		Me.CboCTCSScutoff.Location = New System.Drawing.Point(192, 128)
		Me.CboCTCSScutoff.Name = "CboCTCSScutoff"
		Me.CboCTCSScutoff.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CboCTCSScutoff.Size = New System.Drawing.Size(72, 22)
		Me.CboCTCSScutoff.TabIndex = 31
		Me.ToolTip1.SetToolTip(Me.CboCTCSScutoff, "TX time after PTT release")
		'
		'_CboCTCSSdeviation_1
		'
		Me._CboCTCSSdeviation_1.BackColor = System.Drawing.SystemColors.Window
		Me._CboCTCSSdeviation_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._CboCTCSSdeviation_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._CboCTCSSdeviation_1.Font = New System.Drawing.Font("Arial", 8.0!)
		Me._CboCTCSSdeviation_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CboCTCSSdeviation.SetIndex(Me._CboCTCSSdeviation_1, CType(1, Short))
		Me._CboCTCSSdeviation_1.Items.AddRange(New Object() {"Max", "6", "5", "4", "3", "2", "1", "Min"})
		Me._CboCTCSSdeviation_1.Location = New System.Drawing.Point(192, 48)
		Me._CboCTCSSdeviation_1.Name = "_CboCTCSSdeviation_1"
		Me._CboCTCSSdeviation_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._CboCTCSSdeviation_1.Size = New System.Drawing.Size(72, 22)
		Me._CboCTCSSdeviation_1.TabIndex = 33
		Me.ToolTip1.SetToolTip(Me._CboCTCSSdeviation_1, "Narrow band CTCSS/DCS level")
		'
		'_CboCTCSSdeviation_0
		'
		Me._CboCTCSSdeviation_0.BackColor = System.Drawing.SystemColors.Window
		Me._CboCTCSSdeviation_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._CboCTCSSdeviation_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._CboCTCSSdeviation_0.Font = New System.Drawing.Font("Arial", 8.0!)
		Me._CboCTCSSdeviation_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CboCTCSSdeviation.SetIndex(Me._CboCTCSSdeviation_0, CType(0, Short))
		Me._CboCTCSSdeviation_0.Items.AddRange(New Object() {"Max", "6", "5", "4", "3", "2", "1", "Min"})
		Me._CboCTCSSdeviation_0.Location = New System.Drawing.Point(192, 24)
		Me._CboCTCSSdeviation_0.Name = "_CboCTCSSdeviation_0"
		Me._CboCTCSSdeviation_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._CboCTCSSdeviation_0.Size = New System.Drawing.Size(72, 22)
		Me._CboCTCSSdeviation_0.TabIndex = 32
		Me.ToolTip1.SetToolTip(Me._CboCTCSSdeviation_0, "Wide band CTCSS/DCS level")
		'
		'cboGroup
		'
		Me.cboGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboGroup.Font = New System.Drawing.Font("Arial", 9.0!)
		Me.cboGroup.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
		Me.cboGroup.Location = New System.Drawing.Point(64, 29)
		Me.cboGroup.Name = "cboGroup"
		Me.cboGroup.Size = New System.Drawing.Size(48, 23)
		Me.cboGroup.TabIndex = 1
		Me.ToolTip1.SetToolTip(Me.cboGroup, "Select channel group to edit miscellaneous settings")
		'
		'txtHangTime
		'
		Me.txtHangTime.AcceptsReturn = True
		Me.txtHangTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtHangTime.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtHangTime.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.txtHangTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtHangTime.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtHangTime.Location = New System.Drawing.Point(192, 56)
		Me.txtHangTime.MaxLength = 3
		Me.txtHangTime.Name = "txtHangTime"
		Me.txtHangTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtHangTime.Size = New System.Drawing.Size(40, 20)
		Me.txtHangTime.TabIndex = 83
		Me.ToolTip1.SetToolTip(Me.txtHangTime, "Valid range : 0.0-9.9(sec)")
		'
		'cboHangTimeMode
		'
		Me.cboHangTimeMode.BackColor = System.Drawing.SystemColors.Window
		Me.cboHangTimeMode.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboHangTimeMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboHangTimeMode.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.cboHangTimeMode.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboHangTimeMode.Items.AddRange(New Object() {"Disabled", "Standard", "Muted", "Silent"})
		Me.cboHangTimeMode.Location = New System.Drawing.Point(192, 80)
		Me.cboHangTimeMode.Name = "cboHangTimeMode"
		Me.cboHangTimeMode.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboHangTimeMode.Size = New System.Drawing.Size(72, 22)
		Me.cboHangTimeMode.TabIndex = 92
		Me.ToolTip1.SetToolTip(Me.cboHangTimeMode, "Standard/Muted/Silent hang time")
		'
		'txtEndForcus
		'
		Me.txtEndForcus.AcceptsReturn = True
		Me.txtEndForcus.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.txtEndForcus.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txtEndForcus.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtEndForcus.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtEndForcus.Location = New System.Drawing.Point(-40, 0)
		Me.txtEndForcus.MaxLength = 0
		Me.txtEndForcus.Name = "txtEndForcus"
		Me.txtEndForcus.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtEndForcus.Size = New System.Drawing.Size(40, 15)
		Me.txtEndForcus.TabIndex = 75
		Me.txtEndForcus.TabStop = False
		'
		'fraAction
		'
		Me.fraAction.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.fraAction.Controls.Add(Me._CmdAction_1)
		Me.fraAction.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraAction.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraAction.Location = New System.Drawing.Point(704, 16)
		Me.fraAction.Name = "fraAction"
		Me.fraAction.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraAction.Size = New System.Drawing.Size(88, 72)
		Me.fraAction.TabIndex = 1
		Me.fraAction.TabStop = False
		Me.fraAction.Text = "Action"
		'
		'fraMiscellaneous
		'
		Me.fraMiscellaneous.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.fraMiscellaneous.Controls.Add(Me.GroupBox6)
		Me.fraMiscellaneous.Controls.Add(Me.GroupBox5)
		Me.fraMiscellaneous.Controls.Add(Me.GroupBox4)
		Me.fraMiscellaneous.Controls.Add(Me.cboGroup)
		Me.fraMiscellaneous.Controls.Add(Me.lblGroup)
		Me.fraMiscellaneous.Controls.Add(Me.fraKeyLockMode)
		Me.fraMiscellaneous.Controls.Add(Me.GroupBox2)
		Me.fraMiscellaneous.Controls.Add(Me.GroupBox3)
		Me.fraMiscellaneous.Controls.Add(Me.fraAction)
		Me.fraMiscellaneous.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraMiscellaneous.ForeColor = System.Drawing.Color.Black
		Me.fraMiscellaneous.Location = New System.Drawing.Point(7, 9)
		Me.fraMiscellaneous.Name = "fraMiscellaneous"
		Me.fraMiscellaneous.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraMiscellaneous.Size = New System.Drawing.Size(809, 471)
		Me.fraMiscellaneous.TabIndex = 0
		Me.fraMiscellaneous.TabStop = False
		Me.fraMiscellaneous.Text = "Miscellaneous Menu"
		'
		'GroupBox6
		'
		Me.GroupBox6.Controls.Add(Me.txtStartingChannel)
		Me.GroupBox6.Controls.Add(Me._lblMiscellaneous_14)
		Me.GroupBox6.Controls.Add(Me._lblMiscellaneous_13)
		Me.GroupBox6.Controls.Add(Me.updPoweronResume)
		Me.GroupBox6.Controls.Add(Me._lblMiscellaneous_9)
		Me.GroupBox6.Controls.Add(Me._lblMiscellaneous_10)
		Me.GroupBox6.Controls.Add(Me.updDecodeoutalways)
		Me.GroupBox6.Controls.Add(Me.updCTSSMute)
		Me.GroupBox6.Controls.Add(Me._lblMiscellaneous_21)
		Me.GroupBox6.Controls.Add(Me.updLowBatteryAlarm)
		Me.GroupBox6.Controls.Add(Me._lblMiscellaneous_7)
		Me.GroupBox6.Controls.Add(Me.cboTXInhibit)
		Me.GroupBox6.Controls.Add(Me.CboRepeaterMode)
		Me.GroupBox6.Controls.Add(Me._lblMiscellaneous_25)
		Me.GroupBox6.Controls.Add(Me.chkSquelchSetFix)
		Me.GroupBox6.Controls.Add(Me.cboSquelchSetFix)
		Me.GroupBox6.Controls.Add(Me.cboSquelchSetVer)
		Me.GroupBox6.Controls.Add(Me._optSquelchSet_0)
		Me.GroupBox6.Controls.Add(Me._optSquelchSet_1)
		Me.GroupBox6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox6.Location = New System.Drawing.Point(24, 64)
		Me.GroupBox6.Name = "GroupBox6"
		Me.GroupBox6.Size = New System.Drawing.Size(272, 280)
		Me.GroupBox6.TabIndex = 96
		Me.GroupBox6.TabStop = False
		Me.GroupBox6.Text = "General Settings"
		'
		'_lblMiscellaneous_14
		'
		Me._lblMiscellaneous_14.AutoSize = True
		Me._lblMiscellaneous_14.BackColor = System.Drawing.Color.Transparent
		Me._lblMiscellaneous_14.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMiscellaneous_14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblMiscellaneous_14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMiscellaneous.SetIndex(Me._lblMiscellaneous_14, CType(14, Short))
		Me._lblMiscellaneous_14.Location = New System.Drawing.Point(16, 40)
		Me._lblMiscellaneous_14.Name = "_lblMiscellaneous_14"
		Me._lblMiscellaneous_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMiscellaneous_14.Size = New System.Drawing.Size(99, 15)
		Me._lblMiscellaneous_14.TabIndex = 52
		Me._lblMiscellaneous_14.Text = "Starting Channel"
		'
		'_lblMiscellaneous_13
		'
		Me._lblMiscellaneous_13.AutoSize = True
		Me._lblMiscellaneous_13.BackColor = System.Drawing.Color.Transparent
		Me._lblMiscellaneous_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMiscellaneous_13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblMiscellaneous_13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMiscellaneous.SetIndex(Me._lblMiscellaneous_13, CType(13, Short))
		Me._lblMiscellaneous_13.Location = New System.Drawing.Point(16, 64)
		Me._lblMiscellaneous_13.Name = "_lblMiscellaneous_13"
		Me._lblMiscellaneous_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMiscellaneous_13.Size = New System.Drawing.Size(110, 15)
		Me._lblMiscellaneous_13.TabIndex = 50
		Me._lblMiscellaneous_13.Text = "Power on Resume"
		'
		'_lblMiscellaneous_9
		'
		Me._lblMiscellaneous_9.AutoSize = True
		Me._lblMiscellaneous_9.BackColor = System.Drawing.Color.Transparent
		Me._lblMiscellaneous_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMiscellaneous_9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblMiscellaneous_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMiscellaneous.SetIndex(Me._lblMiscellaneous_9, CType(9, Short))
		Me._lblMiscellaneous_9.Location = New System.Drawing.Point(16, 112)
		Me._lblMiscellaneous_9.Name = "_lblMiscellaneous_9"
		Me._lblMiscellaneous_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMiscellaneous_9.Size = New System.Drawing.Size(77, 15)
		Me._lblMiscellaneous_9.TabIndex = 47
		Me._lblMiscellaneous_9.Text = "CTCSS Mute"
		'
		'_lblMiscellaneous_10
		'
		Me._lblMiscellaneous_10.AutoSize = True
		Me._lblMiscellaneous_10.BackColor = System.Drawing.Color.Transparent
		Me._lblMiscellaneous_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMiscellaneous_10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblMiscellaneous_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMiscellaneous.SetIndex(Me._lblMiscellaneous_10, CType(10, Short))
		Me._lblMiscellaneous_10.Location = New System.Drawing.Point(16, 88)
		Me._lblMiscellaneous_10.Name = "_lblMiscellaneous_10"
		Me._lblMiscellaneous_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMiscellaneous_10.Size = New System.Drawing.Size(113, 15)
		Me._lblMiscellaneous_10.TabIndex = 46
		Me._lblMiscellaneous_10.Text = "Decode Out Always"
		'
		'updCTSSMute
		'
		Me.updCTSSMute.BackColor = System.Drawing.Color.White
		Me.updCTSSMute.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.updCTSSMute.Items.Add("OFF")
		Me.updCTSSMute.Items.Add("ON")
		Me.updCTSSMute.Location = New System.Drawing.Point(192, 104)
		Me.updCTSSMute.Name = "updCTSSMute"
		Me.updCTSSMute.ReadOnly = True
		Me.updCTSSMute.Size = New System.Drawing.Size(72, 20)
		Me.updCTSSMute.TabIndex = 13
		Me.updCTSSMute.Text = "OFF"
		'
		'_lblMiscellaneous_21
		'
		Me._lblMiscellaneous_21.AutoSize = True
		Me._lblMiscellaneous_21.BackColor = System.Drawing.Color.Transparent
		Me._lblMiscellaneous_21.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMiscellaneous_21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblMiscellaneous_21.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMiscellaneous.SetIndex(Me._lblMiscellaneous_21, CType(21, Short))
		Me._lblMiscellaneous_21.Location = New System.Drawing.Point(16, 136)
		Me._lblMiscellaneous_21.Name = "_lblMiscellaneous_21"
		Me._lblMiscellaneous_21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMiscellaneous_21.Size = New System.Drawing.Size(105, 15)
		Me._lblMiscellaneous_21.TabIndex = 74
		Me._lblMiscellaneous_21.Text = "Low Battery Alarm"
		'
		'updLowBatteryAlarm
		'
		Me.updLowBatteryAlarm.BackColor = System.Drawing.Color.White
		Me.updLowBatteryAlarm.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.updLowBatteryAlarm.Items.Add("OFF")
		Me.updLowBatteryAlarm.Items.Add("ON")
		Me.updLowBatteryAlarm.Location = New System.Drawing.Point(192, 128)
		Me.updLowBatteryAlarm.Name = "updLowBatteryAlarm"
		Me.updLowBatteryAlarm.ReadOnly = True
		Me.updLowBatteryAlarm.Size = New System.Drawing.Size(72, 20)
		Me.updLowBatteryAlarm.TabIndex = 25
		Me.updLowBatteryAlarm.Text = "OFF"
		'
		'_lblMiscellaneous_7
		'
		Me._lblMiscellaneous_7.AutoSize = True
		Me._lblMiscellaneous_7.BackColor = System.Drawing.Color.Transparent
		Me._lblMiscellaneous_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMiscellaneous_7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblMiscellaneous_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMiscellaneous.SetIndex(Me._lblMiscellaneous_7, CType(7, Short))
		Me._lblMiscellaneous_7.Location = New System.Drawing.Point(16, 160)
		Me._lblMiscellaneous_7.Name = "_lblMiscellaneous_7"
		Me._lblMiscellaneous_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMiscellaneous_7.Size = New System.Drawing.Size(57, 15)
		Me._lblMiscellaneous_7.TabIndex = 49
		Me._lblMiscellaneous_7.Text = "TX Inhibit"
		'
		'_lblMiscellaneous_25
		'
		Me._lblMiscellaneous_25.AutoSize = True
		Me._lblMiscellaneous_25.BackColor = System.Drawing.Color.Transparent
		Me._lblMiscellaneous_25.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMiscellaneous_25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblMiscellaneous_25.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMiscellaneous.SetIndex(Me._lblMiscellaneous_25, CType(25, Short))
		Me._lblMiscellaneous_25.Location = New System.Drawing.Point(16, 184)
		Me._lblMiscellaneous_25.Name = "_lblMiscellaneous_25"
		Me._lblMiscellaneous_25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMiscellaneous_25.Size = New System.Drawing.Size(91, 15)
		Me._lblMiscellaneous_25.TabIndex = 80
		Me._lblMiscellaneous_25.Text = "Repeater Mode"
		'
		'cboSquelchSetVer
		'
		Me.cboSquelchSetVer.BackColor = System.Drawing.SystemColors.Window
		Me.cboSquelchSetVer.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboSquelchSetVer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboSquelchSetVer.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.cboSquelchSetVer.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboSquelchSetVer.IntegralHeight = False
		Me.cboSquelchSetVer.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
		Me.cboSquelchSetVer.Location = New System.Drawing.Point(192, 224)
		Me.cboSquelchSetVer.Name = "cboSquelchSetVer"
		Me.cboSquelchSetVer.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboSquelchSetVer.Size = New System.Drawing.Size(72, 22)
		Me.cboSquelchSetVer.TabIndex = 3
		Me.cboSquelchSetVer.TabStop = False
		'
		'_optSquelchSet_0
		'
		Me._optSquelchSet_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me._optSquelchSet_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._optSquelchSet_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._optSquelchSet_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optSquelchSet.SetIndex(Me._optSquelchSet_0, CType(0, Short))
		Me._optSquelchSet_0.Location = New System.Drawing.Point(16, 232)
		Me._optSquelchSet_0.Name = "_optSquelchSet_0"
		Me._optSquelchSet_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optSquelchSet_0.Size = New System.Drawing.Size(136, 20)
		Me._optSquelchSet_0.TabIndex = 2
		Me._optSquelchSet_0.Text = "Squelch Set <Ver>"
		Me._optSquelchSet_0.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me._optSquelchSet_0.UseVisualStyleBackColor = False
		'
		'_optSquelchSet_1
		'
		Me._optSquelchSet_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me._optSquelchSet_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optSquelchSet_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._optSquelchSet_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optSquelchSet.SetIndex(Me._optSquelchSet_1, CType(1, Short))
		Me._optSquelchSet_1.Location = New System.Drawing.Point(16, 256)
		Me._optSquelchSet_1.Name = "_optSquelchSet_1"
		Me._optSquelchSet_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optSquelchSet_1.Size = New System.Drawing.Size(136, 21)
		Me._optSquelchSet_1.TabIndex = 4
		Me._optSquelchSet_1.Text = "Squelch Set <Fix>"
		Me._optSquelchSet_1.UseVisualStyleBackColor = False
		Me._optSquelchSet_1.Visible = False
		'
		'GroupBox5
		'
		Me.GroupBox5.Controls.Add(Me._lblMiscellaneous_3)
		Me.GroupBox5.Controls.Add(Me.updKeyONBeep)
		Me.GroupBox5.Controls.Add(Me._lblMiscellaneous_4)
		Me.GroupBox5.Controls.Add(Me.updPTTONBeep)
		Me.GroupBox5.Controls.Add(Me._lblMiscellaneous_5)
		Me.GroupBox5.Controls.Add(Me.updPTTOFFBeep)
		Me.GroupBox5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox5.Location = New System.Drawing.Point(600, 128)
		Me.GroupBox5.Name = "GroupBox5"
		Me.GroupBox5.Size = New System.Drawing.Size(192, 104)
		Me.GroupBox5.TabIndex = 95
		Me.GroupBox5.TabStop = False
		Me.GroupBox5.Text = "Beep Settings"
		'
		'_lblMiscellaneous_3
		'
		Me._lblMiscellaneous_3.AutoSize = True
		Me._lblMiscellaneous_3.BackColor = System.Drawing.Color.Transparent
		Me._lblMiscellaneous_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMiscellaneous_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblMiscellaneous_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMiscellaneous.SetIndex(Me._lblMiscellaneous_3, CType(3, Short))
		Me._lblMiscellaneous_3.Location = New System.Drawing.Point(16, 32)
		Me._lblMiscellaneous_3.Name = "_lblMiscellaneous_3"
		Me._lblMiscellaneous_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMiscellaneous_3.Size = New System.Drawing.Size(80, 15)
		Me._lblMiscellaneous_3.TabIndex = 39
		Me._lblMiscellaneous_3.Text = "Key ON Beep"
		'
		'_lblMiscellaneous_4
		'
		Me._lblMiscellaneous_4.AutoSize = True
		Me._lblMiscellaneous_4.BackColor = System.Drawing.Color.Transparent
		Me._lblMiscellaneous_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMiscellaneous_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblMiscellaneous_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMiscellaneous.SetIndex(Me._lblMiscellaneous_4, CType(4, Short))
		Me._lblMiscellaneous_4.Location = New System.Drawing.Point(16, 56)
		Me._lblMiscellaneous_4.Name = "_lblMiscellaneous_4"
		Me._lblMiscellaneous_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMiscellaneous_4.Size = New System.Drawing.Size(82, 15)
		Me._lblMiscellaneous_4.TabIndex = 40
		Me._lblMiscellaneous_4.Text = "PTT ON Beep"
		'
		'_lblMiscellaneous_5
		'
		Me._lblMiscellaneous_5.AutoSize = True
		Me._lblMiscellaneous_5.BackColor = System.Drawing.Color.Transparent
		Me._lblMiscellaneous_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMiscellaneous_5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblMiscellaneous_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMiscellaneous.SetIndex(Me._lblMiscellaneous_5, CType(5, Short))
		Me._lblMiscellaneous_5.Location = New System.Drawing.Point(16, 80)
		Me._lblMiscellaneous_5.Name = "_lblMiscellaneous_5"
		Me._lblMiscellaneous_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMiscellaneous_5.Size = New System.Drawing.Size(87, 15)
		Me._lblMiscellaneous_5.TabIndex = 41
		Me._lblMiscellaneous_5.Text = "PTT OFF Beep"
		'
		'GroupBox4
		'
		Me.GroupBox4.Controls.Add(Me._lblMiscellaneous_22)
		Me.GroupBox4.Controls.Add(Me._cboKeyAssign_0)
		Me.GroupBox4.Controls.Add(Me._cboKeyAssign_1)
		Me.GroupBox4.Controls.Add(Me._lblMiscellaneous_23)
		Me.GroupBox4.Controls.Add(Me._lblMiscellaneous_24)
		Me.GroupBox4.Controls.Add(Me._cboKeyAssign_2)
		Me.GroupBox4.Controls.Add(Me._lblMiscellaneous_19)
		Me.GroupBox4.Controls.Add(Me.updAutoVoiceMute)
		Me.GroupBox4.Controls.Add(Me.updTXPowerChange)
		Me.GroupBox4.Controls.Add(Me._lblMiscellaneous_12)
		Me.GroupBox4.Controls.Add(Me._lblMiscellaneous_16)
		Me.GroupBox4.Controls.Add(Me.updToneSystemChange)
		Me.GroupBox4.Controls.Add(Me.updInformationDisplay)
		Me.GroupBox4.Controls.Add(Me._lblMiscellaneous_17)
		Me.GroupBox4.Controls.Add(Me.cboCHNameDelay)
		Me.GroupBox4.Controls.Add(Me._lblMiscellaneous_18)
		Me.GroupBox4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox4.Location = New System.Drawing.Point(312, 16)
		Me.GroupBox4.Name = "GroupBox4"
		Me.GroupBox4.Size = New System.Drawing.Size(272, 224)
		Me.GroupBox4.TabIndex = 94
		Me.GroupBox4.TabStop = False
		Me.GroupBox4.Text = "User Settings"
		'
		'_lblMiscellaneous_22
		'
		Me._lblMiscellaneous_22.AutoSize = True
		Me._lblMiscellaneous_22.BackColor = System.Drawing.Color.Transparent
		Me._lblMiscellaneous_22.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMiscellaneous_22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblMiscellaneous_22.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMiscellaneous.SetIndex(Me._lblMiscellaneous_22, CType(22, Short))
		Me._lblMiscellaneous_22.Location = New System.Drawing.Point(16, 128)
		Me._lblMiscellaneous_22.Name = "_lblMiscellaneous_22"
		Me._lblMiscellaneous_22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMiscellaneous_22.Size = New System.Drawing.Size(84, 15)
		Me._lblMiscellaneous_22.TabIndex = 77
		Me._lblMiscellaneous_22.Text = "F   Key Assign"
		'
		'_cboKeyAssign_0
		'
		Me._cboKeyAssign_0.BackColor = System.Drawing.SystemColors.Window
		Me._cboKeyAssign_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._cboKeyAssign_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cboKeyAssign_0.Font = New System.Drawing.Font("Arial", 8.0!)
		Me._cboKeyAssign_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboKeyAssign.SetIndex(Me._cboKeyAssign_0, CType(0, Short))
		Me._cboKeyAssign_0.Items.AddRange(New Object() {"Non", "Emergency", "Back-Light", "Mute", "Call", "All-Scan", "Prg-Scan", "Push-SW", "Shift-Key", "Key-Lock", "Move to P-ch"})
		Me._cboKeyAssign_0.Location = New System.Drawing.Point(192, 120)
		Me._cboKeyAssign_0.Name = "_cboKeyAssign_0"
		Me._cboKeyAssign_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cboKeyAssign_0.Size = New System.Drawing.Size(72, 22)
		Me._cboKeyAssign_0.TabIndex = 26
		'
		'_cboKeyAssign_1
		'
		Me._cboKeyAssign_1.BackColor = System.Drawing.SystemColors.Window
		Me._cboKeyAssign_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._cboKeyAssign_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cboKeyAssign_1.Font = New System.Drawing.Font("Arial", 8.0!)
		Me._cboKeyAssign_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboKeyAssign.SetIndex(Me._cboKeyAssign_1, CType(1, Short))
		Me._cboKeyAssign_1.Items.AddRange(New Object() {"Non", "Emergency", "Back-Light", "Mute", "Call", "All-Scan", "Prg-Scan", "Push-SW", "Shift-Key", "Key-Lock", "Move to P-ch"})
		Me._cboKeyAssign_1.Location = New System.Drawing.Point(192, 144)
		Me._cboKeyAssign_1.Name = "_cboKeyAssign_1"
		Me._cboKeyAssign_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cboKeyAssign_1.Size = New System.Drawing.Size(72, 22)
		Me._cboKeyAssign_1.TabIndex = 27
		'
		'_lblMiscellaneous_23
		'
		Me._lblMiscellaneous_23.AutoSize = True
		Me._lblMiscellaneous_23.BackColor = System.Drawing.Color.Transparent
		Me._lblMiscellaneous_23.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMiscellaneous_23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblMiscellaneous_23.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMiscellaneous.SetIndex(Me._lblMiscellaneous_23, CType(23, Short))
		Me._lblMiscellaneous_23.Location = New System.Drawing.Point(16, 152)
		Me._lblMiscellaneous_23.Name = "_lblMiscellaneous_23"
		Me._lblMiscellaneous_23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMiscellaneous_23.Size = New System.Drawing.Size(88, 15)
		Me._lblMiscellaneous_23.TabIndex = 78
		Me._lblMiscellaneous_23.Text = "F1  Key Assign"
		'
		'_lblMiscellaneous_24
		'
		Me._lblMiscellaneous_24.AutoSize = True
		Me._lblMiscellaneous_24.BackColor = System.Drawing.Color.Transparent
		Me._lblMiscellaneous_24.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMiscellaneous_24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblMiscellaneous_24.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMiscellaneous.SetIndex(Me._lblMiscellaneous_24, CType(24, Short))
		Me._lblMiscellaneous_24.Location = New System.Drawing.Point(16, 176)
		Me._lblMiscellaneous_24.Name = "_lblMiscellaneous_24"
		Me._lblMiscellaneous_24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMiscellaneous_24.Size = New System.Drawing.Size(110, 15)
		Me._lblMiscellaneous_24.TabIndex = 79
		Me._lblMiscellaneous_24.Text = "Option  Key Assign"
		'
		'_cboKeyAssign_2
		'
		Me._cboKeyAssign_2.BackColor = System.Drawing.SystemColors.Window
		Me._cboKeyAssign_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._cboKeyAssign_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cboKeyAssign_2.Font = New System.Drawing.Font("Arial", 8.0!)
		Me._cboKeyAssign_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboKeyAssign.SetIndex(Me._cboKeyAssign_2, CType(2, Short))
		Me._cboKeyAssign_2.Items.AddRange(New Object() {"Non", "Emergency", "Back-Light", "Mute", "Call", "All-Scan", "Prg-Scan", "Push-SW", "Shift-Key", "Key-Lock", "Move to P-ch"})
		Me._cboKeyAssign_2.Location = New System.Drawing.Point(192, 168)
		Me._cboKeyAssign_2.Name = "_cboKeyAssign_2"
		Me._cboKeyAssign_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cboKeyAssign_2.Size = New System.Drawing.Size(72, 22)
		Me._cboKeyAssign_2.TabIndex = 28
		'
		'_lblMiscellaneous_19
		'
		Me._lblMiscellaneous_19.AutoSize = True
		Me._lblMiscellaneous_19.BackColor = System.Drawing.Color.Transparent
		Me._lblMiscellaneous_19.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMiscellaneous_19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblMiscellaneous_19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMiscellaneous.SetIndex(Me._lblMiscellaneous_19, CType(19, Short))
		Me._lblMiscellaneous_19.Location = New System.Drawing.Point(16, 56)
		Me._lblMiscellaneous_19.Name = "_lblMiscellaneous_19"
		Me._lblMiscellaneous_19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMiscellaneous_19.Size = New System.Drawing.Size(114, 15)
		Me._lblMiscellaneous_19.TabIndex = 54
		Me._lblMiscellaneous_19.Text = "Channel Monitoring"
		'
		'_lblMiscellaneous_12
		'
		Me._lblMiscellaneous_12.AutoSize = True
		Me._lblMiscellaneous_12.BackColor = System.Drawing.Color.Transparent
		Me._lblMiscellaneous_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMiscellaneous_12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblMiscellaneous_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMiscellaneous.SetIndex(Me._lblMiscellaneous_12, CType(12, Short))
		Me._lblMiscellaneous_12.Location = New System.Drawing.Point(16, 32)
		Me._lblMiscellaneous_12.Name = "_lblMiscellaneous_12"
		Me._lblMiscellaneous_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMiscellaneous_12.Size = New System.Drawing.Size(106, 15)
		Me._lblMiscellaneous_12.TabIndex = 44
		Me._lblMiscellaneous_12.Text = "TX Power Change"
		'
		'_lblMiscellaneous_16
		'
		Me._lblMiscellaneous_16.AutoSize = True
		Me._lblMiscellaneous_16.BackColor = System.Drawing.Color.Transparent
		Me._lblMiscellaneous_16.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMiscellaneous_16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblMiscellaneous_16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMiscellaneous.SetIndex(Me._lblMiscellaneous_16, CType(16, Short))
		Me._lblMiscellaneous_16.Location = New System.Drawing.Point(16, 80)
		Me._lblMiscellaneous_16.Name = "_lblMiscellaneous_16"
		Me._lblMiscellaneous_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMiscellaneous_16.Size = New System.Drawing.Size(126, 15)
		Me._lblMiscellaneous_16.TabIndex = 57
		Me._lblMiscellaneous_16.Text = "Tone System Change"
		'
		'updToneSystemChange
		'
		Me.updToneSystemChange.BackColor = System.Drawing.Color.White
		Me.updToneSystemChange.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.updToneSystemChange.Items.Add("DISABLE")
		Me.updToneSystemChange.Items.Add("ENABLE")
		Me.updToneSystemChange.Location = New System.Drawing.Point(192, 72)
		Me.updToneSystemChange.Name = "updToneSystemChange"
		Me.updToneSystemChange.ReadOnly = True
		Me.updToneSystemChange.Size = New System.Drawing.Size(72, 20)
		Me.updToneSystemChange.TabIndex = 19
		Me.updToneSystemChange.Text = "DISABLE"
		'
		'_lblMiscellaneous_17
		'
		Me._lblMiscellaneous_17.AutoSize = True
		Me._lblMiscellaneous_17.BackColor = System.Drawing.Color.Transparent
		Me._lblMiscellaneous_17.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMiscellaneous_17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblMiscellaneous_17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMiscellaneous.SetIndex(Me._lblMiscellaneous_17, CType(17, Short))
		Me._lblMiscellaneous_17.Location = New System.Drawing.Point(16, 104)
		Me._lblMiscellaneous_17.Name = "_lblMiscellaneous_17"
		Me._lblMiscellaneous_17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMiscellaneous_17.Size = New System.Drawing.Size(113, 15)
		Me._lblMiscellaneous_17.TabIndex = 56
		Me._lblMiscellaneous_17.Text = "Information Display"
		'
		'cboCHNameDelay
		'
		Me.cboCHNameDelay.BackColor = System.Drawing.SystemColors.Window
		Me.cboCHNameDelay.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboCHNameDelay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboCHNameDelay.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.cboCHNameDelay.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboCHNameDelay.Items.AddRange(New Object() {"No Delay", "0.5 sec", "1.0 sec", "1.5 sec", "2.0 sec", "2.5 sec", "3.0 sec", "3.5 sec", "4.0 sec"})
		Me.cboCHNameDelay.Location = New System.Drawing.Point(192, 192)
		Me.cboCHNameDelay.Name = "cboCHNameDelay"
		Me.cboCHNameDelay.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboCHNameDelay.Size = New System.Drawing.Size(72, 22)
		Me.cboCHNameDelay.TabIndex = 21
		'
		'_lblMiscellaneous_18
		'
		Me._lblMiscellaneous_18.AutoSize = True
		Me._lblMiscellaneous_18.BackColor = System.Drawing.Color.Transparent
		Me._lblMiscellaneous_18.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMiscellaneous_18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblMiscellaneous_18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMiscellaneous.SetIndex(Me._lblMiscellaneous_18, CType(18, Short))
		Me._lblMiscellaneous_18.Location = New System.Drawing.Point(16, 200)
		Me._lblMiscellaneous_18.Name = "_lblMiscellaneous_18"
		Me._lblMiscellaneous_18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMiscellaneous_18.Size = New System.Drawing.Size(96, 15)
		Me._lblMiscellaneous_18.TabIndex = 55
		Me._lblMiscellaneous_18.Text = "CH Name Delay"
		'
		'lblGroup
		'
		Me.lblGroup.Font = New System.Drawing.Font("Arial", 9.0!)
		Me.lblGroup.Location = New System.Drawing.Point(15, 30)
		Me.lblGroup.Name = "lblGroup"
		Me.lblGroup.Size = New System.Drawing.Size(40, 21)
		Me.lblGroup.TabIndex = 88
		Me.lblGroup.Text = "Group"
		Me.lblGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'GroupBox2
		'
		Me.GroupBox2.Controls.Add(Me.cboHangTimeMode)
		Me.GroupBox2.Controls.Add(Me._lblMiscellaneous_35)
		Me.GroupBox2.Controls.Add(Me._lblMiscellaneous_34)
		Me.GroupBox2.Controls.Add(Me.txtHangTime)
		Me.GroupBox2.Controls.Add(Me.txtTTLTime)
		Me.GroupBox2.Controls.Add(Me._lblMiscellaneous_2)
		Me.GroupBox2.Controls.Add(Me.labTTLTime)
		Me.GroupBox2.Controls.Add(Me.cboPOWOFFTime)
		Me.GroupBox2.Controls.Add(Me._lblMiscellaneous_6)
		Me.GroupBox2.Controls.Add(Me.cboPowerSaveTime)
		Me.GroupBox2.Controls.Add(Me._lblMiscellaneous_8)
		Me.GroupBox2.Controls.Add(Me.CboCTCSScutoff)
		Me.GroupBox2.Controls.Add(Me._lblMiscellaneous_27)
		Me.GroupBox2.Controls.Add(Me.txtVOXResetTime)
		Me.GroupBox2.Controls.Add(Me.Label2)
		Me.GroupBox2.Controls.Add(Me._lblMiscellaneous_11)
		Me.GroupBox2.Controls.Add(Me.txtAutoTXResetTime)
		Me.GroupBox2.Controls.Add(Me.txtAutoTXResetTimeDig)
		Me.GroupBox2.Controls.Add(Me.Label1)
		Me.GroupBox2.Controls.Add(Me._lblMiscellaneous_20)
		Me.GroupBox2.Controls.Add(Me._lblMiscellaneous_33)
		Me.GroupBox2.Controls.Add(Me.Label3)
		Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox2.Location = New System.Drawing.Point(312, 248)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(272, 208)
		Me.GroupBox2.TabIndex = 93
		Me.GroupBox2.TabStop = False
		Me.GroupBox2.Text = "Timer Settings"
		'
		'_lblMiscellaneous_35
		'
		Me._lblMiscellaneous_35.AutoSize = True
		Me._lblMiscellaneous_35.BackColor = System.Drawing.Color.Transparent
		Me._lblMiscellaneous_35.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMiscellaneous_35.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblMiscellaneous_35.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblMiscellaneous_35.Location = New System.Drawing.Point(40, 88)
		Me._lblMiscellaneous_35.Name = "_lblMiscellaneous_35"
		Me._lblMiscellaneous_35.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMiscellaneous_35.Size = New System.Drawing.Size(97, 15)
		Me._lblMiscellaneous_35.TabIndex = 91
		Me._lblMiscellaneous_35.Text = "Hang Time Type"
		'
		'_lblMiscellaneous_34
		'
		Me._lblMiscellaneous_34.AutoSize = True
		Me._lblMiscellaneous_34.BackColor = System.Drawing.Color.Transparent
		Me._lblMiscellaneous_34.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMiscellaneous_34.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblMiscellaneous_34.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblMiscellaneous_34.Location = New System.Drawing.Point(16, 64)
		Me._lblMiscellaneous_34.Name = "_lblMiscellaneous_34"
		Me._lblMiscellaneous_34.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMiscellaneous_34.Size = New System.Drawing.Size(122, 15)
		Me._lblMiscellaneous_34.TabIndex = 90
		Me._lblMiscellaneous_34.Text = "Repeater Hang Time"
		'
		'_lblMiscellaneous_2
		'
		Me._lblMiscellaneous_2.AutoSize = True
		Me._lblMiscellaneous_2.BackColor = System.Drawing.Color.Transparent
		Me._lblMiscellaneous_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMiscellaneous_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblMiscellaneous_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMiscellaneous.SetIndex(Me._lblMiscellaneous_2, CType(2, Short))
		Me._lblMiscellaneous_2.Location = New System.Drawing.Point(16, 40)
		Me._lblMiscellaneous_2.Name = "_lblMiscellaneous_2"
		Me._lblMiscellaneous_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMiscellaneous_2.Size = New System.Drawing.Size(59, 15)
		Me._lblMiscellaneous_2.TabIndex = 38
		Me._lblMiscellaneous_2.Text = "TTL Time"
		'
		'labTTLTime
		'
		Me.labTTLTime.BackColor = System.Drawing.Color.Transparent
		Me.labTTLTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.labTTLTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labTTLTime.Location = New System.Drawing.Point(240, 40)
		Me.labTTLTime.Name = "labTTLTime"
		Me.labTTLTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.labTTLTime.Size = New System.Drawing.Size(24, 16)
		Me.labTTLTime.TabIndex = 62
		Me.labTTLTime.Text = "sec"
		'
		'cboPOWOFFTime
		'
		Me.cboPOWOFFTime.BackColor = System.Drawing.SystemColors.Window
		Me.cboPOWOFFTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboPOWOFFTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboPOWOFFTime.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.cboPOWOFFTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboPOWOFFTime.Items.AddRange(New Object() {"1 Hour", "2 Hour", "3 Hour", "4 Hour", "5 Hour", "6 Hour", "7 Hour", "8 Hour", "9 Hour", "10 Hour", "11 Hour", "12 Hour", "13 Hour", "14 Hour", "15 Hour", "NON"})
		Me.cboPOWOFFTime.Location = New System.Drawing.Point(192, 152)
		Me.cboPOWOFFTime.Name = "cboPOWOFFTime"
		Me.cboPOWOFFTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboPOWOFFTime.Size = New System.Drawing.Size(72, 22)
		Me.cboPOWOFFTime.TabIndex = 10
		'
		'_lblMiscellaneous_6
		'
		Me._lblMiscellaneous_6.AutoSize = True
		Me._lblMiscellaneous_6.BackColor = System.Drawing.Color.Transparent
		Me._lblMiscellaneous_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMiscellaneous_6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblMiscellaneous_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMiscellaneous.SetIndex(Me._lblMiscellaneous_6, CType(6, Short))
		Me._lblMiscellaneous_6.Location = New System.Drawing.Point(16, 160)
		Me._lblMiscellaneous_6.Name = "_lblMiscellaneous_6"
		Me._lblMiscellaneous_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMiscellaneous_6.Size = New System.Drawing.Size(92, 15)
		Me._lblMiscellaneous_6.TabIndex = 43
		Me._lblMiscellaneous_6.Text = "POW OFF Time"
		'
		'cboPowerSaveTime
		'
		Me.cboPowerSaveTime.BackColor = System.Drawing.SystemColors.Window
		Me.cboPowerSaveTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboPowerSaveTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboPowerSaveTime.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.cboPowerSaveTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboPowerSaveTime.Items.AddRange(New Object() {"NON SAVE", "100 ms", "200 ms", "300 ms", "400 ms", "500 ms", "600 ms", "700 ms", "800 ms", "900 ms", "1000 ms", "1100 ms", "1200 ms", "1300 ms", "1400 ms", "1500 ms"})
		Me.cboPowerSaveTime.Location = New System.Drawing.Point(192, 176)
		Me.cboPowerSaveTime.Name = "cboPowerSaveTime"
		Me.cboPowerSaveTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboPowerSaveTime.Size = New System.Drawing.Size(72, 22)
		Me.cboPowerSaveTime.TabIndex = 12
		'
		'_lblMiscellaneous_8
		'
		Me._lblMiscellaneous_8.AutoSize = True
		Me._lblMiscellaneous_8.BackColor = System.Drawing.Color.Transparent
		Me._lblMiscellaneous_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMiscellaneous_8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblMiscellaneous_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMiscellaneous.SetIndex(Me._lblMiscellaneous_8, CType(8, Short))
		Me._lblMiscellaneous_8.Location = New System.Drawing.Point(16, 184)
		Me._lblMiscellaneous_8.Name = "_lblMiscellaneous_8"
		Me._lblMiscellaneous_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMiscellaneous_8.Size = New System.Drawing.Size(103, 15)
		Me._lblMiscellaneous_8.TabIndex = 48
		Me._lblMiscellaneous_8.Text = "Power Save Time"
		'
		'_lblMiscellaneous_27
		'
		Me._lblMiscellaneous_27.AutoSize = True
		Me._lblMiscellaneous_27.BackColor = System.Drawing.Color.Transparent
		Me._lblMiscellaneous_27.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMiscellaneous_27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblMiscellaneous_27.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMiscellaneous.SetIndex(Me._lblMiscellaneous_27, CType(27, Short))
		Me._lblMiscellaneous_27.Location = New System.Drawing.Point(16, 136)
		Me._lblMiscellaneous_27.Name = "_lblMiscellaneous_27"
		Me._lblMiscellaneous_27.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMiscellaneous_27.Size = New System.Drawing.Size(115, 15)
		Me._lblMiscellaneous_27.TabIndex = 82
		Me._lblMiscellaneous_27.Text = "CTCSS cut-off Time"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(240, 112)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(24, 16)
		Me.Label2.TabIndex = 76
		Me.Label2.Text = "sec"
		'
		'_lblMiscellaneous_11
		'
		Me._lblMiscellaneous_11.AutoSize = True
		Me._lblMiscellaneous_11.BackColor = System.Drawing.Color.Transparent
		Me._lblMiscellaneous_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMiscellaneous_11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblMiscellaneous_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMiscellaneous.SetIndex(Me._lblMiscellaneous_11, CType(11, Short))
		Me._lblMiscellaneous_11.Location = New System.Drawing.Point(16, 112)
		Me._lblMiscellaneous_11.Name = "_lblMiscellaneous_11"
		Me._lblMiscellaneous_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMiscellaneous_11.Size = New System.Drawing.Size(97, 15)
		Me._lblMiscellaneous_11.TabIndex = 45
		Me._lblMiscellaneous_11.Text = "VOX Reset Time"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(240, 88)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(24, 16)
		Me.Label1.TabIndex = 72
		Me.Label1.Text = "sec"
		Me.Label1.Visible = False
		'
		'_lblMiscellaneous_20
		'
		Me._lblMiscellaneous_20.AutoSize = True
		Me._lblMiscellaneous_20.BackColor = System.Drawing.Color.Transparent
		Me._lblMiscellaneous_20.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMiscellaneous_20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblMiscellaneous_20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMiscellaneous.SetIndex(Me._lblMiscellaneous_20, CType(20, Short))
		Me._lblMiscellaneous_20.Location = New System.Drawing.Point(16, 64)
		Me._lblMiscellaneous_20.Name = "_lblMiscellaneous_20"
		Me._lblMiscellaneous_20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMiscellaneous_20.Size = New System.Drawing.Size(109, 15)
		Me._lblMiscellaneous_20.TabIndex = 53
		Me._lblMiscellaneous_20.Text = "Analog Hang Time"
		Me._lblMiscellaneous_20.Visible = False
		'
		'_lblMiscellaneous_33
		'
		Me._lblMiscellaneous_33.AutoSize = True
		Me._lblMiscellaneous_33.BackColor = System.Drawing.Color.Transparent
		Me._lblMiscellaneous_33.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMiscellaneous_33.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblMiscellaneous_33.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMiscellaneous.SetIndex(Me._lblMiscellaneous_33, CType(33, Short))
		Me._lblMiscellaneous_33.Location = New System.Drawing.Point(16, 88)
		Me._lblMiscellaneous_33.Name = "_lblMiscellaneous_33"
		Me._lblMiscellaneous_33.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMiscellaneous_33.Size = New System.Drawing.Size(106, 15)
		Me._lblMiscellaneous_33.TabIndex = 89
		Me._lblMiscellaneous_33.Text = "Digital Hang Time"
		Me._lblMiscellaneous_33.Visible = False
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(240, 64)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(24, 16)
		Me.Label3.TabIndex = 91
		Me.Label3.Text = "sec"
		'
		'GroupBox3
		'
		Me.GroupBox3.Controls.Add(Me.CboVotingInterval)
		Me.GroupBox3.Controls.Add(Me._lblMiscellaneous_32)
		Me.GroupBox3.Controls.Add(Me._lblMiscellaneous_31)
		Me.GroupBox3.Controls.Add(Me.CboTransmissionTime)
		Me.GroupBox3.Controls.Add(Me.CboVotingTone)
		Me.GroupBox3.Controls.Add(Me._lblMiscellaneous_26)
		Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox3.Location = New System.Drawing.Point(600, 352)
		Me.GroupBox3.Name = "GroupBox3"
		Me.GroupBox3.Size = New System.Drawing.Size(192, 104)
		Me.GroupBox3.TabIndex = 93
		Me.GroupBox3.TabStop = False
		Me.GroupBox3.Text = "Voter Settings"
		'
		'CboVotingInterval
		'
		Me.CboVotingInterval.BackColor = System.Drawing.SystemColors.Window
		Me.CboVotingInterval.Cursor = System.Windows.Forms.Cursors.Default
		Me.CboVotingInterval.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CboVotingInterval.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.CboVotingInterval.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CboVotingInterval.Items.AddRange(New Object() {" OFF", " 1 min", " 2 min", " 3 min", " 4 min", " 5 min", " 6 min", " 7 min", " 8 min", " 9 min", "10 min"})
		Me.CboVotingInterval.Location = New System.Drawing.Point(112, 48)
		Me.CboVotingInterval.Name = "CboVotingInterval"
		Me.CboVotingInterval.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CboVotingInterval.Size = New System.Drawing.Size(72, 22)
		Me.CboVotingInterval.TabIndex = 35
		'
		'_lblMiscellaneous_32
		'
		Me._lblMiscellaneous_32.AutoSize = True
		Me._lblMiscellaneous_32.BackColor = System.Drawing.Color.Transparent
		Me._lblMiscellaneous_32.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMiscellaneous_32.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblMiscellaneous_32.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMiscellaneous.SetIndex(Me._lblMiscellaneous_32, CType(32, Short))
		Me._lblMiscellaneous_32.Location = New System.Drawing.Point(16, 80)
		Me._lblMiscellaneous_32.Name = "_lblMiscellaneous_32"
		Me._lblMiscellaneous_32.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMiscellaneous_32.Size = New System.Drawing.Size(52, 15)
		Me._lblMiscellaneous_32.TabIndex = 87
		Me._lblMiscellaneous_32.Text = "TX Time"
		'
		'_lblMiscellaneous_31
		'
		Me._lblMiscellaneous_31.AutoSize = True
		Me._lblMiscellaneous_31.BackColor = System.Drawing.Color.Transparent
		Me._lblMiscellaneous_31.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMiscellaneous_31.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblMiscellaneous_31.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMiscellaneous.SetIndex(Me._lblMiscellaneous_31, CType(31, Short))
		Me._lblMiscellaneous_31.Location = New System.Drawing.Point(16, 56)
		Me._lblMiscellaneous_31.Name = "_lblMiscellaneous_31"
		Me._lblMiscellaneous_31.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMiscellaneous_31.Size = New System.Drawing.Size(83, 15)
		Me._lblMiscellaneous_31.TabIndex = 86
		Me._lblMiscellaneous_31.Text = "Voting Interval"
		'
		'CboTransmissionTime
		'
		Me.CboTransmissionTime.BackColor = System.Drawing.SystemColors.Window
		Me.CboTransmissionTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.CboTransmissionTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CboTransmissionTime.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.CboTransmissionTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CboTransmissionTime.Items.AddRange(New Object() {" OFF", " 1 sec", " 2 sec", " 3 sec", " 4 sec", " 5 sec", " 6 sec", " 7 sec", " 8 sec", " 9 sec", "10 sec"})
		Me.CboTransmissionTime.Location = New System.Drawing.Point(112, 72)
		Me.CboTransmissionTime.Name = "CboTransmissionTime"
		Me.CboTransmissionTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CboTransmissionTime.Size = New System.Drawing.Size(72, 22)
		Me.CboTransmissionTime.TabIndex = 36
		'
		'CboVotingTone
		'
		Me.CboVotingTone.BackColor = System.Drawing.SystemColors.Window
		Me.CboVotingTone.Cursor = System.Windows.Forms.Cursors.Default
		Me.CboVotingTone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CboVotingTone.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.CboVotingTone.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CboVotingTone.Items.AddRange(New Object() {"OFF", "2175 Hz", "1950 Hz", "1600 Hz"})
		Me.CboVotingTone.Location = New System.Drawing.Point(112, 24)
		Me.CboVotingTone.Name = "CboVotingTone"
		Me.CboVotingTone.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CboVotingTone.Size = New System.Drawing.Size(72, 22)
		Me.CboVotingTone.TabIndex = 30
		'
		'_lblMiscellaneous_26
		'
		Me._lblMiscellaneous_26.AutoSize = True
		Me._lblMiscellaneous_26.BackColor = System.Drawing.Color.Transparent
		Me._lblMiscellaneous_26.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMiscellaneous_26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblMiscellaneous_26.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMiscellaneous.SetIndex(Me._lblMiscellaneous_26, CType(26, Short))
		Me._lblMiscellaneous_26.Location = New System.Drawing.Point(16, 32)
		Me._lblMiscellaneous_26.Name = "_lblMiscellaneous_26"
		Me._lblMiscellaneous_26.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMiscellaneous_26.Size = New System.Drawing.Size(72, 15)
		Me._lblMiscellaneous_26.TabIndex = 81
		Me._lblMiscellaneous_26.Text = "Voting Tone"
		'
		'_lblMiscellaneous_30
		'
		Me._lblMiscellaneous_30.AutoSize = True
		Me._lblMiscellaneous_30.BackColor = System.Drawing.Color.Transparent
		Me._lblMiscellaneous_30.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMiscellaneous_30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblMiscellaneous_30.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMiscellaneous.SetIndex(Me._lblMiscellaneous_30, CType(30, Short))
		Me._lblMiscellaneous_30.Location = New System.Drawing.Point(16, 80)
		Me._lblMiscellaneous_30.Name = "_lblMiscellaneous_30"
		Me._lblMiscellaneous_30.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMiscellaneous_30.Size = New System.Drawing.Size(140, 15)
		Me._lblMiscellaneous_30.TabIndex = 85
		Me._lblMiscellaneous_30.Text = "CTCSS deviation (4KHz)"
		'
		'_lblMiscellaneous_29
		'
		Me._lblMiscellaneous_29.AutoSize = True
		Me._lblMiscellaneous_29.BackColor = System.Drawing.Color.Transparent
		Me._lblMiscellaneous_29.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMiscellaneous_29.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblMiscellaneous_29.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMiscellaneous.SetIndex(Me._lblMiscellaneous_29, CType(29, Short))
		Me._lblMiscellaneous_29.Location = New System.Drawing.Point(16, 56)
		Me._lblMiscellaneous_29.Name = "_lblMiscellaneous_29"
		Me._lblMiscellaneous_29.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMiscellaneous_29.Size = New System.Drawing.Size(151, 15)
		Me._lblMiscellaneous_29.TabIndex = 84
		Me._lblMiscellaneous_29.Text = "CTCSS deviation (Narrow)"
		'
		'_lblMiscellaneous_28
		'
		Me._lblMiscellaneous_28.AutoSize = True
		Me._lblMiscellaneous_28.BackColor = System.Drawing.Color.Transparent
		Me._lblMiscellaneous_28.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblMiscellaneous_28.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblMiscellaneous_28.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMiscellaneous.SetIndex(Me._lblMiscellaneous_28, CType(28, Short))
		Me._lblMiscellaneous_28.Location = New System.Drawing.Point(16, 32)
		Me._lblMiscellaneous_28.Name = "_lblMiscellaneous_28"
		Me._lblMiscellaneous_28.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblMiscellaneous_28.Size = New System.Drawing.Size(139, 15)
		Me._lblMiscellaneous_28.TabIndex = 83
		Me._lblMiscellaneous_28.Text = "CTCSS deviation (Wide)"
		'
		'MainMenu1
		'
		Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHelp})
		Me.mnuHelp.Index = 0
		Me.mnuHelp.Text = "Help(&H)"
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me._CboCTCSSdeviation_0)
		Me.GroupBox1.Controls.Add(Me._CboCTCSSdeviation_1)
		Me.GroupBox1.Controls.Add(Me._CboCTCSSdeviation_2)
		Me.GroupBox1.Controls.Add(Me._lblMiscellaneous_30)
		Me.GroupBox1.Controls.Add(Me._lblMiscellaneous_29)
		Me.GroupBox1.Controls.Add(Me._lblMiscellaneous_28)
		Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox1.Location = New System.Drawing.Point(32, 360)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(272, 104)
		Me.GroupBox1.TabIndex = 92
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "Level Settings"
		'
		'HelpProvider1
		'
		Me.HelpProvider1.HelpNamespace = System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "FR9000_HTMLHelp.chm")
		'
		'frmMiscellaneous
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(826, 499)
		Me.ControlBox = False
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.txtEndForcus)
		Me.Controls.Add(Me.fraMiscellaneous)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.HelpProvider1.SetHelpKeyword(Me, "Miscellaneous Menu")
		Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.KeywordIndex)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(11, 48)
		Me.MaximizeBox = False
		Me.Menu = Me.MainMenu1
		Me.Name = "frmMiscellaneous"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.HelpProvider1.SetShowHelp(Me, True)
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Miscellaneous"
		Me.fraKeyLockMode.ResumeLayout(False)
		Me.fraAction.ResumeLayout(False)
		Me.fraMiscellaneous.ResumeLayout(False)
		Me.GroupBox6.ResumeLayout(False)
		Me.GroupBox6.PerformLayout()
		Me.GroupBox5.ResumeLayout(False)
		Me.GroupBox5.PerformLayout()
		Me.GroupBox4.ResumeLayout(False)
		Me.GroupBox4.PerformLayout()
		Me.GroupBox2.ResumeLayout(False)
		Me.GroupBox2.PerformLayout()
		Me.GroupBox3.ResumeLayout(False)
		Me.GroupBox3.PerformLayout()
		CType(Me.CboCTCSSdeviation, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.CmdAction, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cboKeyAssign, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblMiscellaneous, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.optSquelchSet, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.updChangeSelect, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
