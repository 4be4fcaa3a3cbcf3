Partial Friend Class frmConfiguration
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents _CmdAction_0 As System.Windows.Forms.Button
	Public WithEvents _CmdAction_1 As System.Windows.Forms.Button
	Public WithEvents _CmdAction_2 As System.Windows.Forms.Button
	Public WithEvents _CmdAction_3 As System.Windows.Forms.Button
	Public WithEvents _OptKGSelect_1 As System.Windows.Forms.RadioButton
	Public WithEvents _OptKGSelect_2 As System.Windows.Forms.RadioButton
	Public WithEvents _lblConfmenu_0 As System.Windows.Forms.Label
	Public WithEvents _lblConfmenu_1 As System.Windows.Forms.Label
	Public WithEvents _lblConfmenu_2 As System.Windows.Forms.Label
	Public WithEvents _lblConfmenu_3 As System.Windows.Forms.Label
	Public WithEvents _lblConfmenu_4 As System.Windows.Forms.Label
	Public WithEvents _lblConfmenu_6 As System.Windows.Forms.Label
	Public WithEvents _lblConfmenu_7 As System.Windows.Forms.Label
	Public WithEvents _lblConfmenu_8 As System.Windows.Forms.Label
	Public WithEvents _lblConfmenu_9 As System.Windows.Forms.Label
	Public WithEvents _lblConfmenu_10 As System.Windows.Forms.Label
	Public WithEvents _lblConfmenu_11 As System.Windows.Forms.Label
	Public WithEvents cboF30MHzIF As System.Windows.Forms.ComboBox
	Public WithEvents cboRadioModel As System.Windows.Forms.ComboBox
	Public WithEvents cboRsPort As System.Windows.Forms.ComboBox
	Public WithEvents cboTXRef As System.Windows.Forms.ComboBox
	Public WithEvents CmdAction As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents CommonDialog1 As AxMSComDlg.AxCommonDialog
	Public WithEvents fraAction As System.Windows.Forms.GroupBox
	Public WithEvents fraConfmenu As System.Windows.Forms.GroupBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents lblCompanyMsg As System.Windows.Forms.Label
	Public WithEvents lblConfmenu As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents lblRadioModelMsg As System.Windows.Forms.Label
	Public MainMenu1 As System.Windows.Forms.MainMenu
	Public WithEvents mnuHelp As System.Windows.Forms.MenuItem
	Public WithEvents MSComm1 As AxMSCommLib.AxMSComm
	Public WithEvents OptKGSelect As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents txtKillPass As System.Windows.Forms.TextBox
	Public WithEvents txtKillPassTime As System.Windows.Forms.TextBox
	Public WithEvents txtPIN As System.Windows.Forms.TextBox
	Public WithEvents txtPINTime As System.Windows.Forms.TextBox
	Public WithEvents txtSerialNo As System.Windows.Forms.TextBox
	Public WithEvents txtStartingMessage As System.Windows.Forms.TextBox
	Public WithEvents updChangeSelect As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Friend WithEvents updDigitalScrambler As System.Windows.Forms.DomainUpDown
    Friend WithEvents updDSPUse As System.Windows.Forms.DomainUpDown
    Friend WithEvents updRS232C As System.Windows.Forms.DomainUpDown
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfiguration))
        Me._CmdAction_0 = New System.Windows.Forms.Button
        Me._CmdAction_1 = New System.Windows.Forms.Button
        Me._CmdAction_2 = New System.Windows.Forms.Button
        Me._CmdAction_3 = New System.Windows.Forms.Button
        Me._OptKGSelect_1 = New System.Windows.Forms.RadioButton
        Me._OptKGSelect_2 = New System.Windows.Forms.RadioButton
        Me._lblConfmenu_0 = New System.Windows.Forms.Label
        Me._lblConfmenu_1 = New System.Windows.Forms.Label
        Me._lblConfmenu_2 = New System.Windows.Forms.Label
        Me._lblConfmenu_3 = New System.Windows.Forms.Label
        Me._lblConfmenu_4 = New System.Windows.Forms.Label
        Me._lblConfmenu_6 = New System.Windows.Forms.Label
        Me._lblConfmenu_7 = New System.Windows.Forms.Label
        Me._lblConfmenu_8 = New System.Windows.Forms.Label
        Me._lblConfmenu_9 = New System.Windows.Forms.Label
        Me._lblConfmenu_10 = New System.Windows.Forms.Label
        Me._lblConfmenu_11 = New System.Windows.Forms.Label
        Me.cboF30MHzIF = New System.Windows.Forms.ComboBox
        Me.cboRadioModel = New System.Windows.Forms.ComboBox
        Me.cboRsPort = New System.Windows.Forms.ComboBox
        Me.cboTXRef = New System.Windows.Forms.ComboBox
        Me.CmdAction = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.CommonDialog1 = New AxMSComDlg.AxCommonDialog
        Me.fraAction = New System.Windows.Forms.GroupBox
        Me.fraConfmenu = New System.Windows.Forms.GroupBox
        Me.updRS232C = New System.Windows.Forms.DomainUpDown
        Me.updDSPUse = New System.Windows.Forms.DomainUpDown
        Me.txtStartingMessage = New System.Windows.Forms.TextBox
        Me.updDigitalScrambler = New System.Windows.Forms.DomainUpDown
        Me.txtKillPassTime = New System.Windows.Forms.TextBox
        Me.txtPINTime = New System.Windows.Forms.TextBox
        Me.txtPIN = New System.Windows.Forms.TextBox
        Me.txtKillPass = New System.Windows.Forms.TextBox
        Me.txtSerialNo = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblCompanyMsg = New System.Windows.Forms.Label
        Me.lblConfmenu = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lblRadioModelMsg = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.MSComm1 = New AxMSCommLib.AxMSComm
        Me.OptKGSelect = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.updChangeSelect = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CmdAction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommonDialog1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraAction.SuspendLayout()
        Me.fraConfmenu.SuspendLayout()
        CType(Me.lblConfmenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MSComm1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptKGSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updChangeSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_CmdAction_0
        '
        Me._CmdAction_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._CmdAction_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._CmdAction_0.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CmdAction_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdAction.SetIndex(Me._CmdAction_0, CType(0, Short))
        Me._CmdAction_0.Location = New System.Drawing.Point(8, 18)
        Me._CmdAction_0.Name = "_CmdAction_0"
        Me._CmdAction_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CmdAction_0.Size = New System.Drawing.Size(56, 29)
        Me._CmdAction_0.TabIndex = 13
        Me._CmdAction_0.Text = "Main"
        Me.ToolTip1.SetToolTip(Me._CmdAction_0, "Go to main menu")
        Me._CmdAction_0.UseVisualStyleBackColor = False
        '
        '_CmdAction_1
        '
        Me._CmdAction_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._CmdAction_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._CmdAction_1.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CmdAction_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdAction.SetIndex(Me._CmdAction_1, CType(1, Short))
        Me._CmdAction_1.Location = New System.Drawing.Point(200, 18)
        Me._CmdAction_1.Name = "_CmdAction_1"
        Me._CmdAction_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CmdAction_1.Size = New System.Drawing.Size(56, 29)
        Me._CmdAction_1.TabIndex = 16
        Me._CmdAction_1.Text = "End"
        Me.ToolTip1.SetToolTip(Me._CmdAction_1, "End this application")
        Me._CmdAction_1.UseVisualStyleBackColor = False
        '
        '_CmdAction_2
        '
        Me._CmdAction_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._CmdAction_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._CmdAction_2.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CmdAction_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdAction.SetIndex(Me._CmdAction_2, CType(2, Short))
        Me._CmdAction_2.Location = New System.Drawing.Point(72, 18)
        Me._CmdAction_2.Name = "_CmdAction_2"
        Me._CmdAction_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CmdAction_2.Size = New System.Drawing.Size(56, 29)
        Me._CmdAction_2.TabIndex = 14
        Me._CmdAction_2.Text = "Clear"
        Me.ToolTip1.SetToolTip(Me._CmdAction_2, "Clear radio configuration data")
        Me._CmdAction_2.UseVisualStyleBackColor = False
        '
        '_CmdAction_3
        '
        Me._CmdAction_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._CmdAction_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._CmdAction_3.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CmdAction_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdAction.SetIndex(Me._CmdAction_3, CType(3, Short))
        Me._CmdAction_3.Location = New System.Drawing.Point(136, 18)
        Me._CmdAction_3.Name = "_CmdAction_3"
        Me._CmdAction_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CmdAction_3.Size = New System.Drawing.Size(56, 29)
        Me._CmdAction_3.TabIndex = 15
        Me._CmdAction_3.Text = "Startup"
        Me.ToolTip1.SetToolTip(Me._CmdAction_3, "Go to startup screen")
        Me._CmdAction_3.UseVisualStyleBackColor = False
        '
        '_OptKGSelect_1
        '
        Me.OptKGSelect.SetIndex(Me._OptKGSelect_1, CType(1, Short))
        Me._OptKGSelect_1.Name = "_OptKGSelect_1"
        Me._OptKGSelect_1.Text = "KG209"
        Me._OptKGSelect_1.Visible = False
        '
        '_OptKGSelect_2
        '
        Me.OptKGSelect.SetIndex(Me._OptKGSelect_2, CType(2, Short))
        Me._OptKGSelect_2.Name = "_OptKGSelect_2"
        Me._OptKGSelect_2.Text = "KG208"
        Me._OptKGSelect_2.Visible = False
        '
        '_lblConfmenu_0
        '
        Me._lblConfmenu_0.AutoSize = True
        Me._lblConfmenu_0.BackColor = System.Drawing.Color.Transparent
        Me._lblConfmenu_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblConfmenu_0.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblConfmenu_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblConfmenu.SetIndex(Me._lblConfmenu_0, CType(0, Short))
        Me._lblConfmenu_0.Location = New System.Drawing.Point(51, 37)
        Me._lblConfmenu_0.Name = "_lblConfmenu_0"
        Me._lblConfmenu_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblConfmenu_0.Size = New System.Drawing.Size(80, 16)
        Me._lblConfmenu_0.TabIndex = 18
        Me._lblConfmenu_0.Text = "Radio Model"
        '
        '_lblConfmenu_1
        '
        Me._lblConfmenu_1.AutoSize = True
        Me._lblConfmenu_1.BackColor = System.Drawing.Color.Transparent
        Me._lblConfmenu_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblConfmenu_1.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblConfmenu_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblConfmenu.SetIndex(Me._lblConfmenu_1, CType(1, Short))
        Me._lblConfmenu_1.Location = New System.Drawing.Point(51, 68)
        Me._lblConfmenu_1.Name = "_lblConfmenu_1"
        Me._lblConfmenu_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblConfmenu_1.Size = New System.Drawing.Size(68, 16)
        Me._lblConfmenu_1.TabIndex = 19
        Me._lblConfmenu_1.Text = "PIN/Times"
        '
        '_lblConfmenu_2
        '
        Me._lblConfmenu_2.AutoSize = True
        Me._lblConfmenu_2.BackColor = System.Drawing.Color.Transparent
        Me._lblConfmenu_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblConfmenu_2.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblConfmenu_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblConfmenu.SetIndex(Me._lblConfmenu_2, CType(2, Short))
        Me._lblConfmenu_2.Location = New System.Drawing.Point(51, 99)
        Me._lblConfmenu_2.Name = "_lblConfmenu_2"
        Me._lblConfmenu_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblConfmenu_2.Size = New System.Drawing.Size(130, 16)
        Me._lblConfmenu_2.TabIndex = 20
        Me._lblConfmenu_2.Text = "Kill Password /Times"
        '
        '_lblConfmenu_3
        '
        Me._lblConfmenu_3.AutoSize = True
        Me._lblConfmenu_3.BackColor = System.Drawing.Color.Transparent
        Me._lblConfmenu_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblConfmenu_3.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblConfmenu_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblConfmenu.SetIndex(Me._lblConfmenu_3, CType(3, Short))
        Me._lblConfmenu_3.Location = New System.Drawing.Point(51, 130)
        Me._lblConfmenu_3.Name = "_lblConfmenu_3"
        Me._lblConfmenu_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblConfmenu_3.Size = New System.Drawing.Size(65, 16)
        Me._lblConfmenu_3.TabIndex = 21
        Me._lblConfmenu_3.Text = "Serial No."
        '
        '_lblConfmenu_4
        '
        Me._lblConfmenu_4.AutoSize = True
        Me._lblConfmenu_4.BackColor = System.Drawing.Color.Transparent
        Me._lblConfmenu_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblConfmenu_4.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblConfmenu_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblConfmenu.SetIndex(Me._lblConfmenu_4, CType(4, Short))
        Me._lblConfmenu_4.Location = New System.Drawing.Point(51, 255)
        Me._lblConfmenu_4.Name = "_lblConfmenu_4"
        Me._lblConfmenu_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblConfmenu_4.Size = New System.Drawing.Size(84, 16)
        Me._lblConfmenu_4.TabIndex = 22
        Me._lblConfmenu_4.Text = "RS232C Port"
        '
        '_lblConfmenu_6
        '
        Me._lblConfmenu_6.AutoSize = True
        Me._lblConfmenu_6.BackColor = System.Drawing.Color.Transparent
        Me._lblConfmenu_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblConfmenu_6.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblConfmenu_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblConfmenu.SetIndex(Me._lblConfmenu_6, CType(6, Short))
        Me._lblConfmenu_6.Location = New System.Drawing.Point(51, 286)
        Me._lblConfmenu_6.Name = "_lblConfmenu_6"
        Me._lblConfmenu_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblConfmenu_6.Size = New System.Drawing.Size(107, 16)
        Me._lblConfmenu_6.TabIndex = 24
        Me._lblConfmenu_6.Text = "Digital Scrambler"
        '
        '_lblConfmenu_7
        '
        Me._lblConfmenu_7.AutoSize = True
        Me._lblConfmenu_7.BackColor = System.Drawing.Color.Transparent
        Me._lblConfmenu_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblConfmenu_7.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblConfmenu_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblConfmenu.SetIndex(Me._lblConfmenu_7, CType(7, Short))
        Me._lblConfmenu_7.Location = New System.Drawing.Point(51, 317)
        Me._lblConfmenu_7.Name = "_lblConfmenu_7"
        Me._lblConfmenu_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblConfmenu_7.Size = New System.Drawing.Size(84, 16)
        Me._lblConfmenu_7.TabIndex = 33
        Me._lblConfmenu_7.Text = "TX Reference"
        '
        '_lblConfmenu_8
        '
        Me._lblConfmenu_8.AutoSize = True
        Me._lblConfmenu_8.BackColor = System.Drawing.Color.Transparent
        Me._lblConfmenu_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblConfmenu_8.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblConfmenu_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblConfmenu.SetIndex(Me._lblConfmenu_8, CType(8, Short))
        Me._lblConfmenu_8.Location = New System.Drawing.Point(51, 348)
        Me._lblConfmenu_8.Name = "_lblConfmenu_8"
        Me._lblConfmenu_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblConfmenu_8.Size = New System.Drawing.Size(64, 16)
        Me._lblConfmenu_8.TabIndex = 34
        Me._lblConfmenu_8.Text = "30MHz IF"
        '
        '_lblConfmenu_9
        '
        Me._lblConfmenu_9.AutoSize = True
        Me._lblConfmenu_9.BackColor = System.Drawing.Color.Transparent
        Me._lblConfmenu_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblConfmenu_9.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblConfmenu_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblConfmenu.SetIndex(Me._lblConfmenu_9, CType(9, Short))
        Me._lblConfmenu_9.Location = New System.Drawing.Point(51, 162)
        Me._lblConfmenu_9.Name = "_lblConfmenu_9"
        Me._lblConfmenu_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblConfmenu_9.Size = New System.Drawing.Size(110, 16)
        Me._lblConfmenu_9.TabIndex = 36
        Me._lblConfmenu_9.Text = "Starting Message"
        '
        '_lblConfmenu_10
        '
        Me._lblConfmenu_10.AutoSize = True
        Me._lblConfmenu_10.BackColor = System.Drawing.Color.Transparent
        Me._lblConfmenu_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblConfmenu_10.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblConfmenu_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblConfmenu.SetIndex(Me._lblConfmenu_10, CType(10, Short))
        Me._lblConfmenu_10.Location = New System.Drawing.Point(51, 193)
        Me._lblConfmenu_10.Name = "_lblConfmenu_10"
        Me._lblConfmenu_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblConfmenu_10.Size = New System.Drawing.Size(62, 16)
        Me._lblConfmenu_10.TabIndex = 39
        Me._lblConfmenu_10.Text = "DSP Use"
        '
        '_lblConfmenu_11
        '
        Me._lblConfmenu_11.AutoSize = True
        Me._lblConfmenu_11.BackColor = System.Drawing.Color.Transparent
        Me._lblConfmenu_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblConfmenu_11.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblConfmenu_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblConfmenu.SetIndex(Me._lblConfmenu_11, CType(11, Short))
        Me._lblConfmenu_11.Location = New System.Drawing.Point(51, 224)
        Me._lblConfmenu_11.Name = "_lblConfmenu_11"
        Me._lblConfmenu_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblConfmenu_11.Size = New System.Drawing.Size(87, 16)
        Me._lblConfmenu_11.TabIndex = 41
        Me._lblConfmenu_11.Text = "RS232C/USB"
        '
        'cboF30MHzIF
        '
        Me.cboF30MHzIF.BackColor = System.Drawing.SystemColors.Window
        Me.cboF30MHzIF.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboF30MHzIF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboF30MHzIF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboF30MHzIF.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboF30MHzIF.Items.AddRange(New Object() {"21.60 MHz", "73.35 MHz"})
        Me.cboF30MHzIF.Location = New System.Drawing.Point(243, 346)
        Me.cboF30MHzIF.Name = "cboF30MHzIF"
        Me.cboF30MHzIF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboF30MHzIF.Size = New System.Drawing.Size(101, 22)
        Me.cboF30MHzIF.TabIndex = 14
        '
        'cboRadioModel
        '
        Me.cboRadioModel.BackColor = System.Drawing.SystemColors.Window
        Me.cboRadioModel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboRadioModel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRadioModel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRadioModel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboRadioModel.IntegralHeight = False
        Me.cboRadioModel.Items.AddRange(New Object() {"KG208-40DS(420-455MHz)"})
        Me.cboRadioModel.Location = New System.Drawing.Point(243, 35)
        Me.cboRadioModel.Name = "cboRadioModel"
        Me.cboRadioModel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboRadioModel.Size = New System.Drawing.Size(253, 22)
        Me.cboRadioModel.TabIndex = 2
        '
        'cboRsPort
        '
        Me.cboRsPort.BackColor = System.Drawing.SystemColors.Window
        Me.cboRsPort.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboRsPort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRsPort.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRsPort.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboRsPort.Items.AddRange(New Object() {"COM 1", "COM 2", "COM 3", "COM 4", "COM 5", "COM 6", "COM 7", "COM 8", "COM 9", "COM 10", "COM 11", "COM 12", "COM 13", "COM 14", "COM 15", "COM 16"})
        Me.cboRsPort.Location = New System.Drawing.Point(243, 253)
        Me.cboRsPort.Name = "cboRsPort"
        Me.cboRsPort.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboRsPort.Size = New System.Drawing.Size(70, 22)
        Me.cboRsPort.TabIndex = 11
        '
        'cboTXRef
        '
        Me.cboTXRef.BackColor = System.Drawing.SystemColors.Window
        Me.cboTXRef.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboTXRef.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTXRef.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTXRef.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboTXRef.Items.AddRange(New Object() {"External 10 MHz", "Internal 12 MHz"})
        Me.cboTXRef.Location = New System.Drawing.Point(243, 315)
        Me.cboTXRef.Name = "cboTXRef"
        Me.cboTXRef.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboTXRef.Size = New System.Drawing.Size(101, 22)
        Me.cboTXRef.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.cboTXRef, "10 MHz requires external reference kit")
        '
        'CommonDialog1
        '
        Me.CommonDialog1.Enabled = True
        Me.CommonDialog1.Location = New System.Drawing.Point(34, 415)
        Me.CommonDialog1.Name = "CommonDialog1"
        Me.CommonDialog1.OcxState = CType(resources.GetObject("CommonDialog1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.CommonDialog1.Size = New System.Drawing.Size(26, 26)
        Me.CommonDialog1.TabIndex = 0
        '
        'fraAction
        '
        Me.fraAction.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fraAction.Controls.Add(Me._CmdAction_3)
        Me.fraAction.Controls.Add(Me._CmdAction_2)
        Me.fraAction.Controls.Add(Me._CmdAction_0)
        Me.fraAction.Controls.Add(Me._CmdAction_1)
        Me.fraAction.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraAction.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraAction.Location = New System.Drawing.Point(256, 400)
        Me.fraAction.Name = "fraAction"
        Me.fraAction.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraAction.Size = New System.Drawing.Size(264, 60)
        Me.fraAction.TabIndex = 27
        Me.fraAction.TabStop = False
        Me.fraAction.Text = "Action"
        '
        'fraConfmenu
        '
        Me.fraConfmenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fraConfmenu.Controls.Add(Me._OptKGSelect_1)
        Me.fraConfmenu.Controls.Add(Me._OptKGSelect_2)
        Me.fraConfmenu.Controls.Add(Me.updRS232C)
        Me.fraConfmenu.Controls.Add(Me._lblConfmenu_11)
        Me.fraConfmenu.Controls.Add(Me.updDSPUse)
        Me.fraConfmenu.Controls.Add(Me._lblConfmenu_10)
        Me.fraConfmenu.Controls.Add(Me.txtStartingMessage)
        Me.fraConfmenu.Controls.Add(Me._lblConfmenu_9)
        Me.fraConfmenu.Controls.Add(Me.updDigitalScrambler)
        Me.fraConfmenu.Controls.Add(Me.cboF30MHzIF)
        Me.fraConfmenu.Controls.Add(Me.cboTXRef)
        Me.fraConfmenu.Controls.Add(Me.txtKillPassTime)
        Me.fraConfmenu.Controls.Add(Me.txtPINTime)
        Me.fraConfmenu.Controls.Add(Me.txtPIN)
        Me.fraConfmenu.Controls.Add(Me.cboRadioModel)
        Me.fraConfmenu.Controls.Add(Me.txtKillPass)
        Me.fraConfmenu.Controls.Add(Me.txtSerialNo)
        Me.fraConfmenu.Controls.Add(Me.cboRsPort)
        Me.fraConfmenu.Controls.Add(Me._lblConfmenu_8)
        Me.fraConfmenu.Controls.Add(Me._lblConfmenu_7)
        Me.fraConfmenu.Controls.Add(Me.Label2)
        Me.fraConfmenu.Controls.Add(Me.Label1)
        Me.fraConfmenu.Controls.Add(Me._lblConfmenu_6)
        Me.fraConfmenu.Controls.Add(Me._lblConfmenu_4)
        Me.fraConfmenu.Controls.Add(Me._lblConfmenu_3)
        Me.fraConfmenu.Controls.Add(Me._lblConfmenu_2)
        Me.fraConfmenu.Controls.Add(Me._lblConfmenu_1)
        Me.fraConfmenu.Controls.Add(Me._lblConfmenu_0)
        Me.fraConfmenu.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraConfmenu.ForeColor = System.Drawing.Color.Black
        Me.HelpProvider1.SetHelpKeyword(Me.fraConfmenu, "")
        Me.fraConfmenu.Location = New System.Drawing.Point(14, 9)
        Me.fraConfmenu.Name = "fraConfmenu"
        Me.fraConfmenu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpProvider1.SetShowHelp(Me.fraConfmenu, False)
        Me.fraConfmenu.Size = New System.Drawing.Size(506, 383)
        Me.fraConfmenu.TabIndex = 17
        Me.fraConfmenu.TabStop = False
        Me.fraConfmenu.Text = "Configuration Menu"
        '
        'updRS232C
        '
        Me.updRS232C.BackColor = System.Drawing.Color.White
        Me.updRS232C.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.updRS232C.Items.Add("RS232C")
        Me.updRS232C.Items.Add("USB")
        Me.updRS232C.Location = New System.Drawing.Point(243, 223)
        Me.updRS232C.Name = "updRS232C"
        Me.updRS232C.ReadOnly = True
        Me.updRS232C.Size = New System.Drawing.Size(70, 21)
        Me.updRS232C.TabIndex = 10
        Me.updRS232C.Text = "RS232C"
        '
        'updDSPUse
        '
        Me.updDSPUse.BackColor = System.Drawing.Color.White
        Me.updDSPUse.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.updDSPUse.Items.Add("NON")
        Me.updDSPUse.Items.Add("USE")
        Me.updDSPUse.Location = New System.Drawing.Point(243, 192)
        Me.updDSPUse.Name = "updDSPUse"
        Me.updDSPUse.ReadOnly = True
        Me.updDSPUse.Size = New System.Drawing.Size(70, 21)
        Me.updDSPUse.TabIndex = 9
        Me.updDSPUse.Text = "NON"
        '
        'txtStartingMessage
        '
        Me.txtStartingMessage.AcceptsReturn = True
        Me.txtStartingMessage.BackColor = System.Drawing.SystemColors.Window
        Me.txtStartingMessage.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStartingMessage.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtStartingMessage.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStartingMessage.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtStartingMessage.Location = New System.Drawing.Point(243, 160)
        Me.txtStartingMessage.MaxLength = 16
        Me.txtStartingMessage.Name = "txtStartingMessage"
        Me.txtStartingMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStartingMessage.Size = New System.Drawing.Size(148, 20)
        Me.txtStartingMessage.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.txtStartingMessage, "Message to display at power-on")
        '
        'updDigitalScrambler
        '
        Me.updDigitalScrambler.BackColor = System.Drawing.Color.White
        Me.updDigitalScrambler.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.updDigitalScrambler.Items.Add("NON")
        Me.updDigitalScrambler.Items.Add("USE")
        Me.updDigitalScrambler.Location = New System.Drawing.Point(243, 285)
        Me.updDigitalScrambler.Name = "updDigitalScrambler"
        Me.updDigitalScrambler.ReadOnly = True
        Me.updDigitalScrambler.SelectedIndex = 0
        Me.updDigitalScrambler.Size = New System.Drawing.Size(70, 21)
        Me.updDigitalScrambler.TabIndex = 12
        Me.updDigitalScrambler.Text = "NON"
        '
        'txtKillPassTime
        '
        Me.txtKillPassTime.AcceptsReturn = True
        Me.txtKillPassTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtKillPassTime.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKillPassTime.Enabled = False
        Me.txtKillPassTime.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKillPassTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKillPassTime.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKillPassTime.Location = New System.Drawing.Point(293, 98)
        Me.txtKillPassTime.MaxLength = 3
        Me.txtKillPassTime.Name = "txtKillPassTime"
        Me.txtKillPassTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKillPassTime.Size = New System.Drawing.Size(28, 20)
        Me.txtKillPassTime.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.txtKillPassTime, "0: Free Entry,  1-255: Entry Times,  Over Entry: Kill Mode")
        '
        'txtPINTime
        '
        Me.txtPINTime.AcceptsReturn = True
        Me.txtPINTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPINTime.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPINTime.Enabled = False
        Me.txtPINTime.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPINTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPINTime.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPINTime.Location = New System.Drawing.Point(310, 67)
        Me.txtPINTime.MaxLength = 3
        Me.txtPINTime.Name = "txtPINTime"
        Me.txtPINTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPINTime.Size = New System.Drawing.Size(29, 20)
        Me.txtPINTime.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txtPINTime, "0: Free Entry,  1-255: Entry Times,  Over Entry: Kill Mode")
        '
        'txtPIN
        '
        Me.txtPIN.AcceptsReturn = True
        Me.txtPIN.BackColor = System.Drawing.SystemColors.Window
        Me.txtPIN.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPIN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPIN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPIN.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPIN.Location = New System.Drawing.Point(243, 67)
        Me.txtPIN.MaxLength = 8
        Me.txtPIN.Name = "txtPIN"
        Me.txtPIN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPIN.Size = New System.Drawing.Size(49, 20)
        Me.txtPIN.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtPIN, "Input ID(Password) No. with 2 digits or more")
        '
        'txtKillPass
        '
        Me.txtKillPass.AcceptsReturn = True
        Me.txtKillPass.BackColor = System.Drawing.SystemColors.Window
        Me.txtKillPass.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKillPass.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKillPass.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKillPass.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKillPass.Location = New System.Drawing.Point(243, 98)
        Me.txtKillPass.MaxLength = 4
        Me.txtKillPass.Name = "txtKillPass"
        Me.txtKillPass.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKillPass.Size = New System.Drawing.Size(34, 20)
        Me.txtKillPass.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.txtKillPass, "Input Kill Data Enable Password with 4 Digits")
        '
        'txtSerialNo
        '
        Me.txtSerialNo.AcceptsReturn = True
        Me.txtSerialNo.BackColor = System.Drawing.SystemColors.Window
        Me.txtSerialNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSerialNo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSerialNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSerialNo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSerialNo.Location = New System.Drawing.Point(243, 129)
        Me.txtSerialNo.MaxLength = 8
        Me.txtSerialNo.Name = "txtSerialNo"
        Me.txtSerialNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSerialNo.Size = New System.Drawing.Size(62, 20)
        Me.txtSerialNo.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.txtSerialNo, "Serial number reference")
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 15.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(282, 97)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(9, 25)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "/"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 15.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(298, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(9, 25)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "/"
        '
        'lblCompanyMsg
        '
        Me.lblCompanyMsg.BackColor = System.Drawing.Color.Transparent
        Me.lblCompanyMsg.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCompanyMsg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompanyMsg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCompanyMsg.Location = New System.Drawing.Point(184, 464)
        Me.lblCompanyMsg.Name = "lblCompanyMsg"
        Me.lblCompanyMsg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCompanyMsg.Size = New System.Drawing.Size(264, 16)
        Me.lblCompanyMsg.TabIndex = 26
        Me.lblCompanyMsg.Text = "ZENDAVEL Communications && electronics inc."
        Me.lblCompanyMsg.Visible = False
        '
        'lblRadioModelMsg
        '
        Me.lblRadioModelMsg.BackColor = System.Drawing.Color.Transparent
        Me.lblRadioModelMsg.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioModelMsg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioModelMsg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRadioModelMsg.Location = New System.Drawing.Point(184, 480)
        Me.lblRadioModelMsg.Name = "lblRadioModelMsg"
        Me.lblRadioModelMsg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioModelMsg.Size = New System.Drawing.Size(265, 16)
        Me.lblRadioModelMsg.TabIndex = 25
        Me.lblRadioModelMsg.Text = "KG208/209 PROGRAMMING SOFT Ver 1.00"
        Me.lblRadioModelMsg.Visible = False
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
        'MSComm1
        '
        Me.MSComm1.Enabled = True
        Me.MSComm1.Location = New System.Drawing.Point(62, 406)
        Me.MSComm1.Name = "MSComm1"
        Me.MSComm1.OcxState = CType(resources.GetObject("MSComm1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.MSComm1.Size = New System.Drawing.Size(38, 38)
        Me.MSComm1.TabIndex = 28
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "FR9000_HTMLHelp.chm")
        '
        'frmConfiguration
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(530, 475)
        Me.ControlBox = False
        Me.Controls.Add(Me.CommonDialog1)
        Me.Controls.Add(Me.fraAction)
        Me.Controls.Add(Me.fraConfmenu)
        Me.Controls.Add(Me.MSComm1)
        Me.Controls.Add(Me.lblCompanyMsg)
        Me.Controls.Add(Me.lblRadioModelMsg)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpProvider1.SetHelpKeyword(Me, "Configuration Menu")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(11, 48)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "frmConfiguration"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuration"
        CType(Me.CmdAction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CommonDialog1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraAction.ResumeLayout(False)
        Me.fraConfmenu.ResumeLayout(False)
        Me.fraConfmenu.PerformLayout()
        CType(Me.lblConfmenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MSComm1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptKGSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updChangeSelect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
