Option Strict Off
Option Explicit On
Partial Class frmChannelSteering
#Region "Windows Form Designer generated code "
	Private components As System.ComponentModel.IContainer
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChannelSteering))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me._labNAC = New System.Windows.Forms.Label
        Me._txtNAC_0 = New System.Windows.Forms.TextBox
        Me._txtNAC_1 = New System.Windows.Forms.TextBox
        Me._txtNAC_2 = New System.Windows.Forms.TextBox
        Me._txtNAC_3 = New System.Windows.Forms.TextBox
        Me._txtNAC_4 = New System.Windows.Forms.TextBox
        Me._txtNAC_5 = New System.Windows.Forms.TextBox
        Me._txtNAC_6 = New System.Windows.Forms.TextBox
        Me._txtNAC_7 = New System.Windows.Forms.TextBox
        Me._txtNAC_8 = New System.Windows.Forms.TextBox
        Me._txtNAC_9 = New System.Windows.Forms.TextBox
        Me._txtNAC_10 = New System.Windows.Forms.TextBox
        Me._txtNAC_11 = New System.Windows.Forms.TextBox
        Me._txtNAC_12 = New System.Windows.Forms.TextBox
        Me._txtNAC_13 = New System.Windows.Forms.TextBox
        Me._txtNAC_14 = New System.Windows.Forms.TextBox
        Me._txtNAC_15 = New System.Windows.Forms.TextBox
        Me._labSteeringChannel = New System.Windows.Forms.Label
        Me._txtMoveChannel_0 = New System.Windows.Forms.TextBox
        Me._txtMoveChannel_1 = New System.Windows.Forms.TextBox
        Me._txtMoveChannel_2 = New System.Windows.Forms.TextBox
        Me._txtMoveChannel_3 = New System.Windows.Forms.TextBox
        Me._txtMoveChannel_4 = New System.Windows.Forms.TextBox
        Me._txtMoveChannel_5 = New System.Windows.Forms.TextBox
        Me._txtMoveChannel_6 = New System.Windows.Forms.TextBox
        Me._txtMoveChannel_7 = New System.Windows.Forms.TextBox
        Me._txtMoveChannel_8 = New System.Windows.Forms.TextBox
        Me._txtMoveChannel_9 = New System.Windows.Forms.TextBox
        Me._txtMoveChannel_10 = New System.Windows.Forms.TextBox
        Me._txtMoveChannel_11 = New System.Windows.Forms.TextBox
        Me._txtMoveChannel_12 = New System.Windows.Forms.TextBox
        Me._txtMoveChannel_13 = New System.Windows.Forms.TextBox
        Me._txtMoveChannel_14 = New System.Windows.Forms.TextBox
        Me._txtMoveChannel_15 = New System.Windows.Forms.TextBox
        Me._txtNAC_16 = New System.Windows.Forms.TextBox
        Me._txtNAC_17 = New System.Windows.Forms.TextBox
        Me._txtNAC_18 = New System.Windows.Forms.TextBox
        Me._txtNAC_19 = New System.Windows.Forms.TextBox
        Me._txtMoveChannel_16 = New System.Windows.Forms.TextBox
        Me._txtMoveChannel_17 = New System.Windows.Forms.TextBox
        Me._txtMoveChannel_18 = New System.Windows.Forms.TextBox
        Me._txtMoveChannel_19 = New System.Windows.Forms.TextBox
        Me.txtNAC = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.fraAction = New System.Windows.Forms.GroupBox
        Me._CmdAction_0 = New System.Windows.Forms.Button
        Me.CmdAction = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboChannelSteeringMode = New System.Windows.Forms.ComboBox
        Me.txtBaseStationUnitID = New System.Windows.Forms.TextBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.txtNAC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraAction.SuspendLayout()
        CType(Me.CmdAction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        '_labNAC
        '
        Me._labNAC.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._labNAC.Cursor = System.Windows.Forms.Cursors.Default
        Me._labNAC.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labNAC.ForeColor = System.Drawing.SystemColors.ControlText
        Me._labNAC.Location = New System.Drawing.Point(160, 111)
        Me._labNAC.Name = "_labNAC"
        Me._labNAC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labNAC.Size = New System.Drawing.Size(82, 16)
        Me._labNAC.TabIndex = 5
        Me._labNAC.Text = "NAC"
        Me._labNAC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_txtNAC_0
        '
        Me._txtNAC_0.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtNAC_0.Location = New System.Drawing.Point(160, 129)
        Me._txtNAC_0.MaxLength = 4
        Me._txtNAC_0.Name = "_txtNAC_0"
        Me._txtNAC_0.Size = New System.Drawing.Size(82, 21)
        Me._txtNAC_0.TabIndex = 7
        Me._txtNAC_0.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtNAC_0, "Valid Data : 1 - 4095")
        '
        '_txtNAC_1
        '
        Me._txtNAC_1.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtNAC_1.Location = New System.Drawing.Point(160, 149)
        Me._txtNAC_1.MaxLength = 4
        Me._txtNAC_1.Name = "_txtNAC_1"
        Me._txtNAC_1.Size = New System.Drawing.Size(82, 21)
        Me._txtNAC_1.TabIndex = 9
        Me._txtNAC_1.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtNAC_1, "Valid Data : 1 - 4095")
        '
        '_txtNAC_2
        '
        Me._txtNAC_2.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtNAC_2.Location = New System.Drawing.Point(160, 169)
        Me._txtNAC_2.MaxLength = 4
        Me._txtNAC_2.Name = "_txtNAC_2"
        Me._txtNAC_2.Size = New System.Drawing.Size(82, 21)
        Me._txtNAC_2.TabIndex = 11
        Me._txtNAC_2.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtNAC_2, "Valid Data : 1 - 4095")
        '
        '_txtNAC_3
        '
        Me._txtNAC_3.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtNAC_3.Location = New System.Drawing.Point(160, 189)
        Me._txtNAC_3.MaxLength = 4
        Me._txtNAC_3.Name = "_txtNAC_3"
        Me._txtNAC_3.Size = New System.Drawing.Size(82, 21)
        Me._txtNAC_3.TabIndex = 13
        Me._txtNAC_3.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtNAC_3, "Valid Data : 1 - 4095")
        '
        '_txtNAC_4
        '
        Me._txtNAC_4.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtNAC_4.Location = New System.Drawing.Point(160, 209)
        Me._txtNAC_4.MaxLength = 4
        Me._txtNAC_4.Name = "_txtNAC_4"
        Me._txtNAC_4.Size = New System.Drawing.Size(82, 21)
        Me._txtNAC_4.TabIndex = 15
        Me._txtNAC_4.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtNAC_4, "Valid Data : 1 - 4095")
        '
        '_txtNAC_5
        '
        Me._txtNAC_5.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtNAC_5.Location = New System.Drawing.Point(160, 229)
        Me._txtNAC_5.MaxLength = 4
        Me._txtNAC_5.Name = "_txtNAC_5"
        Me._txtNAC_5.Size = New System.Drawing.Size(82, 21)
        Me._txtNAC_5.TabIndex = 17
        Me._txtNAC_5.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtNAC_5, "Valid Data : 1 - 4095")
        '
        '_txtNAC_6
        '
        Me._txtNAC_6.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtNAC_6.Location = New System.Drawing.Point(160, 249)
        Me._txtNAC_6.MaxLength = 4
        Me._txtNAC_6.Name = "_txtNAC_6"
        Me._txtNAC_6.Size = New System.Drawing.Size(82, 21)
        Me._txtNAC_6.TabIndex = 19
        Me._txtNAC_6.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtNAC_6, "Valid Data : 1 - 4095")
        '
        '_txtNAC_7
        '
        Me._txtNAC_7.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtNAC_7.Location = New System.Drawing.Point(160, 269)
        Me._txtNAC_7.MaxLength = 4
        Me._txtNAC_7.Name = "_txtNAC_7"
        Me._txtNAC_7.Size = New System.Drawing.Size(82, 21)
        Me._txtNAC_7.TabIndex = 21
        Me._txtNAC_7.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtNAC_7, "Valid Data : 1 - 4095")
        '
        '_txtNAC_8
        '
        Me._txtNAC_8.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtNAC_8.Location = New System.Drawing.Point(160, 289)
        Me._txtNAC_8.MaxLength = 4
        Me._txtNAC_8.Name = "_txtNAC_8"
        Me._txtNAC_8.Size = New System.Drawing.Size(82, 21)
        Me._txtNAC_8.TabIndex = 23
        Me._txtNAC_8.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtNAC_8, "Valid Data : 1 - 4095")
        '
        '_txtNAC_9
        '
        Me._txtNAC_9.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtNAC_9.Location = New System.Drawing.Point(160, 309)
        Me._txtNAC_9.MaxLength = 4
        Me._txtNAC_9.Name = "_txtNAC_9"
        Me._txtNAC_9.Size = New System.Drawing.Size(82, 21)
        Me._txtNAC_9.TabIndex = 25
        Me._txtNAC_9.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtNAC_9, "Valid Data : 1 - 4095")
        '
        '_txtNAC_10
        '
        Me._txtNAC_10.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtNAC_10.Location = New System.Drawing.Point(160, 329)
        Me._txtNAC_10.MaxLength = 4
        Me._txtNAC_10.Name = "_txtNAC_10"
        Me._txtNAC_10.Size = New System.Drawing.Size(82, 21)
        Me._txtNAC_10.TabIndex = 27
        Me._txtNAC_10.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtNAC_10, "Valid Data : 1 - 4095")
        '
        '_txtNAC_11
        '
        Me._txtNAC_11.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtNAC_11.Location = New System.Drawing.Point(160, 349)
        Me._txtNAC_11.MaxLength = 4
        Me._txtNAC_11.Name = "_txtNAC_11"
        Me._txtNAC_11.Size = New System.Drawing.Size(82, 21)
        Me._txtNAC_11.TabIndex = 29
        Me._txtNAC_11.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtNAC_11, "Valid Data : 1 - 4095")
        '
        '_txtNAC_12
        '
        Me._txtNAC_12.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtNAC_12.Location = New System.Drawing.Point(160, 369)
        Me._txtNAC_12.MaxLength = 4
        Me._txtNAC_12.Name = "_txtNAC_12"
        Me._txtNAC_12.Size = New System.Drawing.Size(82, 21)
        Me._txtNAC_12.TabIndex = 31
        Me._txtNAC_12.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtNAC_12, "Valid Data : 1 - 4095")
        '
        '_txtNAC_13
        '
        Me._txtNAC_13.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtNAC_13.Location = New System.Drawing.Point(160, 389)
        Me._txtNAC_13.MaxLength = 4
        Me._txtNAC_13.Name = "_txtNAC_13"
        Me._txtNAC_13.Size = New System.Drawing.Size(82, 21)
        Me._txtNAC_13.TabIndex = 33
        Me._txtNAC_13.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtNAC_13, "Valid Data : 1 - 4095")
        '
        '_txtNAC_14
        '
        Me._txtNAC_14.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtNAC_14.Location = New System.Drawing.Point(160, 409)
        Me._txtNAC_14.MaxLength = 4
        Me._txtNAC_14.Name = "_txtNAC_14"
        Me._txtNAC_14.Size = New System.Drawing.Size(82, 21)
        Me._txtNAC_14.TabIndex = 35
        Me._txtNAC_14.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtNAC_14, "Valid Data : 1 - 4095")
        '
        '_txtNAC_15
        '
        Me._txtNAC_15.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtNAC_15.Location = New System.Drawing.Point(160, 429)
        Me._txtNAC_15.MaxLength = 4
        Me._txtNAC_15.Name = "_txtNAC_15"
        Me._txtNAC_15.Size = New System.Drawing.Size(82, 21)
        Me._txtNAC_15.TabIndex = 37
        Me._txtNAC_15.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtNAC_15, "Valid Data : 1 - 4095")
        '
        '_labSteeringChannel
        '
        Me._labSteeringChannel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._labSteeringChannel.Cursor = System.Windows.Forms.Cursors.Default
        Me._labSteeringChannel.Font = New System.Drawing.Font("Arial", 9!)
        Me._labSteeringChannel.ForeColor = System.Drawing.SystemColors.ControlText
        Me._labSteeringChannel.Location = New System.Drawing.Point(256, 111)
        Me._labSteeringChannel.Name = "_labSteeringChannel"
        Me._labSteeringChannel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labSteeringChannel.Size = New System.Drawing.Size(62, 16)
        Me._labSteeringChannel.TabIndex = 6
        Me._labSteeringChannel.Text = "CH NO."
        Me._labSteeringChannel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_txtMoveChannel_0
        '
        Me._txtMoveChannel_0.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtMoveChannel_0.Location = New System.Drawing.Point(256, 129)
        Me._txtMoveChannel_0.MaxLength = 3
        Me._txtMoveChannel_0.Name = "_txtMoveChannel_0"
        Me._txtMoveChannel_0.Size = New System.Drawing.Size(62, 21)
        Me._txtMoveChannel_0.TabIndex = 8
        Me._txtMoveChannel_0.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtMoveChannel_0, "Valid Data : 1 - 500")
        '
        '_txtMoveChannel_1
        '
        Me._txtMoveChannel_1.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtMoveChannel_1.Location = New System.Drawing.Point(256, 149)
        Me._txtMoveChannel_1.MaxLength = 3
        Me._txtMoveChannel_1.Name = "_txtMoveChannel_1"
        Me._txtMoveChannel_1.Size = New System.Drawing.Size(62, 21)
        Me._txtMoveChannel_1.TabIndex = 10
        Me._txtMoveChannel_1.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtMoveChannel_1, "Valid Data : 1 - 500")
        '
        '_txtMoveChannel_2
        '
        Me._txtMoveChannel_2.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtMoveChannel_2.Location = New System.Drawing.Point(256, 169)
        Me._txtMoveChannel_2.MaxLength = 3
        Me._txtMoveChannel_2.Name = "_txtMoveChannel_2"
        Me._txtMoveChannel_2.Size = New System.Drawing.Size(62, 21)
        Me._txtMoveChannel_2.TabIndex = 12
        Me._txtMoveChannel_2.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtMoveChannel_2, "Valid Data : 1 - 500")
        '
        '_txtMoveChannel_3
        '
        Me._txtMoveChannel_3.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtMoveChannel_3.Location = New System.Drawing.Point(256, 189)
        Me._txtMoveChannel_3.MaxLength = 3
        Me._txtMoveChannel_3.Name = "_txtMoveChannel_3"
        Me._txtMoveChannel_3.Size = New System.Drawing.Size(62, 21)
        Me._txtMoveChannel_3.TabIndex = 14
        Me._txtMoveChannel_3.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtMoveChannel_3, "Valid Data : 1 - 500")
        '
        '_txtMoveChannel_4
        '
        Me._txtMoveChannel_4.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtMoveChannel_4.Location = New System.Drawing.Point(256, 209)
        Me._txtMoveChannel_4.MaxLength = 3
        Me._txtMoveChannel_4.Name = "_txtMoveChannel_4"
        Me._txtMoveChannel_4.Size = New System.Drawing.Size(62, 21)
        Me._txtMoveChannel_4.TabIndex = 16
        Me._txtMoveChannel_4.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtMoveChannel_4, "Valid Data : 1 - 500")
        '
        '_txtMoveChannel_5
        '
        Me._txtMoveChannel_5.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtMoveChannel_5.Location = New System.Drawing.Point(256, 229)
        Me._txtMoveChannel_5.MaxLength = 3
        Me._txtMoveChannel_5.Name = "_txtMoveChannel_5"
        Me._txtMoveChannel_5.Size = New System.Drawing.Size(62, 21)
        Me._txtMoveChannel_5.TabIndex = 18
        Me._txtMoveChannel_5.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtMoveChannel_5, "Valid Data : 1 - 500")
        '
        '_txtMoveChannel_6
        '
        Me._txtMoveChannel_6.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtMoveChannel_6.Location = New System.Drawing.Point(256, 249)
        Me._txtMoveChannel_6.MaxLength = 3
        Me._txtMoveChannel_6.Name = "_txtMoveChannel_6"
        Me._txtMoveChannel_6.Size = New System.Drawing.Size(62, 21)
        Me._txtMoveChannel_6.TabIndex = 20
        Me._txtMoveChannel_6.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtMoveChannel_6, "Valid Data : 1 - 500")
        '
        '_txtMoveChannel_7
        '
        Me._txtMoveChannel_7.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtMoveChannel_7.Location = New System.Drawing.Point(256, 269)
        Me._txtMoveChannel_7.MaxLength = 3
        Me._txtMoveChannel_7.Name = "_txtMoveChannel_7"
        Me._txtMoveChannel_7.Size = New System.Drawing.Size(62, 21)
        Me._txtMoveChannel_7.TabIndex = 22
        Me._txtMoveChannel_7.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtMoveChannel_7, "Valid Data : 1 - 500")
        '
        '_txtMoveChannel_8
        '
        Me._txtMoveChannel_8.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtMoveChannel_8.Location = New System.Drawing.Point(256, 289)
        Me._txtMoveChannel_8.MaxLength = 3
        Me._txtMoveChannel_8.Name = "_txtMoveChannel_8"
        Me._txtMoveChannel_8.Size = New System.Drawing.Size(62, 21)
        Me._txtMoveChannel_8.TabIndex = 24
        Me._txtMoveChannel_8.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtMoveChannel_8, "Valid Data : 1 - 500")
        '
        '_txtMoveChannel_9
        '
        Me._txtMoveChannel_9.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtMoveChannel_9.Location = New System.Drawing.Point(256, 309)
        Me._txtMoveChannel_9.MaxLength = 3
        Me._txtMoveChannel_9.Name = "_txtMoveChannel_9"
        Me._txtMoveChannel_9.Size = New System.Drawing.Size(62, 21)
        Me._txtMoveChannel_9.TabIndex = 26
        Me._txtMoveChannel_9.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtMoveChannel_9, "Valid Data : 1 - 500")
        '
        '_txtMoveChannel_10
        '
        Me._txtMoveChannel_10.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtMoveChannel_10.Location = New System.Drawing.Point(256, 329)
        Me._txtMoveChannel_10.MaxLength = 3
        Me._txtMoveChannel_10.Name = "_txtMoveChannel_10"
        Me._txtMoveChannel_10.Size = New System.Drawing.Size(62, 21)
        Me._txtMoveChannel_10.TabIndex = 28
        Me._txtMoveChannel_10.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtMoveChannel_10, "Valid Data : 1 - 500")
        '
        '_txtMoveChannel_11
        '
        Me._txtMoveChannel_11.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtMoveChannel_11.Location = New System.Drawing.Point(256, 349)
        Me._txtMoveChannel_11.MaxLength = 3
        Me._txtMoveChannel_11.Name = "_txtMoveChannel_11"
        Me._txtMoveChannel_11.Size = New System.Drawing.Size(62, 21)
        Me._txtMoveChannel_11.TabIndex = 30
        Me._txtMoveChannel_11.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtMoveChannel_11, "Valid Data : 1 - 500")
        '
        '_txtMoveChannel_12
        '
        Me._txtMoveChannel_12.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtMoveChannel_12.Location = New System.Drawing.Point(256, 369)
        Me._txtMoveChannel_12.MaxLength = 3
        Me._txtMoveChannel_12.Name = "_txtMoveChannel_12"
        Me._txtMoveChannel_12.Size = New System.Drawing.Size(62, 21)
        Me._txtMoveChannel_12.TabIndex = 32
        Me._txtMoveChannel_12.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtMoveChannel_12, "Valid Data : 1 - 500")
        '
        '_txtMoveChannel_13
        '
        Me._txtMoveChannel_13.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtMoveChannel_13.Location = New System.Drawing.Point(256, 389)
        Me._txtMoveChannel_13.MaxLength = 3
        Me._txtMoveChannel_13.Name = "_txtMoveChannel_13"
        Me._txtMoveChannel_13.Size = New System.Drawing.Size(62, 21)
        Me._txtMoveChannel_13.TabIndex = 34
        Me._txtMoveChannel_13.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtMoveChannel_13, "Valid Data : 1 - 500")
        '
        '_txtMoveChannel_14
        '
        Me._txtMoveChannel_14.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtMoveChannel_14.Location = New System.Drawing.Point(256, 409)
        Me._txtMoveChannel_14.MaxLength = 3
        Me._txtMoveChannel_14.Name = "_txtMoveChannel_14"
        Me._txtMoveChannel_14.Size = New System.Drawing.Size(62, 21)
        Me._txtMoveChannel_14.TabIndex = 36
        Me._txtMoveChannel_14.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtMoveChannel_14, "Valid Data : 1 - 500")
        '
        '_txtMoveChannel_15
        '
        Me._txtMoveChannel_15.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtMoveChannel_15.Location = New System.Drawing.Point(256, 429)
        Me._txtMoveChannel_15.MaxLength = 3
        Me._txtMoveChannel_15.Name = "_txtMoveChannel_15"
        Me._txtMoveChannel_15.Size = New System.Drawing.Size(62, 21)
        Me._txtMoveChannel_15.TabIndex = 38
        Me._txtMoveChannel_15.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtMoveChannel_15, "Valid Data : 1 - 500")
        '
        '_txtNAC_16
        '
        Me._txtNAC_16.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtNAC_16.Location = New System.Drawing.Point(160, 449)
        Me._txtNAC_16.MaxLength = 4
        Me._txtNAC_16.Name = "_txtNAC_16"
        Me._txtNAC_16.Size = New System.Drawing.Size(82, 21)
        Me._txtNAC_16.TabIndex = 39
        Me._txtNAC_16.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtNAC_16, "Valid Data : 1 - 4095")
        '
        '_txtNAC_17
        '
        Me._txtNAC_17.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtNAC_17.Location = New System.Drawing.Point(160, 469)
        Me._txtNAC_17.MaxLength = 4
        Me._txtNAC_17.Name = "_txtNAC_17"
        Me._txtNAC_17.Size = New System.Drawing.Size(82, 21)
        Me._txtNAC_17.TabIndex = 41
        Me._txtNAC_17.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtNAC_17, "Valid Data : 1 - 4095")
        '
        '_txtNAC_18
        '
        Me._txtNAC_18.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtNAC_18.Location = New System.Drawing.Point(160, 489)
        Me._txtNAC_18.MaxLength = 4
        Me._txtNAC_18.Name = "_txtNAC_18"
        Me._txtNAC_18.Size = New System.Drawing.Size(82, 21)
        Me._txtNAC_18.TabIndex = 43
        Me._txtNAC_18.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtNAC_18, "Valid Data : 1 - 4095")
        '
        '_txtNAC_19
        '
        Me._txtNAC_19.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtNAC_19.Location = New System.Drawing.Point(160, 509)
        Me._txtNAC_19.MaxLength = 4
        Me._txtNAC_19.Name = "_txtNAC_19"
        Me._txtNAC_19.Size = New System.Drawing.Size(82, 21)
        Me._txtNAC_19.TabIndex = 45
        Me._txtNAC_19.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtNAC_19, "Valid Data : 1 - 4095")
        '
        '_txtMoveChannel_16
        '
        Me._txtMoveChannel_16.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtMoveChannel_16.Location = New System.Drawing.Point(256, 449)
        Me._txtMoveChannel_16.MaxLength = 3
        Me._txtMoveChannel_16.Name = "_txtMoveChannel_16"
        Me._txtMoveChannel_16.Size = New System.Drawing.Size(62, 21)
        Me._txtMoveChannel_16.TabIndex = 40
        Me._txtMoveChannel_16.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtMoveChannel_16, "Valid Data : 1 - 500")
        '
        '_txtMoveChannel_17
        '
        Me._txtMoveChannel_17.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtMoveChannel_17.Location = New System.Drawing.Point(256, 469)
        Me._txtMoveChannel_17.MaxLength = 3
        Me._txtMoveChannel_17.Name = "_txtMoveChannel_17"
        Me._txtMoveChannel_17.Size = New System.Drawing.Size(62, 21)
        Me._txtMoveChannel_17.TabIndex = 42
        Me._txtMoveChannel_17.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtMoveChannel_17, "Valid Data : 1 - 500")
        '
        '_txtMoveChannel_18
        '
        Me._txtMoveChannel_18.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtMoveChannel_18.Location = New System.Drawing.Point(256, 489)
        Me._txtMoveChannel_18.MaxLength = 3
        Me._txtMoveChannel_18.Name = "_txtMoveChannel_18"
        Me._txtMoveChannel_18.Size = New System.Drawing.Size(62, 21)
        Me._txtMoveChannel_18.TabIndex = 44
        Me._txtMoveChannel_18.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtMoveChannel_18, "Valid Data : 1 - 500")
        '
        '_txtMoveChannel_19
        '
        Me._txtMoveChannel_19.Font = New System.Drawing.Font("Arial", 9!)
        Me._txtMoveChannel_19.Location = New System.Drawing.Point(256, 509)
        Me._txtMoveChannel_19.MaxLength = 3
        Me._txtMoveChannel_19.Name = "_txtMoveChannel_19"
        Me._txtMoveChannel_19.Size = New System.Drawing.Size(62, 21)
        Me._txtMoveChannel_19.TabIndex = 46
        Me._txtMoveChannel_19.Tag = "15"
        Me.ToolTip1.SetToolTip(Me._txtMoveChannel_19, "Valid Data : 1 - 500")
        '
        'fraAction
        '
        Me.fraAction.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fraAction.Controls.Add(Me._CmdAction_0)
        Me.fraAction.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraAction.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraAction.Location = New System.Drawing.Point(329, 37)
        Me.fraAction.Name = "fraAction"
        Me.fraAction.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraAction.Size = New System.Drawing.Size(86, 57)
        Me.fraAction.TabIndex = 47
        Me.fraAction.TabStop = False
        Me.fraAction.Text = "Action"
        '
        '_CmdAction_0
        '
        Me._CmdAction_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._CmdAction_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._CmdAction_0.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CmdAction_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._CmdAction_0.Location = New System.Drawing.Point(13, 20)
        Me._CmdAction_0.Name = "_CmdAction_0"
        Me._CmdAction_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CmdAction_0.Size = New System.Drawing.Size(58, 25)
        Me._CmdAction_0.TabIndex = 0
        Me._CmdAction_0.Text = "Exit"
        Me._CmdAction_0.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9!)
        Me.Label1.Location = New System.Drawing.Point(24, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(131, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Master/Slave Selection"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9!)
        Me.Label2.Location = New System.Drawing.Point(24, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Control Station Unit ID"
        '
        'cboChannelSteeringMode
        '
        Me.cboChannelSteeringMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboChannelSteeringMode.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboChannelSteeringMode.Items.AddRange(New Object() {"Standard or Control", "Master", "Slave"})
        Me.cboChannelSteeringMode.Location = New System.Drawing.Point(171, 47)
        Me.cboChannelSteeringMode.Name = "cboChannelSteeringMode"
        Me.cboChannelSteeringMode.Size = New System.Drawing.Size(141, 23)
        Me.cboChannelSteeringMode.TabIndex = 2
        '
        'txtBaseStationUnitID
        '
        Me.txtBaseStationUnitID.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBaseStationUnitID.Location = New System.Drawing.Point(171, 74)
        Me.txtBaseStationUnitID.MaxLength = 17
        Me.txtBaseStationUnitID.Name = "txtBaseStationUnitID"
        Me.txtBaseStationUnitID.Size = New System.Drawing.Size(141, 21)
        Me.txtBaseStationUnitID.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txtBaseStationUnitID, "Valid Data : 1 - 16777215")
        '
        'GroupBox1
        '
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(416, 528)
        Me.GroupBox1.TabIndex = 48
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Channel Steering Menu"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "FR9000_HTMLHelp.chm")
        '
        'frmChannelSteering
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(434, 555)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtBaseStationUnitID)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me._txtMoveChannel_0)
        Me.Controls.Add(Me._txtMoveChannel_1)
        Me.Controls.Add(Me._txtMoveChannel_2)
        Me.Controls.Add(Me._txtMoveChannel_3)
        Me.Controls.Add(Me._txtMoveChannel_4)
        Me.Controls.Add(Me._txtMoveChannel_5)
        Me.Controls.Add(Me._txtMoveChannel_6)
        Me.Controls.Add(Me._txtMoveChannel_7)
        Me.Controls.Add(Me._txtMoveChannel_8)
        Me.Controls.Add(Me._txtMoveChannel_9)
        Me.Controls.Add(Me._txtMoveChannel_10)
        Me.Controls.Add(Me._txtMoveChannel_11)
        Me.Controls.Add(Me._txtMoveChannel_12)
        Me.Controls.Add(Me._txtMoveChannel_13)
        Me.Controls.Add(Me._txtMoveChannel_14)
        Me.Controls.Add(Me._txtMoveChannel_15)
        Me.Controls.Add(Me._txtMoveChannel_16)
        Me.Controls.Add(Me._txtMoveChannel_17)
        Me.Controls.Add(Me._txtMoveChannel_18)
        Me.Controls.Add(Me._txtMoveChannel_19)
        Me.Controls.Add(Me._txtNAC_0)
        Me.Controls.Add(Me._txtNAC_1)
        Me.Controls.Add(Me._txtNAC_2)
        Me.Controls.Add(Me._txtNAC_3)
        Me.Controls.Add(Me._txtNAC_4)
        Me.Controls.Add(Me._txtNAC_5)
        Me.Controls.Add(Me._txtNAC_6)
        Me.Controls.Add(Me._txtNAC_7)
        Me.Controls.Add(Me._txtNAC_8)
        Me.Controls.Add(Me._txtNAC_9)
        Me.Controls.Add(Me._txtNAC_10)
        Me.Controls.Add(Me._txtNAC_11)
        Me.Controls.Add(Me._txtNAC_12)
        Me.Controls.Add(Me._txtNAC_13)
        Me.Controls.Add(Me._txtNAC_14)
        Me.Controls.Add(Me._txtNAC_15)
        Me.Controls.Add(Me._txtNAC_16)
        Me.Controls.Add(Me._txtNAC_17)
        Me.Controls.Add(Me._txtNAC_18)
        Me.Controls.Add(Me._txtNAC_19)
        Me.Controls.Add(Me.cboChannelSteeringMode)
        Me.Controls.Add(Me.fraAction)
        Me.Controls.Add(Me._labSteeringChannel)
        Me.Controls.Add(Me._labNAC)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Arial", 8.4!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpProvider1.SetHelpKeyword(Me, "Channel Steering Menu")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(73, 44)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "frmChannelSteering"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Channel Steering"
        CType(Me.txtNAC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraAction.ResumeLayout(False)
        CType(Me.CmdAction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

	End Sub
	Public WithEvents MainMenu1 As System.Windows.Forms.MainMenu
	Public WithEvents mnuHelp As System.Windows.Forms.MenuItem
	Public WithEvents _labNAC As System.Windows.Forms.Label
	Friend WithEvents _txtNAC_0 As System.Windows.Forms.TextBox
	Friend WithEvents _txtNAC_1 As System.Windows.Forms.TextBox
	Friend WithEvents _txtNAC_2 As System.Windows.Forms.TextBox
	Friend WithEvents _txtNAC_3 As System.Windows.Forms.TextBox
	Friend WithEvents _txtNAC_4 As System.Windows.Forms.TextBox
	Friend WithEvents _txtNAC_5 As System.Windows.Forms.TextBox
	Friend WithEvents _txtNAC_6 As System.Windows.Forms.TextBox
	Friend WithEvents _txtNAC_7 As System.Windows.Forms.TextBox
	Friend WithEvents _txtNAC_8 As System.Windows.Forms.TextBox
	Friend WithEvents _txtNAC_9 As System.Windows.Forms.TextBox
	Friend WithEvents _txtNAC_10 As System.Windows.Forms.TextBox
	Friend WithEvents _txtNAC_11 As System.Windows.Forms.TextBox
	Friend WithEvents _txtNAC_12 As System.Windows.Forms.TextBox
	Friend WithEvents _txtNAC_13 As System.Windows.Forms.TextBox
	Friend WithEvents _txtNAC_14 As System.Windows.Forms.TextBox
	Friend WithEvents _txtNAC_15 As System.Windows.Forms.TextBox
	Public WithEvents _labSteeringChannel As System.Windows.Forms.Label
	Friend WithEvents _txtMoveChannel_0 As System.Windows.Forms.TextBox
	Friend WithEvents _txtMoveChannel_1 As System.Windows.Forms.TextBox
	Friend WithEvents _txtMoveChannel_2 As System.Windows.Forms.TextBox
	Friend WithEvents _txtMoveChannel_3 As System.Windows.Forms.TextBox
	Friend WithEvents _txtMoveChannel_4 As System.Windows.Forms.TextBox
	Friend WithEvents _txtMoveChannel_5 As System.Windows.Forms.TextBox
	Friend WithEvents _txtMoveChannel_6 As System.Windows.Forms.TextBox
	Friend WithEvents _txtMoveChannel_7 As System.Windows.Forms.TextBox
	Friend WithEvents _txtMoveChannel_8 As System.Windows.Forms.TextBox
	Friend WithEvents _txtMoveChannel_9 As System.Windows.Forms.TextBox
	Friend WithEvents _txtMoveChannel_10 As System.Windows.Forms.TextBox
	Friend WithEvents _txtMoveChannel_11 As System.Windows.Forms.TextBox
	Friend WithEvents _txtMoveChannel_12 As System.Windows.Forms.TextBox
	Friend WithEvents _txtMoveChannel_13 As System.Windows.Forms.TextBox
	Friend WithEvents _txtMoveChannel_14 As System.Windows.Forms.TextBox
	Friend WithEvents _txtMoveChannel_15 As System.Windows.Forms.TextBox
	Friend WithEvents _txtNAC_16 As System.Windows.Forms.TextBox
	Friend WithEvents _txtNAC_17 As System.Windows.Forms.TextBox
	Friend WithEvents _txtNAC_18 As System.Windows.Forms.TextBox
	Friend WithEvents _txtNAC_19 As System.Windows.Forms.TextBox
	Friend WithEvents _txtMoveChannel_16 As System.Windows.Forms.TextBox
	Friend WithEvents _txtMoveChannel_17 As System.Windows.Forms.TextBox
	Friend WithEvents _txtMoveChannel_18 As System.Windows.Forms.TextBox
	Friend WithEvents _txtMoveChannel_19 As System.Windows.Forms.TextBox
	Public WithEvents txtNAC As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents fraAction As System.Windows.Forms.GroupBox
	Public WithEvents _CmdAction_0 As System.Windows.Forms.Button
    Public WithEvents CmdAction As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents cboChannelSteeringMode As System.Windows.Forms.ComboBox
	Friend WithEvents txtBaseStationUnitID As System.Windows.Forms.TextBox
	Public WithEvents CommonDialog1 As AxMSComDlg.AxCommonDialog
	Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
#End Region
End Class
