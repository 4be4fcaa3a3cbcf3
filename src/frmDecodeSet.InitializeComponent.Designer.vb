Partial Friend Class frmDecodeSet
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDecodeSet))
        Me._CmdAction_1 = New System.Windows.Forms.Button
        Me._lblDecodeSetting_0 = New System.Windows.Forms.Label
        Me._lblDecodeSetting_1 = New System.Windows.Forms.Label
        Me._lblDecodeSetting_2 = New System.Windows.Forms.Label
        Me._lblDecodeSetting_3 = New System.Windows.Forms.Label
        Me._lblDecodeSetting_4 = New System.Windows.Forms.Label
        Me._lblDecodeSetting_5 = New System.Windows.Forms.Label
        Me._lblDecodeSetting_6 = New System.Windows.Forms.Label
        Me._lblDecodeSetting_7 = New System.Windows.Forms.Label
        Me._lblDecodeSetting_8 = New System.Windows.Forms.Label
        Me._lblDecodeSetting_9 = New System.Windows.Forms.Label
        Me._lblDecodeSetting_10 = New System.Windows.Forms.Label
        Me._lblDecodeSetting_11 = New System.Windows.Forms.Label
        Me._lblDecodeSetting_12 = New System.Windows.Forms.Label
        Me._lblDecodeSetting_13 = New System.Windows.Forms.Label
        Me._lblDecodeSetting_14 = New System.Windows.Forms.Label
        Me._lblDecodeSetting_15 = New System.Windows.Forms.Label
        Me._lblDecodeSetting_16 = New System.Windows.Forms.Label
        Me._lblDecodeSetting_17 = New System.Windows.Forms.Label
        Me._lblDecodeSetting_18 = New System.Windows.Forms.Label
        Me._lblDecodeSetting_19 = New System.Windows.Forms.Label
        Me._lblDecodeSetting_20 = New System.Windows.Forms.Label
        Me._optDecodeMenu_0 = New System.Windows.Forms.RadioButton
        Me._optDecodeMenu_3 = New System.Windows.Forms.RadioButton
        Me._optDecodeMenu_4 = New System.Windows.Forms.RadioButton
        Me._optDecodeMenu_7 = New System.Windows.Forms.RadioButton
        Me.cboAniDisplayDigit = New System.Windows.Forms.ComboBox
        Me.cboAnswerTime = New System.Windows.Forms.ComboBox
        Me.cboAutoResetMode = New System.Windows.Forms.ComboBox
        Me.cboBeepTime = New System.Windows.Forms.ComboBox
        Me.cboDisplayDigit = New System.Windows.Forms.ComboBox
        Me.cboDisplayNo = New System.Windows.Forms.ComboBox
        Me.cboEmgReceiveDigit = New System.Windows.Forms.ComboBox
        Me.cboGroup = New System.Windows.Forms.ComboBox
        Me.cboGroupDigit = New System.Windows.Forms.ComboBox
        Me.cboGroupNo = New System.Windows.Forms.ComboBox
        Me.cboMonitorOutMode = New System.Windows.Forms.ComboBox
        Me.cboResetNo = New System.Windows.Forms.ComboBox
        Me.CmdAction = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.CommonDialog1 = New AxMSComDlg.AxCommonDialog
        Me.fraAction = New System.Windows.Forms.GroupBox
        Me.fraDecodeMenu = New System.Windows.Forms.GroupBox
        Me.fraDecodeSetting = New System.Windows.Forms.GroupBox
        Me.updGroupMode = New System.Windows.Forms.DomainUpDown
        Me.updCallReceive = New System.Windows.Forms.DomainUpDown
        Me.updAniReceive = New System.Windows.Forms.DomainUpDown
        Me.updLimitedDecode = New System.Windows.Forms.DomainUpDown
        Me.txtAutoResetTime = New System.Windows.Forms.TextBox
        Me.txtKillNo = New System.Windows.Forms.TextBox
        Me.txtFixDsplayDigit = New System.Windows.Forms.TextBox
        Me.txtAnswerNo = New System.Windows.Forms.TextBox
        Me.txtDecodeNo = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.labKillStatus = New System.Windows.Forms.Label
        Me.lblDecodeSetting = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lblGroup = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.optDecodeMenu = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtEndForcus = New System.Windows.Forms.TextBox
        Me.updChangeSelect = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        CType(Me.CmdAction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommonDialog1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraAction.SuspendLayout()
        Me.fraDecodeMenu.SuspendLayout()
        Me.fraDecodeSetting.SuspendLayout()
        CType(Me.lblDecodeSetting, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optDecodeMenu, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me._CmdAction_1.Location = New System.Drawing.Point(12, 29)
        Me._CmdAction_1.Name = "_CmdAction_1"
        Me._CmdAction_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CmdAction_1.Size = New System.Drawing.Size(58, 25)
        Me._CmdAction_1.TabIndex = 0
        Me._CmdAction_1.Text = "Exit"
        Me.ToolTip1.SetToolTip(Me._CmdAction_1, "Close this menu")
        Me._CmdAction_1.UseVisualStyleBackColor = False
        '
        '_lblDecodeSetting_0
        '
        Me._lblDecodeSetting_0.AutoSize = True
        Me._lblDecodeSetting_0.BackColor = System.Drawing.Color.Transparent
        Me._lblDecodeSetting_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDecodeSetting_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblDecodeSetting_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDecodeSetting.SetIndex(Me._lblDecodeSetting_0, CType(0, Short))
        Me._lblDecodeSetting_0.Location = New System.Drawing.Point(20, 26)
        Me._lblDecodeSetting_0.Name = "_lblDecodeSetting_0"
        Me._lblDecodeSetting_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDecodeSetting_0.Size = New System.Drawing.Size(72, 15)
        Me._lblDecodeSetting_0.TabIndex = 29
        Me._lblDecodeSetting_0.Text = "Decode No."
        '
        '_lblDecodeSetting_1
        '
        Me._lblDecodeSetting_1.AutoSize = True
        Me._lblDecodeSetting_1.BackColor = System.Drawing.Color.Transparent
        Me._lblDecodeSetting_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDecodeSetting_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblDecodeSetting_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDecodeSetting.SetIndex(Me._lblDecodeSetting_1, CType(1, Short))
        Me._lblDecodeSetting_1.Location = New System.Drawing.Point(20, 50)
        Me._lblDecodeSetting_1.Name = "_lblDecodeSetting_1"
        Me._lblDecodeSetting_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDecodeSetting_1.Size = New System.Drawing.Size(67, 15)
        Me._lblDecodeSetting_1.TabIndex = 28
        Me._lblDecodeSetting_1.Text = "Beep Time"
        '
        '_lblDecodeSetting_2
        '
        Me._lblDecodeSetting_2.AutoSize = True
        Me._lblDecodeSetting_2.BackColor = System.Drawing.Color.Transparent
        Me._lblDecodeSetting_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDecodeSetting_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblDecodeSetting_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDecodeSetting.SetIndex(Me._lblDecodeSetting_2, CType(2, Short))
        Me._lblDecodeSetting_2.Location = New System.Drawing.Point(20, 74)
        Me._lblDecodeSetting_2.Name = "_lblDecodeSetting_2"
        Me._lblDecodeSetting_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDecodeSetting_2.Size = New System.Drawing.Size(63, 15)
        Me._lblDecodeSetting_2.TabIndex = 30
        Me._lblDecodeSetting_2.Text = "Group No."
        '
        '_lblDecodeSetting_3
        '
        Me._lblDecodeSetting_3.AutoSize = True
        Me._lblDecodeSetting_3.BackColor = System.Drawing.Color.Transparent
        Me._lblDecodeSetting_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDecodeSetting_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblDecodeSetting_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDecodeSetting.SetIndex(Me._lblDecodeSetting_3, CType(3, Short))
        Me._lblDecodeSetting_3.Location = New System.Drawing.Point(20, 98)
        Me._lblDecodeSetting_3.Name = "_lblDecodeSetting_3"
        Me._lblDecodeSetting_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDecodeSetting_3.Size = New System.Drawing.Size(74, 15)
        Me._lblDecodeSetting_3.TabIndex = 31
        Me._lblDecodeSetting_3.Text = "Group Mode"
        '
        '_lblDecodeSetting_4
        '
        Me._lblDecodeSetting_4.AutoSize = True
        Me._lblDecodeSetting_4.BackColor = System.Drawing.Color.Transparent
        Me._lblDecodeSetting_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDecodeSetting_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblDecodeSetting_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDecodeSetting.SetIndex(Me._lblDecodeSetting_4, CType(4, Short))
        Me._lblDecodeSetting_4.Location = New System.Drawing.Point(20, 121)
        Me._lblDecodeSetting_4.Name = "_lblDecodeSetting_4"
        Me._lblDecodeSetting_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDecodeSetting_4.Size = New System.Drawing.Size(69, 15)
        Me._lblDecodeSetting_4.TabIndex = 32
        Me._lblDecodeSetting_4.Text = "Group Digit"
        '
        '_lblDecodeSetting_5
        '
        Me._lblDecodeSetting_5.AutoSize = True
        Me._lblDecodeSetting_5.BackColor = System.Drawing.Color.Transparent
        Me._lblDecodeSetting_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDecodeSetting_5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblDecodeSetting_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDecodeSetting.SetIndex(Me._lblDecodeSetting_5, CType(5, Short))
        Me._lblDecodeSetting_5.Location = New System.Drawing.Point(20, 145)
        Me._lblDecodeSetting_5.Name = "_lblDecodeSetting_5"
        Me._lblDecodeSetting_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDecodeSetting_5.Size = New System.Drawing.Size(102, 15)
        Me._lblDecodeSetting_5.TabIndex = 33
        Me._lblDecodeSetting_5.Text = "Monitor Out Mode"
        '
        '_lblDecodeSetting_6
        '
        Me._lblDecodeSetting_6.AutoSize = True
        Me._lblDecodeSetting_6.BackColor = System.Drawing.Color.Transparent
        Me._lblDecodeSetting_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDecodeSetting_6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblDecodeSetting_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDecodeSetting.SetIndex(Me._lblDecodeSetting_6, CType(6, Short))
        Me._lblDecodeSetting_6.Location = New System.Drawing.Point(20, 169)
        Me._lblDecodeSetting_6.Name = "_lblDecodeSetting_6"
        Me._lblDecodeSetting_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDecodeSetting_6.Size = New System.Drawing.Size(70, 15)
        Me._lblDecodeSetting_6.TabIndex = 34
        Me._lblDecodeSetting_6.Text = "Answer No."
        '
        '_lblDecodeSetting_7
        '
        Me._lblDecodeSetting_7.AutoSize = True
        Me._lblDecodeSetting_7.BackColor = System.Drawing.Color.Transparent
        Me._lblDecodeSetting_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDecodeSetting_7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblDecodeSetting_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDecodeSetting.SetIndex(Me._lblDecodeSetting_7, CType(7, Short))
        Me._lblDecodeSetting_7.Location = New System.Drawing.Point(20, 193)
        Me._lblDecodeSetting_7.Name = "_lblDecodeSetting_7"
        Me._lblDecodeSetting_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDecodeSetting_7.Size = New System.Drawing.Size(79, 15)
        Me._lblDecodeSetting_7.TabIndex = 35
        Me._lblDecodeSetting_7.Text = "Answer Time"
        '
        '_lblDecodeSetting_8
        '
        Me._lblDecodeSetting_8.AutoSize = True
        Me._lblDecodeSetting_8.BackColor = System.Drawing.Color.Transparent
        Me._lblDecodeSetting_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDecodeSetting_8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblDecodeSetting_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDecodeSetting.SetIndex(Me._lblDecodeSetting_8, CType(8, Short))
        Me._lblDecodeSetting_8.Location = New System.Drawing.Point(20, 217)
        Me._lblDecodeSetting_8.Name = "_lblDecodeSetting_8"
        Me._lblDecodeSetting_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDecodeSetting_8.Size = New System.Drawing.Size(98, 15)
        Me._lblDecodeSetting_8.TabIndex = 36
        Me._lblDecodeSetting_8.Text = "Auto Reset Time"
        '
        '_lblDecodeSetting_9
        '
        Me._lblDecodeSetting_9.AutoSize = True
        Me._lblDecodeSetting_9.BackColor = System.Drawing.Color.Transparent
        Me._lblDecodeSetting_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDecodeSetting_9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblDecodeSetting_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDecodeSetting.SetIndex(Me._lblDecodeSetting_9, CType(9, Short))
        Me._lblDecodeSetting_9.Location = New System.Drawing.Point(20, 241)
        Me._lblDecodeSetting_9.Name = "_lblDecodeSetting_9"
        Me._lblDecodeSetting_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDecodeSetting_9.Size = New System.Drawing.Size(100, 15)
        Me._lblDecodeSetting_9.TabIndex = 27
        Me._lblDecodeSetting_9.Text = "Auto Reset Mode"
        '
        '_lblDecodeSetting_10
        '
        Me._lblDecodeSetting_10.AutoSize = True
        Me._lblDecodeSetting_10.BackColor = System.Drawing.Color.Transparent
        Me._lblDecodeSetting_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDecodeSetting_10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblDecodeSetting_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDecodeSetting.SetIndex(Me._lblDecodeSetting_10, CType(10, Short))
        Me._lblDecodeSetting_10.Location = New System.Drawing.Point(356, 26)
        Me._lblDecodeSetting_10.Name = "_lblDecodeSetting_10"
        Me._lblDecodeSetting_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDecodeSetting_10.Size = New System.Drawing.Size(62, 15)
        Me._lblDecodeSetting_10.TabIndex = 37
        Me._lblDecodeSetting_10.Text = "Reset No."
        '
        '_lblDecodeSetting_11
        '
        Me._lblDecodeSetting_11.AutoSize = True
        Me._lblDecodeSetting_11.BackColor = System.Drawing.Color.Transparent
        Me._lblDecodeSetting_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDecodeSetting_11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblDecodeSetting_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDecodeSetting.SetIndex(Me._lblDecodeSetting_11, CType(11, Short))
        Me._lblDecodeSetting_11.Location = New System.Drawing.Point(356, 50)
        Me._lblDecodeSetting_11.Name = "_lblDecodeSetting_11"
        Me._lblDecodeSetting_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDecodeSetting_11.Size = New System.Drawing.Size(76, 15)
        Me._lblDecodeSetting_11.TabIndex = 38
        Me._lblDecodeSetting_11.Text = "Display Digit"
        '
        '_lblDecodeSetting_12
        '
        Me._lblDecodeSetting_12.AutoSize = True
        Me._lblDecodeSetting_12.BackColor = System.Drawing.Color.Transparent
        Me._lblDecodeSetting_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDecodeSetting_12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblDecodeSetting_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDecodeSetting.SetIndex(Me._lblDecodeSetting_12, CType(12, Short))
        Me._lblDecodeSetting_12.Location = New System.Drawing.Point(356, 74)
        Me._lblDecodeSetting_12.Name = "_lblDecodeSetting_12"
        Me._lblDecodeSetting_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDecodeSetting_12.Size = New System.Drawing.Size(70, 15)
        Me._lblDecodeSetting_12.TabIndex = 46
        Me._lblDecodeSetting_12.Text = "Display No."
        '
        '_lblDecodeSetting_13
        '
        Me._lblDecodeSetting_13.AutoSize = True
        Me._lblDecodeSetting_13.BackColor = System.Drawing.Color.Transparent
        Me._lblDecodeSetting_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDecodeSetting_13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblDecodeSetting_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDecodeSetting.SetIndex(Me._lblDecodeSetting_13, CType(13, Short))
        Me._lblDecodeSetting_13.Location = New System.Drawing.Point(356, 98)
        Me._lblDecodeSetting_13.Name = "_lblDecodeSetting_13"
        Me._lblDecodeSetting_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDecodeSetting_13.Size = New System.Drawing.Size(94, 15)
        Me._lblDecodeSetting_13.TabIndex = 39
        Me._lblDecodeSetting_13.Text = "Fix Display Digit"
        '
        '_lblDecodeSetting_14
        '
        Me._lblDecodeSetting_14.AutoSize = True
        Me._lblDecodeSetting_14.BackColor = System.Drawing.Color.Transparent
        Me._lblDecodeSetting_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDecodeSetting_14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblDecodeSetting_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDecodeSetting.SetIndex(Me._lblDecodeSetting_14, CType(14, Short))
        Me._lblDecodeSetting_14.Location = New System.Drawing.Point(356, 121)
        Me._lblDecodeSetting_14.Name = "_lblDecodeSetting_14"
        Me._lblDecodeSetting_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDecodeSetting_14.Size = New System.Drawing.Size(94, 15)
        Me._lblDecodeSetting_14.TabIndex = 40
        Me._lblDecodeSetting_14.Text = "Limited Decode"
        '
        '_lblDecodeSetting_15
        '
        Me._lblDecodeSetting_15.AutoSize = True
        Me._lblDecodeSetting_15.BackColor = System.Drawing.Color.Transparent
        Me._lblDecodeSetting_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDecodeSetting_15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblDecodeSetting_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDecodeSetting.SetIndex(Me._lblDecodeSetting_15, CType(15, Short))
        Me._lblDecodeSetting_15.Location = New System.Drawing.Point(356, 145)
        Me._lblDecodeSetting_15.Name = "_lblDecodeSetting_15"
        Me._lblDecodeSetting_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDecodeSetting_15.Size = New System.Drawing.Size(73, 15)
        Me._lblDecodeSetting_15.TabIndex = 41
        Me._lblDecodeSetting_15.Text = "ANI Receive"
        '
        '_lblDecodeSetting_16
        '
        Me._lblDecodeSetting_16.AutoSize = True
        Me._lblDecodeSetting_16.BackColor = System.Drawing.Color.Transparent
        Me._lblDecodeSetting_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDecodeSetting_16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblDecodeSetting_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDecodeSetting.SetIndex(Me._lblDecodeSetting_16, CType(16, Short))
        Me._lblDecodeSetting_16.Location = New System.Drawing.Point(356, 169)
        Me._lblDecodeSetting_16.Name = "_lblDecodeSetting_16"
        Me._lblDecodeSetting_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDecodeSetting_16.Size = New System.Drawing.Size(98, 15)
        Me._lblDecodeSetting_16.TabIndex = 42
        Me._lblDecodeSetting_16.Text = "ANI Display Digit"
        '
        '_lblDecodeSetting_17
        '
        Me._lblDecodeSetting_17.AutoSize = True
        Me._lblDecodeSetting_17.BackColor = System.Drawing.Color.Transparent
        Me._lblDecodeSetting_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDecodeSetting_17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblDecodeSetting_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDecodeSetting.SetIndex(Me._lblDecodeSetting_17, CType(17, Short))
        Me._lblDecodeSetting_17.Location = New System.Drawing.Point(356, 193)
        Me._lblDecodeSetting_17.Name = "_lblDecodeSetting_17"
        Me._lblDecodeSetting_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDecodeSetting_17.Size = New System.Drawing.Size(105, 15)
        Me._lblDecodeSetting_17.TabIndex = 43
        Me._lblDecodeSetting_17.Text = "Emg Call Receive"
        '
        '_lblDecodeSetting_18
        '
        Me._lblDecodeSetting_18.AutoSize = True
        Me._lblDecodeSetting_18.BackColor = System.Drawing.Color.Transparent
        Me._lblDecodeSetting_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDecodeSetting_18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblDecodeSetting_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDecodeSetting.SetIndex(Me._lblDecodeSetting_18, CType(18, Short))
        Me._lblDecodeSetting_18.Location = New System.Drawing.Point(356, 217)
        Me._lblDecodeSetting_18.Name = "_lblDecodeSetting_18"
        Me._lblDecodeSetting_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDecodeSetting_18.Size = New System.Drawing.Size(108, 15)
        Me._lblDecodeSetting_18.TabIndex = 44
        Me._lblDecodeSetting_18.Text = "Emg Receive Digit"
        '
        '_lblDecodeSetting_19
        '
        Me._lblDecodeSetting_19.AutoSize = True
        Me._lblDecodeSetting_19.BackColor = System.Drawing.Color.Transparent
        Me._lblDecodeSetting_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDecodeSetting_19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblDecodeSetting_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDecodeSetting.SetIndex(Me._lblDecodeSetting_19, CType(19, Short))
        Me._lblDecodeSetting_19.Location = New System.Drawing.Point(356, 241)
        Me._lblDecodeSetting_19.Name = "_lblDecodeSetting_19"
        Me._lblDecodeSetting_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDecodeSetting_19.Size = New System.Drawing.Size(46, 15)
        Me._lblDecodeSetting_19.TabIndex = 45
        Me._lblDecodeSetting_19.Text = "Kill No."
        '
        '_lblDecodeSetting_20
        '
        Me._lblDecodeSetting_20.AutoSize = True
        Me._lblDecodeSetting_20.BackColor = System.Drawing.Color.Transparent
        Me._lblDecodeSetting_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDecodeSetting_20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblDecodeSetting_20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblDecodeSetting.SetIndex(Me._lblDecodeSetting_20, CType(20, Short))
        Me._lblDecodeSetting_20.Location = New System.Drawing.Point(384, 95)
        Me._lblDecodeSetting_20.Name = "_lblDecodeSetting_20"
        Me._lblDecodeSetting_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDecodeSetting_20.Size = New System.Drawing.Size(62, 15)
        Me._lblDecodeSetting_20.TabIndex = 53
        Me._lblDecodeSetting_20.Text = "Kill Status"
        '
        '_optDecodeMenu_0
        '
        Me._optDecodeMenu_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optDecodeMenu_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optDecodeMenu_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optDecodeMenu_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optDecodeMenu.SetIndex(Me._optDecodeMenu_0, CType(0, Short))
        Me._optDecodeMenu_0.Location = New System.Drawing.Point(16, 17)
        Me._optDecodeMenu_0.Name = "_optDecodeMenu_0"
        Me._optDecodeMenu_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optDecodeMenu_0.Size = New System.Drawing.Size(120, 19)
        Me._optDecodeMenu_0.TabIndex = 0
        Me._optDecodeMenu_0.TabStop = True
        Me._optDecodeMenu_0.Text = "5Tone Decode"
        Me._optDecodeMenu_0.UseVisualStyleBackColor = False
        '
        '_optDecodeMenu_3
        '
        Me._optDecodeMenu_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optDecodeMenu_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._optDecodeMenu_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optDecodeMenu_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optDecodeMenu.SetIndex(Me._optDecodeMenu_3, CType(3, Short))
        Me._optDecodeMenu_3.Location = New System.Drawing.Point(16, 37)
        Me._optDecodeMenu_3.Name = "_optDecodeMenu_3"
        Me._optDecodeMenu_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optDecodeMenu_3.Size = New System.Drawing.Size(120, 18)
        Me._optDecodeMenu_3.TabIndex = 1
        Me._optDecodeMenu_3.TabStop = True
        Me._optDecodeMenu_3.Text = "DTMF Decode"
        Me._optDecodeMenu_3.UseVisualStyleBackColor = False
        '
        '_optDecodeMenu_4
        '
        Me._optDecodeMenu_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optDecodeMenu_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._optDecodeMenu_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optDecodeMenu_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optDecodeMenu.SetIndex(Me._optDecodeMenu_4, CType(4, Short))
        Me._optDecodeMenu_4.Location = New System.Drawing.Point(155, 17)
        Me._optDecodeMenu_4.Name = "_optDecodeMenu_4"
        Me._optDecodeMenu_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optDecodeMenu_4.Size = New System.Drawing.Size(120, 19)
        Me._optDecodeMenu_4.TabIndex = 2
        Me._optDecodeMenu_4.TabStop = True
        Me._optDecodeMenu_4.Text = "All Call DTMF"
        Me._optDecodeMenu_4.UseVisualStyleBackColor = False
        '
        '_optDecodeMenu_7
        '
        Me._optDecodeMenu_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optDecodeMenu_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._optDecodeMenu_7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optDecodeMenu_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optDecodeMenu.SetIndex(Me._optDecodeMenu_7, CType(7, Short))
        Me._optDecodeMenu_7.Location = New System.Drawing.Point(16, 55)
        Me._optDecodeMenu_7.Name = "_optDecodeMenu_7"
        Me._optDecodeMenu_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optDecodeMenu_7.Size = New System.Drawing.Size(120, 19)
        Me._optDecodeMenu_7.TabIndex = 3
        Me._optDecodeMenu_7.TabStop = True
        Me._optDecodeMenu_7.Text = "NON Decode"
        Me._optDecodeMenu_7.UseVisualStyleBackColor = False
        '
        'cboAniDisplayDigit
        '
        Me.cboAniDisplayDigit.BackColor = System.Drawing.SystemColors.Window
        Me.cboAniDisplayDigit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboAniDisplayDigit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAniDisplayDigit.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.cboAniDisplayDigit.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboAniDisplayDigit.Items.AddRange(New Object() {"Any(3-5)", "3 Digits", "4 Digits", "5 Digits"})
        Me.cboAniDisplayDigit.Location = New System.Drawing.Point(512, 167)
        Me.cboAniDisplayDigit.Name = "cboAniDisplayDigit"
        Me.cboAniDisplayDigit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboAniDisplayDigit.Size = New System.Drawing.Size(87, 22)
        Me.cboAniDisplayDigit.TabIndex = 16
        '
        'cboAnswerTime
        '
        Me.cboAnswerTime.BackColor = System.Drawing.SystemColors.Window
        Me.cboAnswerTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboAnswerTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAnswerTime.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.cboAnswerTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboAnswerTime.Items.AddRange(New Object() {"NON", "0.5 Sec", "1.0 Sec", "1.5 Sec", "2.0 Sec", "2.5 Sec", "3.0 Sec", "3.5 Sec"})
        Me.cboAnswerTime.Location = New System.Drawing.Point(178, 192)
        Me.cboAnswerTime.Name = "cboAnswerTime"
        Me.cboAnswerTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboAnswerTime.Size = New System.Drawing.Size(110, 22)
        Me.cboAnswerTime.TabIndex = 7
        '
        'cboAutoResetMode
        '
        Me.cboAutoResetMode.BackColor = System.Drawing.SystemColors.Window
        Me.cboAutoResetMode.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboAutoResetMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAutoResetMode.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.cboAutoResetMode.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboAutoResetMode.Items.AddRange(New Object() {"Total", "Receive", "Busy override", "CTCSS override"})
        Me.cboAutoResetMode.Location = New System.Drawing.Point(178, 237)
        Me.cboAutoResetMode.Name = "cboAutoResetMode"
        Me.cboAutoResetMode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboAutoResetMode.Size = New System.Drawing.Size(110, 22)
        Me.cboAutoResetMode.TabIndex = 9
        '
        'cboBeepTime
        '
        Me.cboBeepTime.BackColor = System.Drawing.SystemColors.Window
        Me.cboBeepTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboBeepTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBeepTime.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.cboBeepTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboBeepTime.Items.AddRange(New Object() {"NON", "1 Time", "2 Time", "3 Time", "4 Time", "5 Time", "6 Time", "Continue"})
        Me.cboBeepTime.Location = New System.Drawing.Point(178, 48)
        Me.cboBeepTime.Name = "cboBeepTime"
        Me.cboBeepTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboBeepTime.Size = New System.Drawing.Size(87, 22)
        Me.cboBeepTime.TabIndex = 1
        '
        'cboDisplayDigit
        '
        Me.cboDisplayDigit.BackColor = System.Drawing.SystemColors.Window
        Me.cboDisplayDigit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboDisplayDigit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDisplayDigit.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.cboDisplayDigit.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboDisplayDigit.Items.AddRange(New Object() {"Any Digits", "1 Digits", "2 Digits", "3 Digits", "4 Digits", "5 Digits", "6 Digits", "7 Digits", "8 Digits"})
        Me.cboDisplayDigit.Location = New System.Drawing.Point(512, 51)
        Me.cboDisplayDigit.Name = "cboDisplayDigit"
        Me.cboDisplayDigit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboDisplayDigit.Size = New System.Drawing.Size(87, 22)
        Me.cboDisplayDigit.TabIndex = 11
        '
        'cboDisplayNo
        '
        Me.cboDisplayNo.BackColor = System.Drawing.SystemColors.Window
        Me.cboDisplayNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboDisplayNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDisplayNo.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.cboDisplayNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboDisplayNo.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "A", "B", "C", "D", "E", "F"})
        Me.cboDisplayNo.Location = New System.Drawing.Point(512, 76)
        Me.cboDisplayNo.Name = "cboDisplayNo"
        Me.cboDisplayNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboDisplayNo.Size = New System.Drawing.Size(87, 22)
        Me.cboDisplayNo.TabIndex = 12
        '
        'cboEmgReceiveDigit
        '
        Me.cboEmgReceiveDigit.BackColor = System.Drawing.SystemColors.Window
        Me.cboEmgReceiveDigit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboEmgReceiveDigit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEmgReceiveDigit.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.cboEmgReceiveDigit.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboEmgReceiveDigit.Items.AddRange(New Object() {"Any(3-5)", "3 Digits", "4 Digits", "5 Digits"})
        Me.cboEmgReceiveDigit.Location = New System.Drawing.Point(512, 215)
        Me.cboEmgReceiveDigit.Name = "cboEmgReceiveDigit"
        Me.cboEmgReceiveDigit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboEmgReceiveDigit.Size = New System.Drawing.Size(87, 22)
        Me.cboEmgReceiveDigit.TabIndex = 18
        '
        'cboGroup
        '
        Me.cboGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGroup.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.cboGroup.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboGroup.Location = New System.Drawing.Point(54, 7)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(48, 23)
        Me.cboGroup.TabIndex = 1
        '
        'cboGroupDigit
        '
        Me.cboGroupDigit.BackColor = System.Drawing.SystemColors.Window
        Me.cboGroupDigit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboGroupDigit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGroupDigit.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.cboGroupDigit.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboGroupDigit.Items.AddRange(New Object() {"Any", "1 Digit", "2 Digit", "3 Digit", "4 Digit", "5 Digit", "6 Digit", "7 Digit", "8 Digit"})
        Me.cboGroupDigit.Location = New System.Drawing.Point(178, 120)
        Me.cboGroupDigit.Name = "cboGroupDigit"
        Me.cboGroupDigit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboGroupDigit.Size = New System.Drawing.Size(87, 22)
        Me.cboGroupDigit.TabIndex = 4
        '
        'cboGroupNo
        '
        Me.cboGroupNo.BackColor = System.Drawing.SystemColors.Window
        Me.cboGroupNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboGroupNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGroupNo.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.cboGroupNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboGroupNo.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "A", "B", "C", "D", "E"})
        Me.cboGroupNo.Location = New System.Drawing.Point(178, 73)
        Me.cboGroupNo.Name = "cboGroupNo"
        Me.cboGroupNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboGroupNo.Size = New System.Drawing.Size(87, 22)
        Me.cboGroupNo.TabIndex = 2
        '
        'cboMonitorOutMode
        '
        Me.cboMonitorOutMode.BackColor = System.Drawing.SystemColors.Window
        Me.cboMonitorOutMode.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMonitorOutMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonitorOutMode.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.cboMonitorOutMode.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboMonitorOutMode.Items.AddRange(New Object() {"Decode out", "Call out", "PTT out", "Pow ON out"})
        Me.cboMonitorOutMode.Location = New System.Drawing.Point(178, 145)
        Me.cboMonitorOutMode.Name = "cboMonitorOutMode"
        Me.cboMonitorOutMode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboMonitorOutMode.Size = New System.Drawing.Size(110, 22)
        Me.cboMonitorOutMode.TabIndex = 5
        '
        'cboResetNo
        '
        Me.cboResetNo.BackColor = System.Drawing.SystemColors.Window
        Me.cboResetNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboResetNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboResetNo.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.cboResetNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboResetNo.Items.AddRange(New Object() {"NON", "C", "D", "C D"})
        Me.cboResetNo.Location = New System.Drawing.Point(512, 26)
        Me.cboResetNo.Name = "cboResetNo"
        Me.cboResetNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboResetNo.Size = New System.Drawing.Size(87, 22)
        Me.cboResetNo.TabIndex = 10
        '
        'CommonDialog1
        '
        Me.CommonDialog1.Enabled = True
        Me.CommonDialog1.Location = New System.Drawing.Point(477, 20)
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
        Me.fraAction.Location = New System.Drawing.Point(542, 9)
        Me.fraAction.Name = "fraAction"
        Me.fraAction.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraAction.Size = New System.Drawing.Size(82, 79)
        Me.fraAction.TabIndex = 4
        Me.fraAction.TabStop = False
        Me.fraAction.Text = "Action"
        '
        'fraDecodeMenu
        '
        Me.fraDecodeMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fraDecodeMenu.Controls.Add(Me._optDecodeMenu_0)
        Me.fraDecodeMenu.Controls.Add(Me._optDecodeMenu_4)
        Me.fraDecodeMenu.Controls.Add(Me._optDecodeMenu_3)
        Me.fraDecodeMenu.Controls.Add(Me._optDecodeMenu_7)
        Me.fraDecodeMenu.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraDecodeMenu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraDecodeMenu.Location = New System.Drawing.Point(8, 43)
        Me.fraDecodeMenu.Name = "fraDecodeMenu"
        Me.fraDecodeMenu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraDecodeMenu.Size = New System.Drawing.Size(282, 79)
        Me.fraDecodeMenu.TabIndex = 2
        Me.fraDecodeMenu.TabStop = False
        Me.fraDecodeMenu.Text = "Decode Menu"
        '
        'fraDecodeSetting
        '
        Me.fraDecodeSetting.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fraDecodeSetting.Controls.Add(Me.updGroupMode)
        Me.fraDecodeSetting.Controls.Add(Me.updCallReceive)
        Me.fraDecodeSetting.Controls.Add(Me.updAniReceive)
        Me.fraDecodeSetting.Controls.Add(Me.updLimitedDecode)
        Me.fraDecodeSetting.Controls.Add(Me.txtAutoResetTime)
        Me.fraDecodeSetting.Controls.Add(Me.cboDisplayNo)
        Me.fraDecodeSetting.Controls.Add(Me.txtKillNo)
        Me.fraDecodeSetting.Controls.Add(Me.txtFixDsplayDigit)
        Me.fraDecodeSetting.Controls.Add(Me.txtAnswerNo)
        Me.fraDecodeSetting.Controls.Add(Me.cboGroupDigit)
        Me.fraDecodeSetting.Controls.Add(Me.cboMonitorOutMode)
        Me.fraDecodeSetting.Controls.Add(Me.cboAnswerTime)
        Me.fraDecodeSetting.Controls.Add(Me.cboAutoResetMode)
        Me.fraDecodeSetting.Controls.Add(Me.cboEmgReceiveDigit)
        Me.fraDecodeSetting.Controls.Add(Me.cboBeepTime)
        Me.fraDecodeSetting.Controls.Add(Me.cboResetNo)
        Me.fraDecodeSetting.Controls.Add(Me.cboDisplayDigit)
        Me.fraDecodeSetting.Controls.Add(Me.cboGroupNo)
        Me.fraDecodeSetting.Controls.Add(Me.txtDecodeNo)
        Me.fraDecodeSetting.Controls.Add(Me.cboAniDisplayDigit)
        Me.fraDecodeSetting.Controls.Add(Me.Label1)
        Me.fraDecodeSetting.Controls.Add(Me._lblDecodeSetting_12)
        Me.fraDecodeSetting.Controls.Add(Me._lblDecodeSetting_19)
        Me.fraDecodeSetting.Controls.Add(Me._lblDecodeSetting_18)
        Me.fraDecodeSetting.Controls.Add(Me._lblDecodeSetting_17)
        Me.fraDecodeSetting.Controls.Add(Me._lblDecodeSetting_16)
        Me.fraDecodeSetting.Controls.Add(Me._lblDecodeSetting_15)
        Me.fraDecodeSetting.Controls.Add(Me._lblDecodeSetting_14)
        Me.fraDecodeSetting.Controls.Add(Me._lblDecodeSetting_13)
        Me.fraDecodeSetting.Controls.Add(Me._lblDecodeSetting_11)
        Me.fraDecodeSetting.Controls.Add(Me._lblDecodeSetting_10)
        Me.fraDecodeSetting.Controls.Add(Me._lblDecodeSetting_8)
        Me.fraDecodeSetting.Controls.Add(Me._lblDecodeSetting_7)
        Me.fraDecodeSetting.Controls.Add(Me._lblDecodeSetting_6)
        Me.fraDecodeSetting.Controls.Add(Me._lblDecodeSetting_5)
        Me.fraDecodeSetting.Controls.Add(Me._lblDecodeSetting_4)
        Me.fraDecodeSetting.Controls.Add(Me._lblDecodeSetting_3)
        Me.fraDecodeSetting.Controls.Add(Me._lblDecodeSetting_2)
        Me.fraDecodeSetting.Controls.Add(Me._lblDecodeSetting_0)
        Me.fraDecodeSetting.Controls.Add(Me._lblDecodeSetting_1)
        Me.fraDecodeSetting.Controls.Add(Me._lblDecodeSetting_9)
        Me.fraDecodeSetting.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraDecodeSetting.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraDecodeSetting.Location = New System.Drawing.Point(8, 137)
        Me.fraDecodeSetting.Name = "fraDecodeSetting"
        Me.fraDecodeSetting.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraDecodeSetting.Size = New System.Drawing.Size(616, 273)
        Me.fraDecodeSetting.TabIndex = 3
        Me.fraDecodeSetting.TabStop = False
        Me.fraDecodeSetting.Text = "Decode Setting"
        '
        'updGroupMode
        '
        Me.updGroupMode.BackColor = System.Drawing.Color.White
        Me.updGroupMode.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.updGroupMode.Items.Add("OFF")
        Me.updGroupMode.Items.Add("ON")
        Me.updGroupMode.Location = New System.Drawing.Point(178, 98)
        Me.updGroupMode.Name = "updGroupMode"
        Me.updGroupMode.ReadOnly = True
        Me.updGroupMode.Size = New System.Drawing.Size(87, 20)
        Me.updGroupMode.TabIndex = 3
        Me.updGroupMode.Text = "OFF"
        '
        'updCallReceive
        '
        Me.updCallReceive.BackColor = System.Drawing.Color.White
        Me.updCallReceive.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.updCallReceive.Items.Add("OFF")
        Me.updCallReceive.Items.Add("ON")
        Me.updCallReceive.Location = New System.Drawing.Point(512, 192)
        Me.updCallReceive.Name = "updCallReceive"
        Me.updCallReceive.ReadOnly = True
        Me.updCallReceive.Size = New System.Drawing.Size(87, 20)
        Me.updCallReceive.TabIndex = 17
        Me.updCallReceive.Text = "OFF"
        '
        'updAniReceive
        '
        Me.updAniReceive.BackColor = System.Drawing.Color.White
        Me.updAniReceive.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.updAniReceive.Items.Add("OFF")
        Me.updAniReceive.Items.Add("ON")
        Me.updAniReceive.Location = New System.Drawing.Point(512, 144)
        Me.updAniReceive.Name = "updAniReceive"
        Me.updAniReceive.ReadOnly = True
        Me.updAniReceive.Size = New System.Drawing.Size(87, 20)
        Me.updAniReceive.TabIndex = 15
        Me.updAniReceive.Text = "OFF"
        '
        'updLimitedDecode
        '
        Me.updLimitedDecode.BackColor = System.Drawing.Color.White
        Me.updLimitedDecode.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.updLimitedDecode.Items.Add("OFF")
        Me.updLimitedDecode.Items.Add("ON")
        Me.updLimitedDecode.Location = New System.Drawing.Point(512, 121)
        Me.updLimitedDecode.Name = "updLimitedDecode"
        Me.updLimitedDecode.ReadOnly = True
        Me.updLimitedDecode.Size = New System.Drawing.Size(87, 20)
        Me.updLimitedDecode.TabIndex = 14
        Me.updLimitedDecode.Text = "OFF"
        '
        'txtAutoResetTime
        '
        Me.txtAutoResetTime.AcceptsReturn = True
        Me.txtAutoResetTime.BackColor = System.Drawing.SystemColors.Window
        Me.txtAutoResetTime.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAutoResetTime.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtAutoResetTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAutoResetTime.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAutoResetTime.Location = New System.Drawing.Point(178, 217)
        Me.txtAutoResetTime.MaxLength = 3
        Me.txtAutoResetTime.Name = "txtAutoResetTime"
        Me.txtAutoResetTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAutoResetTime.Size = New System.Drawing.Size(33, 19)
        Me.txtAutoResetTime.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.txtAutoResetTime, "Valid range : 0-255(sec)")
        '
        'txtKillNo
        '
        Me.txtKillNo.AcceptsReturn = True
        Me.txtKillNo.BackColor = System.Drawing.SystemColors.Window
        Me.txtKillNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKillNo.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtKillNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKillNo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKillNo.Location = New System.Drawing.Point(512, 239)
        Me.txtKillNo.MaxLength = 8
        Me.txtKillNo.Name = "txtKillNo"
        Me.txtKillNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKillNo.Size = New System.Drawing.Size(72, 20)
        Me.txtKillNo.TabIndex = 19
        Me.txtKillNo.Text = "FFFFFFFF"
        '
        'txtFixDsplayDigit
        '
        Me.txtFixDsplayDigit.AcceptsReturn = True
        Me.txtFixDsplayDigit.BackColor = System.Drawing.SystemColors.Window
        Me.txtFixDsplayDigit.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFixDsplayDigit.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtFixDsplayDigit.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFixDsplayDigit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtFixDsplayDigit.Location = New System.Drawing.Point(512, 101)
        Me.txtFixDsplayDigit.MaxLength = 8
        Me.txtFixDsplayDigit.Name = "txtFixDsplayDigit"
        Me.txtFixDsplayDigit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFixDsplayDigit.Size = New System.Drawing.Size(72, 19)
        Me.txtFixDsplayDigit.TabIndex = 13
        Me.txtFixDsplayDigit.Text = "FFFFFFFF"
        '
        'txtAnswerNo
        '
        Me.txtAnswerNo.AcceptsReturn = True
        Me.txtAnswerNo.BackColor = System.Drawing.SystemColors.Window
        Me.txtAnswerNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAnswerNo.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtAnswerNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAnswerNo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAnswerNo.Location = New System.Drawing.Point(178, 170)
        Me.txtAnswerNo.MaxLength = 8
        Me.txtAnswerNo.Name = "txtAnswerNo"
        Me.txtAnswerNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAnswerNo.Size = New System.Drawing.Size(72, 21)
        Me.txtAnswerNo.TabIndex = 6
        Me.txtAnswerNo.Text = "FFFFFFFF"
        '
        'txtDecodeNo
        '
        Me.txtDecodeNo.AcceptsReturn = True
        Me.txtDecodeNo.BackColor = System.Drawing.SystemColors.Window
        Me.txtDecodeNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDecodeNo.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtDecodeNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDecodeNo.Location = New System.Drawing.Point(178, 26)
        Me.txtDecodeNo.MaxLength = 8
        Me.txtDecodeNo.Name = "txtDecodeNo"
        Me.txtDecodeNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDecodeNo.Size = New System.Drawing.Size(72, 21)
        Me.txtDecodeNo.TabIndex = 0
        Me.txtDecodeNo.Text = "FFFFFFFF"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(216, 219)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(58, 16)
        Me.Label1.TabIndex = 49
        Me.Label1.Text = "Sec"
        '
        'labKillStatus
        '
        Me.labKillStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.labKillStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.labKillStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.labKillStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labKillStatus.Location = New System.Drawing.Point(456, 95)
        Me.labKillStatus.Name = "labKillStatus"
        Me.labKillStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.labKillStatus.Size = New System.Drawing.Size(50, 18)
        Me.labKillStatus.TabIndex = 54
        Me.labKillStatus.Text = "OFF"
        Me.labKillStatus.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblGroup
        '
        Me.lblGroup.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblGroup.Location = New System.Drawing.Point(9, 10)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(40, 19)
        Me.lblGroup.TabIndex = 92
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
        Me.txtEndForcus.Location = New System.Drawing.Point(-36, 0)
        Me.txtEndForcus.MaxLength = 0
        Me.txtEndForcus.Name = "txtEndForcus"
        Me.txtEndForcus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEndForcus.Size = New System.Drawing.Size(36, 16)
        Me.txtEndForcus.TabIndex = 55
        Me.txtEndForcus.TabStop = False
        '
        'frmDecodeSet
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(632, 418)
        Me.ControlBox = False
        Me.Controls.Add(Me.cboGroup)
        Me.Controls.Add(Me.lblGroup)
        Me.Controls.Add(Me.CommonDialog1)
        Me.Controls.Add(Me.txtEndForcus)
        Me.Controls.Add(Me._lblDecodeSetting_20)
        Me.Controls.Add(Me.fraDecodeMenu)
        Me.Controls.Add(Me.fraAction)
        Me.Controls.Add(Me.fraDecodeSetting)
        Me.Controls.Add(Me.labKillStatus)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(11, 50)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "frmDecodeSet"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "DecodeSet"
        CType(Me.CmdAction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CommonDialog1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraAction.ResumeLayout(False)
        Me.fraDecodeMenu.ResumeLayout(False)
        Me.fraDecodeSetting.ResumeLayout(False)
        Me.fraDecodeSetting.PerformLayout()
        CType(Me.lblDecodeSetting, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optDecodeMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updChangeSelect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
