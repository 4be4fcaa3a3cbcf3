Option Strict Off
Option Explicit On
Partial Class frmP25Set
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmP25Set))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.fraAction = New System.Windows.Forms.GroupBox
        Me._CmdAction_1 = New System.Windows.Forms.Button
        Me.CommonDialog1 = New AxMSComDlg.AxCommonDialog
        Me.CmdAction = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkSBCFunction = New System.Windows.Forms.CheckBox
        Me.txtMFID = New System.Windows.Forms.TextBox
        Me.cboGroup = New System.Windows.Forms.ComboBox
        Me.fraSBCItem = New System.Windows.Forms.GroupBox
        Me._lblSBCItem_9 = New System.Windows.Forms.Label
        Me._lblSBCItem_8 = New System.Windows.Forms.Label
        Me._lblSBCItem_7 = New System.Windows.Forms.Label
        Me._lblSBCItem_6 = New System.Windows.Forms.Label
        Me._lblSBCItem_5 = New System.Windows.Forms.Label
        Me._lblSBCItem_4 = New System.Windows.Forms.Label
        Me._lblSBCItem_3 = New System.Windows.Forms.Label
        Me._lblSBCItem_2 = New System.Windows.Forms.Label
        Me._lblSBCItem_1 = New System.Windows.Forms.Label
        Me._lblSBCItem_0 = New System.Windows.Forms.Label
        Me.chkRadioMonitor_Receive = New System.Windows.Forms.CheckBox
        Me.chkShortMessage_Receive = New System.Windows.Forms.CheckBox
        Me.chkStatusRequest_Receive = New System.Windows.Forms.CheckBox
        Me.chkStatusUpdate_Receive = New System.Windows.Forms.CheckBox
        Me.chkRadioUninhibit_Receive = New System.Windows.Forms.CheckBox
        Me.chkRadioInhibit_Receive = New System.Windows.Forms.CheckBox
        Me.chkRadioCheck_Receive = New System.Windows.Forms.CheckBox
        Me.chkCallAlert_Receive = New System.Windows.Forms.CheckBox
        Me.chkTelephoneDialing_Send = New System.Windows.Forms.CheckBox
        Me.chkRadioMonitor_Send = New System.Windows.Forms.CheckBox
        Me.chkShortMessage_Send = New System.Windows.Forms.CheckBox
        Me.chkStatusRequest_Send = New System.Windows.Forms.CheckBox
        Me.chkStatusUpdate_Send = New System.Windows.Forms.CheckBox
        Me.chkRadioInhibit_Send = New System.Windows.Forms.CheckBox
        Me.chkRadioUninhibit_Send = New System.Windows.Forms.CheckBox
        Me.chkRadioCheck_Send = New System.Windows.Forms.CheckBox
        Me.chkCallAlert_Send = New System.Windows.Forms.CheckBox
        Me.chkEmergencyAlarm_Receive = New System.Windows.Forms.CheckBox
        Me._lblSBCItem_11 = New System.Windows.Forms.Label
        Me._lblSBCItem_10 = New System.Windows.Forms.Label
        Me.chkEmergencyAlarm_Send = New System.Windows.Forms.CheckBox
        Me.fraEmergencyItem = New System.Windows.Forms.GroupBox
        Me._lblEmergencyItem_8 = New System.Windows.Forms.Label
        Me._lblEmergencyItem_7 = New System.Windows.Forms.Label
        Me._lblEmergencyItem_6 = New System.Windows.Forms.Label
        Me.updEmergencySpeaker = New System.Windows.Forms.DomainUpDown
        Me.txtEmergencyIntervalTime = New System.Windows.Forms.TextBox
        Me.txtEmergencyKeyTime = New System.Windows.Forms.TextBox
        Me.cboEmergencyTime = New System.Windows.Forms.ComboBox
        Me.txtEmergencyChannel = New System.Windows.Forms.TextBox
        Me.txtEmergencyGroup = New System.Windows.Forms.TextBox
        Me._lblEmergencyItem_5 = New System.Windows.Forms.Label
        Me._lblEmergencyItem_4 = New System.Windows.Forms.Label
        Me._lblEmergencyItem_3 = New System.Windows.Forms.Label
        Me._lblEmergencyItem_2 = New System.Windows.Forms.Label
        Me._lblEmergencyItem_1 = New System.Windows.Forms.Label
        Me._lblEmergencyItem_0 = New System.Windows.Forms.Label
        Me.lblMFID = New System.Windows.Forms.Label
        Me.txtUnitID = New System.Windows.Forms.TextBox
        Me.lblUnitID = New System.Windows.Forms.Label
        Me.lblGroup = New System.Windows.Forms.Label
        Me.txtRadioInhibitPassword = New System.Windows.Forms.TextBox
        Me.lblRadioInhibitPassword = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.fraAction.SuspendLayout()
        CType(Me.CommonDialog1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmdAction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSBCItem.SuspendLayout()
        Me.fraEmergencyItem.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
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
        'fraAction
        '
        Me.fraAction.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fraAction.Controls.Add(Me._CmdAction_1)
        Me.fraAction.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraAction.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraAction.Location = New System.Drawing.Point(456, 16)
        Me.fraAction.Name = "fraAction"
        Me.fraAction.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraAction.Size = New System.Drawing.Size(90, 65)
        Me.fraAction.TabIndex = 7
        Me.fraAction.TabStop = False
        Me.fraAction.Text = "Action"
        '
        '_CmdAction_1
        '
        Me._CmdAction_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._CmdAction_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._CmdAction_1.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CmdAction_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdAction.SetIndex(Me._CmdAction_1, CType(1, Short))
        Me._CmdAction_1.Location = New System.Drawing.Point(16, 23)
        Me._CmdAction_1.Name = "_CmdAction_1"
        Me._CmdAction_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CmdAction_1.Size = New System.Drawing.Size(58, 29)
        Me._CmdAction_1.TabIndex = 0
        Me._CmdAction_1.Text = "Exit"
        Me.ToolTip1.SetToolTip(Me._CmdAction_1, "Close this menu")
        Me._CmdAction_1.UseVisualStyleBackColor = False
        '
        'CommonDialog1
        '
        Me.CommonDialog1.Enabled = True
        Me.CommonDialog1.Location = New System.Drawing.Point(319, 29)
        Me.CommonDialog1.Name = "CommonDialog1"
        Me.CommonDialog1.OcxState = CType(resources.GetObject("CommonDialog1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.CommonDialog1.Size = New System.Drawing.Size(26, 26)
        Me.CommonDialog1.TabIndex = 0
        '
        'chkSBCFunction
        '
        Me.chkSBCFunction.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSBCFunction.Location = New System.Drawing.Point(24, 120)
        Me.chkSBCFunction.Name = "chkSBCFunction"
        Me.chkSBCFunction.Size = New System.Drawing.Size(229, 28)
        Me.chkSBCFunction.TabIndex = 3
        Me.chkSBCFunction.Text = "Single Block Control Messaging"
        Me.ToolTip1.SetToolTip(Me.chkSBCFunction, "Enable single block control messaging")
        '
        'txtMFID
        '
        Me.txtMFID.Enabled = False
        Me.txtMFID.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtMFID.Location = New System.Drawing.Point(72, 56)
        Me.txtMFID.MaxLength = 8
        Me.txtMFID.Name = "txtMFID"
        Me.txtMFID.Size = New System.Drawing.Size(136, 20)
        Me.txtMFID.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtMFID, "0 for CAI operation")
        '
        'cboGroup
        '
        Me.cboGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGroup.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.cboGroup.ItemHeight = 15
        Me.cboGroup.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboGroup.Location = New System.Drawing.Point(64, 24)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(48, 23)
        Me.cboGroup.TabIndex = 0
        '
        'fraSBCItem
        '
        Me.fraSBCItem.Controls.Add(Me._lblSBCItem_9)
        Me.fraSBCItem.Controls.Add(Me._lblSBCItem_8)
        Me.fraSBCItem.Controls.Add(Me._lblSBCItem_7)
        Me.fraSBCItem.Controls.Add(Me._lblSBCItem_6)
        Me.fraSBCItem.Controls.Add(Me._lblSBCItem_5)
        Me.fraSBCItem.Controls.Add(Me._lblSBCItem_4)
        Me.fraSBCItem.Controls.Add(Me._lblSBCItem_3)
        Me.fraSBCItem.Controls.Add(Me._lblSBCItem_2)
        Me.fraSBCItem.Controls.Add(Me._lblSBCItem_1)
        Me.fraSBCItem.Controls.Add(Me._lblSBCItem_0)
        Me.fraSBCItem.Controls.Add(Me.chkRadioMonitor_Receive)
        Me.fraSBCItem.Controls.Add(Me.chkShortMessage_Receive)
        Me.fraSBCItem.Controls.Add(Me.chkStatusRequest_Receive)
        Me.fraSBCItem.Controls.Add(Me.chkStatusUpdate_Receive)
        Me.fraSBCItem.Controls.Add(Me.chkRadioUninhibit_Receive)
        Me.fraSBCItem.Controls.Add(Me.chkRadioInhibit_Receive)
        Me.fraSBCItem.Controls.Add(Me.chkRadioCheck_Receive)
        Me.fraSBCItem.Controls.Add(Me.chkCallAlert_Receive)
        Me.fraSBCItem.Controls.Add(Me.chkTelephoneDialing_Send)
        Me.fraSBCItem.Controls.Add(Me.chkRadioMonitor_Send)
        Me.fraSBCItem.Controls.Add(Me.chkShortMessage_Send)
        Me.fraSBCItem.Controls.Add(Me.chkStatusRequest_Send)
        Me.fraSBCItem.Controls.Add(Me.chkStatusUpdate_Send)
        Me.fraSBCItem.Controls.Add(Me.chkRadioInhibit_Send)
        Me.fraSBCItem.Controls.Add(Me.chkRadioUninhibit_Send)
        Me.fraSBCItem.Controls.Add(Me.chkRadioCheck_Send)
        Me.fraSBCItem.Controls.Add(Me.chkCallAlert_Send)
        Me.fraSBCItem.Controls.Add(Me.chkEmergencyAlarm_Receive)
        Me.fraSBCItem.Controls.Add(Me._lblSBCItem_11)
        Me.fraSBCItem.Controls.Add(Me._lblSBCItem_10)
        Me.fraSBCItem.Controls.Add(Me.chkEmergencyAlarm_Send)
        Me.fraSBCItem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraSBCItem.Location = New System.Drawing.Point(16, 152)
        Me.fraSBCItem.Name = "fraSBCItem"
        Me.fraSBCItem.Size = New System.Drawing.Size(238, 320)
        Me.fraSBCItem.TabIndex = 4
        Me.fraSBCItem.TabStop = False
        Me.fraSBCItem.Text = "SBC Menus"
        '
        '_lblSBCItem_9
        '
        Me._lblSBCItem_9.Location = New System.Drawing.Point(16, 291)
        Me._lblSBCItem_9.Name = "_lblSBCItem_9"
        Me._lblSBCItem_9.Size = New System.Drawing.Size(114, 20)
        Me._lblSBCItem_9.TabIndex = 28
        Me._lblSBCItem_9.Text = "Telephone Dialing"
        '
        '_lblSBCItem_8
        '
        Me._lblSBCItem_8.Location = New System.Drawing.Point(16, 265)
        Me._lblSBCItem_8.Name = "_lblSBCItem_8"
        Me._lblSBCItem_8.Size = New System.Drawing.Size(95, 20)
        Me._lblSBCItem_8.TabIndex = 27
        Me._lblSBCItem_8.Text = "Radio Monitor"
        '
        '_lblSBCItem_7
        '
        Me._lblSBCItem_7.Location = New System.Drawing.Point(16, 237)
        Me._lblSBCItem_7.Name = "_lblSBCItem_7"
        Me._lblSBCItem_7.Size = New System.Drawing.Size(105, 20)
        Me._lblSBCItem_7.TabIndex = 26
        Me._lblSBCItem_7.Text = "Short Message"
        '
        '_lblSBCItem_6
        '
        Me._lblSBCItem_6.Location = New System.Drawing.Point(16, 210)
        Me._lblSBCItem_6.Name = "_lblSBCItem_6"
        Me._lblSBCItem_6.Size = New System.Drawing.Size(103, 20)
        Me._lblSBCItem_6.TabIndex = 25
        Me._lblSBCItem_6.Text = "Status Request"
        '
        '_lblSBCItem_5
        '
        Me._lblSBCItem_5.Location = New System.Drawing.Point(16, 183)
        Me._lblSBCItem_5.Name = "_lblSBCItem_5"
        Me._lblSBCItem_5.Size = New System.Drawing.Size(91, 20)
        Me._lblSBCItem_5.TabIndex = 24
        Me._lblSBCItem_5.Text = "Status Update"
        '
        '_lblSBCItem_4
        '
        Me._lblSBCItem_4.Location = New System.Drawing.Point(16, 156)
        Me._lblSBCItem_4.Name = "_lblSBCItem_4"
        Me._lblSBCItem_4.Size = New System.Drawing.Size(102, 20)
        Me._lblSBCItem_4.TabIndex = 23
        Me._lblSBCItem_4.Text = "Radio Uninhibit"
        '
        '_lblSBCItem_3
        '
        Me._lblSBCItem_3.Location = New System.Drawing.Point(16, 129)
        Me._lblSBCItem_3.Name = "_lblSBCItem_3"
        Me._lblSBCItem_3.Size = New System.Drawing.Size(89, 20)
        Me._lblSBCItem_3.TabIndex = 22
        Me._lblSBCItem_3.Text = "Radio Inhibit"
        '
        '_lblSBCItem_2
        '
        Me._lblSBCItem_2.Location = New System.Drawing.Point(16, 103)
        Me._lblSBCItem_2.Name = "_lblSBCItem_2"
        Me._lblSBCItem_2.Size = New System.Drawing.Size(96, 19)
        Me._lblSBCItem_2.TabIndex = 21
        Me._lblSBCItem_2.Text = "Radio Check"
        '
        '_lblSBCItem_1
        '
        Me._lblSBCItem_1.Location = New System.Drawing.Point(16, 76)
        Me._lblSBCItem_1.Name = "_lblSBCItem_1"
        Me._lblSBCItem_1.Size = New System.Drawing.Size(74, 20)
        Me._lblSBCItem_1.TabIndex = 20
        Me._lblSBCItem_1.Text = "Call Alert"
        '
        '_lblSBCItem_0
        '
        Me._lblSBCItem_0.Location = New System.Drawing.Point(16, 49)
        Me._lblSBCItem_0.Name = "_lblSBCItem_0"
        Me._lblSBCItem_0.Size = New System.Drawing.Size(115, 20)
        Me._lblSBCItem_0.TabIndex = 19
        Me._lblSBCItem_0.Text = "Emergency Alarm"
        '
        'chkRadioMonitor_Receive
        '
        Me.chkRadioMonitor_Receive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkRadioMonitor_Receive.Location = New System.Drawing.Point(176, 264)
        Me.chkRadioMonitor_Receive.Name = "chkRadioMonitor_Receive"
        Me.chkRadioMonitor_Receive.Size = New System.Drawing.Size(34, 23)
        Me.chkRadioMonitor_Receive.TabIndex = 17
        '
        'chkShortMessage_Receive
        '
        Me.chkShortMessage_Receive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShortMessage_Receive.Location = New System.Drawing.Point(176, 237)
        Me.chkShortMessage_Receive.Name = "chkShortMessage_Receive"
        Me.chkShortMessage_Receive.Size = New System.Drawing.Size(34, 23)
        Me.chkShortMessage_Receive.TabIndex = 15
        '
        'chkStatusRequest_Receive
        '
        Me.chkStatusRequest_Receive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkStatusRequest_Receive.Location = New System.Drawing.Point(176, 210)
        Me.chkStatusRequest_Receive.Name = "chkStatusRequest_Receive"
        Me.chkStatusRequest_Receive.Size = New System.Drawing.Size(34, 23)
        Me.chkStatusRequest_Receive.TabIndex = 13
        '
        'chkStatusUpdate_Receive
        '
        Me.chkStatusUpdate_Receive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkStatusUpdate_Receive.Location = New System.Drawing.Point(176, 183)
        Me.chkStatusUpdate_Receive.Name = "chkStatusUpdate_Receive"
        Me.chkStatusUpdate_Receive.Size = New System.Drawing.Size(34, 23)
        Me.chkStatusUpdate_Receive.TabIndex = 11
        '
        'chkRadioUninhibit_Receive
        '
        Me.chkRadioUninhibit_Receive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkRadioUninhibit_Receive.Location = New System.Drawing.Point(176, 156)
        Me.chkRadioUninhibit_Receive.Name = "chkRadioUninhibit_Receive"
        Me.chkRadioUninhibit_Receive.Size = New System.Drawing.Size(34, 24)
        Me.chkRadioUninhibit_Receive.TabIndex = 9
        '
        'chkRadioInhibit_Receive
        '
        Me.chkRadioInhibit_Receive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkRadioInhibit_Receive.Location = New System.Drawing.Point(176, 129)
        Me.chkRadioInhibit_Receive.Name = "chkRadioInhibit_Receive"
        Me.chkRadioInhibit_Receive.Size = New System.Drawing.Size(34, 24)
        Me.chkRadioInhibit_Receive.TabIndex = 7
        '
        'chkRadioCheck_Receive
        '
        Me.chkRadioCheck_Receive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkRadioCheck_Receive.Location = New System.Drawing.Point(176, 103)
        Me.chkRadioCheck_Receive.Name = "chkRadioCheck_Receive"
        Me.chkRadioCheck_Receive.Size = New System.Drawing.Size(34, 23)
        Me.chkRadioCheck_Receive.TabIndex = 5
        '
        'chkCallAlert_Receive
        '
        Me.chkCallAlert_Receive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCallAlert_Receive.Location = New System.Drawing.Point(176, 76)
        Me.chkCallAlert_Receive.Name = "chkCallAlert_Receive"
        Me.chkCallAlert_Receive.Size = New System.Drawing.Size(34, 23)
        Me.chkCallAlert_Receive.TabIndex = 3
        '
        'chkTelephoneDialing_Send
        '
        Me.chkTelephoneDialing_Send.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkTelephoneDialing_Send.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTelephoneDialing_Send.Location = New System.Drawing.Point(125, 290)
        Me.chkTelephoneDialing_Send.Name = "chkTelephoneDialing_Send"
        Me.chkTelephoneDialing_Send.Size = New System.Drawing.Size(34, 24)
        Me.chkTelephoneDialing_Send.TabIndex = 18
        '
        'chkRadioMonitor_Send
        '
        Me.chkRadioMonitor_Send.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkRadioMonitor_Send.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRadioMonitor_Send.Location = New System.Drawing.Point(125, 264)
        Me.chkRadioMonitor_Send.Name = "chkRadioMonitor_Send"
        Me.chkRadioMonitor_Send.Size = New System.Drawing.Size(34, 23)
        Me.chkRadioMonitor_Send.TabIndex = 16
        '
        'chkShortMessage_Send
        '
        Me.chkShortMessage_Send.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShortMessage_Send.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShortMessage_Send.Location = New System.Drawing.Point(125, 237)
        Me.chkShortMessage_Send.Name = "chkShortMessage_Send"
        Me.chkShortMessage_Send.Size = New System.Drawing.Size(34, 23)
        Me.chkShortMessage_Send.TabIndex = 14
        '
        'chkStatusRequest_Send
        '
        Me.chkStatusRequest_Send.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkStatusRequest_Send.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStatusRequest_Send.Location = New System.Drawing.Point(125, 210)
        Me.chkStatusRequest_Send.Name = "chkStatusRequest_Send"
        Me.chkStatusRequest_Send.Size = New System.Drawing.Size(34, 23)
        Me.chkStatusRequest_Send.TabIndex = 12
        '
        'chkStatusUpdate_Send
        '
        Me.chkStatusUpdate_Send.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkStatusUpdate_Send.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStatusUpdate_Send.Location = New System.Drawing.Point(125, 183)
        Me.chkStatusUpdate_Send.Name = "chkStatusUpdate_Send"
        Me.chkStatusUpdate_Send.Size = New System.Drawing.Size(34, 23)
        Me.chkStatusUpdate_Send.TabIndex = 10
        '
        'chkRadioInhibit_Send
        '
        Me.chkRadioInhibit_Send.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkRadioInhibit_Send.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRadioInhibit_Send.Location = New System.Drawing.Point(125, 129)
        Me.chkRadioInhibit_Send.Name = "chkRadioInhibit_Send"
        Me.chkRadioInhibit_Send.Size = New System.Drawing.Size(34, 24)
        Me.chkRadioInhibit_Send.TabIndex = 6
        '
        'chkRadioUninhibit_Send
        '
        Me.chkRadioUninhibit_Send.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkRadioUninhibit_Send.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRadioUninhibit_Send.Location = New System.Drawing.Point(125, 156)
        Me.chkRadioUninhibit_Send.Name = "chkRadioUninhibit_Send"
        Me.chkRadioUninhibit_Send.Size = New System.Drawing.Size(34, 24)
        Me.chkRadioUninhibit_Send.TabIndex = 8
        '
        'chkRadioCheck_Send
        '
        Me.chkRadioCheck_Send.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkRadioCheck_Send.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRadioCheck_Send.Location = New System.Drawing.Point(125, 103)
        Me.chkRadioCheck_Send.Name = "chkRadioCheck_Send"
        Me.chkRadioCheck_Send.Size = New System.Drawing.Size(34, 23)
        Me.chkRadioCheck_Send.TabIndex = 4
        '
        'chkCallAlert_Send
        '
        Me.chkCallAlert_Send.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCallAlert_Send.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCallAlert_Send.Location = New System.Drawing.Point(125, 76)
        Me.chkCallAlert_Send.Name = "chkCallAlert_Send"
        Me.chkCallAlert_Send.Size = New System.Drawing.Size(34, 23)
        Me.chkCallAlert_Send.TabIndex = 2
        '
        'chkEmergencyAlarm_Receive
        '
        Me.chkEmergencyAlarm_Receive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkEmergencyAlarm_Receive.Location = New System.Drawing.Point(176, 49)
        Me.chkEmergencyAlarm_Receive.Name = "chkEmergencyAlarm_Receive"
        Me.chkEmergencyAlarm_Receive.Size = New System.Drawing.Size(34, 23)
        Me.chkEmergencyAlarm_Receive.TabIndex = 1
        '
        '_lblSBCItem_11
        '
        Me._lblSBCItem_11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblSBCItem_11.Location = New System.Drawing.Point(170, 16)
        Me._lblSBCItem_11.Name = "_lblSBCItem_11"
        Me._lblSBCItem_11.Size = New System.Drawing.Size(62, 29)
        Me._lblSBCItem_11.TabIndex = 2
        Me._lblSBCItem_11.Text = "Receive"
        Me._lblSBCItem_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_lblSBCItem_10
        '
        Me._lblSBCItem_10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblSBCItem_10.Location = New System.Drawing.Point(126, 16)
        Me._lblSBCItem_10.Name = "_lblSBCItem_10"
        Me._lblSBCItem_10.Size = New System.Drawing.Size(46, 29)
        Me._lblSBCItem_10.TabIndex = 1
        Me._lblSBCItem_10.Text = "Send"
        Me._lblSBCItem_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkEmergencyAlarm_Send
        '
        Me.chkEmergencyAlarm_Send.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkEmergencyAlarm_Send.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEmergencyAlarm_Send.Location = New System.Drawing.Point(125, 49)
        Me.chkEmergencyAlarm_Send.Name = "chkEmergencyAlarm_Send"
        Me.chkEmergencyAlarm_Send.Size = New System.Drawing.Size(34, 23)
        Me.chkEmergencyAlarm_Send.TabIndex = 0
        '
        'fraEmergencyItem
        '
        Me.fraEmergencyItem.Controls.Add(Me._lblEmergencyItem_8)
        Me.fraEmergencyItem.Controls.Add(Me._lblEmergencyItem_7)
        Me.fraEmergencyItem.Controls.Add(Me._lblEmergencyItem_6)
        Me.fraEmergencyItem.Controls.Add(Me.updEmergencySpeaker)
        Me.fraEmergencyItem.Controls.Add(Me.txtEmergencyIntervalTime)
        Me.fraEmergencyItem.Controls.Add(Me.txtEmergencyKeyTime)
        Me.fraEmergencyItem.Controls.Add(Me.cboEmergencyTime)
        Me.fraEmergencyItem.Controls.Add(Me.txtEmergencyChannel)
        Me.fraEmergencyItem.Controls.Add(Me.txtEmergencyGroup)
        Me.fraEmergencyItem.Controls.Add(Me._lblEmergencyItem_5)
        Me.fraEmergencyItem.Controls.Add(Me._lblEmergencyItem_4)
        Me.fraEmergencyItem.Controls.Add(Me._lblEmergencyItem_3)
        Me.fraEmergencyItem.Controls.Add(Me._lblEmergencyItem_2)
        Me.fraEmergencyItem.Controls.Add(Me._lblEmergencyItem_1)
        Me.fraEmergencyItem.Controls.Add(Me._lblEmergencyItem_0)
        Me.fraEmergencyItem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraEmergencyItem.Location = New System.Drawing.Point(264, 264)
        Me.fraEmergencyItem.Name = "fraEmergencyItem"
        Me.fraEmergencyItem.Size = New System.Drawing.Size(280, 208)
        Me.fraEmergencyItem.TabIndex = 6
        Me.fraEmergencyItem.TabStop = False
        Me.fraEmergencyItem.Text = "Emergency Settings"
        '
        '_lblEmergencyItem_8
        '
        Me._lblEmergencyItem_8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblEmergencyItem_8.Location = New System.Drawing.Point(234, 142)
        Me._lblEmergencyItem_8.Name = "_lblEmergencyItem_8"
        Me._lblEmergencyItem_8.Size = New System.Drawing.Size(32, 24)
        Me._lblEmergencyItem_8.TabIndex = 108
        Me._lblEmergencyItem_8.Text = "sec"
        '
        '_lblEmergencyItem_7
        '
        Me._lblEmergencyItem_7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblEmergencyItem_7.Location = New System.Drawing.Point(234, 113)
        Me._lblEmergencyItem_7.Name = "_lblEmergencyItem_7"
        Me._lblEmergencyItem_7.Size = New System.Drawing.Size(32, 23)
        Me._lblEmergencyItem_7.TabIndex = 107
        Me._lblEmergencyItem_7.Text = "sec"
        '
        '_lblEmergencyItem_6
        '
        Me._lblEmergencyItem_6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblEmergencyItem_6.Location = New System.Drawing.Point(234, 82)
        Me._lblEmergencyItem_6.Name = "_lblEmergencyItem_6"
        Me._lblEmergencyItem_6.Size = New System.Drawing.Size(43, 23)
        Me._lblEmergencyItem_6.TabIndex = 106
        Me._lblEmergencyItem_6.Text = "hour"
        '
        'updEmergencySpeaker
        '
        Me.updEmergencySpeaker.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.updEmergencySpeaker.Items.Add("CLOSE")
        Me.updEmergencySpeaker.Items.Add("OPEN")
        Me.updEmergencySpeaker.Location = New System.Drawing.Point(176, 171)
        Me.updEmergencySpeaker.Name = "updEmergencySpeaker"
        Me.updEmergencySpeaker.Size = New System.Drawing.Size(82, 20)
        Me.updEmergencySpeaker.TabIndex = 5
        Me.updEmergencySpeaker.Text = "CLOSE"
        '
        'txtEmergencyIntervalTime
        '
        Me.txtEmergencyIntervalTime.Location = New System.Drawing.Point(176, 142)
        Me.txtEmergencyIntervalTime.MaxLength = 2
        Me.txtEmergencyIntervalTime.Name = "txtEmergencyIntervalTime"
        Me.txtEmergencyIntervalTime.Size = New System.Drawing.Size(51, 21)
        Me.txtEmergencyIntervalTime.TabIndex = 4
        '
        'txtEmergencyKeyTime
        '
        Me.txtEmergencyKeyTime.Location = New System.Drawing.Point(176, 113)
        Me.txtEmergencyKeyTime.MaxLength = 3
        Me.txtEmergencyKeyTime.Name = "txtEmergencyKeyTime"
        Me.txtEmergencyKeyTime.Size = New System.Drawing.Size(51, 21)
        Me.txtEmergencyKeyTime.TabIndex = 3
        '
        'cboEmergencyTime
        '
        Me.cboEmergencyTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEmergencyTime.DropDownWidth = 40
        Me.cboEmergencyTime.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.cboEmergencyTime.Items.AddRange(New Object() {"OFF", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboEmergencyTime.Location = New System.Drawing.Point(176, 80)
        Me.cboEmergencyTime.Name = "cboEmergencyTime"
        Me.cboEmergencyTime.Size = New System.Drawing.Size(52, 22)
        Me.cboEmergencyTime.TabIndex = 2
        '
        'txtEmergencyChannel
        '
        Me.txtEmergencyChannel.Location = New System.Drawing.Point(176, 51)
        Me.txtEmergencyChannel.MaxLength = 3
        Me.txtEmergencyChannel.Name = "txtEmergencyChannel"
        Me.txtEmergencyChannel.Size = New System.Drawing.Size(51, 21)
        Me.txtEmergencyChannel.TabIndex = 1
        '
        'txtEmergencyGroup
        '
        Me.txtEmergencyGroup.Location = New System.Drawing.Point(176, 22)
        Me.txtEmergencyGroup.Name = "txtEmergencyGroup"
        Me.txtEmergencyGroup.Size = New System.Drawing.Size(96, 21)
        Me.txtEmergencyGroup.TabIndex = 0
        '
        '_lblEmergencyItem_5
        '
        Me._lblEmergencyItem_5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblEmergencyItem_5.Location = New System.Drawing.Point(16, 177)
        Me._lblEmergencyItem_5.Name = "_lblEmergencyItem_5"
        Me._lblEmergencyItem_5.Size = New System.Drawing.Size(136, 24)
        Me._lblEmergencyItem_5.TabIndex = 105
        Me._lblEmergencyItem_5.Text = "Emergency Speaker"
        '
        '_lblEmergencyItem_4
        '
        Me._lblEmergencyItem_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblEmergencyItem_4.Location = New System.Drawing.Point(16, 145)
        Me._lblEmergencyItem_4.Name = "_lblEmergencyItem_4"
        Me._lblEmergencyItem_4.Size = New System.Drawing.Size(163, 24)
        Me._lblEmergencyItem_4.TabIndex = 104
        Me._lblEmergencyItem_4.Text = "Emergency interval Time"
        '
        '_lblEmergencyItem_3
        '
        Me._lblEmergencyItem_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblEmergencyItem_3.Location = New System.Drawing.Point(16, 114)
        Me._lblEmergencyItem_3.Name = "_lblEmergencyItem_3"
        Me._lblEmergencyItem_3.Size = New System.Drawing.Size(144, 24)
        Me._lblEmergencyItem_3.TabIndex = 103
        Me._lblEmergencyItem_3.Text = "Emergency-Key Time"
        '
        '_lblEmergencyItem_2
        '
        Me._lblEmergencyItem_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblEmergencyItem_2.Location = New System.Drawing.Point(16, 85)
        Me._lblEmergencyItem_2.Name = "_lblEmergencyItem_2"
        Me._lblEmergencyItem_2.Size = New System.Drawing.Size(133, 24)
        Me._lblEmergencyItem_2.TabIndex = 102
        Me._lblEmergencyItem_2.Text = "Emergency Time"
        '
        '_lblEmergencyItem_1
        '
        Me._lblEmergencyItem_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblEmergencyItem_1.Location = New System.Drawing.Point(16, 56)
        Me._lblEmergencyItem_1.Name = "_lblEmergencyItem_1"
        Me._lblEmergencyItem_1.Size = New System.Drawing.Size(138, 24)
        Me._lblEmergencyItem_1.TabIndex = 101
        Me._lblEmergencyItem_1.Text = "Emergency Channel"
        '
        '_lblEmergencyItem_0
        '
        Me._lblEmergencyItem_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblEmergencyItem_0.Location = New System.Drawing.Point(16, 24)
        Me._lblEmergencyItem_0.Name = "_lblEmergencyItem_0"
        Me._lblEmergencyItem_0.Size = New System.Drawing.Size(130, 24)
        Me._lblEmergencyItem_0.TabIndex = 100
        Me._lblEmergencyItem_0.Text = "Emergency Group"
        '
        'lblMFID
        '
        Me.lblMFID.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMFID.Location = New System.Drawing.Point(24, 56)
        Me.lblMFID.Name = "lblMFID"
        Me.lblMFID.Size = New System.Drawing.Size(48, 19)
        Me.lblMFID.TabIndex = 94
        Me.lblMFID.Text = "MFID"
        '
        'txtUnitID
        '
        Me.txtUnitID.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtUnitID.Location = New System.Drawing.Point(72, 88)
        Me.txtUnitID.MaxLength = 17
        Me.txtUnitID.Name = "txtUnitID"
        Me.txtUnitID.Size = New System.Drawing.Size(136, 20)
        Me.txtUnitID.TabIndex = 2
        '
        'lblUnitID
        '
        Me.lblUnitID.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnitID.Location = New System.Drawing.Point(24, 88)
        Me.lblUnitID.Name = "lblUnitID"
        Me.lblUnitID.Size = New System.Drawing.Size(48, 18)
        Me.lblUnitID.TabIndex = 96
        Me.lblUnitID.Text = "Unit ID"
        '
        'lblGroup
        '
        Me.lblGroup.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblGroup.Location = New System.Drawing.Point(16, 24)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(48, 21)
        Me.lblGroup.TabIndex = 90
        Me.lblGroup.Text = "Group"
        Me.lblGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRadioInhibitPassword
        '
        Me.txtRadioInhibitPassword.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRadioInhibitPassword.Location = New System.Drawing.Point(448, 160)
        Me.txtRadioInhibitPassword.MaxLength = 4
        Me.txtRadioInhibitPassword.Name = "txtRadioInhibitPassword"
        Me.txtRadioInhibitPassword.Size = New System.Drawing.Size(62, 21)
        Me.txtRadioInhibitPassword.TabIndex = 5
        '
        'lblRadioInhibitPassword
        '
        Me.lblRadioInhibitPassword.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioInhibitPassword.Location = New System.Drawing.Point(272, 160)
        Me.lblRadioInhibitPassword.Name = "lblRadioInhibitPassword"
        Me.lblRadioInhibitPassword.Size = New System.Drawing.Size(148, 24)
        Me.lblRadioInhibitPassword.TabIndex = 98
        Me.lblRadioInhibitPassword.Text = "Radio Inhibit Password"
        Me.lblRadioInhibitPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.fraEmergencyItem)
        Me.GroupBox1.Controls.Add(Me.fraSBCItem)
        Me.GroupBox1.Controls.Add(Me.txtRadioInhibitPassword)
        Me.GroupBox1.Controls.Add(Me.lblRadioInhibitPassword)
        Me.GroupBox1.Controls.Add(Me.chkSBCFunction)
        Me.GroupBox1.Controls.Add(Me.lblMFID)
        Me.GroupBox1.Controls.Add(Me.txtMFID)
        Me.GroupBox1.Controls.Add(Me.lblUnitID)
        Me.GroupBox1.Controls.Add(Me.txtUnitID)
        Me.GroupBox1.Controls.Add(Me.cboGroup)
        Me.GroupBox1.Controls.Add(Me.lblGroup)
        Me.GroupBox1.Controls.Add(Me.fraAction)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(560, 488)
        Me.GroupBox1.TabIndex = 99
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "P25 Menu"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "FR9000_HTMLHelp.chm")
        '
        'frmP25Set
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(578, 507)
        Me.ControlBox = False
        Me.Controls.Add(Me.CommonDialog1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpProvider1.SetHelpKeyword(Me, "P25 Menu")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "frmP25Set"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "P25Set"
        Me.fraAction.ResumeLayout(False)
        CType(Me.CommonDialog1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmdAction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraSBCItem.ResumeLayout(False)
        Me.fraEmergencyItem.ResumeLayout(False)
        Me.fraEmergencyItem.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
