Partial Class frmMainMenu
#Region "Windows Form Designer generated code "
    Private components As System.ComponentModel.IContainer
    Public MainMenu1 As System.Windows.Forms.MainMenu
    Public ToolTip1 As System.Windows.Forms.ToolTip

    Overloads Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainMenu))
        Me._CmdAction_0 = New System.Windows.Forms.Button
        Me._CmdAction_1 = New System.Windows.Forms.Button
        Me._CmdAction_2 = New System.Windows.Forms.Button
        Me._cmdMainMenu_0 = New System.Windows.Forms.Button
        Me._cmdMainMenu_1 = New System.Windows.Forms.Button
        Me._cmdMainMenu_2 = New System.Windows.Forms.Button
        Me._cmdMainMenu_3 = New System.Windows.Forms.Button
        Me._cmdMainMenu_4 = New System.Windows.Forms.Button
        Me._cmdMainMenu_6 = New System.Windows.Forms.Button
        Me._cmdMainMenu_8 = New System.Windows.Forms.Button
        Me._cmdMainMenu_9 = New System.Windows.Forms.Button
        Me._cmdMainMenu_10 = New System.Windows.Forms.Button
        Me._cmdMainMenu_11 = New System.Windows.Forms.Button
        Me._Label8_0 = New System.Windows.Forms.Label
        Me._Label8_1 = New System.Windows.Forms.Label
        Me._Label8_2 = New System.Windows.Forms.Label
        Me._Label8_3 = New System.Windows.Forms.Label
        Me._Label8_4 = New System.Windows.Forms.Label
        Me._Label8_5 = New System.Windows.Forms.Label
        Me._Label8_6 = New System.Windows.Forms.Label
        Me._Label8_7 = New System.Windows.Forms.Label
        Me._Label8_8 = New System.Windows.Forms.Label
        Me._Label8_9 = New System.Windows.Forms.Label
        Me._lblInformation_0 = New System.Windows.Forms.Label
        Me._lblInformation_1 = New System.Windows.Forms.Label
        Me._lblInformation_2 = New System.Windows.Forms.Label
        Me._lblInformation_3 = New System.Windows.Forms.Label
        Me._lblInformation_4 = New System.Windows.Forms.Label
        Me._lblInformation_6 = New System.Windows.Forms.Label
        Me._lblInformation_11 = New System.Windows.Forms.Label
        Me._lblInformation_12 = New System.Windows.Forms.Label
        Me._lblInformation_13 = New System.Windows.Forms.Label
        Me._lblInformation_14 = New System.Windows.Forms.Label
        Me.CmdAction = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.cmdMainMenu = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me._cmdMainMenu_12 = New System.Windows.Forms.Button
        Me._cmdMainMenu_13 = New System.Windows.Forms.Button
        Me.fraAction = New System.Windows.Forms.GroupBox
        Me.fraInformation = New System.Windows.Forms.GroupBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.lblVersion = New System.Windows.Forms.Label
        Me.lblStartingMessage = New System.Windows.Forms.Label
        Me.lblFirmware = New System.Windows.Forms.Label
        Me.lblRS232C = New System.Windows.Forms.Label
        Me.lblDSPUse = New System.Windows.Forms.Label
        Me.lblDgiScrm = New System.Windows.Forms.Label
        Me.lblSerialNo = New System.Windows.Forms.Label
        Me.lblKillPass = New System.Windows.Forms.Label
        Me.lblRadioName = New System.Windows.Forms.Label
        Me.lblPin = New System.Windows.Forms.Label
        Me.fraMainMenu = New System.Windows.Forms.Panel
        Me.lblMainMenu = New System.Windows.Forms.Label
        Me.Label8 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lblCompanyMsg = New System.Windows.Forms.Label
        Me.lblInformation = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lblRadioModelMsg = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Shape2 = New System.Windows.Forms.Label
        Me.Shape3 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CmdAction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdMainMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraAction.SuspendLayout()
        Me.fraInformation.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.fraMainMenu.SuspendLayout()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_CmdAction_0
        '
        Me._CmdAction_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._CmdAction_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._CmdAction_0.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CmdAction_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdAction.SetIndex(Me._CmdAction_0, CType(0, Short))
        Me._CmdAction_0.Location = New System.Drawing.Point(19, 29)
        Me._CmdAction_0.Name = "_CmdAction_0"
        Me._CmdAction_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CmdAction_0.Size = New System.Drawing.Size(66, 29)
        Me._CmdAction_0.TabIndex = 12
        Me._CmdAction_0.Text = "Config"
        Me.ToolTip1.SetToolTip(Me._CmdAction_0, "Go to configuration menu")
        Me._CmdAction_0.UseVisualStyleBackColor = False
        '
        '_CmdAction_1
        '
        Me._CmdAction_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._CmdAction_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._CmdAction_1.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CmdAction_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdAction.SetIndex(Me._CmdAction_1, CType(1, Short))
        Me._CmdAction_1.Location = New System.Drawing.Point(183, 29)
        Me._CmdAction_1.Name = "_CmdAction_1"
        Me._CmdAction_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CmdAction_1.Size = New System.Drawing.Size(66, 29)
        Me._CmdAction_1.TabIndex = 14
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
        Me._CmdAction_2.Location = New System.Drawing.Point(102, 29)
        Me._CmdAction_2.Name = "_CmdAction_2"
        Me._CmdAction_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CmdAction_2.Size = New System.Drawing.Size(66, 29)
        Me._CmdAction_2.TabIndex = 13
        Me._CmdAction_2.Text = "Startup"
        Me.ToolTip1.SetToolTip(Me._CmdAction_2, "Go to startup screen")
        Me._CmdAction_2.UseVisualStyleBackColor = False
        '
        '_cmdMainMenu_0
        '
        Me._cmdMainMenu_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._cmdMainMenu_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMainMenu_0.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdMainMenu_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMainMenu.SetIndex(Me._cmdMainMenu_0, CType(0, Short))
        Me._cmdMainMenu_0.Location = New System.Drawing.Point(62, 33)
        Me._cmdMainMenu_0.Name = "_cmdMainMenu_0"
        Me._cmdMainMenu_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMainMenu_0.Size = New System.Drawing.Size(152, 29)
        Me._cmdMainMenu_0.TabIndex = 0
        Me._cmdMainMenu_0.Text = "Channel Menu"
        Me.ToolTip1.SetToolTip(Me._cmdMainMenu_0, "Set channel parameters")
        Me._cmdMainMenu_0.UseVisualStyleBackColor = False
        '
        '_cmdMainMenu_1
        '
        Me._cmdMainMenu_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._cmdMainMenu_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMainMenu_1.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdMainMenu_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMainMenu.SetIndex(Me._cmdMainMenu_1, CType(1, Short))
        Me._cmdMainMenu_1.Location = New System.Drawing.Point(62, 67)
        Me._cmdMainMenu_1.Name = "_cmdMainMenu_1"
        Me._cmdMainMenu_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMainMenu_1.Size = New System.Drawing.Size(152, 30)
        Me._cmdMainMenu_1.TabIndex = 1
        Me._cmdMainMenu_1.Text = "Miscellaneous"
        Me.ToolTip1.SetToolTip(Me._cmdMainMenu_1, "Set miscellaneous parameters")
        Me._cmdMainMenu_1.UseVisualStyleBackColor = False
        '
        '_cmdMainMenu_2
        '
        Me._cmdMainMenu_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._cmdMainMenu_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMainMenu_2.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdMainMenu_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMainMenu.SetIndex(Me._cmdMainMenu_2, CType(2, Short))
        Me._cmdMainMenu_2.Location = New System.Drawing.Point(62, 102)
        Me._cmdMainMenu_2.Name = "_cmdMainMenu_2"
        Me._cmdMainMenu_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMainMenu_2.Size = New System.Drawing.Size(152, 30)
        Me._cmdMainMenu_2.TabIndex = 2
        Me._cmdMainMenu_2.Text = "Encode Set"
        Me._cmdMainMenu_2.UseVisualStyleBackColor = False
        '
        '_cmdMainMenu_3
        '
        Me._cmdMainMenu_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._cmdMainMenu_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMainMenu_3.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdMainMenu_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMainMenu.SetIndex(Me._cmdMainMenu_3, CType(3, Short))
        Me._cmdMainMenu_3.Location = New System.Drawing.Point(62, 137)
        Me._cmdMainMenu_3.Name = "_cmdMainMenu_3"
        Me._cmdMainMenu_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMainMenu_3.Size = New System.Drawing.Size(152, 29)
        Me._cmdMainMenu_3.TabIndex = 3
        Me._cmdMainMenu_3.Text = "Scan Set"
        Me._cmdMainMenu_3.UseVisualStyleBackColor = False
        '
        '_cmdMainMenu_4
        '
        Me._cmdMainMenu_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._cmdMainMenu_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMainMenu_4.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdMainMenu_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMainMenu.SetIndex(Me._cmdMainMenu_4, CType(4, Short))
        Me._cmdMainMenu_4.Location = New System.Drawing.Point(62, 171)
        Me._cmdMainMenu_4.Name = "_cmdMainMenu_4"
        Me._cmdMainMenu_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMainMenu_4.Size = New System.Drawing.Size(152, 30)
        Me._cmdMainMenu_4.TabIndex = 4
        Me._cmdMainMenu_4.Text = "Memory Encode"
        Me._cmdMainMenu_4.UseVisualStyleBackColor = False
        '
        '_cmdMainMenu_6
        '
        Me._cmdMainMenu_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._cmdMainMenu_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMainMenu_6.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdMainMenu_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMainMenu.SetIndex(Me._cmdMainMenu_6, CType(6, Short))
        Me._cmdMainMenu_6.Location = New System.Drawing.Point(62, 206)
        Me._cmdMainMenu_6.Name = "_cmdMainMenu_6"
        Me._cmdMainMenu_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMainMenu_6.Size = New System.Drawing.Size(152, 30)
        Me._cmdMainMenu_6.TabIndex = 5
        Me._cmdMainMenu_6.Text = "Decode Set"
        Me._cmdMainMenu_6.UseVisualStyleBackColor = False
        '
        '_cmdMainMenu_8
        '
        Me._cmdMainMenu_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._cmdMainMenu_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMainMenu_8.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdMainMenu_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMainMenu.SetIndex(Me._cmdMainMenu_8, CType(8, Short))
        Me._cmdMainMenu_8.Location = New System.Drawing.Point(62, 345)
        Me._cmdMainMenu_8.Name = "_cmdMainMenu_8"
        Me._cmdMainMenu_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMainMenu_8.Size = New System.Drawing.Size(152, 29)
        Me._cmdMainMenu_8.TabIndex = 9
        Me._cmdMainMenu_8.Text = "File Utility"
        Me.ToolTip1.SetToolTip(Me._cmdMainMenu_8, "Open/Save radio configuration data to a file")
        Me._cmdMainMenu_8.UseVisualStyleBackColor = False
        '
        '_cmdMainMenu_9
        '
        Me._cmdMainMenu_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._cmdMainMenu_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMainMenu_9.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdMainMenu_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMainMenu.SetIndex(Me._cmdMainMenu_9, CType(9, Short))
        Me._cmdMainMenu_9.Location = New System.Drawing.Point(62, 379)
        Me._cmdMainMenu_9.Name = "_cmdMainMenu_9"
        Me._cmdMainMenu_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMainMenu_9.Size = New System.Drawing.Size(152, 30)
        Me._cmdMainMenu_9.TabIndex = 10
        Me._cmdMainMenu_9.Text = "Programing"
        Me.ToolTip1.SetToolTip(Me._cmdMainMenu_9, "Read/Write radio configuration data to the radio")
        Me._cmdMainMenu_9.UseVisualStyleBackColor = False
        '
        '_cmdMainMenu_10
        '
        Me._cmdMainMenu_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._cmdMainMenu_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMainMenu_10.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdMainMenu_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMainMenu.SetIndex(Me._cmdMainMenu_10, CType(10, Short))
        Me._cmdMainMenu_10.Location = New System.Drawing.Point(62, 414)
        Me._cmdMainMenu_10.Name = "_cmdMainMenu_10"
        Me._cmdMainMenu_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMainMenu_10.Size = New System.Drawing.Size(152, 30)
        Me._cmdMainMenu_10.TabIndex = 11
        Me._cmdMainMenu_10.Text = "Print Out"
        Me.ToolTip1.SetToolTip(Me._cmdMainMenu_10, "Print radio configuration data")
        Me._cmdMainMenu_10.UseVisualStyleBackColor = False
        '
        '_cmdMainMenu_11
        '
        Me._cmdMainMenu_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._cmdMainMenu_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMainMenu_11.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdMainMenu_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMainMenu.SetIndex(Me._cmdMainMenu_11, CType(11, Short))
        Me._cmdMainMenu_11.Location = New System.Drawing.Point(62, 276)
        Me._cmdMainMenu_11.Name = "_cmdMainMenu_11"
        Me._cmdMainMenu_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMainMenu_11.Size = New System.Drawing.Size(152, 29)
        Me._cmdMainMenu_11.TabIndex = 7
        Me._cmdMainMenu_11.Text = "P25 Set"
        Me.ToolTip1.SetToolTip(Me._cmdMainMenu_11, "Set P25 parameters")
        Me._cmdMainMenu_11.UseVisualStyleBackColor = False
        '
        '_Label8_0
        '
        Me._Label8_0.BackColor = System.Drawing.Color.Transparent
        Me._Label8_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label8_0.Font = New System.Drawing.Font("Arial Narrow", 17.0!)
        Me._Label8_0.ForeColor = System.Drawing.Color.White
        Me._Label8_0.Location = New System.Drawing.Point(133, -10)
        Me._Label8_0.Name = "_Label8_0"
        Me._Label8_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label8_0.Size = New System.Drawing.Size(27, 29)
        Me._Label8_0.TabIndex = 32
        Me._Label8_0.Text = ":"
        Me._Label8_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label8_1
        '
        Me._Label8_1.BackColor = System.Drawing.Color.Transparent
        Me._Label8_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label8_1.Font = New System.Drawing.Font("Arial Narrow", 17.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label8_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.SetIndex(Me._Label8_1, CType(1, Short))
        Me._Label8_1.Location = New System.Drawing.Point(157, 55)
        Me._Label8_1.Name = "_Label8_1"
        Me._Label8_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label8_1.Size = New System.Drawing.Size(27, 25)
        Me._Label8_1.TabIndex = 32
        Me._Label8_1.Text = ":"
        Me._Label8_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label8_2
        '
        Me._Label8_2.BackColor = System.Drawing.Color.Transparent
        Me._Label8_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label8_2.Font = New System.Drawing.Font("Arial Narrow", 17.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label8_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.SetIndex(Me._Label8_2, CType(2, Short))
        Me._Label8_2.Location = New System.Drawing.Point(157, 86)
        Me._Label8_2.Name = "_Label8_2"
        Me._Label8_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label8_2.Size = New System.Drawing.Size(27, 24)
        Me._Label8_2.TabIndex = 33
        Me._Label8_2.Text = ":"
        Me._Label8_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label8_3
        '
        Me._Label8_3.BackColor = System.Drawing.Color.Transparent
        Me._Label8_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label8_3.Font = New System.Drawing.Font("Arial Narrow", 17.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label8_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.SetIndex(Me._Label8_3, CType(3, Short))
        Me._Label8_3.Location = New System.Drawing.Point(157, 116)
        Me._Label8_3.Name = "_Label8_3"
        Me._Label8_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label8_3.Size = New System.Drawing.Size(27, 25)
        Me._Label8_3.TabIndex = 34
        Me._Label8_3.Text = ":"
        Me._Label8_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label8_4
        '
        Me._Label8_4.BackColor = System.Drawing.Color.Transparent
        Me._Label8_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label8_4.Font = New System.Drawing.Font("Arial Narrow", 17.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label8_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.SetIndex(Me._Label8_4, CType(4, Short))
        Me._Label8_4.Location = New System.Drawing.Point(157, 147)
        Me._Label8_4.Name = "_Label8_4"
        Me._Label8_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label8_4.Size = New System.Drawing.Size(27, 25)
        Me._Label8_4.TabIndex = 35
        Me._Label8_4.Text = ":"
        Me._Label8_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label8_5
        '
        Me._Label8_5.BackColor = System.Drawing.Color.Transparent
        Me._Label8_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label8_5.Font = New System.Drawing.Font("Arial Narrow", 17.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label8_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.SetIndex(Me._Label8_5, CType(5, Short))
        Me._Label8_5.Location = New System.Drawing.Point(157, 178)
        Me._Label8_5.Name = "_Label8_5"
        Me._Label8_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label8_5.Size = New System.Drawing.Size(27, 25)
        Me._Label8_5.TabIndex = 36
        Me._Label8_5.Text = ":"
        Me._Label8_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label8_6
        '
        Me._Label8_6.BackColor = System.Drawing.Color.Transparent
        Me._Label8_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label8_6.Font = New System.Drawing.Font("Arial Narrow", 17.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label8_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.SetIndex(Me._Label8_6, CType(6, Short))
        Me._Label8_6.Location = New System.Drawing.Point(157, 209)
        Me._Label8_6.Name = "_Label8_6"
        Me._Label8_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label8_6.Size = New System.Drawing.Size(27, 25)
        Me._Label8_6.TabIndex = 37
        Me._Label8_6.Text = ":"
        Me._Label8_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label8_7
        '
        Me._Label8_7.BackColor = System.Drawing.Color.Transparent
        Me._Label8_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label8_7.Font = New System.Drawing.Font("Arial Narrow", 17.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label8_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.SetIndex(Me._Label8_7, CType(7, Short))
        Me._Label8_7.Location = New System.Drawing.Point(157, 240)
        Me._Label8_7.Name = "_Label8_7"
        Me._Label8_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label8_7.Size = New System.Drawing.Size(27, 25)
        Me._Label8_7.TabIndex = 40
        Me._Label8_7.Text = ":"
        Me._Label8_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label8_8
        '
        Me._Label8_8.BackColor = System.Drawing.Color.Transparent
        Me._Label8_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label8_8.Font = New System.Drawing.Font("Arial Narrow", 17.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label8_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.SetIndex(Me._Label8_8, CType(8, Short))
        Me._Label8_8.Location = New System.Drawing.Point(157, 271)
        Me._Label8_8.Name = "_Label8_8"
        Me._Label8_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label8_8.Size = New System.Drawing.Size(27, 25)
        Me._Label8_8.TabIndex = 43
        Me._Label8_8.Text = ":"
        Me._Label8_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label8_9
        '
        Me._Label8_9.BackColor = System.Drawing.Color.Transparent
        Me._Label8_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label8_9.Font = New System.Drawing.Font("Arial Narrow", 17.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label8_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.SetIndex(Me._Label8_9, CType(9, Short))
        Me._Label8_9.Location = New System.Drawing.Point(157, 302)
        Me._Label8_9.Name = "_Label8_9"
        Me._Label8_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label8_9.Size = New System.Drawing.Size(27, 25)
        Me._Label8_9.TabIndex = 46
        Me._Label8_9.Text = ":"
        Me._Label8_9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblInformation_0
        '
        Me._lblInformation_0.AutoSize = True
        Me._lblInformation_0.BackColor = System.Drawing.Color.Transparent
        Me._lblInformation_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblInformation_0.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblInformation_0.ForeColor = System.Drawing.Color.White
        Me.lblInformation.SetIndex(Me._lblInformation_0, CType(0, Short))
        Me._lblInformation_0.Location = New System.Drawing.Point(2, -2)
        Me._lblInformation_0.Name = "_lblInformation_0"
        Me._lblInformation_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblInformation_0.Size = New System.Drawing.Size(62, 18)
        Me._lblInformation_0.TabIndex = 22
        Me._lblInformation_0.Text = "p-kgprg"
        '
        '_lblInformation_1
        '
        Me._lblInformation_1.AutoSize = True
        Me._lblInformation_1.BackColor = System.Drawing.Color.Transparent
        Me._lblInformation_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblInformation_1.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblInformation_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInformation.SetIndex(Me._lblInformation_1, CType(1, Short))
        Me._lblInformation_1.Location = New System.Drawing.Point(24, 63)
        Me._lblInformation_1.Name = "_lblInformation_1"
        Me._lblInformation_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblInformation_1.Size = New System.Drawing.Size(96, 18)
        Me._lblInformation_1.TabIndex = 20
        Me._lblInformation_1.Text = "Radio Name"
        '
        '_lblInformation_2
        '
        Me._lblInformation_2.AutoSize = True
        Me._lblInformation_2.BackColor = System.Drawing.Color.Transparent
        Me._lblInformation_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblInformation_2.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblInformation_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInformation.SetIndex(Me._lblInformation_2, CType(2, Short))
        Me._lblInformation_2.Location = New System.Drawing.Point(24, 94)
        Me._lblInformation_2.Name = "_lblInformation_2"
        Me._lblInformation_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblInformation_2.Size = New System.Drawing.Size(33, 18)
        Me._lblInformation_2.TabIndex = 19
        Me._lblInformation_2.Text = "PIN"
        '
        '_lblInformation_3
        '
        Me._lblInformation_3.AutoSize = True
        Me._lblInformation_3.BackColor = System.Drawing.Color.Transparent
        Me._lblInformation_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblInformation_3.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblInformation_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInformation.SetIndex(Me._lblInformation_3, CType(3, Short))
        Me._lblInformation_3.Location = New System.Drawing.Point(24, 125)
        Me._lblInformation_3.Name = "_lblInformation_3"
        Me._lblInformation_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblInformation_3.Size = New System.Drawing.Size(73, 18)
        Me._lblInformation_3.TabIndex = 18
        Me._lblInformation_3.Text = "Kill Pass."
        '
        '_lblInformation_4
        '
        Me._lblInformation_4.AutoSize = True
        Me._lblInformation_4.BackColor = System.Drawing.Color.Transparent
        Me._lblInformation_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblInformation_4.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblInformation_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInformation.SetIndex(Me._lblInformation_4, CType(4, Short))
        Me._lblInformation_4.Location = New System.Drawing.Point(24, 156)
        Me._lblInformation_4.Name = "_lblInformation_4"
        Me._lblInformation_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblInformation_4.Size = New System.Drawing.Size(77, 18)
        Me._lblInformation_4.TabIndex = 17
        Me._lblInformation_4.Text = "Serial No."
        '
        '_lblInformation_6
        '
        Me._lblInformation_6.AutoSize = True
        Me._lblInformation_6.BackColor = System.Drawing.Color.Transparent
        Me._lblInformation_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblInformation_6.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblInformation_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInformation.SetIndex(Me._lblInformation_6, CType(6, Short))
        Me._lblInformation_6.Location = New System.Drawing.Point(24, 279)
        Me._lblInformation_6.Name = "_lblInformation_6"
        Me._lblInformation_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblInformation_6.Size = New System.Drawing.Size(82, 18)
        Me._lblInformation_6.TabIndex = 15
        Me._lblInformation_6.Text = "Dgi. Scrm."
        '
        '_lblInformation_11
        '
        Me._lblInformation_11.AutoSize = True
        Me._lblInformation_11.BackColor = System.Drawing.Color.Transparent
        Me._lblInformation_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblInformation_11.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblInformation_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInformation.SetIndex(Me._lblInformation_11, CType(11, Short))
        Me._lblInformation_11.Location = New System.Drawing.Point(24, 310)
        Me._lblInformation_11.Name = "_lblInformation_11"
        Me._lblInformation_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblInformation_11.Size = New System.Drawing.Size(74, 18)
        Me._lblInformation_11.TabIndex = 52
        Me._lblInformation_11.Text = "Firmware"
        '
        '_lblInformation_12
        '
        Me._lblInformation_12.AutoSize = True
        Me._lblInformation_12.BackColor = System.Drawing.Color.Transparent
        Me._lblInformation_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblInformation_12.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblInformation_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInformation.SetIndex(Me._lblInformation_12, CType(12, Short))
        Me._lblInformation_12.Location = New System.Drawing.Point(24, 186)
        Me._lblInformation_12.Name = "_lblInformation_12"
        Me._lblInformation_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblInformation_12.Size = New System.Drawing.Size(131, 18)
        Me._lblInformation_12.TabIndex = 16
        Me._lblInformation_12.Text = "Starting Message"
        '
        '_lblInformation_13
        '
        Me._lblInformation_13.AutoSize = True
        Me._lblInformation_13.BackColor = System.Drawing.Color.Transparent
        Me._lblInformation_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblInformation_13.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblInformation_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInformation.SetIndex(Me._lblInformation_13, CType(13, Short))
        Me._lblInformation_13.Location = New System.Drawing.Point(24, 217)
        Me._lblInformation_13.Name = "_lblInformation_13"
        Me._lblInformation_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblInformation_13.Size = New System.Drawing.Size(74, 18)
        Me._lblInformation_13.TabIndex = 44
        Me._lblInformation_13.Text = "DSP Use"
        '
        '_lblInformation_14
        '
        Me._lblInformation_14.AutoSize = True
        Me._lblInformation_14.BackColor = System.Drawing.Color.Transparent
        Me._lblInformation_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblInformation_14.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblInformation_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInformation.SetIndex(Me._lblInformation_14, CType(14, Short))
        Me._lblInformation_14.Location = New System.Drawing.Point(24, 248)
        Me._lblInformation_14.Name = "_lblInformation_14"
        Me._lblInformation_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblInformation_14.Size = New System.Drawing.Size(106, 18)
        Me._lblInformation_14.TabIndex = 47
        Me._lblInformation_14.Text = "RS232C/USB"
        '
        '_cmdMainMenu_12
        '
        Me._cmdMainMenu_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._cmdMainMenu_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMainMenu_12.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdMainMenu_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMainMenu.SetIndex(Me._cmdMainMenu_12, CType(12, Short))
        Me._cmdMainMenu_12.Location = New System.Drawing.Point(62, 310)
        Me._cmdMainMenu_12.Name = "_cmdMainMenu_12"
        Me._cmdMainMenu_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMainMenu_12.Size = New System.Drawing.Size(152, 30)
        Me._cmdMainMenu_12.TabIndex = 8
        Me._cmdMainMenu_12.Text = "CWID Set"
        Me.ToolTip1.SetToolTip(Me._cmdMainMenu_12, "Set CWID parameters")
        Me._cmdMainMenu_12.UseVisualStyleBackColor = False
        '
        '_cmdMainMenu_13
        '
        Me._cmdMainMenu_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._cmdMainMenu_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMainMenu_13.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdMainMenu_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMainMenu.SetIndex(Me._cmdMainMenu_13, CType(13, Short))
        Me._cmdMainMenu_13.Location = New System.Drawing.Point(62, 241)
        Me._cmdMainMenu_13.Name = "_cmdMainMenu_13"
        Me._cmdMainMenu_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMainMenu_13.Size = New System.Drawing.Size(152, 30)
        Me._cmdMainMenu_13.TabIndex = 6
        Me._cmdMainMenu_13.Text = "Channel Steering"
        Me.ToolTip1.SetToolTip(Me._cmdMainMenu_13, "Configure Channel Steering")
        Me._cmdMainMenu_13.UseVisualStyleBackColor = False
        '
        'fraAction
        '
        Me.fraAction.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fraAction.Controls.Add(Me._CmdAction_2)
        Me.fraAction.Controls.Add(Me._CmdAction_1)
        Me.fraAction.Controls.Add(Me._CmdAction_0)
        Me.fraAction.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraAction.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraAction.Location = New System.Drawing.Point(448, 376)
        Me.fraAction.Name = "fraAction"
        Me.fraAction.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraAction.Size = New System.Drawing.Size(264, 79)
        Me.fraAction.TabIndex = 22
        Me.fraAction.TabStop = False
        Me.fraAction.Text = "Action"
        '
        'fraInformation
        '
        Me.fraInformation.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fraInformation.Controls.Add(Me.Panel4)
        Me.fraInformation.Controls.Add(Me.lblStartingMessage)
        Me.fraInformation.Controls.Add(Me.lblFirmware)
        Me.fraInformation.Controls.Add(Me.lblRS232C)
        Me.fraInformation.Controls.Add(Me.lblDSPUse)
        Me.fraInformation.Controls.Add(Me.lblDgiScrm)
        Me.fraInformation.Controls.Add(Me.lblSerialNo)
        Me.fraInformation.Controls.Add(Me.lblKillPass)
        Me.fraInformation.Controls.Add(Me.lblRadioName)
        Me.fraInformation.Controls.Add(Me.lblPin)
        Me.fraInformation.Controls.Add(Me._lblInformation_11)
        Me.fraInformation.Controls.Add(Me._lblInformation_14)
        Me.fraInformation.Controls.Add(Me._Label8_9)
        Me.fraInformation.Controls.Add(Me._lblInformation_13)
        Me.fraInformation.Controls.Add(Me._Label8_8)
        Me.fraInformation.Controls.Add(Me._Label8_7)
        Me.fraInformation.Controls.Add(Me._Label8_6)
        Me.fraInformation.Controls.Add(Me._Label8_5)
        Me.fraInformation.Controls.Add(Me._Label8_4)
        Me.fraInformation.Controls.Add(Me._Label8_3)
        Me.fraInformation.Controls.Add(Me._Label8_2)
        Me.fraInformation.Controls.Add(Me._Label8_1)
        Me.fraInformation.Controls.Add(Me._lblInformation_1)
        Me.fraInformation.Controls.Add(Me._lblInformation_2)
        Me.fraInformation.Controls.Add(Me._lblInformation_3)
        Me.fraInformation.Controls.Add(Me._lblInformation_4)
        Me.fraInformation.Controls.Add(Me._lblInformation_12)
        Me.fraInformation.Controls.Add(Me._lblInformation_6)
        Me.fraInformation.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraInformation.ForeColor = System.Drawing.Color.Black
        Me.fraInformation.Location = New System.Drawing.Point(328, 24)
        Me.fraInformation.Name = "fraInformation"
        Me.fraInformation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraInformation.Size = New System.Drawing.Size(384, 344)
        Me.fraInformation.TabIndex = 14
        Me.fraInformation.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.lblVersion)
        Me.Panel4.Controls.Add(Me._Label8_0)
        Me.Panel4.Controls.Add(Me._lblInformation_0)
        Me.Panel4.Location = New System.Drawing.Point(24, 33)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(333, 18)
        Me.Panel4.TabIndex = 57
        '
        'lblVersion
        '
        Me.lblVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVersion.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ForeColor = System.Drawing.Color.White
        Me.lblVersion.Location = New System.Drawing.Point(155, -1)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVersion.Size = New System.Drawing.Size(162, 18)
        Me.lblVersion.TabIndex = 33
        Me.lblVersion.Text = "lblVersion"
        '
        'lblStartingMessage
        '
        Me.lblStartingMessage.AutoSize = True
        Me.lblStartingMessage.BackColor = System.Drawing.Color.Transparent
        Me.lblStartingMessage.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStartingMessage.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartingMessage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStartingMessage.Location = New System.Drawing.Point(179, 186)
        Me.lblStartingMessage.Name = "lblStartingMessage"
        Me.lblStartingMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStartingMessage.Size = New System.Drawing.Size(146, 18)
        Me.lblStartingMessage.TabIndex = 29
        Me.lblStartingMessage.Text = "lblStarting Message"
        '
        'lblFirmware
        '
        Me.lblFirmware.AutoSize = True
        Me.lblFirmware.BackColor = System.Drawing.Color.Transparent
        Me.lblFirmware.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFirmware.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFirmware.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFirmware.Location = New System.Drawing.Point(179, 310)
        Me.lblFirmware.Name = "lblFirmware"
        Me.lblFirmware.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFirmware.Size = New System.Drawing.Size(76, 18)
        Me.lblFirmware.TabIndex = 53
        Me.lblFirmware.Text = "lblSoftVer"
        '
        'lblRS232C
        '
        Me.lblRS232C.AutoSize = True
        Me.lblRS232C.BackColor = System.Drawing.Color.Transparent
        Me.lblRS232C.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRS232C.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRS232C.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRS232C.Location = New System.Drawing.Point(179, 248)
        Me.lblRS232C.Name = "lblRS232C"
        Me.lblRS232C.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRS232C.Size = New System.Drawing.Size(84, 18)
        Me.lblRS232C.TabIndex = 48
        Me.lblRS232C.Text = "lblRS232C"
        '
        'lblDSPUse
        '
        Me.lblDSPUse.AutoSize = True
        Me.lblDSPUse.BackColor = System.Drawing.Color.Transparent
        Me.lblDSPUse.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDSPUse.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDSPUse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDSPUse.Location = New System.Drawing.Point(179, 217)
        Me.lblDSPUse.Name = "lblDSPUse"
        Me.lblDSPUse.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDSPUse.Size = New System.Drawing.Size(85, 18)
        Me.lblDSPUse.TabIndex = 45
        Me.lblDSPUse.Text = "lblDSPUse"
        '
        'lblDgiScrm
        '
        Me.lblDgiScrm.AutoSize = True
        Me.lblDgiScrm.BackColor = System.Drawing.Color.Transparent
        Me.lblDgiScrm.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDgiScrm.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDgiScrm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDgiScrm.Location = New System.Drawing.Point(179, 279)
        Me.lblDgiScrm.Name = "lblDgiScrm"
        Me.lblDgiScrm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDgiScrm.Size = New System.Drawing.Size(85, 18)
        Me.lblDgiScrm.TabIndex = 30
        Me.lblDgiScrm.Text = "lblDgiScrm"
        '
        'lblSerialNo
        '
        Me.lblSerialNo.AutoSize = True
        Me.lblSerialNo.BackColor = System.Drawing.Color.Transparent
        Me.lblSerialNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSerialNo.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSerialNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSerialNo.Location = New System.Drawing.Point(179, 156)
        Me.lblSerialNo.Name = "lblSerialNo"
        Me.lblSerialNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSerialNo.Size = New System.Drawing.Size(84, 18)
        Me.lblSerialNo.TabIndex = 28
        Me.lblSerialNo.Text = "lblSerialNo"
        '
        'lblKillPass
        '
        Me.lblKillPass.AutoSize = True
        Me.lblKillPass.BackColor = System.Drawing.Color.Transparent
        Me.lblKillPass.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKillPass.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKillPass.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblKillPass.Location = New System.Drawing.Point(179, 125)
        Me.lblKillPass.Name = "lblKillPass"
        Me.lblKillPass.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblKillPass.Size = New System.Drawing.Size(80, 18)
        Me.lblKillPass.TabIndex = 27
        Me.lblKillPass.Text = "lblKillPass"
        '
        'lblRadioName
        '
        Me.lblRadioName.AutoSize = True
        Me.lblRadioName.BackColor = System.Drawing.Color.Transparent
        Me.lblRadioName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioName.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRadioName.Location = New System.Drawing.Point(179, 63)
        Me.lblRadioName.Name = "lblRadioName"
        Me.lblRadioName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioName.Size = New System.Drawing.Size(107, 18)
        Me.lblRadioName.TabIndex = 26
        Me.lblRadioName.Text = "lblRadioName"
        '
        'lblPin
        '
        Me.lblPin.AutoSize = True
        Me.lblPin.BackColor = System.Drawing.Color.Transparent
        Me.lblPin.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPin.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPin.Location = New System.Drawing.Point(179, 94)
        Me.lblPin.Name = "lblPin"
        Me.lblPin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPin.Size = New System.Drawing.Size(46, 18)
        Me.lblPin.TabIndex = 25
        Me.lblPin.Text = "lblPin"
        '
        'fraMainMenu
        '
        Me.fraMainMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fraMainMenu.Controls.Add(Me._cmdMainMenu_13)
        Me.fraMainMenu.Controls.Add(Me._cmdMainMenu_12)
        Me.fraMainMenu.Controls.Add(Me._cmdMainMenu_3)
        Me.fraMainMenu.Controls.Add(Me._cmdMainMenu_10)
        Me.fraMainMenu.Controls.Add(Me._cmdMainMenu_9)
        Me.fraMainMenu.Controls.Add(Me._cmdMainMenu_8)
        Me.fraMainMenu.Controls.Add(Me._cmdMainMenu_11)
        Me.fraMainMenu.Controls.Add(Me._cmdMainMenu_6)
        Me.fraMainMenu.Controls.Add(Me._cmdMainMenu_4)
        Me.fraMainMenu.Controls.Add(Me._cmdMainMenu_2)
        Me.fraMainMenu.Controls.Add(Me._cmdMainMenu_1)
        Me.fraMainMenu.Controls.Add(Me._cmdMainMenu_0)
        Me.fraMainMenu.Controls.Add(Me.lblMainMenu)
        Me.fraMainMenu.Cursor = System.Windows.Forms.Cursors.Default
        Me.fraMainMenu.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraMainMenu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraMainMenu.Location = New System.Drawing.Point(24, 24)
        Me.fraMainMenu.Name = "fraMainMenu"
        Me.fraMainMenu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraMainMenu.Size = New System.Drawing.Size(276, 453)
        Me.fraMainMenu.TabIndex = 50
        Me.fraMainMenu.Text = "Frame1"
        '
        'lblMainMenu
        '
        Me.lblMainMenu.BackColor = System.Drawing.Color.Transparent
        Me.lblMainMenu.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMainMenu.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMainMenu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMainMenu.Location = New System.Drawing.Point(63, 9)
        Me.lblMainMenu.Name = "lblMainMenu"
        Me.lblMainMenu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMainMenu.Size = New System.Drawing.Size(147, 23)
        Me.lblMainMenu.TabIndex = 51
        Me.lblMainMenu.Text = "[   Main  Menu   ]"
        Me.lblMainMenu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCompanyMsg
        '
        Me.lblCompanyMsg.BackColor = System.Drawing.Color.Transparent
        Me.lblCompanyMsg.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCompanyMsg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompanyMsg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCompanyMsg.Location = New System.Drawing.Point(432, 464)
        Me.lblCompanyMsg.Name = "lblCompanyMsg"
        Me.lblCompanyMsg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCompanyMsg.Size = New System.Drawing.Size(288, 16)
        Me.lblCompanyMsg.TabIndex = 23
        Me.lblCompanyMsg.Text = "Contoso Radio Ltd."
        Me.lblCompanyMsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCompanyMsg.Visible = False
        '
        'lblRadioModelMsg
        '
        Me.lblRadioModelMsg.BackColor = System.Drawing.Color.Transparent
        Me.lblRadioModelMsg.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadioModelMsg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRadioModelMsg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRadioModelMsg.Location = New System.Drawing.Point(432, 480)
        Me.lblRadioModelMsg.Name = "lblRadioModelMsg"
        Me.lblRadioModelMsg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadioModelMsg.Size = New System.Drawing.Size(288, 16)
        Me.lblRadioModelMsg.TabIndex = 13
        Me.lblRadioModelMsg.Text = "KG208/209 PROGRAMMING SOFT Ver 1.11"
        Me.lblRadioModelMsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRadioModelMsg.Visible = False
        '
        'mnuHelp
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHelp})
        Me.mnuHelp.Index = 0
        Me.mnuHelp.Text = "Help(&H)"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(40, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(276, 450)
        Me.Panel1.TabIndex = 54
        '
        'Shape2
        '
        Me.Shape2.BackColor = System.Drawing.Color.Transparent
        Me.Shape2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Shape2.Location = New System.Drawing.Point(16, 16)
        Me.Shape2.Name = "Shape2"
        Me.Shape2.Size = New System.Drawing.Size(704, 480)
        Me.Shape2.TabIndex = 52
        '
        'Shape3
        '
        Me.Shape3.BackColor = System.Drawing.Color.RoyalBlue
        Me.Shape3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Shape3.Location = New System.Drawing.Point(8, 8)
        Me.Shape3.Name = "Shape3"
        Me.Shape3.Size = New System.Drawing.Size(720, 496)
        Me.Shape3.TabIndex = 53
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "FR9000_HTMLHelp.chm")
        '
        'frmMainMenu
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(8, 19)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(738, 515)
        Me.Controls.Add(Me.fraMainMenu)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.fraAction)
        Me.Controls.Add(Me.fraInformation)
        Me.Controls.Add(Me.lblCompanyMsg)
        Me.Controls.Add(Me.lblRadioModelMsg)
        Me.Controls.Add(Me.Shape2)
        Me.Controls.Add(Me.Shape3)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpProvider1.SetHelpKeyword(Me, "Main Menu")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 61)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "frmMainMenu"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MainMenu"
        CType(Me.CmdAction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdMainMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraAction.ResumeLayout(False)
        Me.fraInformation.ResumeLayout(False)
        Me.fraInformation.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.fraMainMenu.ResumeLayout(False)
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
    Public WithEvents _CmdAction_0 As System.Windows.Forms.Button
    Public WithEvents _CmdAction_1 As System.Windows.Forms.Button
    Public WithEvents _CmdAction_2 As System.Windows.Forms.Button
    Public WithEvents _cmdMainMenu_0 As System.Windows.Forms.Button
    Public WithEvents _cmdMainMenu_1 As System.Windows.Forms.Button
    Public WithEvents _cmdMainMenu_2 As System.Windows.Forms.Button
    Public WithEvents _cmdMainMenu_3 As System.Windows.Forms.Button
    Public WithEvents _cmdMainMenu_4 As System.Windows.Forms.Button
    Public WithEvents _cmdMainMenu_6 As System.Windows.Forms.Button
    Public WithEvents _cmdMainMenu_8 As System.Windows.Forms.Button
    Public WithEvents _cmdMainMenu_9 As System.Windows.Forms.Button
    Public WithEvents _cmdMainMenu_10 As System.Windows.Forms.Button
    Public WithEvents _cmdMainMenu_11 As System.Windows.Forms.Button
    Public WithEvents _Label8_0 As System.Windows.Forms.Label
    Public WithEvents _Label8_1 As System.Windows.Forms.Label
    Public WithEvents _Label8_2 As System.Windows.Forms.Label
    Public WithEvents _Label8_3 As System.Windows.Forms.Label
    Public WithEvents _Label8_4 As System.Windows.Forms.Label
    Public WithEvents _Label8_5 As System.Windows.Forms.Label
    Public WithEvents _Label8_6 As System.Windows.Forms.Label
    Public WithEvents _Label8_7 As System.Windows.Forms.Label
    Public WithEvents _Label8_8 As System.Windows.Forms.Label
    Public WithEvents _Label8_9 As System.Windows.Forms.Label
    Public WithEvents _lblInformation_0 As System.Windows.Forms.Label
    Public WithEvents _lblInformation_1 As System.Windows.Forms.Label
    Public WithEvents _lblInformation_2 As System.Windows.Forms.Label
    Public WithEvents _lblInformation_3 As System.Windows.Forms.Label
    Public WithEvents _lblInformation_4 As System.Windows.Forms.Label
    Public WithEvents _lblInformation_6 As System.Windows.Forms.Label
    Public WithEvents _lblInformation_11 As System.Windows.Forms.Label
    Public WithEvents _lblInformation_12 As System.Windows.Forms.Label
    Public WithEvents _lblInformation_13 As System.Windows.Forms.Label
    Public WithEvents _lblInformation_14 As System.Windows.Forms.Label
    Public WithEvents CmdAction As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents cmdMainMenu As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents CommonDialog1 As AxMSComDlg.AxCommonDialog
    Public WithEvents fraAction As System.Windows.Forms.GroupBox
    Public WithEvents fraInformation As System.Windows.Forms.GroupBox
    Public WithEvents fraMainMenu As System.Windows.Forms.Panel
    Public WithEvents Label8 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lblCompanyMsg As System.Windows.Forms.Label
    Public WithEvents lblDgiScrm As System.Windows.Forms.Label
    Public WithEvents lblDSPUse As System.Windows.Forms.Label
    Public WithEvents lblFirmware As System.Windows.Forms.Label
    Public WithEvents lblInformation As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lblKillPass As System.Windows.Forms.Label
    Public WithEvents lblMainMenu As System.Windows.Forms.Label
    Public WithEvents lblPin As System.Windows.Forms.Label
    Public WithEvents lblRadioModelMsg As System.Windows.Forms.Label
    Public WithEvents lblRadioName As System.Windows.Forms.Label
    Public WithEvents lblRS232C As System.Windows.Forms.Label
    Public WithEvents lblSerialNo As System.Windows.Forms.Label
    Public WithEvents lblStartingMessage As System.Windows.Forms.Label
    Public WithEvents lblVersion As System.Windows.Forms.Label
    Public WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Public WithEvents Shape2 As System.Windows.Forms.Label
    Public WithEvents Shape3 As System.Windows.Forms.Label
    Public WithEvents _cmdMainMenu_12 As System.Windows.Forms.Button
    Public WithEvents _cmdMainMenu_13 As System.Windows.Forms.Button
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
End Class
