Option Strict Off
Option Explicit On
Partial Friend Class frmScanSet
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmScanSet))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me._CmdAction_1 = New System.Windows.Forms.Button
		Me.txtPchWatchIntTime = New System.Windows.Forms.TextBox
		Me.txtScanStartDelayTime = New System.Windows.Forms.TextBox
		Me.CommonDialog1 = New AxMSComDlg.AxCommonDialog
		Me.txtEndForcus = New System.Windows.Forms.TextBox
		Me.fraAction = New System.Windows.Forms.GroupBox
		Me.fraScanSet = New System.Windows.Forms.GroupBox
		Me.cboGroup = New System.Windows.Forms.ComboBox
		Me.lblGroup = New System.Windows.Forms.Label
		Me.updAutoAllChannelScan = New System.Windows.Forms.DomainUpDown
		Me.updPriorityChannelChange = New System.Windows.Forms.DomainUpDown
		Me.updRemoteScanChannel = New System.Windows.Forms.DomainUpDown
		Me.updRemoteScanControl = New System.Windows.Forms.DomainUpDown
		Me.updScanDecodeQuit = New System.Windows.Forms.DomainUpDown
		Me.txtPrgScanPchHIGH = New System.Windows.Forms.TextBox
		Me.cboScanTime = New System.Windows.Forms.ComboBox
		Me.txtPrgScanPchLOW = New System.Windows.Forms.TextBox
		Me.txtAllScanPchLOW = New System.Windows.Forms.TextBox
		Me.txtAllScanPchHIGH = New System.Windows.Forms.TextBox
		Me._lblScanSet_11 = New System.Windows.Forms.Label
		Me._lblScanSet_10 = New System.Windows.Forms.Label
		Me._lblScanSet_9 = New System.Windows.Forms.Label
		Me._lblScanSet_8 = New System.Windows.Forms.Label
		Me._Label1_1 = New System.Windows.Forms.Label
		Me._Label1_0 = New System.Windows.Forms.Label
		Me._lblScanSet_0 = New System.Windows.Forms.Label
		Me._lblScanSet_1 = New System.Windows.Forms.Label
		Me._lblScanSet_2 = New System.Windows.Forms.Label
		Me._lblScanSet_3 = New System.Windows.Forms.Label
		Me._lblScanSet_4 = New System.Windows.Forms.Label
		Me._lblScanSet_5 = New System.Windows.Forms.Label
		Me._lblScanSet_6 = New System.Windows.Forms.Label
		Me._lblScanSet_7 = New System.Windows.Forms.Label
		Me.CmdAction = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
		Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.lblScanSet = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.updChangeSelect = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
		Me.mnuHelp = New System.Windows.Forms.MenuItem
		CType(Me.CommonDialog1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.fraAction.SuspendLayout()
		Me.fraScanSet.SuspendLayout()
		CType(Me.CmdAction, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblScanSet, System.ComponentModel.ISupportInitialize).BeginInit()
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
		Me._CmdAction_1.Location = New System.Drawing.Point(27, 22)
		Me._CmdAction_1.Name = "_CmdAction_1"
		Me._CmdAction_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._CmdAction_1.Size = New System.Drawing.Size(49, 29)
		Me._CmdAction_1.TabIndex = 0
		Me._CmdAction_1.Text = "Exit"
		Me.ToolTip1.SetToolTip(Me._CmdAction_1, "Close this menu")
		Me._CmdAction_1.UseVisualStyleBackColor = False
		'
		'txtPchWatchIntTime
		'
		Me.txtPchWatchIntTime.AcceptsReturn = True
		Me.txtPchWatchIntTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtPchWatchIntTime.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPchWatchIntTime.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.txtPchWatchIntTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPchWatchIntTime.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtPchWatchIntTime.Location = New System.Drawing.Point(180, 233)
		Me.txtPchWatchIntTime.MaxLength = 3
		Me.txtPchWatchIntTime.Name = "txtPchWatchIntTime"
		Me.txtPchWatchIntTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPchWatchIntTime.Size = New System.Drawing.Size(28, 21)
		Me.txtPchWatchIntTime.TabIndex = 8
		Me.txtPchWatchIntTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.ToolTip1.SetToolTip(Me.txtPchWatchIntTime, "Valid range : 0.1-9.9(sec)")
		'
		'txtScanStartDelayTime
		'
		Me.txtScanStartDelayTime.AcceptsReturn = True
		Me.txtScanStartDelayTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtScanStartDelayTime.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtScanStartDelayTime.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.txtScanStartDelayTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtScanStartDelayTime.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtScanStartDelayTime.Location = New System.Drawing.Point(180, 210)
		Me.txtScanStartDelayTime.MaxLength = 3
		Me.txtScanStartDelayTime.Name = "txtScanStartDelayTime"
		Me.txtScanStartDelayTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtScanStartDelayTime.Size = New System.Drawing.Size(28, 21)
		Me.txtScanStartDelayTime.TabIndex = 7
		Me.txtScanStartDelayTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.ToolTip1.SetToolTip(Me.txtScanStartDelayTime, "Valid range : 0.1-9.9(sec)")
		'
		'CommonDialog1
		'
		Me.CommonDialog1.Enabled = True
		Me.CommonDialog1.Location = New System.Drawing.Point(17, 368)
		Me.CommonDialog1.Name = "CommonDialog1"
		Me.CommonDialog1.OcxState = CType(resources.GetObject("CommonDialog1.OcxState"), System.Windows.Forms.AxHost.State)
		Me.CommonDialog1.Size = New System.Drawing.Size(26, 26)
		Me.CommonDialog1.TabIndex = 0
		'
		'txtEndForcus
		'
		Me.txtEndForcus.AcceptsReturn = True
		Me.txtEndForcus.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.txtEndForcus.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txtEndForcus.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtEndForcus.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtEndForcus.Location = New System.Drawing.Point(54, 397)
		Me.txtEndForcus.MaxLength = 0
		Me.txtEndForcus.Name = "txtEndForcus"
		Me.txtEndForcus.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtEndForcus.Size = New System.Drawing.Size(18, 18)
		Me.txtEndForcus.TabIndex = 27
		Me.txtEndForcus.TabStop = False
		Me.txtEndForcus.Visible = False
		'
		'fraAction
		'
		Me.fraAction.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.fraAction.Controls.Add(Me._CmdAction_1)
		Me.fraAction.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraAction.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraAction.Location = New System.Drawing.Point(175, 388)
		Me.fraAction.Name = "fraAction"
		Me.fraAction.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraAction.Size = New System.Drawing.Size(101, 67)
		Me.fraAction.TabIndex = 2
		Me.fraAction.TabStop = False
		Me.fraAction.Text = "Action"
		'
		'fraScanSet
		'
		Me.fraScanSet.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.fraScanSet.Controls.Add(Me.cboGroup)
		Me.fraScanSet.Controls.Add(Me.lblGroup)
		Me.fraScanSet.Controls.Add(Me.updAutoAllChannelScan)
		Me.fraScanSet.Controls.Add(Me.updPriorityChannelChange)
		Me.fraScanSet.Controls.Add(Me.updRemoteScanChannel)
		Me.fraScanSet.Controls.Add(Me.updRemoteScanControl)
		Me.fraScanSet.Controls.Add(Me.updScanDecodeQuit)
		Me.fraScanSet.Controls.Add(Me.txtPchWatchIntTime)
		Me.fraScanSet.Controls.Add(Me.txtScanStartDelayTime)
		Me.fraScanSet.Controls.Add(Me.txtPrgScanPchHIGH)
		Me.fraScanSet.Controls.Add(Me.cboScanTime)
		Me.fraScanSet.Controls.Add(Me.txtPrgScanPchLOW)
		Me.fraScanSet.Controls.Add(Me.txtAllScanPchLOW)
		Me.fraScanSet.Controls.Add(Me.txtAllScanPchHIGH)
		Me.fraScanSet.Controls.Add(Me._lblScanSet_11)
		Me.fraScanSet.Controls.Add(Me._lblScanSet_10)
		Me.fraScanSet.Controls.Add(Me._lblScanSet_9)
		Me.fraScanSet.Controls.Add(Me._lblScanSet_8)
		Me.fraScanSet.Controls.Add(Me._Label1_1)
		Me.fraScanSet.Controls.Add(Me._Label1_0)
		Me.fraScanSet.Controls.Add(Me._lblScanSet_0)
		Me.fraScanSet.Controls.Add(Me._lblScanSet_1)
		Me.fraScanSet.Controls.Add(Me._lblScanSet_2)
		Me.fraScanSet.Controls.Add(Me._lblScanSet_3)
		Me.fraScanSet.Controls.Add(Me._lblScanSet_4)
		Me.fraScanSet.Controls.Add(Me._lblScanSet_5)
		Me.fraScanSet.Controls.Add(Me._lblScanSet_6)
		Me.fraScanSet.Controls.Add(Me._lblScanSet_7)
		Me.fraScanSet.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraScanSet.ForeColor = System.Drawing.Color.Black
		Me.fraScanSet.Location = New System.Drawing.Point(7, 9)
		Me.fraScanSet.Name = "fraScanSet"
		Me.fraScanSet.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraScanSet.Size = New System.Drawing.Size(269, 367)
		Me.fraScanSet.TabIndex = 1
		Me.fraScanSet.TabStop = False
		Me.fraScanSet.Text = "Scan Menu"
		'
		'cboGroup
		'
		Me.cboGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboGroup.Font = New System.Drawing.Font("Arial", 9.0!)
		Me.cboGroup.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
		Me.cboGroup.Location = New System.Drawing.Point(54, 29)
		Me.cboGroup.Name = "cboGroup"
		Me.cboGroup.Size = New System.Drawing.Size(41, 23)
		Me.cboGroup.TabIndex = 0
		'
		'lblGroup
		'
		Me.lblGroup.Font = New System.Drawing.Font("Arial", 9.0!)
		Me.lblGroup.Location = New System.Drawing.Point(15, 32)
		Me.lblGroup.Name = "lblGroup"
		Me.lblGroup.Size = New System.Drawing.Size(35, 21)
		Me.lblGroup.TabIndex = 90
		Me.lblGroup.Text = "Group"
		'
		'updAutoAllChannelScan
		'
		Me.updAutoAllChannelScan.BackColor = System.Drawing.Color.White
		Me.updAutoAllChannelScan.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.updAutoAllChannelScan.Items.Add("Disable")
		Me.updAutoAllChannelScan.Items.Add("Enable")
		Me.updAutoAllChannelScan.Location = New System.Drawing.Point(180, 332)
		Me.updAutoAllChannelScan.Name = "updAutoAllChannelScan"
		Me.updAutoAllChannelScan.ReadOnly = True
		Me.updAutoAllChannelScan.SelectedIndex = 1
		Me.updAutoAllChannelScan.Size = New System.Drawing.Size(68, 20)
		Me.updAutoAllChannelScan.TabIndex = 12
		Me.updAutoAllChannelScan.Text = "Enable"
		'
		'updPriorityChannelChange
		'
		Me.updPriorityChannelChange.BackColor = System.Drawing.Color.White
		Me.updPriorityChannelChange.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.updPriorityChannelChange.Items.Add("Disable")
		Me.updPriorityChannelChange.Items.Add("Enable")
		Me.updPriorityChannelChange.Location = New System.Drawing.Point(180, 307)
		Me.updPriorityChannelChange.Name = "updPriorityChannelChange"
		Me.updPriorityChannelChange.ReadOnly = True
		Me.updPriorityChannelChange.Size = New System.Drawing.Size(68, 20)
		Me.updPriorityChannelChange.TabIndex = 11
		Me.updPriorityChannelChange.Text = "Disable"
		'
		'updRemoteScanChannel
		'
		Me.updRemoteScanChannel.BackColor = System.Drawing.Color.White
		Me.updRemoteScanChannel.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.updRemoteScanChannel.Items.Add("All Channel")
		Me.updRemoteScanChannel.Items.Add("Prg Channel")
		Me.updRemoteScanChannel.Location = New System.Drawing.Point(180, 282)
		Me.updRemoteScanChannel.Name = "updRemoteScanChannel"
		Me.updRemoteScanChannel.ReadOnly = True
		Me.updRemoteScanChannel.Size = New System.Drawing.Size(77, 20)
		Me.updRemoteScanChannel.TabIndex = 10
		Me.updRemoteScanChannel.Text = "All Channel"
		'
		'updRemoteScanControl
		'
		Me.updRemoteScanControl.BackColor = System.Drawing.Color.White
		Me.updRemoteScanControl.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.updRemoteScanControl.Items.Add("Off")
		Me.updRemoteScanControl.Items.Add("On")
		Me.updRemoteScanControl.Location = New System.Drawing.Point(180, 256)
		Me.updRemoteScanControl.Name = "updRemoteScanControl"
		Me.updRemoteScanControl.ReadOnly = True
		Me.updRemoteScanControl.Size = New System.Drawing.Size(68, 20)
		Me.updRemoteScanControl.TabIndex = 9
		Me.updRemoteScanControl.Text = "Off"
		'
		'updScanDecodeQuit
		'
		Me.updScanDecodeQuit.BackColor = System.Drawing.Color.White
		Me.updScanDecodeQuit.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.updScanDecodeQuit.Items.Add("Off")
		Me.updScanDecodeQuit.Items.Add("On")
		Me.updScanDecodeQuit.Location = New System.Drawing.Point(180, 185)
		Me.updScanDecodeQuit.Name = "updScanDecodeQuit"
		Me.updScanDecodeQuit.ReadOnly = True
		Me.updScanDecodeQuit.Size = New System.Drawing.Size(68, 20)
		Me.updScanDecodeQuit.TabIndex = 6
		Me.updScanDecodeQuit.Text = "Off"
		'
		'txtPrgScanPchHIGH
		'
		Me.txtPrgScanPchHIGH.AcceptsReturn = True
		Me.txtPrgScanPchHIGH.BackColor = System.Drawing.SystemColors.Window
		Me.txtPrgScanPchHIGH.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPrgScanPchHIGH.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.txtPrgScanPchHIGH.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPrgScanPchHIGH.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtPrgScanPchHIGH.Location = New System.Drawing.Point(180, 134)
		Me.txtPrgScanPchHIGH.MaxLength = 3
		Me.txtPrgScanPchHIGH.Name = "txtPrgScanPchHIGH"
		Me.txtPrgScanPchHIGH.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPrgScanPchHIGH.Size = New System.Drawing.Size(28, 21)
		Me.txtPrgScanPchHIGH.TabIndex = 4
		Me.txtPrgScanPchHIGH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'cboScanTime
		'
		Me.cboScanTime.BackColor = System.Drawing.SystemColors.Window
		Me.cboScanTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboScanTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboScanTime.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.cboScanTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboScanTime.Items.AddRange(New Object() {"NON SCAN", "10 ms", "20 ms", "30 ms", "40 ms", "50 ms", "60 ms", "70 ms", "80 ms", "90 ms", "100 ms", "110 ms", "120 ms", "130 ms", "140 ms", "150 ms", "160 ms", "170 ms", "180 ms", "190 ms", "200 ms", "210 ms", "220 ms", "230 ms", "240 ms", "250 ms"})
		Me.cboScanTime.Location = New System.Drawing.Point(180, 157)
		Me.cboScanTime.Name = "cboScanTime"
		Me.cboScanTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboScanTime.Size = New System.Drawing.Size(69, 22)
		Me.cboScanTime.TabIndex = 5
		'
		'txtPrgScanPchLOW
		'
		Me.txtPrgScanPchLOW.AcceptsReturn = True
		Me.txtPrgScanPchLOW.BackColor = System.Drawing.SystemColors.Window
		Me.txtPrgScanPchLOW.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPrgScanPchLOW.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.txtPrgScanPchLOW.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPrgScanPchLOW.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtPrgScanPchLOW.Location = New System.Drawing.Point(180, 111)
		Me.txtPrgScanPchLOW.MaxLength = 3
		Me.txtPrgScanPchLOW.Name = "txtPrgScanPchLOW"
		Me.txtPrgScanPchLOW.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPrgScanPchLOW.Size = New System.Drawing.Size(28, 21)
		Me.txtPrgScanPchLOW.TabIndex = 3
		Me.txtPrgScanPchLOW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtAllScanPchLOW
		'
		Me.txtAllScanPchLOW.AcceptsReturn = True
		Me.txtAllScanPchLOW.BackColor = System.Drawing.SystemColors.Window
		Me.txtAllScanPchLOW.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAllScanPchLOW.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.txtAllScanPchLOW.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAllScanPchLOW.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtAllScanPchLOW.Location = New System.Drawing.Point(180, 65)
		Me.txtAllScanPchLOW.MaxLength = 3
		Me.txtAllScanPchLOW.Name = "txtAllScanPchLOW"
		Me.txtAllScanPchLOW.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAllScanPchLOW.Size = New System.Drawing.Size(28, 20)
		Me.txtAllScanPchLOW.TabIndex = 1
		Me.txtAllScanPchLOW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtAllScanPchHIGH
		'
		Me.txtAllScanPchHIGH.AcceptsReturn = True
		Me.txtAllScanPchHIGH.BackColor = System.Drawing.SystemColors.Window
		Me.txtAllScanPchHIGH.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAllScanPchHIGH.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.txtAllScanPchHIGH.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAllScanPchHIGH.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtAllScanPchHIGH.Location = New System.Drawing.Point(180, 88)
		Me.txtAllScanPchHIGH.MaxLength = 3
		Me.txtAllScanPchHIGH.Name = "txtAllScanPchHIGH"
		Me.txtAllScanPchHIGH.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAllScanPchHIGH.Size = New System.Drawing.Size(28, 20)
		Me.txtAllScanPchHIGH.TabIndex = 2
		Me.txtAllScanPchHIGH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_lblScanSet_11
		'
		Me._lblScanSet_11.BackColor = System.Drawing.Color.Transparent
		Me._lblScanSet_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblScanSet_11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblScanSet_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblScanSet.SetIndex(Me._lblScanSet_11, CType(11, Short))
		Me._lblScanSet_11.Location = New System.Drawing.Point(22, 332)
		Me._lblScanSet_11.Name = "_lblScanSet_11"
		Me._lblScanSet_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblScanSet_11.Size = New System.Drawing.Size(148, 16)
		Me._lblScanSet_11.TabIndex = 33
		Me._lblScanSet_11.Text = "Auto All Channel Scan"
		'
		'_lblScanSet_10
		'
		Me._lblScanSet_10.BackColor = System.Drawing.Color.Transparent
		Me._lblScanSet_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblScanSet_10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblScanSet_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblScanSet.SetIndex(Me._lblScanSet_10, CType(10, Short))
		Me._lblScanSet_10.Location = New System.Drawing.Point(22, 307)
		Me._lblScanSet_10.Name = "_lblScanSet_10"
		Me._lblScanSet_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblScanSet_10.Size = New System.Drawing.Size(148, 16)
		Me._lblScanSet_10.TabIndex = 31
		Me._lblScanSet_10.Text = "Priority Channel Change"
		'
		'_lblScanSet_9
		'
		Me._lblScanSet_9.BackColor = System.Drawing.Color.Transparent
		Me._lblScanSet_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblScanSet_9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblScanSet_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblScanSet.SetIndex(Me._lblScanSet_9, CType(9, Short))
		Me._lblScanSet_9.Location = New System.Drawing.Point(22, 282)
		Me._lblScanSet_9.Name = "_lblScanSet_9"
		Me._lblScanSet_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblScanSet_9.Size = New System.Drawing.Size(148, 16)
		Me._lblScanSet_9.TabIndex = 29
		Me._lblScanSet_9.Text = "Remote Scan Channel"
		'
		'_lblScanSet_8
		'
		Me._lblScanSet_8.BackColor = System.Drawing.Color.Transparent
		Me._lblScanSet_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblScanSet_8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblScanSet_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblScanSet.SetIndex(Me._lblScanSet_8, CType(8, Short))
		Me._lblScanSet_8.Location = New System.Drawing.Point(22, 256)
		Me._lblScanSet_8.Name = "_lblScanSet_8"
		Me._lblScanSet_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblScanSet_8.Size = New System.Drawing.Size(148, 16)
		Me._lblScanSet_8.TabIndex = 15
		Me._lblScanSet_8.Text = "Remote Scan Control"
		'
		'_Label1_1
		'
		Me._Label1_1.BackColor = System.Drawing.Color.Transparent
		Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_1, CType(1, Short))
		Me._Label1_1.Location = New System.Drawing.Point(210, 235)
		Me._Label1_1.Name = "_Label1_1"
		Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_1.Size = New System.Drawing.Size(49, 19)
		Me._Label1_1.TabIndex = 26
		Me._Label1_1.Text = "Sec"
		'
		'_Label1_0
		'
		Me._Label1_0.BackColor = System.Drawing.Color.Transparent
		Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_0, CType(0, Short))
		Me._Label1_0.Location = New System.Drawing.Point(210, 212)
		Me._Label1_0.Name = "_Label1_0"
		Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_0.Size = New System.Drawing.Size(49, 19)
		Me._Label1_0.TabIndex = 25
		Me._Label1_0.Text = "Sec"
		'
		'_lblScanSet_0
		'
		Me._lblScanSet_0.AutoSize = True
		Me._lblScanSet_0.BackColor = System.Drawing.Color.Transparent
		Me._lblScanSet_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblScanSet_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblScanSet_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblScanSet.SetIndex(Me._lblScanSet_0, CType(0, Short))
		Me._lblScanSet_0.Location = New System.Drawing.Point(22, 65)
		Me._lblScanSet_0.Name = "_lblScanSet_0"
		Me._lblScanSet_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblScanSet_0.Size = New System.Drawing.Size(109, 15)
		Me._lblScanSet_0.TabIndex = 23
		Me._lblScanSet_0.Text = "All Scan P-ch LOW"
		'
		'_lblScanSet_1
		'
		Me._lblScanSet_1.AutoSize = True
		Me._lblScanSet_1.BackColor = System.Drawing.Color.Transparent
		Me._lblScanSet_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblScanSet_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblScanSet_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblScanSet.SetIndex(Me._lblScanSet_1, CType(1, Short))
		Me._lblScanSet_1.Location = New System.Drawing.Point(22, 88)
		Me._lblScanSet_1.Name = "_lblScanSet_1"
		Me._lblScanSet_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblScanSet_1.Size = New System.Drawing.Size(112, 15)
		Me._lblScanSet_1.TabIndex = 22
		Me._lblScanSet_1.Text = "All Scan P-ch HIGH"
		'
		'_lblScanSet_2
		'
		Me._lblScanSet_2.AutoSize = True
		Me._lblScanSet_2.BackColor = System.Drawing.Color.Transparent
		Me._lblScanSet_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblScanSet_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblScanSet_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblScanSet.SetIndex(Me._lblScanSet_2, CType(2, Short))
		Me._lblScanSet_2.Location = New System.Drawing.Point(22, 111)
		Me._lblScanSet_2.Name = "_lblScanSet_2"
		Me._lblScanSet_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblScanSet_2.Size = New System.Drawing.Size(115, 15)
		Me._lblScanSet_2.TabIndex = 21
		Me._lblScanSet_2.Text = "Prg Scan P-ch LOW"
		'
		'_lblScanSet_3
		'
		Me._lblScanSet_3.AutoSize = True
		Me._lblScanSet_3.BackColor = System.Drawing.Color.Transparent
		Me._lblScanSet_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblScanSet_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblScanSet_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblScanSet.SetIndex(Me._lblScanSet_3, CType(3, Short))
		Me._lblScanSet_3.Location = New System.Drawing.Point(22, 134)
		Me._lblScanSet_3.Name = "_lblScanSet_3"
		Me._lblScanSet_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblScanSet_3.Size = New System.Drawing.Size(118, 15)
		Me._lblScanSet_3.TabIndex = 20
		Me._lblScanSet_3.Text = "Prg Scan P-ch HIGH"
		'
		'_lblScanSet_4
		'
		Me._lblScanSet_4.AutoSize = True
		Me._lblScanSet_4.BackColor = System.Drawing.Color.Transparent
		Me._lblScanSet_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblScanSet_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblScanSet_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblScanSet.SetIndex(Me._lblScanSet_4, CType(4, Short))
		Me._lblScanSet_4.Location = New System.Drawing.Point(22, 157)
		Me._lblScanSet_4.Name = "_lblScanSet_4"
		Me._lblScanSet_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblScanSet_4.Size = New System.Drawing.Size(66, 15)
		Me._lblScanSet_4.TabIndex = 19
		Me._lblScanSet_4.Text = "Scan Time"
		'
		'_lblScanSet_5
		'
		Me._lblScanSet_5.AutoSize = True
		Me._lblScanSet_5.BackColor = System.Drawing.Color.Transparent
		Me._lblScanSet_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblScanSet_5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblScanSet_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblScanSet.SetIndex(Me._lblScanSet_5, CType(5, Short))
		Me._lblScanSet_5.Location = New System.Drawing.Point(22, 185)
		Me._lblScanSet_5.Name = "_lblScanSet_5"
		Me._lblScanSet_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblScanSet_5.Size = New System.Drawing.Size(106, 15)
		Me._lblScanSet_5.TabIndex = 18
		Me._lblScanSet_5.Text = "Scan Decode Quit"
		'
		'_lblScanSet_6
		'
		Me._lblScanSet_6.AutoSize = True
		Me._lblScanSet_6.BackColor = System.Drawing.Color.Transparent
		Me._lblScanSet_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblScanSet_6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblScanSet_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblScanSet.SetIndex(Me._lblScanSet_6, CType(6, Short))
		Me._lblScanSet_6.Location = New System.Drawing.Point(22, 210)
		Me._lblScanSet_6.Name = "_lblScanSet_6"
		Me._lblScanSet_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblScanSet_6.Size = New System.Drawing.Size(128, 15)
		Me._lblScanSet_6.TabIndex = 17
		Me._lblScanSet_6.Text = "Scan Start Delay Time"
		'
		'_lblScanSet_7
		'
		Me._lblScanSet_7.AutoSize = True
		Me._lblScanSet_7.BackColor = System.Drawing.Color.Transparent
		Me._lblScanSet_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblScanSet_7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblScanSet_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblScanSet.SetIndex(Me._lblScanSet_7, CType(7, Short))
		Me._lblScanSet_7.Location = New System.Drawing.Point(22, 233)
		Me._lblScanSet_7.Name = "_lblScanSet_7"
		Me._lblScanSet_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblScanSet_7.Size = New System.Drawing.Size(142, 15)
		Me._lblScanSet_7.TabIndex = 16
		Me._lblScanSet_7.Text = "P-ch Watch Interval Time"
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
		'frmScanSet
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(330, 464)
		Me.ControlBox = False
		Me.Controls.Add(Me.CommonDialog1)
		Me.Controls.Add(Me.txtEndForcus)
		Me.Controls.Add(Me.fraAction)
		Me.Controls.Add(Me.fraScanSet)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(11, 48)
		Me.MaximizeBox = False
		Me.Menu = Me.MainMenu1
		Me.Name = "frmScanSet"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "ScanSet"
		CType(Me.CommonDialog1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.fraAction.ResumeLayout(False)
		Me.fraScanSet.ResumeLayout(False)
		Me.fraScanSet.PerformLayout()
		CType(Me.CmdAction, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblScanSet, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.updChangeSelect, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region
End Class
