Partial Class frmCWID
#Region "Windows Form Designer generated code "
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

	Private components As System.ComponentModel.IContainer

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCWID))
        Me.fraAction = New System.Windows.Forms.GroupBox()
        Me._CmdAction_1 = New System.Windows.Forms.Button()
        Me.CmdAction = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuHelp = New System.Windows.Forms.MenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cboGroup = New System.Windows.Forms.ComboBox()
        Me.cboCWIDInhibit = New System.Windows.Forms.ComboBox()
        Me.txtHoldOffTimer = New System.Windows.Forms.TextBox()
        Me.txtCWIDChannel = New System.Windows.Forms.TextBox()
        Me.lblGroup = New System.Windows.Forms.Label()
        Me._lblCWIDMenu_0 = New System.Windows.Forms.Label()
        Me._lblCWIDMenu_1 = New System.Windows.Forms.Label()
        Me._lblCWIDMenu_2 = New System.Windows.Forms.Label()
        Me._lblCWIDMenu_4 = New System.Windows.Forms.Label()
        Me._lblCWIDMenu_5 = New System.Windows.Forms.Label()
        Me._lblCWIDMenu_6 = New System.Windows.Forms.Label()
        Me._lblCWIDMenu_7 = New System.Windows.Forms.Label()
        Me.fraCWIDMenu = New System.Windows.Forms.GroupBox()
        Me.cboCodeSpeed = New System.Windows.Forms.ComboBox()
        Me.cboToneFrequency = New System.Windows.Forms.ComboBox()
        Me.labHoldOffTimer = New System.Windows.Forms.Label()
        Me.cboCWIDInterval = New System.Windows.Forms.ComboBox()
        Me.txtCWIDCode = New System.Windows.Forms.TextBox()
        Me.CommonDialog1 = New AxMSComDlg.AxCommonDialog()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.fraAction.SuspendLayout()
        CType(Me.CmdAction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraCWIDMenu.SuspendLayout()
        CType(Me.CommonDialog1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fraAction
        '
        Me.fraAction.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fraAction.Controls.Add(Me._CmdAction_1)
        Me.fraAction.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraAction.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraAction.Location = New System.Drawing.Point(200, 16)
        Me.fraAction.Name = "fraAction"
        Me.fraAction.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraAction.Size = New System.Drawing.Size(90, 65)
        Me.fraAction.TabIndex = 2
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
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHelp})
        '
        'mnuHelp
        '
        Me.mnuHelp.Index = 0
        Me.mnuHelp.Text = "Help(&H)"
        '
        'cboGroup
        '
        Me.cboGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGroup.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.cboGroup.ItemHeight = 15
        Me.cboGroup.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboGroup.Location = New System.Drawing.Point(64, 32)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(48, 23)
        Me.cboGroup.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.cboGroup, "Select channel group to edit CWID settings")
        '
        'cboCWIDInhibit
        '
        Me.cboCWIDInhibit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCWIDInhibit.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.cboCWIDInhibit.Items.AddRange(New Object() {"None", "Channel Busy", "CTCSS/DCS Decoded", "Transmitting", "Busy or Transmitting"})
        Me.cboCWIDInhibit.Location = New System.Drawing.Point(128, 184)
        Me.cboCWIDInhibit.Name = "cboCWIDInhibit"
        Me.cboCWIDInhibit.Size = New System.Drawing.Size(150, 22)
        Me.cboCWIDInhibit.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.cboCWIDInhibit, "Select conditions to inhibit sending CWID")
        '
        'txtHoldOffTimer
        '
        Me.txtHoldOffTimer.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtHoldOffTimer.Location = New System.Drawing.Point(128, 216)
        Me.txtHoldOffTimer.MaxLength = 2
        Me.txtHoldOffTimer.Name = "txtHoldOffTimer"
        Me.txtHoldOffTimer.Size = New System.Drawing.Size(42, 21)
        Me.txtHoldOffTimer.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txtHoldOffTimer, "Valid range: 0-99 sec")
        '
        'txtCWIDChannel
        '
        Me.txtCWIDChannel.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtCWIDChannel.Location = New System.Drawing.Point(128, 88)
        Me.txtCWIDChannel.Name = "txtCWIDChannel"
        Me.txtCWIDChannel.Size = New System.Drawing.Size(42, 21)
        Me.txtCWIDChannel.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txtCWIDChannel, "Enter channel to transmit CWID on")
        '
        'lblGroup
        '
        Me.lblGroup.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblGroup.Location = New System.Drawing.Point(16, 32)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(40, 21)
        Me.lblGroup.TabIndex = 90
        Me.lblGroup.Text = "Group"
        Me.lblGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblCWIDMenu_0
        '
        Me._lblCWIDMenu_0.Font = New System.Drawing.Font("Arial", 9.0!)
        Me._lblCWIDMenu_0.Location = New System.Drawing.Point(24, 96)
        Me._lblCWIDMenu_0.Name = "_lblCWIDMenu_0"
        Me._lblCWIDMenu_0.Size = New System.Drawing.Size(104, 20)
        Me._lblCWIDMenu_0.TabIndex = 7
        Me._lblCWIDMenu_0.Text = "CWID Channel"
        '
        '_lblCWIDMenu_1
        '
        Me._lblCWIDMenu_1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me._lblCWIDMenu_1.Location = New System.Drawing.Point(24, 128)
        Me._lblCWIDMenu_1.Name = "_lblCWIDMenu_1"
        Me._lblCWIDMenu_1.Size = New System.Drawing.Size(92, 20)
        Me._lblCWIDMenu_1.TabIndex = 8
        Me._lblCWIDMenu_1.Text = "CWID Code"
        '
        '_lblCWIDMenu_2
        '
        Me._lblCWIDMenu_2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me._lblCWIDMenu_2.Location = New System.Drawing.Point(24, 160)
        Me._lblCWIDMenu_2.Name = "_lblCWIDMenu_2"
        Me._lblCWIDMenu_2.Size = New System.Drawing.Size(97, 20)
        Me._lblCWIDMenu_2.TabIndex = 9
        Me._lblCWIDMenu_2.Text = "CWID Interval"
        '
        '_lblCWIDMenu_4
        '
        Me._lblCWIDMenu_4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me._lblCWIDMenu_4.Location = New System.Drawing.Point(24, 192)
        Me._lblCWIDMenu_4.Name = "_lblCWIDMenu_4"
        Me._lblCWIDMenu_4.Size = New System.Drawing.Size(96, 20)
        Me._lblCWIDMenu_4.TabIndex = 10
        Me._lblCWIDMenu_4.Text = "CWID Inhibit"
        '
        '_lblCWIDMenu_5
        '
        Me._lblCWIDMenu_5.Font = New System.Drawing.Font("Arial", 9.0!)
        Me._lblCWIDMenu_5.Location = New System.Drawing.Point(24, 224)
        Me._lblCWIDMenu_5.Name = "_lblCWIDMenu_5"
        Me._lblCWIDMenu_5.Size = New System.Drawing.Size(97, 19)
        Me._lblCWIDMenu_5.TabIndex = 11
        Me._lblCWIDMenu_5.Text = "Hold Off Timer"
        '
        '_lblCWIDMenu_6
        '
        Me._lblCWIDMenu_6.Font = New System.Drawing.Font("Arial", 9.0!)
        Me._lblCWIDMenu_6.Location = New System.Drawing.Point(24, 256)
        Me._lblCWIDMenu_6.Name = "_lblCWIDMenu_6"
        Me._lblCWIDMenu_6.Size = New System.Drawing.Size(111, 20)
        Me._lblCWIDMenu_6.TabIndex = 12
        Me._lblCWIDMenu_6.Text = "Tone Frequency"
        '
        '_lblCWIDMenu_7
        '
        Me._lblCWIDMenu_7.Font = New System.Drawing.Font("Arial", 9.0!)
        Me._lblCWIDMenu_7.Location = New System.Drawing.Point(24, 288)
        Me._lblCWIDMenu_7.Name = "_lblCWIDMenu_7"
        Me._lblCWIDMenu_7.Size = New System.Drawing.Size(94, 20)
        Me._lblCWIDMenu_7.TabIndex = 13
        Me._lblCWIDMenu_7.Text = "Code Speed"
        '
        'fraCWIDMenu
        '
        Me.fraCWIDMenu.Controls.Add(Me.cboCodeSpeed)
        Me.fraCWIDMenu.Controls.Add(Me.cboToneFrequency)
        Me.fraCWIDMenu.Controls.Add(Me.labHoldOffTimer)
        Me.fraCWIDMenu.Controls.Add(Me.cboCWIDInhibit)
        Me.fraCWIDMenu.Controls.Add(Me.cboCWIDInterval)
        Me.fraCWIDMenu.Controls.Add(Me.txtHoldOffTimer)
        Me.fraCWIDMenu.Controls.Add(Me.txtCWIDCode)
        Me.fraCWIDMenu.Controls.Add(Me.txtCWIDChannel)
        Me.fraCWIDMenu.Controls.Add(Me._lblCWIDMenu_0)
        Me.fraCWIDMenu.Controls.Add(Me._lblCWIDMenu_1)
        Me.fraCWIDMenu.Controls.Add(Me._lblCWIDMenu_2)
        Me.fraCWIDMenu.Controls.Add(Me._lblCWIDMenu_4)
        Me.fraCWIDMenu.Controls.Add(Me._lblCWIDMenu_5)
        Me.fraCWIDMenu.Controls.Add(Me._lblCWIDMenu_6)
        Me.fraCWIDMenu.Controls.Add(Me._lblCWIDMenu_7)
        Me.fraCWIDMenu.Controls.Add(Me.cboGroup)
        Me.fraCWIDMenu.Controls.Add(Me.lblGroup)
        Me.fraCWIDMenu.Controls.Add(Me.CommonDialog1)
        Me.fraCWIDMenu.Controls.Add(Me.fraAction)
        Me.fraCWIDMenu.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.fraCWIDMenu.Location = New System.Drawing.Point(8, 8)
        Me.fraCWIDMenu.Name = "fraCWIDMenu"
        Me.fraCWIDMenu.Size = New System.Drawing.Size(304, 320)
        Me.fraCWIDMenu.TabIndex = 1
        Me.fraCWIDMenu.TabStop = False
        Me.fraCWIDMenu.Text = "CWID Menu"
        '
        'cboCodeSpeed
        '
        Me.cboCodeSpeed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCodeSpeed.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.cboCodeSpeed.Items.AddRange(New Object() {"20 WPM", "21 WPM", "22 WPM", "23 WPM", "24 WPM", "25 WPM"})
        Me.cboCodeSpeed.Location = New System.Drawing.Point(128, 280)
        Me.cboCodeSpeed.Name = "cboCodeSpeed"
        Me.cboCodeSpeed.Size = New System.Drawing.Size(80, 22)
        Me.cboCodeSpeed.TabIndex = 6
        '
        'cboToneFrequency
        '
        Me.cboToneFrequency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboToneFrequency.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.cboToneFrequency.Items.AddRange(New Object() {"400 Hz", "500 Hz", "600 Hz", "700 Hz", "800 Hz", "900 Hz", "1000 Hz", "1100 Hz", "1200 Hz", "1300 Hz", "1400 Hz", "1500 Hz", "1600 Hz", "1700 Hz", "1800 Hz", "1900 Hz", "2000 Hz"})
        Me.cboToneFrequency.Location = New System.Drawing.Point(128, 248)
        Me.cboToneFrequency.MaxDropDownItems = 17
        Me.cboToneFrequency.Name = "cboToneFrequency"
        Me.cboToneFrequency.Size = New System.Drawing.Size(80, 22)
        Me.cboToneFrequency.TabIndex = 5
        '
        'labHoldOffTimer
        '
        Me.labHoldOffTimer.Location = New System.Drawing.Point(176, 224)
        Me.labHoldOffTimer.Name = "labHoldOffTimer"
        Me.labHoldOffTimer.Size = New System.Drawing.Size(29, 19)
        Me.labHoldOffTimer.TabIndex = 14
        Me.labHoldOffTimer.Text = "sec"
        '
        'cboCWIDInterval
        '
        Me.cboCWIDInterval.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCWIDInterval.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.cboCWIDInterval.Items.AddRange(New Object() {"None", "0.3 min (Test)", "10 min", "15 min", "20 min", "30 min"})
        Me.cboCWIDInterval.Location = New System.Drawing.Point(128, 152)
        Me.cboCWIDInterval.Name = "cboCWIDInterval"
        Me.cboCWIDInterval.Size = New System.Drawing.Size(150, 22)
        Me.cboCWIDInterval.TabIndex = 2
        '
        'txtCWIDCode
        '
        Me.txtCWIDCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCWIDCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtCWIDCode.Location = New System.Drawing.Point(128, 120)
        Me.txtCWIDCode.MaxLength = 12
        Me.txtCWIDCode.Name = "txtCWIDCode"
        Me.txtCWIDCode.Size = New System.Drawing.Size(150, 21)
        Me.txtCWIDCode.TabIndex = 1
        '
        'CommonDialog1
        '
        Me.CommonDialog1.Enabled = True
        Me.CommonDialog1.Location = New System.Drawing.Point(160, 16)
        Me.CommonDialog1.Name = "CommonDialog1"
        Me.CommonDialog1.OcxState = CType(resources.GetObject("CommonDialog1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.CommonDialog1.Size = New System.Drawing.Size(26, 26)
        Me.CommonDialog1.TabIndex = 91
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "FR9000_HTMLH" & _
            "elp.chm")
        '
        'frmCWID
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(322, 347)
        Me.ControlBox = False
        Me.Controls.Add(Me.fraCWIDMenu)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpProvider1.SetHelpKeyword(Me, "CWID Menu")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "frmCWID"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CWIDSet"
        Me.fraAction.ResumeLayout(False)
        CType(Me.CmdAction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraCWIDMenu.ResumeLayout(False)
        Me.fraCWIDMenu.PerformLayout()
        CType(Me.CommonDialog1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

	End Sub
#End Region 
    Public WithEvents fraAction As System.Windows.Forms.GroupBox
	Public WithEvents _CmdAction_1 As System.Windows.Forms.Button
    Public WithEvents CmdAction As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
	Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents lblGroup As System.Windows.Forms.Label
    Friend WithEvents cboGroup As System.Windows.Forms.ComboBox
    Friend WithEvents txtCWIDChannel As System.Windows.Forms.TextBox
    Friend WithEvents labHoldOffTimer As System.Windows.Forms.Label
    Friend WithEvents _lblCWIDMenu_0 As System.Windows.Forms.Label
    Friend WithEvents _lblCWIDMenu_1 As System.Windows.Forms.Label
    Friend WithEvents _lblCWIDMenu_2 As System.Windows.Forms.Label
    Friend WithEvents _lblCWIDMenu_4 As System.Windows.Forms.Label
    Friend WithEvents _lblCWIDMenu_5 As System.Windows.Forms.Label
    Friend WithEvents _lblCWIDMenu_6 As System.Windows.Forms.Label
    Friend WithEvents _lblCWIDMenu_7 As System.Windows.Forms.Label
    Friend WithEvents cboCWIDInterval As System.Windows.Forms.ComboBox
	Friend WithEvents cboCWIDInhibit As System.Windows.Forms.ComboBox
	Friend WithEvents cboToneFrequency As System.Windows.Forms.ComboBox
	Friend WithEvents cboCodeSpeed As System.Windows.Forms.ComboBox
    Friend WithEvents fraCWIDMenu As System.Windows.Forms.GroupBox
    Friend WithEvents txtCWIDCode As System.Windows.Forms.TextBox
    Friend WithEvents txtHoldOffTimer As System.Windows.Forms.TextBox
    Public WithEvents CommonDialog1 As AxMSComDlg.AxCommonDialog
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
End Class
