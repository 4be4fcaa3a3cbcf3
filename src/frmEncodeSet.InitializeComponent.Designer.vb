Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmEncodeSet
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEncodeSet))
		Me._CmdAction_1 = New System.Windows.Forms.Button
		Me._lblEncodeSetting_0 = New System.Windows.Forms.Label
		Me._lblEncodeSetting_1 = New System.Windows.Forms.Label
		Me._lblEncodeSetting_10 = New System.Windows.Forms.Label
		Me._lblEncodeSetting_11 = New System.Windows.Forms.Label
		Me._lblEncodeSetting_12 = New System.Windows.Forms.Label
		Me._lblEncodeSetting_13 = New System.Windows.Forms.Label
		Me._lblEncodeSetting_14 = New System.Windows.Forms.Label
		Me._lblEncodeSetting_15 = New System.Windows.Forms.Label
		Me._lblEncodeSetting_16 = New System.Windows.Forms.Label
		Me._lblEncodeSetting_17 = New System.Windows.Forms.Label
		Me._lblEncodeSetting_18 = New System.Windows.Forms.Label
		Me._lblEncodeSetting_19 = New System.Windows.Forms.Label
		Me._lblEncodeSetting_2 = New System.Windows.Forms.Label
		Me._lblEncodeSetting_20 = New System.Windows.Forms.Label
		Me._lblEncodeSetting_21 = New System.Windows.Forms.Label
		Me._lblEncodeSetting_22 = New System.Windows.Forms.Label
		Me._lblEncodeSetting_23 = New System.Windows.Forms.Label
		Me._lblEncodeSetting_24 = New System.Windows.Forms.Label
		Me._lblEncodeSetting_25 = New System.Windows.Forms.Label
		Me._lblEncodeSetting_26 = New System.Windows.Forms.Label
		Me._lblEncodeSetting_27 = New System.Windows.Forms.Label
		Me._lblEncodeSetting_28 = New System.Windows.Forms.Label
		Me._lblEncodeSetting_29 = New System.Windows.Forms.Label
		Me._lblEncodeSetting_3 = New System.Windows.Forms.Label
		Me._lblEncodeSetting_4 = New System.Windows.Forms.Label
		Me._lblEncodeSetting_5 = New System.Windows.Forms.Label
		Me._lblEncodeSetting_6 = New System.Windows.Forms.Label
		Me._lblEncodeSetting_7 = New System.Windows.Forms.Label
		Me._lblEncodeSetting_8 = New System.Windows.Forms.Label
		Me._lblEncodeSetting_9 = New System.Windows.Forms.Label
		Me._optEncodeMenu_0 = New System.Windows.Forms.RadioButton
		Me._optEncodeMenu_2 = New System.Windows.Forms.RadioButton
		Me._optEncodeMenu_4 = New System.Windows.Forms.RadioButton
		Me._optEncodeMenu_6 = New System.Windows.Forms.RadioButton
		Me._optEncodeMenu_7 = New System.Windows.Forms.RadioButton
		Me.cbo5ToneSet = New System.Windows.Forms.ComboBox
		Me.cboAniEncodeMode = New System.Windows.Forms.ComboBox
		Me.cboApauseTime = New System.Windows.Forms.ComboBox
		Me.cboBpauseTime = New System.Windows.Forms.ComboBox
		Me.cboCallingTime = New System.Windows.Forms.ComboBox
		Me.cboEmergencyAlarm = New System.Windows.Forms.ComboBox
		Me.cboEmergencyMode = New System.Windows.Forms.ComboBox
		Me.cboEmergencyTime = New System.Windows.Forms.ComboBox
		Me.cboEncodeDelay = New System.Windows.Forms.ComboBox
		Me.cboEncodeDigit = New System.Windows.Forms.ComboBox
		Me.cboEncodeFormat = New System.Windows.Forms.ComboBox
		Me.cboFrstToneTime = New System.Windows.Forms.ComboBox
		Me.cboGroup = New System.Windows.Forms.ComboBox
		Me.cboRepeatToneNo = New System.Windows.Forms.ComboBox
		Me.cboRFirstToneTime = New System.Windows.Forms.ComboBox
		Me.cboSingleToneEncodeTime = New System.Windows.Forms.ComboBox
		Me.cboTonePeriod = New System.Windows.Forms.ComboBox
		Me.chkSingleTone = New System.Windows.Forms.CheckBox
		Me.CmdAction = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
		Me.CommonDialog1 = New AxMSComDlg.AxCommonDialog
		Me.fraAction = New System.Windows.Forms.GroupBox
		Me.fraEncodeMenu = New System.Windows.Forms.GroupBox
		Me.fraEncodeSetting = New System.Windows.Forms.GroupBox
		Me.updEmergencySpeaker = New System.Windows.Forms.DomainUpDown
		Me.updAutoANIencode = New System.Windows.Forms.DomainUpDown
		Me.updAttachDecodeNo = New System.Windows.Forms.DomainUpDown
		Me.updDtmfEncode = New System.Windows.Forms.DomainUpDown
		Me.updLcdClearbyPtt = New System.Windows.Forms.DomainUpDown
		Me.updCallRepeaterNo = New System.Windows.Forms.DomainUpDown
		Me.txtEmergencyKeyTime = New System.Windows.Forms.TextBox
		Me.txtTranferNo = New System.Windows.Forms.TextBox
		Me.txtREncodeNo = New System.Windows.Forms.TextBox
		Me.txtAniEncodeNo = New System.Windows.Forms.TextBox
		Me.txtEncodeNo = New System.Windows.Forms.TextBox
		Me.txtAniIntervalTime = New System.Windows.Forms.TextBox
		Me.txtEmergencyNo = New System.Windows.Forms.TextBox
		Me.txtTransferChannel = New System.Windows.Forms.TextBox
		Me.txtEmergencyChannel = New System.Windows.Forms.TextBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.fraSingleTone = New System.Windows.Forms.GroupBox
		Me.lblEncodeSetting = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.lblGroup = New System.Windows.Forms.Label
		Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
		Me.mnuHelp = New System.Windows.Forms.MenuItem
		Me.optEncodeMenu = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.txtEndForcus = New System.Windows.Forms.TextBox
		Me.updChangeSelect = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		CType(Me.CmdAction, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CommonDialog1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.fraAction.SuspendLayout()
		Me.fraEncodeMenu.SuspendLayout()
		Me.fraEncodeSetting.SuspendLayout()
		Me.fraSingleTone.SuspendLayout()
		CType(Me.lblEncodeSetting, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.optEncodeMenu, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.updChangeSelect, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'_CmdAction_1
		'
		Me._CmdAction_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me._CmdAction_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._CmdAction_1.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._CmdAction_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdAction.SetIndex(Me._CmdAction_1, CType(1, Short))
		Me._CmdAction_1.Location = New System.Drawing.Point(10, 31)
		Me._CmdAction_1.Name = "_CmdAction_1"
		Me._CmdAction_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._CmdAction_1.Size = New System.Drawing.Size(50, 29)
		Me._CmdAction_1.TabIndex = 0
		Me._CmdAction_1.Text = "Exit"
		Me.ToolTip1.SetToolTip(Me._CmdAction_1, "Close this menu")
		Me._CmdAction_1.UseVisualStyleBackColor = False
		'
		'_lblEncodeSetting_0
		'
		Me._lblEncodeSetting_0.AutoSize = True
		Me._lblEncodeSetting_0.BackColor = System.Drawing.Color.Transparent
		Me._lblEncodeSetting_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEncodeSetting_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEncodeSetting_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEncodeSetting.SetIndex(Me._lblEncodeSetting_0, CType(0, Short))
		Me._lblEncodeSetting_0.Location = New System.Drawing.Point(17, 28)
		Me._lblEncodeSetting_0.Name = "_lblEncodeSetting_0"
		Me._lblEncodeSetting_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEncodeSetting_0.Size = New System.Drawing.Size(63, 15)
		Me._lblEncodeSetting_0.TabIndex = 68
		Me._lblEncodeSetting_0.Text = "5Tone Set"
		'
		'_lblEncodeSetting_1
		'
		Me._lblEncodeSetting_1.AutoSize = True
		Me._lblEncodeSetting_1.BackColor = System.Drawing.Color.Transparent
		Me._lblEncodeSetting_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEncodeSetting_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEncodeSetting_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEncodeSetting.SetIndex(Me._lblEncodeSetting_1, CType(1, Short))
		Me._lblEncodeSetting_1.Location = New System.Drawing.Point(17, 58)
		Me._lblEncodeSetting_1.Name = "_lblEncodeSetting_1"
		Me._lblEncodeSetting_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEncodeSetting_1.Size = New System.Drawing.Size(77, 15)
		Me._lblEncodeSetting_1.TabIndex = 67
		Me._lblEncodeSetting_1.Text = "Encode Digit"
		'
		'_lblEncodeSetting_10
		'
		Me._lblEncodeSetting_10.AutoSize = True
		Me._lblEncodeSetting_10.BackColor = System.Drawing.Color.Transparent
		Me._lblEncodeSetting_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEncodeSetting_10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEncodeSetting_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEncodeSetting.SetIndex(Me._lblEncodeSetting_10, CType(10, Short))
		Me._lblEncodeSetting_10.Location = New System.Drawing.Point(17, 323)
		Me._lblEncodeSetting_10.Name = "_lblEncodeSetting_10"
		Me._lblEncodeSetting_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEncodeSetting_10.Size = New System.Drawing.Size(83, 15)
		Me._lblEncodeSetting_10.TabIndex = 58
		Me._lblEncodeSetting_10.Text = "R.Encode No."
		'
		'_lblEncodeSetting_11
		'
		Me._lblEncodeSetting_11.AutoSize = True
		Me._lblEncodeSetting_11.BackColor = System.Drawing.Color.Transparent
		Me._lblEncodeSetting_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEncodeSetting_11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEncodeSetting_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEncodeSetting.SetIndex(Me._lblEncodeSetting_11, CType(11, Short))
		Me._lblEncodeSetting_11.Location = New System.Drawing.Point(17, 352)
		Me._lblEncodeSetting_11.Name = "_lblEncodeSetting_11"
		Me._lblEncodeSetting_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEncodeSetting_11.Size = New System.Drawing.Size(105, 15)
		Me._lblEncodeSetting_11.TabIndex = 57
		Me._lblEncodeSetting_11.Text = "R.First Tone Time"
		'
		'_lblEncodeSetting_12
		'
		Me._lblEncodeSetting_12.AutoSize = True
		Me._lblEncodeSetting_12.BackColor = System.Drawing.Color.Transparent
		Me._lblEncodeSetting_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEncodeSetting_12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEncodeSetting_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEncodeSetting.SetIndex(Me._lblEncodeSetting_12, CType(12, Short))
		Me._lblEncodeSetting_12.Location = New System.Drawing.Point(17, 382)
		Me._lblEncodeSetting_12.Name = "_lblEncodeSetting_12"
		Me._lblEncodeSetting_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEncodeSetting_12.Size = New System.Drawing.Size(84, 15)
		Me._lblEncodeSetting_12.TabIndex = 56
		Me._lblEncodeSetting_12.Text = "B.pause Time"
		'
		'_lblEncodeSetting_13
		'
		Me._lblEncodeSetting_13.AutoSize = True
		Me._lblEncodeSetting_13.BackColor = System.Drawing.Color.Transparent
		Me._lblEncodeSetting_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEncodeSetting_13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEncodeSetting_13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEncodeSetting.SetIndex(Me._lblEncodeSetting_13, CType(13, Short))
		Me._lblEncodeSetting_13.Location = New System.Drawing.Point(17, 411)
		Me._lblEncodeSetting_13.Name = "_lblEncodeSetting_13"
		Me._lblEncodeSetting_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEncodeSetting_13.Size = New System.Drawing.Size(93, 15)
		Me._lblEncodeSetting_13.TabIndex = 55
		Me._lblEncodeSetting_13.Text = "ANI Encode No."
		'
		'_lblEncodeSetting_14
		'
		Me._lblEncodeSetting_14.AutoSize = True
		Me._lblEncodeSetting_14.BackColor = System.Drawing.Color.Transparent
		Me._lblEncodeSetting_14.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEncodeSetting_14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEncodeSetting_14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEncodeSetting.SetIndex(Me._lblEncodeSetting_14, CType(14, Short))
		Me._lblEncodeSetting_14.Location = New System.Drawing.Point(305, 28)
		Me._lblEncodeSetting_14.Name = "_lblEncodeSetting_14"
		Me._lblEncodeSetting_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEncodeSetting_14.Size = New System.Drawing.Size(104, 15)
		Me._lblEncodeSetting_14.TabIndex = 54
		Me._lblEncodeSetting_14.Text = "ANI Enocde Mode"
		'
		'_lblEncodeSetting_15
		'
		Me._lblEncodeSetting_15.AutoSize = True
		Me._lblEncodeSetting_15.BackColor = System.Drawing.Color.Transparent
		Me._lblEncodeSetting_15.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEncodeSetting_15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEncodeSetting_15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEncodeSetting.SetIndex(Me._lblEncodeSetting_15, CType(15, Short))
		Me._lblEncodeSetting_15.Location = New System.Drawing.Point(305, 57)
		Me._lblEncodeSetting_15.Name = "_lblEncodeSetting_15"
		Me._lblEncodeSetting_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEncodeSetting_15.Size = New System.Drawing.Size(99, 15)
		Me._lblEncodeSetting_15.TabIndex = 53
		Me._lblEncodeSetting_15.Text = "ANI Interval Time"
		'
		'_lblEncodeSetting_16
		'
		Me._lblEncodeSetting_16.AutoSize = True
		Me._lblEncodeSetting_16.BackColor = System.Drawing.Color.Transparent
		Me._lblEncodeSetting_16.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEncodeSetting_16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEncodeSetting_16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEncodeSetting.SetIndex(Me._lblEncodeSetting_16, CType(16, Short))
		Me._lblEncodeSetting_16.Location = New System.Drawing.Point(305, 84)
		Me._lblEncodeSetting_16.Name = "_lblEncodeSetting_16"
		Me._lblEncodeSetting_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEncodeSetting_16.Size = New System.Drawing.Size(91, 15)
		Me._lblEncodeSetting_16.TabIndex = 52
		Me._lblEncodeSetting_16.Text = "Emergency No."
		'
		'_lblEncodeSetting_17
		'
		Me._lblEncodeSetting_17.AutoSize = True
		Me._lblEncodeSetting_17.BackColor = System.Drawing.Color.Transparent
		Me._lblEncodeSetting_17.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEncodeSetting_17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEncodeSetting_17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEncodeSetting.SetIndex(Me._lblEncodeSetting_17, CType(17, Short))
		Me._lblEncodeSetting_17.Location = New System.Drawing.Point(305, 112)
		Me._lblEncodeSetting_17.Name = "_lblEncodeSetting_17"
		Me._lblEncodeSetting_17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEncodeSetting_17.Size = New System.Drawing.Size(102, 15)
		Me._lblEncodeSetting_17.TabIndex = 51
		Me._lblEncodeSetting_17.Text = "Emergency Mode"
		'
		'_lblEncodeSetting_18
		'
		Me._lblEncodeSetting_18.AutoSize = True
		Me._lblEncodeSetting_18.BackColor = System.Drawing.Color.Transparent
		Me._lblEncodeSetting_18.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEncodeSetting_18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEncodeSetting_18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEncodeSetting.SetIndex(Me._lblEncodeSetting_18, CType(18, Short))
		Me._lblEncodeSetting_18.Location = New System.Drawing.Point(305, 138)
		Me._lblEncodeSetting_18.Name = "_lblEncodeSetting_18"
		Me._lblEncodeSetting_18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEncodeSetting_18.Size = New System.Drawing.Size(119, 15)
		Me._lblEncodeSetting_18.TabIndex = 50
		Me._lblEncodeSetting_18.Text = "Emergency Channel"
		'
		'_lblEncodeSetting_19
		'
		Me._lblEncodeSetting_19.AutoSize = True
		Me._lblEncodeSetting_19.BackColor = System.Drawing.Color.Transparent
		Me._lblEncodeSetting_19.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEncodeSetting_19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEncodeSetting_19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEncodeSetting.SetIndex(Me._lblEncodeSetting_19, CType(19, Short))
		Me._lblEncodeSetting_19.Location = New System.Drawing.Point(305, 167)
		Me._lblEncodeSetting_19.Name = "_lblEncodeSetting_19"
		Me._lblEncodeSetting_19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEncodeSetting_19.Size = New System.Drawing.Size(100, 15)
		Me._lblEncodeSetting_19.TabIndex = 49
		Me._lblEncodeSetting_19.Text = "Emergency Time"
		'
		'_lblEncodeSetting_2
		'
		Me._lblEncodeSetting_2.AutoSize = True
		Me._lblEncodeSetting_2.BackColor = System.Drawing.Color.Transparent
		Me._lblEncodeSetting_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEncodeSetting_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEncodeSetting_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEncodeSetting.SetIndex(Me._lblEncodeSetting_2, CType(2, Short))
		Me._lblEncodeSetting_2.Location = New System.Drawing.Point(17, 88)
		Me._lblEncodeSetting_2.Name = "_lblEncodeSetting_2"
		Me._lblEncodeSetting_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEncodeSetting_2.Size = New System.Drawing.Size(71, 15)
		Me._lblEncodeSetting_2.TabIndex = 66
		Me._lblEncodeSetting_2.Text = "Encode No."
		'
		'_lblEncodeSetting_20
		'
		Me._lblEncodeSetting_20.AutoSize = True
		Me._lblEncodeSetting_20.BackColor = System.Drawing.Color.Transparent
		Me._lblEncodeSetting_20.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEncodeSetting_20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEncodeSetting_20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEncodeSetting.SetIndex(Me._lblEncodeSetting_20, CType(20, Short))
		Me._lblEncodeSetting_20.Location = New System.Drawing.Point(305, 194)
		Me._lblEncodeSetting_20.Name = "_lblEncodeSetting_20"
		Me._lblEncodeSetting_20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEncodeSetting_20.Size = New System.Drawing.Size(104, 15)
		Me._lblEncodeSetting_20.TabIndex = 48
		Me._lblEncodeSetting_20.Text = "Emergency Alarm"
		'
		'_lblEncodeSetting_21
		'
		Me._lblEncodeSetting_21.AutoSize = True
		Me._lblEncodeSetting_21.BackColor = System.Drawing.Color.Transparent
		Me._lblEncodeSetting_21.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEncodeSetting_21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEncodeSetting_21.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEncodeSetting.SetIndex(Me._lblEncodeSetting_21, CType(21, Short))
		Me._lblEncodeSetting_21.Location = New System.Drawing.Point(305, 222)
		Me._lblEncodeSetting_21.Name = "_lblEncodeSetting_21"
		Me._lblEncodeSetting_21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEncodeSetting_21.Size = New System.Drawing.Size(105, 15)
		Me._lblEncodeSetting_21.TabIndex = 47
		Me._lblEncodeSetting_21.Text = "Call Repeater No."
		'
		'_lblEncodeSetting_22
		'
		Me._lblEncodeSetting_22.AutoSize = True
		Me._lblEncodeSetting_22.BackColor = System.Drawing.Color.Transparent
		Me._lblEncodeSetting_22.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEncodeSetting_22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEncodeSetting_22.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEncodeSetting.SetIndex(Me._lblEncodeSetting_22, CType(22, Short))
		Me._lblEncodeSetting_22.Location = New System.Drawing.Point(305, 248)
		Me._lblEncodeSetting_22.Name = "_lblEncodeSetting_22"
		Me._lblEncodeSetting_22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEncodeSetting_22.Size = New System.Drawing.Size(103, 15)
		Me._lblEncodeSetting_22.TabIndex = 46
		Me._lblEncodeSetting_22.Text = "Transfer Channel"
		'
		'_lblEncodeSetting_23
		'
		Me._lblEncodeSetting_23.AutoSize = True
		Me._lblEncodeSetting_23.BackColor = System.Drawing.Color.Transparent
		Me._lblEncodeSetting_23.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEncodeSetting_23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEncodeSetting_23.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEncodeSetting.SetIndex(Me._lblEncodeSetting_23, CType(23, Short))
		Me._lblEncodeSetting_23.Location = New System.Drawing.Point(305, 276)
		Me._lblEncodeSetting_23.Name = "_lblEncodeSetting_23"
		Me._lblEncodeSetting_23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEncodeSetting_23.Size = New System.Drawing.Size(75, 15)
		Me._lblEncodeSetting_23.TabIndex = 45
		Me._lblEncodeSetting_23.Text = "Transfer No."
		'
		'_lblEncodeSetting_24
		'
		Me._lblEncodeSetting_24.AutoSize = True
		Me._lblEncodeSetting_24.BackColor = System.Drawing.Color.Transparent
		Me._lblEncodeSetting_24.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEncodeSetting_24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEncodeSetting_24.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEncodeSetting.SetIndex(Me._lblEncodeSetting_24, CType(24, Short))
		Me._lblEncodeSetting_24.Location = New System.Drawing.Point(305, 301)
		Me._lblEncodeSetting_24.Name = "_lblEncodeSetting_24"
		Me._lblEncodeSetting_24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEncodeSetting_24.Size = New System.Drawing.Size(102, 15)
		Me._lblEncodeSetting_24.TabIndex = 44
		Me._lblEncodeSetting_24.Text = "LCD clear by PTT"
		'
		'_lblEncodeSetting_25
		'
		Me._lblEncodeSetting_25.AutoSize = True
		Me._lblEncodeSetting_25.BackColor = System.Drawing.Color.Transparent
		Me._lblEncodeSetting_25.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEncodeSetting_25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEncodeSetting_25.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEncodeSetting.SetIndex(Me._lblEncodeSetting_25, CType(25, Short))
		Me._lblEncodeSetting_25.Location = New System.Drawing.Point(306, 324)
		Me._lblEncodeSetting_25.Name = "_lblEncodeSetting_25"
		Me._lblEncodeSetting_25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEncodeSetting_25.Size = New System.Drawing.Size(83, 15)
		Me._lblEncodeSetting_25.TabIndex = 43
		Me._lblEncodeSetting_25.Text = "DTMF encode"
		'
		'_lblEncodeSetting_26
		'
		Me._lblEncodeSetting_26.AutoSize = True
		Me._lblEncodeSetting_26.BackColor = System.Drawing.Color.Transparent
		Me._lblEncodeSetting_26.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEncodeSetting_26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEncodeSetting_26.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEncodeSetting.SetIndex(Me._lblEncodeSetting_26, CType(26, Short))
		Me._lblEncodeSetting_26.Location = New System.Drawing.Point(306, 351)
		Me._lblEncodeSetting_26.Name = "_lblEncodeSetting_26"
		Me._lblEncodeSetting_26.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEncodeSetting_26.Size = New System.Drawing.Size(108, 15)
		Me._lblEncodeSetting_26.TabIndex = 42
		Me._lblEncodeSetting_26.Text = "Attach Decode No."
		'
		'_lblEncodeSetting_27
		'
		Me._lblEncodeSetting_27.AutoSize = True
		Me._lblEncodeSetting_27.BackColor = System.Drawing.Color.Transparent
		Me._lblEncodeSetting_27.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEncodeSetting_27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEncodeSetting_27.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEncodeSetting.SetIndex(Me._lblEncodeSetting_27, CType(27, Short))
		Me._lblEncodeSetting_27.Location = New System.Drawing.Point(306, 374)
		Me._lblEncodeSetting_27.Name = "_lblEncodeSetting_27"
		Me._lblEncodeSetting_27.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEncodeSetting_27.Size = New System.Drawing.Size(97, 15)
		Me._lblEncodeSetting_27.TabIndex = 41
		Me._lblEncodeSetting_27.Text = "Auto ANI encode"
		'
		'_lblEncodeSetting_28
		'
		Me._lblEncodeSetting_28.AutoSize = True
		Me._lblEncodeSetting_28.BackColor = System.Drawing.Color.Transparent
		Me._lblEncodeSetting_28.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEncodeSetting_28.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEncodeSetting_28.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEncodeSetting.SetIndex(Me._lblEncodeSetting_28, CType(28, Short))
		Me._lblEncodeSetting_28.Location = New System.Drawing.Point(306, 400)
		Me._lblEncodeSetting_28.Name = "_lblEncodeSetting_28"
		Me._lblEncodeSetting_28.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEncodeSetting_28.Size = New System.Drawing.Size(118, 15)
		Me._lblEncodeSetting_28.TabIndex = 77
		Me._lblEncodeSetting_28.Text = "Emergency Speaker"
		'
		'_lblEncodeSetting_29
		'
		Me._lblEncodeSetting_29.AutoSize = True
		Me._lblEncodeSetting_29.BackColor = System.Drawing.Color.Transparent
		Me._lblEncodeSetting_29.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEncodeSetting_29.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEncodeSetting_29.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEncodeSetting.SetIndex(Me._lblEncodeSetting_29, CType(29, Short))
		Me._lblEncodeSetting_29.Location = New System.Drawing.Point(306, 426)
		Me._lblEncodeSetting_29.Name = "_lblEncodeSetting_29"
		Me._lblEncodeSetting_29.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEncodeSetting_29.Size = New System.Drawing.Size(124, 15)
		Me._lblEncodeSetting_29.TabIndex = 79
		Me._lblEncodeSetting_29.Text = "Emergency-Key Time"
		'
		'_lblEncodeSetting_3
		'
		Me._lblEncodeSetting_3.AutoSize = True
		Me._lblEncodeSetting_3.BackColor = System.Drawing.Color.Transparent
		Me._lblEncodeSetting_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEncodeSetting_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEncodeSetting_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEncodeSetting.SetIndex(Me._lblEncodeSetting_3, CType(3, Short))
		Me._lblEncodeSetting_3.Location = New System.Drawing.Point(17, 117)
		Me._lblEncodeSetting_3.Name = "_lblEncodeSetting_3"
		Me._lblEncodeSetting_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEncodeSetting_3.Size = New System.Drawing.Size(74, 15)
		Me._lblEncodeSetting_3.TabIndex = 65
		Me._lblEncodeSetting_3.Text = "Tone Period"
		'
		'_lblEncodeSetting_4
		'
		Me._lblEncodeSetting_4.AutoSize = True
		Me._lblEncodeSetting_4.BackColor = System.Drawing.Color.Transparent
		Me._lblEncodeSetting_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEncodeSetting_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEncodeSetting_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEncodeSetting.SetIndex(Me._lblEncodeSetting_4, CType(4, Short))
		Me._lblEncodeSetting_4.Location = New System.Drawing.Point(17, 147)
		Me._lblEncodeSetting_4.Name = "_lblEncodeSetting_4"
		Me._lblEncodeSetting_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEncodeSetting_4.Size = New System.Drawing.Size(83, 15)
		Me._lblEncodeSetting_4.TabIndex = 64
		Me._lblEncodeSetting_4.Text = "Encode Delay"
		'
		'_lblEncodeSetting_5
		'
		Me._lblEncodeSetting_5.AutoSize = True
		Me._lblEncodeSetting_5.BackColor = System.Drawing.Color.Transparent
		Me._lblEncodeSetting_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEncodeSetting_5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEncodeSetting_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEncodeSetting.SetIndex(Me._lblEncodeSetting_5, CType(5, Short))
		Me._lblEncodeSetting_5.Location = New System.Drawing.Point(17, 175)
		Me._lblEncodeSetting_5.Name = "_lblEncodeSetting_5"
		Me._lblEncodeSetting_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEncodeSetting_5.Size = New System.Drawing.Size(93, 15)
		Me._lblEncodeSetting_5.TabIndex = 63
		Me._lblEncodeSetting_5.Text = "First Tone Time"
		'
		'_lblEncodeSetting_6
		'
		Me._lblEncodeSetting_6.AutoSize = True
		Me._lblEncodeSetting_6.BackColor = System.Drawing.Color.Transparent
		Me._lblEncodeSetting_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEncodeSetting_6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEncodeSetting_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEncodeSetting.SetIndex(Me._lblEncodeSetting_6, CType(6, Short))
		Me._lblEncodeSetting_6.Location = New System.Drawing.Point(17, 205)
		Me._lblEncodeSetting_6.Name = "_lblEncodeSetting_6"
		Me._lblEncodeSetting_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEncodeSetting_6.Size = New System.Drawing.Size(100, 15)
		Me._lblEncodeSetting_6.TabIndex = 62
		Me._lblEncodeSetting_6.Text = "Repeat Tone No."
		'
		'_lblEncodeSetting_7
		'
		Me._lblEncodeSetting_7.AutoSize = True
		Me._lblEncodeSetting_7.BackColor = System.Drawing.Color.Transparent
		Me._lblEncodeSetting_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEncodeSetting_7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEncodeSetting_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEncodeSetting.SetIndex(Me._lblEncodeSetting_7, CType(7, Short))
		Me._lblEncodeSetting_7.Location = New System.Drawing.Point(17, 234)
		Me._lblEncodeSetting_7.Name = "_lblEncodeSetting_7"
		Me._lblEncodeSetting_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEncodeSetting_7.Size = New System.Drawing.Size(77, 15)
		Me._lblEncodeSetting_7.TabIndex = 61
		Me._lblEncodeSetting_7.Text = "Calling Time"
		'
		'_lblEncodeSetting_8
		'
		Me._lblEncodeSetting_8.AutoSize = True
		Me._lblEncodeSetting_8.BackColor = System.Drawing.Color.Transparent
		Me._lblEncodeSetting_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEncodeSetting_8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEncodeSetting_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEncodeSetting.SetIndex(Me._lblEncodeSetting_8, CType(8, Short))
		Me._lblEncodeSetting_8.Location = New System.Drawing.Point(17, 264)
		Me._lblEncodeSetting_8.Name = "_lblEncodeSetting_8"
		Me._lblEncodeSetting_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEncodeSetting_8.Size = New System.Drawing.Size(91, 15)
		Me._lblEncodeSetting_8.TabIndex = 60
		Me._lblEncodeSetting_8.Text = "Encode Format"
		'
		'_lblEncodeSetting_9
		'
		Me._lblEncodeSetting_9.AutoSize = True
		Me._lblEncodeSetting_9.BackColor = System.Drawing.Color.Transparent
		Me._lblEncodeSetting_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEncodeSetting_9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEncodeSetting_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEncodeSetting.SetIndex(Me._lblEncodeSetting_9, CType(9, Short))
		Me._lblEncodeSetting_9.Location = New System.Drawing.Point(17, 293)
		Me._lblEncodeSetting_9.Name = "_lblEncodeSetting_9"
		Me._lblEncodeSetting_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEncodeSetting_9.Size = New System.Drawing.Size(83, 15)
		Me._lblEncodeSetting_9.TabIndex = 59
		Me._lblEncodeSetting_9.Text = "A.pause Time"
		'
		'_optEncodeMenu_0
		'
		Me._optEncodeMenu_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me._optEncodeMenu_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._optEncodeMenu_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._optEncodeMenu_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optEncodeMenu.SetIndex(Me._optEncodeMenu_0, CType(0, Short))
		Me._optEncodeMenu_0.Location = New System.Drawing.Point(14, 18)
		Me._optEncodeMenu_0.Name = "_optEncodeMenu_0"
		Me._optEncodeMenu_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optEncodeMenu_0.Size = New System.Drawing.Size(103, 20)
		Me._optEncodeMenu_0.TabIndex = 0
		Me._optEncodeMenu_0.TabStop = True
		Me._optEncodeMenu_0.Text = "5Tone Encode"
		Me._optEncodeMenu_0.UseVisualStyleBackColor = False
		'
		'_optEncodeMenu_2
		'
		Me._optEncodeMenu_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me._optEncodeMenu_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._optEncodeMenu_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._optEncodeMenu_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optEncodeMenu.SetIndex(Me._optEncodeMenu_2, CType(2, Short))
		Me._optEncodeMenu_2.Location = New System.Drawing.Point(14, 39)
		Me._optEncodeMenu_2.Name = "_optEncodeMenu_2"
		Me._optEncodeMenu_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optEncodeMenu_2.Size = New System.Drawing.Size(103, 20)
		Me._optEncodeMenu_2.TabIndex = 2
		Me._optEncodeMenu_2.TabStop = True
		Me._optEncodeMenu_2.Text = "DTMF Encode"
		Me._optEncodeMenu_2.UseVisualStyleBackColor = False
		'
		'_optEncodeMenu_4
		'
		Me._optEncodeMenu_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me._optEncodeMenu_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._optEncodeMenu_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._optEncodeMenu_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optEncodeMenu.SetIndex(Me._optEncodeMenu_4, CType(4, Short))
		Me._optEncodeMenu_4.Location = New System.Drawing.Point(133, 18)
		Me._optEncodeMenu_4.Name = "_optEncodeMenu_4"
		Me._optEncodeMenu_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optEncodeMenu_4.Size = New System.Drawing.Size(103, 20)
		Me._optEncodeMenu_4.TabIndex = 1
		Me._optEncodeMenu_4.TabStop = True
		Me._optEncodeMenu_4.Text = "5Tone ANI"
		Me._optEncodeMenu_4.UseVisualStyleBackColor = False
		'
		'_optEncodeMenu_6
		'
		Me._optEncodeMenu_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me._optEncodeMenu_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._optEncodeMenu_6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._optEncodeMenu_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optEncodeMenu.SetIndex(Me._optEncodeMenu_6, CType(6, Short))
		Me._optEncodeMenu_6.Location = New System.Drawing.Point(133, 39)
		Me._optEncodeMenu_6.Name = "_optEncodeMenu_6"
		Me._optEncodeMenu_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optEncodeMenu_6.Size = New System.Drawing.Size(103, 20)
		Me._optEncodeMenu_6.TabIndex = 3
		Me._optEncodeMenu_6.TabStop = True
		Me._optEncodeMenu_6.Text = "DTMF ANI"
		Me._optEncodeMenu_6.UseVisualStyleBackColor = False
		'
		'_optEncodeMenu_7
		'
		Me._optEncodeMenu_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me._optEncodeMenu_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._optEncodeMenu_7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._optEncodeMenu_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optEncodeMenu.SetIndex(Me._optEncodeMenu_7, CType(7, Short))
		Me._optEncodeMenu_7.Location = New System.Drawing.Point(14, 59)
		Me._optEncodeMenu_7.Name = "_optEncodeMenu_7"
		Me._optEncodeMenu_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optEncodeMenu_7.Size = New System.Drawing.Size(103, 19)
		Me._optEncodeMenu_7.TabIndex = 4
		Me._optEncodeMenu_7.TabStop = True
		Me._optEncodeMenu_7.Text = "NON Encode"
		Me._optEncodeMenu_7.UseVisualStyleBackColor = False
		'
		'cbo5ToneSet
		'
		Me.cbo5ToneSet.BackColor = System.Drawing.SystemColors.Window
		Me.cbo5ToneSet.Cursor = System.Windows.Forms.Cursors.Default
		Me.cbo5ToneSet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbo5ToneSet.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.cbo5ToneSet.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cbo5ToneSet.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.cbo5ToneSet.Items.AddRange(New Object() {"CCIR", "1ZVEI", "2ZVEI", "3ZVEI", "PZVEI", "EIA", "EEA", "NATEL"})
		Me.cbo5ToneSet.Location = New System.Drawing.Point(151, 23)
		Me.cbo5ToneSet.Name = "cbo5ToneSet"
		Me.cbo5ToneSet.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cbo5ToneSet.Size = New System.Drawing.Size(74, 22)
		Me.cbo5ToneSet.TabIndex = 0
		'
		'cboAniEncodeMode
		'
		Me.cboAniEncodeMode.BackColor = System.Drawing.SystemColors.Window
		Me.cboAniEncodeMode.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboAniEncodeMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboAniEncodeMode.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.cboAniEncodeMode.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboAniEncodeMode.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.cboAniEncodeMode.Items.AddRange(New Object() {"START", "END", "BOTH", "NON"})
		Me.cboAniEncodeMode.Location = New System.Drawing.Point(443, 23)
		Me.cboAniEncodeMode.Name = "cboAniEncodeMode"
		Me.cboAniEncodeMode.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboAniEncodeMode.Size = New System.Drawing.Size(75, 22)
		Me.cboAniEncodeMode.TabIndex = 15
		'
		'cboApauseTime
		'
		Me.cboApauseTime.BackColor = System.Drawing.SystemColors.Window
		Me.cboApauseTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboApauseTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboApauseTime.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.cboApauseTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboApauseTime.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.cboApauseTime.Items.AddRange(New Object() {"0 ms", "100 ms", "200 ms", "300 ms"})
		Me.cboApauseTime.Location = New System.Drawing.Point(151, 288)
		Me.cboApauseTime.Name = "cboApauseTime"
		Me.cboApauseTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboApauseTime.Size = New System.Drawing.Size(74, 22)
		Me.cboApauseTime.TabIndex = 10
		'
		'cboBpauseTime
		'
		Me.cboBpauseTime.BackColor = System.Drawing.SystemColors.Window
		Me.cboBpauseTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboBpauseTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboBpauseTime.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.cboBpauseTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboBpauseTime.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.cboBpauseTime.Items.AddRange(New Object() {"100 ms", "200 ms", "300 ms", "400 ms"})
		Me.cboBpauseTime.Location = New System.Drawing.Point(151, 376)
		Me.cboBpauseTime.Name = "cboBpauseTime"
		Me.cboBpauseTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboBpauseTime.Size = New System.Drawing.Size(74, 22)
		Me.cboBpauseTime.TabIndex = 13
		'
		'cboCallingTime
		'
		Me.cboCallingTime.BackColor = System.Drawing.SystemColors.Window
		Me.cboCallingTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboCallingTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboCallingTime.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.cboCallingTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboCallingTime.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.cboCallingTime.Items.AddRange(New Object() {"1 Time", "2 Time", "3 Time", "4 Time"})
		Me.cboCallingTime.Location = New System.Drawing.Point(151, 230)
		Me.cboCallingTime.Name = "cboCallingTime"
		Me.cboCallingTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboCallingTime.Size = New System.Drawing.Size(74, 22)
		Me.cboCallingTime.TabIndex = 8
		'
		'cboEmergencyAlarm
		'
		Me.cboEmergencyAlarm.BackColor = System.Drawing.SystemColors.Window
		Me.cboEmergencyAlarm.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboEmergencyAlarm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboEmergencyAlarm.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.cboEmergencyAlarm.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboEmergencyAlarm.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.cboEmergencyAlarm.Items.AddRange(New Object() {"886 Hz", "1981 Hz", "2400 Hz", "2800 Hz"})
		Me.cboEmergencyAlarm.Location = New System.Drawing.Point(443, 190)
		Me.cboEmergencyAlarm.Name = "cboEmergencyAlarm"
		Me.cboEmergencyAlarm.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboEmergencyAlarm.Size = New System.Drawing.Size(75, 22)
		Me.cboEmergencyAlarm.TabIndex = 21
		'
		'cboEmergencyMode
		'
		Me.cboEmergencyMode.BackColor = System.Drawing.SystemColors.Window
		Me.cboEmergencyMode.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboEmergencyMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboEmergencyMode.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.cboEmergencyMode.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboEmergencyMode.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.cboEmergencyMode.Items.AddRange(New Object() {"10/10Sec", "10/10Sec With Alarm", "20/10Sec With Alarm", "NON"})
		Me.cboEmergencyMode.Location = New System.Drawing.Point(443, 106)
		Me.cboEmergencyMode.Name = "cboEmergencyMode"
		Me.cboEmergencyMode.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboEmergencyMode.Size = New System.Drawing.Size(118, 22)
		Me.cboEmergencyMode.TabIndex = 18
		'
		'cboEmergencyTime
		'
		Me.cboEmergencyTime.BackColor = System.Drawing.SystemColors.Window
		Me.cboEmergencyTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboEmergencyTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboEmergencyTime.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.cboEmergencyTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboEmergencyTime.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.cboEmergencyTime.Items.AddRange(New Object() {"1 Hour", "2 Hour", "3 Hour", "4 Hour", "5 Hour", "6 Hour", "7 Hour", "8 Hour", "9 Hour", "10 Hour", "11 Hour", "12 Hour", "13 Hour", "14 Hour", "15 Hour", "NON"})
		Me.cboEmergencyTime.Location = New System.Drawing.Point(443, 162)
		Me.cboEmergencyTime.Name = "cboEmergencyTime"
		Me.cboEmergencyTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboEmergencyTime.Size = New System.Drawing.Size(75, 22)
		Me.cboEmergencyTime.TabIndex = 20
		'
		'cboEncodeDelay
		'
		Me.cboEncodeDelay.BackColor = System.Drawing.SystemColors.Window
		Me.cboEncodeDelay.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboEncodeDelay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboEncodeDelay.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.cboEncodeDelay.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboEncodeDelay.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.cboEncodeDelay.Items.AddRange(New Object() {"0 ms", "70 ms", "140 ms", "210 ms", "280 ms", "350 ms", "420 ms", "490 ms", "560 ms", "630 ms", "700 ms", "770 ms", "840 ms", "910 ms", "980 ms", "1050 ms", "1120 ms"})
		Me.cboEncodeDelay.Location = New System.Drawing.Point(151, 141)
		Me.cboEncodeDelay.Name = "cboEncodeDelay"
		Me.cboEncodeDelay.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboEncodeDelay.Size = New System.Drawing.Size(74, 22)
		Me.cboEncodeDelay.TabIndex = 4
		'
		'cboEncodeDigit
		'
		Me.cboEncodeDigit.BackColor = System.Drawing.SystemColors.Window
		Me.cboEncodeDigit.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboEncodeDigit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboEncodeDigit.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.cboEncodeDigit.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboEncodeDigit.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.cboEncodeDigit.Items.AddRange(New Object() {"0 Digit", "1 Digit", "2 Digit", "3 Digit", "4 Digit", "5 Digit", "6 Digit", "7 Digit", "8 Digit", "9 Digit", "10 Digit", "11 Digit", "12 Digit", "13 Digit", "14 Digit", "15 Digit"})
		Me.cboEncodeDigit.Location = New System.Drawing.Point(151, 53)
		Me.cboEncodeDigit.Name = "cboEncodeDigit"
		Me.cboEncodeDigit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboEncodeDigit.Size = New System.Drawing.Size(74, 22)
		Me.cboEncodeDigit.TabIndex = 1
		'
		'cboEncodeFormat
		'
		Me.cboEncodeFormat.BackColor = System.Drawing.SystemColors.Window
		Me.cboEncodeFormat.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboEncodeFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboEncodeFormat.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.cboEncodeFormat.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboEncodeFormat.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.cboEncodeFormat.Items.AddRange(New Object() {"Encode", "Encode+B+Decode", "Encode+A.pause+Decode", "Decode+A.pause+Encode", "Encode+ANI"})
		Me.cboEncodeFormat.Location = New System.Drawing.Point(151, 258)
		Me.cboEncodeFormat.Name = "cboEncodeFormat"
		Me.cboEncodeFormat.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboEncodeFormat.Size = New System.Drawing.Size(146, 22)
		Me.cboEncodeFormat.TabIndex = 9
		'
		'cboFrstToneTime
		'
		Me.cboFrstToneTime.BackColor = System.Drawing.SystemColors.Window
		Me.cboFrstToneTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboFrstToneTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboFrstToneTime.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.cboFrstToneTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboFrstToneTime.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.cboFrstToneTime.Items.AddRange(New Object() {"+0 ms", "+100 ms", "+200 ms", "+300 ms", "+400 ms", "+500 ms", "+600 ms", "+700 ms", "+800 ms", "+900 ms", "+1000 ms", "+1100 ms", "+1200 ms", "+1300 ms", "+1400 ms", "+1500 ms"})
		Me.cboFrstToneTime.Location = New System.Drawing.Point(151, 170)
		Me.cboFrstToneTime.Name = "cboFrstToneTime"
		Me.cboFrstToneTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboFrstToneTime.Size = New System.Drawing.Size(74, 22)
		Me.cboFrstToneTime.TabIndex = 5
		'
		'cboGroup
		'
		Me.cboGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboGroup.Font = New System.Drawing.Font("Arial", 9.0!)
		Me.cboGroup.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
		Me.cboGroup.Location = New System.Drawing.Point(46, 7)
		Me.cboGroup.Name = "cboGroup"
		Me.cboGroup.Size = New System.Drawing.Size(41, 23)
		Me.cboGroup.TabIndex = 1
		'
		'cboRepeatToneNo
		'
		Me.cboRepeatToneNo.BackColor = System.Drawing.SystemColors.Window
		Me.cboRepeatToneNo.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboRepeatToneNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboRepeatToneNo.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.cboRepeatToneNo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboRepeatToneNo.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.cboRepeatToneNo.Items.AddRange(New Object() {"0 Tone", "1 Tone", "2 Tone", "3 Tone", "4 Tone", "5 Tone", "6 Tone", "7 Tone", "8 Tone", "9 Tone", "A Tone", "B Tone", "C Tone", "D Tone", "E Tone", "NONE"})
		Me.cboRepeatToneNo.Location = New System.Drawing.Point(151, 200)
		Me.cboRepeatToneNo.Name = "cboRepeatToneNo"
		Me.cboRepeatToneNo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboRepeatToneNo.Size = New System.Drawing.Size(74, 22)
		Me.cboRepeatToneNo.TabIndex = 7
		'
		'cboRFirstToneTime
		'
		Me.cboRFirstToneTime.BackColor = System.Drawing.SystemColors.Window
		Me.cboRFirstToneTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboRFirstToneTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboRFirstToneTime.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.cboRFirstToneTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboRFirstToneTime.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.cboRFirstToneTime.Items.AddRange(New Object() {"+0 ms", "+100 ms", "+200 ms", "+300 ms", "+400 ms", "+500 ms", "+600 ms", "+700 ms", "+800 ms", "+900 ms", "+1000 ms", "+1100 ms", "+1200 ms", "+1300 ms", "+1400 ms", "+1500 ms"})
		Me.cboRFirstToneTime.Location = New System.Drawing.Point(151, 346)
		Me.cboRFirstToneTime.Name = "cboRFirstToneTime"
		Me.cboRFirstToneTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboRFirstToneTime.Size = New System.Drawing.Size(74, 22)
		Me.cboRFirstToneTime.TabIndex = 12
		'
		'cboSingleToneEncodeTime
		'
		Me.cboSingleToneEncodeTime.BackColor = System.Drawing.SystemColors.Window
		Me.cboSingleToneEncodeTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboSingleToneEncodeTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboSingleToneEncodeTime.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboSingleToneEncodeTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboSingleToneEncodeTime.Items.AddRange(New Object() {"1 Sec", "2 Sec", "3 Sec", "4 Sec"})
		Me.cboSingleToneEncodeTime.Location = New System.Drawing.Point(165, 36)
		Me.cboSingleToneEncodeTime.Name = "cboSingleToneEncodeTime"
		Me.cboSingleToneEncodeTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboSingleToneEncodeTime.Size = New System.Drawing.Size(66, 22)
		Me.cboSingleToneEncodeTime.TabIndex = 1
		'
		'cboTonePeriod
		'
		Me.cboTonePeriod.BackColor = System.Drawing.SystemColors.Window
		Me.cboTonePeriod.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboTonePeriod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboTonePeriod.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.cboTonePeriod.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboTonePeriod.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.cboTonePeriod.Items.AddRange(New Object() {"20 ms", "30 ms", "40 ms", "70 ms", "100 ms"})
		Me.cboTonePeriod.Location = New System.Drawing.Point(151, 111)
		Me.cboTonePeriod.MaxDropDownItems = 10
		Me.cboTonePeriod.Name = "cboTonePeriod"
		Me.cboTonePeriod.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboTonePeriod.Size = New System.Drawing.Size(74, 22)
		Me.cboTonePeriod.TabIndex = 3
		'
		'chkSingleTone
		'
		Me.chkSingleTone.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.chkSingleTone.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkSingleTone.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkSingleTone.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkSingleTone.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSingleTone.Location = New System.Drawing.Point(2, 39)
		Me.chkSingleTone.Name = "chkSingleTone"
		Me.chkSingleTone.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkSingleTone.Size = New System.Drawing.Size(153, 21)
		Me.chkSingleTone.TabIndex = 0
		Me.chkSingleTone.Text = "Single Tone Encode Time"
		Me.chkSingleTone.UseVisualStyleBackColor = False
		'
		'CommonDialog1
		'
		Me.CommonDialog1.Enabled = True
		Me.CommonDialog1.Location = New System.Drawing.Point(244, 8)
		Me.CommonDialog1.Name = "CommonDialog1"
		Me.CommonDialog1.OcxState = CType(resources.GetObject("CommonDialog1.OcxState"), System.Windows.Forms.AxHost.State)
		Me.CommonDialog1.Size = New System.Drawing.Size(26, 26)
		Me.CommonDialog1.TabIndex = 0
		'
		'fraAction
		'
		Me.fraAction.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.fraAction.Controls.Add(Me._CmdAction_1)
		Me.fraAction.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraAction.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraAction.Location = New System.Drawing.Point(506, 9)
		Me.fraAction.Name = "fraAction"
		Me.fraAction.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraAction.Size = New System.Drawing.Size(70, 84)
		Me.fraAction.TabIndex = 5
		Me.fraAction.TabStop = False
		Me.fraAction.Text = "Action"
		'
		'fraEncodeMenu
		'
		Me.fraEncodeMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.fraEncodeMenu.Controls.Add(Me._optEncodeMenu_7)
		Me.fraEncodeMenu.Controls.Add(Me._optEncodeMenu_6)
		Me.fraEncodeMenu.Controls.Add(Me._optEncodeMenu_2)
		Me.fraEncodeMenu.Controls.Add(Me._optEncodeMenu_4)
		Me.fraEncodeMenu.Controls.Add(Me._optEncodeMenu_0)
		Me.fraEncodeMenu.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraEncodeMenu.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraEncodeMenu.Location = New System.Drawing.Point(7, 46)
		Me.fraEncodeMenu.Name = "fraEncodeMenu"
		Me.fraEncodeMenu.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraEncodeMenu.Size = New System.Drawing.Size(242, 84)
		Me.fraEncodeMenu.TabIndex = 2
		Me.fraEncodeMenu.TabStop = False
		Me.fraEncodeMenu.Text = "Encode Menu"
		'
		'fraEncodeSetting
		'
		Me.fraEncodeSetting.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.fraEncodeSetting.Controls.Add(Me.updEmergencySpeaker)
		Me.fraEncodeSetting.Controls.Add(Me.updAutoANIencode)
		Me.fraEncodeSetting.Controls.Add(Me.updAttachDecodeNo)
		Me.fraEncodeSetting.Controls.Add(Me.updDtmfEncode)
		Me.fraEncodeSetting.Controls.Add(Me.updLcdClearbyPtt)
		Me.fraEncodeSetting.Controls.Add(Me.updCallRepeaterNo)
		Me.fraEncodeSetting.Controls.Add(Me.txtEmergencyKeyTime)
		Me.fraEncodeSetting.Controls.Add(Me.cbo5ToneSet)
		Me.fraEncodeSetting.Controls.Add(Me.cboEncodeDigit)
		Me.fraEncodeSetting.Controls.Add(Me.cboBpauseTime)
		Me.fraEncodeSetting.Controls.Add(Me.cboRFirstToneTime)
		Me.fraEncodeSetting.Controls.Add(Me.cboTonePeriod)
		Me.fraEncodeSetting.Controls.Add(Me.cboEmergencyTime)
		Me.fraEncodeSetting.Controls.Add(Me.cboEmergencyAlarm)
		Me.fraEncodeSetting.Controls.Add(Me.cboEmergencyMode)
		Me.fraEncodeSetting.Controls.Add(Me.cboAniEncodeMode)
		Me.fraEncodeSetting.Controls.Add(Me.txtTranferNo)
		Me.fraEncodeSetting.Controls.Add(Me.cboApauseTime)
		Me.fraEncodeSetting.Controls.Add(Me.cboEncodeFormat)
		Me.fraEncodeSetting.Controls.Add(Me.cboCallingTime)
		Me.fraEncodeSetting.Controls.Add(Me.cboRepeatToneNo)
		Me.fraEncodeSetting.Controls.Add(Me.cboFrstToneTime)
		Me.fraEncodeSetting.Controls.Add(Me.cboEncodeDelay)
		Me.fraEncodeSetting.Controls.Add(Me.txtREncodeNo)
		Me.fraEncodeSetting.Controls.Add(Me.txtAniEncodeNo)
		Me.fraEncodeSetting.Controls.Add(Me.txtEncodeNo)
		Me.fraEncodeSetting.Controls.Add(Me.txtAniIntervalTime)
		Me.fraEncodeSetting.Controls.Add(Me.txtEmergencyNo)
		Me.fraEncodeSetting.Controls.Add(Me.txtTransferChannel)
		Me.fraEncodeSetting.Controls.Add(Me.txtEmergencyChannel)
		Me.fraEncodeSetting.Controls.Add(Me.Label2)
		Me.fraEncodeSetting.Controls.Add(Me._lblEncodeSetting_29)
		Me.fraEncodeSetting.Controls.Add(Me._lblEncodeSetting_28)
		Me.fraEncodeSetting.Controls.Add(Me._lblEncodeSetting_27)
		Me.fraEncodeSetting.Controls.Add(Me.Label1)
		Me.fraEncodeSetting.Controls.Add(Me._lblEncodeSetting_0)
		Me.fraEncodeSetting.Controls.Add(Me._lblEncodeSetting_1)
		Me.fraEncodeSetting.Controls.Add(Me._lblEncodeSetting_2)
		Me.fraEncodeSetting.Controls.Add(Me._lblEncodeSetting_3)
		Me.fraEncodeSetting.Controls.Add(Me._lblEncodeSetting_4)
		Me.fraEncodeSetting.Controls.Add(Me._lblEncodeSetting_5)
		Me.fraEncodeSetting.Controls.Add(Me._lblEncodeSetting_6)
		Me.fraEncodeSetting.Controls.Add(Me._lblEncodeSetting_7)
		Me.fraEncodeSetting.Controls.Add(Me._lblEncodeSetting_8)
		Me.fraEncodeSetting.Controls.Add(Me._lblEncodeSetting_9)
		Me.fraEncodeSetting.Controls.Add(Me._lblEncodeSetting_10)
		Me.fraEncodeSetting.Controls.Add(Me._lblEncodeSetting_11)
		Me.fraEncodeSetting.Controls.Add(Me._lblEncodeSetting_12)
		Me.fraEncodeSetting.Controls.Add(Me._lblEncodeSetting_13)
		Me.fraEncodeSetting.Controls.Add(Me._lblEncodeSetting_14)
		Me.fraEncodeSetting.Controls.Add(Me._lblEncodeSetting_15)
		Me.fraEncodeSetting.Controls.Add(Me._lblEncodeSetting_16)
		Me.fraEncodeSetting.Controls.Add(Me._lblEncodeSetting_17)
		Me.fraEncodeSetting.Controls.Add(Me._lblEncodeSetting_18)
		Me.fraEncodeSetting.Controls.Add(Me._lblEncodeSetting_19)
		Me.fraEncodeSetting.Controls.Add(Me._lblEncodeSetting_20)
		Me.fraEncodeSetting.Controls.Add(Me._lblEncodeSetting_21)
		Me.fraEncodeSetting.Controls.Add(Me._lblEncodeSetting_22)
		Me.fraEncodeSetting.Controls.Add(Me._lblEncodeSetting_23)
		Me.fraEncodeSetting.Controls.Add(Me._lblEncodeSetting_24)
		Me.fraEncodeSetting.Controls.Add(Me._lblEncodeSetting_25)
		Me.fraEncodeSetting.Controls.Add(Me._lblEncodeSetting_26)
		Me.fraEncodeSetting.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraEncodeSetting.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraEncodeSetting.Location = New System.Drawing.Point(7, 145)
		Me.fraEncodeSetting.Name = "fraEncodeSetting"
		Me.fraEncodeSetting.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraEncodeSetting.Size = New System.Drawing.Size(569, 467)
		Me.fraEncodeSetting.TabIndex = 3
		Me.fraEncodeSetting.TabStop = False
		Me.fraEncodeSetting.Text = "Encode Setting"
		'
		'updEmergencySpeaker
		'
		Me.updEmergencySpeaker.BackColor = System.Drawing.Color.White
		Me.updEmergencySpeaker.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.updEmergencySpeaker.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.updEmergencySpeaker.Items.Add("Close")
		Me.updEmergencySpeaker.Items.Add("Open")
		Me.updEmergencySpeaker.Location = New System.Drawing.Point(443, 399)
		Me.updEmergencySpeaker.Name = "updEmergencySpeaker"
		Me.updEmergencySpeaker.ReadOnly = True
		Me.updEmergencySpeaker.Size = New System.Drawing.Size(75, 20)
		Me.updEmergencySpeaker.TabIndex = 33
		Me.updEmergencySpeaker.Text = "Close"
		'
		'updAutoANIencode
		'
		Me.updAutoANIencode.BackColor = System.Drawing.Color.White
		Me.updAutoANIencode.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.updAutoANIencode.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.updAutoANIencode.Items.Add("DISABLE")
		Me.updAutoANIencode.Items.Add("ENABLE")
		Me.updAutoANIencode.Location = New System.Drawing.Point(443, 374)
		Me.updAutoANIencode.Name = "updAutoANIencode"
		Me.updAutoANIencode.ReadOnly = True
		Me.updAutoANIencode.Size = New System.Drawing.Size(75, 20)
		Me.updAutoANIencode.TabIndex = 32
		Me.updAutoANIencode.Text = "DISABLE"
		'
		'updAttachDecodeNo
		'
		Me.updAttachDecodeNo.BackColor = System.Drawing.Color.White
		Me.updAttachDecodeNo.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.updAttachDecodeNo.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.updAttachDecodeNo.Items.Add("OFF")
		Me.updAttachDecodeNo.Items.Add("ON")
		Me.updAttachDecodeNo.Location = New System.Drawing.Point(443, 348)
		Me.updAttachDecodeNo.Name = "updAttachDecodeNo"
		Me.updAttachDecodeNo.ReadOnly = True
		Me.updAttachDecodeNo.Size = New System.Drawing.Size(75, 20)
		Me.updAttachDecodeNo.TabIndex = 31
		Me.updAttachDecodeNo.Text = "OFF"
		'
		'updDtmfEncode
		'
		Me.updDtmfEncode.BackColor = System.Drawing.Color.White
		Me.updDtmfEncode.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.updDtmfEncode.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.updDtmfEncode.Items.Add("DISABLE")
		Me.updDtmfEncode.Items.Add("ENABLE")
		Me.updDtmfEncode.Location = New System.Drawing.Point(443, 323)
		Me.updDtmfEncode.Name = "updDtmfEncode"
		Me.updDtmfEncode.ReadOnly = True
		Me.updDtmfEncode.Size = New System.Drawing.Size(75, 20)
		Me.updDtmfEncode.TabIndex = 30
		Me.updDtmfEncode.Text = "DISABLE"
		'
		'updLcdClearbyPtt
		'
		Me.updLcdClearbyPtt.BackColor = System.Drawing.Color.White
		Me.updLcdClearbyPtt.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.updLcdClearbyPtt.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.updLcdClearbyPtt.Items.Add("DISABLE")
		Me.updLcdClearbyPtt.Items.Add("ENABLE")
		Me.updLcdClearbyPtt.Location = New System.Drawing.Point(443, 297)
		Me.updLcdClearbyPtt.Name = "updLcdClearbyPtt"
		Me.updLcdClearbyPtt.ReadOnly = True
		Me.updLcdClearbyPtt.Size = New System.Drawing.Size(75, 20)
		Me.updLcdClearbyPtt.TabIndex = 29
		Me.updLcdClearbyPtt.Text = "DISABLE"
		'
		'updCallRepeaterNo
		'
		Me.updCallRepeaterNo.BackColor = System.Drawing.Color.White
		Me.updCallRepeaterNo.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.updCallRepeaterNo.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.updCallRepeaterNo.Items.Add("DISABLE")
		Me.updCallRepeaterNo.Items.Add("ENABLE")
		Me.updCallRepeaterNo.Location = New System.Drawing.Point(443, 219)
		Me.updCallRepeaterNo.Name = "updCallRepeaterNo"
		Me.updCallRepeaterNo.ReadOnly = True
		Me.updCallRepeaterNo.Size = New System.Drawing.Size(75, 20)
		Me.updCallRepeaterNo.TabIndex = 24
		Me.updCallRepeaterNo.Text = "DISABLE"
		'
		'txtEmergencyKeyTime
		'
		Me.txtEmergencyKeyTime.AcceptsReturn = True
		Me.txtEmergencyKeyTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtEmergencyKeyTime.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtEmergencyKeyTime.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.txtEmergencyKeyTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtEmergencyKeyTime.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtEmergencyKeyTime.Location = New System.Drawing.Point(443, 425)
		Me.txtEmergencyKeyTime.MaxLength = 3
		Me.txtEmergencyKeyTime.Name = "txtEmergencyKeyTime"
		Me.txtEmergencyKeyTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtEmergencyKeyTime.Size = New System.Drawing.Size(28, 23)
		Me.txtEmergencyKeyTime.TabIndex = 34
		Me.ToolTip1.SetToolTip(Me.txtEmergencyKeyTime, "Valid range : 0.0-9.9(sec)")
		'
		'txtTranferNo
		'
		Me.txtTranferNo.AcceptsReturn = True
		Me.txtTranferNo.BackColor = System.Drawing.SystemColors.Window
		Me.txtTranferNo.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtTranferNo.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtTranferNo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTranferNo.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtTranferNo.Location = New System.Drawing.Point(443, 271)
		Me.txtTranferNo.MaxLength = 8
		Me.txtTranferNo.Name = "txtTranferNo"
		Me.txtTranferNo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTranferNo.Size = New System.Drawing.Size(62, 23)
		Me.txtTranferNo.TabIndex = 28
		Me.txtTranferNo.Text = "FFFFFFFF"
		'
		'txtREncodeNo
		'
		Me.txtREncodeNo.AcceptsReturn = True
		Me.txtREncodeNo.BackColor = System.Drawing.SystemColors.Window
		Me.txtREncodeNo.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtREncodeNo.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.txtREncodeNo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtREncodeNo.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtREncodeNo.Location = New System.Drawing.Point(151, 318)
		Me.txtREncodeNo.MaxLength = 8
		Me.txtREncodeNo.Name = "txtREncodeNo"
		Me.txtREncodeNo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtREncodeNo.Size = New System.Drawing.Size(62, 24)
		Me.txtREncodeNo.TabIndex = 11
		Me.txtREncodeNo.Text = "FFFFFFFF"
		'
		'txtAniEncodeNo
		'
		Me.txtAniEncodeNo.AcceptsReturn = True
		Me.txtAniEncodeNo.BackColor = System.Drawing.SystemColors.Window
		Me.txtAniEncodeNo.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAniEncodeNo.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.txtAniEncodeNo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAniEncodeNo.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtAniEncodeNo.Location = New System.Drawing.Point(151, 406)
		Me.txtAniEncodeNo.MaxLength = 8
		Me.txtAniEncodeNo.Name = "txtAniEncodeNo"
		Me.txtAniEncodeNo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAniEncodeNo.Size = New System.Drawing.Size(62, 23)
		Me.txtAniEncodeNo.TabIndex = 14
		Me.txtAniEncodeNo.Text = "FFFFFFFF"
		'
		'txtEncodeNo
		'
		Me.txtEncodeNo.AcceptsReturn = True
		Me.txtEncodeNo.BackColor = System.Drawing.SystemColors.Window
		Me.txtEncodeNo.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtEncodeNo.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.txtEncodeNo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtEncodeNo.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtEncodeNo.Location = New System.Drawing.Point(151, 83)
		Me.txtEncodeNo.MaxLength = 15
		Me.txtEncodeNo.Name = "txtEncodeNo"
		Me.txtEncodeNo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtEncodeNo.Size = New System.Drawing.Size(110, 23)
		Me.txtEncodeNo.TabIndex = 2
		Me.txtEncodeNo.Text = "FFFFFFFFFFFFFFF"
		'
		'txtAniIntervalTime
		'
		Me.txtAniIntervalTime.AcceptsReturn = True
		Me.txtAniIntervalTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtAniIntervalTime.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAniIntervalTime.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.txtAniIntervalTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAniIntervalTime.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtAniIntervalTime.Location = New System.Drawing.Point(443, 53)
		Me.txtAniIntervalTime.MaxLength = 3
		Me.txtAniIntervalTime.Name = "txtAniIntervalTime"
		Me.txtAniIntervalTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAniIntervalTime.Size = New System.Drawing.Size(28, 23)
		Me.txtAniIntervalTime.TabIndex = 16
		Me.ToolTip1.SetToolTip(Me.txtAniIntervalTime, "Valid range : 0-255(sec)")
		'
		'txtEmergencyNo
		'
		Me.txtEmergencyNo.AcceptsReturn = True
		Me.txtEmergencyNo.BackColor = System.Drawing.SystemColors.Window
		Me.txtEmergencyNo.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtEmergencyNo.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.txtEmergencyNo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtEmergencyNo.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtEmergencyNo.Location = New System.Drawing.Point(443, 80)
		Me.txtEmergencyNo.MaxLength = 8
		Me.txtEmergencyNo.Name = "txtEmergencyNo"
		Me.txtEmergencyNo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtEmergencyNo.Size = New System.Drawing.Size(62, 23)
		Me.txtEmergencyNo.TabIndex = 17
		Me.txtEmergencyNo.Text = "FFFFFFFF"
		'
		'txtTransferChannel
		'
		Me.txtTransferChannel.AcceptsReturn = True
		Me.txtTransferChannel.BackColor = System.Drawing.SystemColors.Window
		Me.txtTransferChannel.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtTransferChannel.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.txtTransferChannel.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTransferChannel.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtTransferChannel.Location = New System.Drawing.Point(443, 245)
		Me.txtTransferChannel.MaxLength = 3
		Me.txtTransferChannel.Name = "txtTransferChannel"
		Me.txtTransferChannel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTransferChannel.Size = New System.Drawing.Size(28, 23)
		Me.txtTransferChannel.TabIndex = 25
		'
		'txtEmergencyChannel
		'
		Me.txtEmergencyChannel.AcceptsReturn = True
		Me.txtEmergencyChannel.BackColor = System.Drawing.SystemColors.Window
		Me.txtEmergencyChannel.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtEmergencyChannel.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.txtEmergencyChannel.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtEmergencyChannel.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtEmergencyChannel.Location = New System.Drawing.Point(443, 135)
		Me.txtEmergencyChannel.MaxLength = 3
		Me.txtEmergencyChannel.Name = "txtEmergencyChannel"
		Me.txtEmergencyChannel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtEmergencyChannel.Size = New System.Drawing.Size(28, 23)
		Me.txtEmergencyChannel.TabIndex = 19
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(475, 429)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(54, 19)
		Me.Label2.TabIndex = 80
		Me.Label2.Text = "Sec"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(475, 58)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(54, 18)
		Me.Label1.TabIndex = 70
		Me.Label1.Text = "Sec"
		'
		'fraSingleTone
		'
		Me.fraSingleTone.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.fraSingleTone.Controls.Add(Me.chkSingleTone)
		Me.fraSingleTone.Controls.Add(Me.cboSingleToneEncodeTime)
		Me.fraSingleTone.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraSingleTone.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraSingleTone.Location = New System.Drawing.Point(253, 46)
		Me.fraSingleTone.Name = "fraSingleTone"
		Me.fraSingleTone.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraSingleTone.Size = New System.Drawing.Size(244, 84)
		Me.fraSingleTone.TabIndex = 4
		Me.fraSingleTone.TabStop = False
		Me.fraSingleTone.Text = "Single Tone On/Off"
		'
		'lblGroup
		'
		Me.lblGroup.Font = New System.Drawing.Font("Arial", 9.0!)
		Me.lblGroup.Location = New System.Drawing.Point(8, 10)
		Me.lblGroup.Name = "lblGroup"
		Me.lblGroup.Size = New System.Drawing.Size(34, 21)
		Me.lblGroup.TabIndex = 90
		Me.lblGroup.Text = "Group"
		'
		'MainMenu1
		'
		Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHelp})
		'
		'mnuHelp
		'
		Me.mnuHelp.Index = 0
		Me.mnuHelp.Text = "Help(&H)"
		'
		'txtEndForcus
		'
		Me.txtEndForcus.AcceptsReturn = True
		Me.txtEndForcus.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.txtEndForcus.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txtEndForcus.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtEndForcus.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtEndForcus.Location = New System.Drawing.Point(-35, 0)
		Me.txtEndForcus.MaxLength = 0
		Me.txtEndForcus.Name = "txtEndForcus"
		Me.txtEndForcus.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtEndForcus.Size = New System.Drawing.Size(35, 18)
		Me.txtEndForcus.TabIndex = 76
		Me.txtEndForcus.TabStop = False
		'
		'frmEncodeSet
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(680, 619)
		Me.ControlBox = False
		Me.Controls.Add(Me.cboGroup)
		Me.Controls.Add(Me.lblGroup)
		Me.Controls.Add(Me.CommonDialog1)
		Me.Controls.Add(Me.txtEndForcus)
		Me.Controls.Add(Me.fraAction)
		Me.Controls.Add(Me.fraSingleTone)
		Me.Controls.Add(Me.fraEncodeMenu)
		Me.Controls.Add(Me.fraEncodeSetting)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(11, 48)
		Me.MaximizeBox = False
		Me.Menu = Me.MainMenu1
		Me.Name = "frmEncodeSet"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "EncodeSet"
		CType(Me.CmdAction, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.CommonDialog1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.fraAction.ResumeLayout(False)
		Me.fraEncodeMenu.ResumeLayout(False)
		Me.fraEncodeSetting.ResumeLayout(False)
		Me.fraEncodeSetting.PerformLayout()
		Me.fraSingleTone.ResumeLayout(False)
		CType(Me.lblEncodeSetting, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.optEncodeMenu, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.updChangeSelect, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
