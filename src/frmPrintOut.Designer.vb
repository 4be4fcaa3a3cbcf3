Partial Class frmPrintOut
#Region "Windows Form Designer generated code "
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrintOut))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkOutText = New System.Windows.Forms.CheckBox
        Me.comExit = New System.Windows.Forms.Button
        Me.comPrinter = New System.Windows.Forms.Button
        Me.comTitleName = New System.Windows.Forms.Button
        Me.txtPrintTitleName = New System.Windows.Forms.TextBox
        Me.CommonDialog1 = New AxMSComDlg.AxCommonDialog
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.tmrLight = New System.Windows.Forms.Timer(Me.components)
        Me.codPrinterSetting = New AxMSComDlg.AxCommonDialog
        Me._comPrintStart_1 = New System.Windows.Forms.Button
        Me.labPrintTitle = New System.Windows.Forms.Label
        Me.lblMessage = New System.Windows.Forms.Label
        Me.labTitle = New System.Windows.Forms.Label
        Me.comPrintStart = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.cboGroup = New System.Windows.Forms.ComboBox
        Me.lblGroup = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.CommonDialog1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        CType(Me.codPrinterSetting, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.comPrintStart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkOutText
        '
        Me.chkOutText.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkOutText.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkOutText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOutText.Location = New System.Drawing.Point(16, 72)
        Me.chkOutText.Name = "chkOutText"
        Me.chkOutText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkOutText.Size = New System.Drawing.Size(88, 18)
        Me.chkOutText.TabIndex = 0
        Me.chkOutText.Text = "Text Output"
        Me.ToolTip1.SetToolTip(Me.chkOutText, "Output Radio configuration data to the text file")
        Me.chkOutText.UseVisualStyleBackColor = False
        '
        'comExit
        '
        Me.comExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.comExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.comExit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.comExit.Location = New System.Drawing.Point(16, 24)
        Me.comExit.Name = "comExit"
        Me.comExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.comExit.Size = New System.Drawing.Size(64, 32)
        Me.comExit.TabIndex = 2
        Me.comExit.Tag = "0"
        Me.comExit.Text = "Exit"
        Me.ToolTip1.SetToolTip(Me.comExit, "Close this menu")
        Me.comExit.UseVisualStyleBackColor = False
        '
        'comPrinter
        '
        Me.comPrinter.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.comPrinter.Cursor = System.Windows.Forms.Cursors.Default
        Me.comPrinter.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comPrinter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.comPrinter.Location = New System.Drawing.Point(16, 24)
        Me.comPrinter.Name = "comPrinter"
        Me.comPrinter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.comPrinter.Size = New System.Drawing.Size(104, 32)
        Me.comPrinter.TabIndex = 1
        Me.comPrinter.Tag = "0"
        Me.comPrinter.Text = "Change Printer"
        Me.ToolTip1.SetToolTip(Me.comPrinter, "Printer Selection")
        Me.comPrinter.UseVisualStyleBackColor = False
        '
        'comTitleName
        '
        Me.comTitleName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.comTitleName.Cursor = System.Windows.Forms.Cursors.Default
        Me.comTitleName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comTitleName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.comTitleName.Location = New System.Drawing.Point(24, 168)
        Me.comTitleName.Name = "comTitleName"
        Me.comTitleName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.comTitleName.Size = New System.Drawing.Size(115, 40)
        Me.comTitleName.TabIndex = 4
        Me.comTitleName.Text = "Set Print Title"
        Me.ToolTip1.SetToolTip(Me.comTitleName, "Add title to print out")
        Me.comTitleName.UseVisualStyleBackColor = False
        '
        'txtPrintTitleName
        '
        Me.txtPrintTitleName.AcceptsReturn = True
        Me.txtPrintTitleName.BackColor = System.Drawing.SystemColors.Window
        Me.txtPrintTitleName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPrintTitleName.Enabled = False
        Me.txtPrintTitleName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrintTitleName.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPrintTitleName.Location = New System.Drawing.Point(16, 240)
        Me.txtPrintTitleName.MaxLength = 30
        Me.txtPrintTitleName.Name = "txtPrintTitleName"
        Me.txtPrintTitleName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPrintTitleName.Size = New System.Drawing.Size(277, 22)
        Me.txtPrintTitleName.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.txtPrintTitleName, "Input title for print out")
        '
        'CommonDialog1
        '
        Me.CommonDialog1.Enabled = True
        Me.CommonDialog1.Location = New System.Drawing.Point(112, 48)
        Me.CommonDialog1.Name = "CommonDialog1"
        Me.CommonDialog1.OcxState = CType(resources.GetObject("CommonDialog1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.CommonDialog1.Size = New System.Drawing.Size(26, 26)
        Me.CommonDialog1.TabIndex = 0
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Frame1.Controls.Add(Me.chkOutText)
        Me.Frame1.Controls.Add(Me.comPrinter)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(160, 104)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(136, 104)
        Me.Frame1.TabIndex = 5
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Printer Settings"
        '
        'tmrLight
        '
        Me.tmrLight.Interval = 1
        '
        'codPrinterSetting
        '
        Me.codPrinterSetting.Enabled = True
        Me.codPrinterSetting.Location = New System.Drawing.Point(152, 48)
        Me.codPrinterSetting.Name = "codPrinterSetting"
        Me.codPrinterSetting.OcxState = CType(resources.GetObject("codPrinterSetting.OcxState"), System.Windows.Forms.AxHost.State)
        Me.codPrinterSetting.Size = New System.Drawing.Size(32, 32)
        Me.codPrinterSetting.TabIndex = 1
        '
        '_comPrintStart_1
        '
        Me._comPrintStart_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._comPrintStart_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._comPrintStart_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._comPrintStart_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.comPrintStart.SetIndex(Me._comPrintStart_1, CType(1, Short))
        Me._comPrintStart_1.Location = New System.Drawing.Point(24, 96)
        Me._comPrintStart_1.Name = "_comPrintStart_1"
        Me._comPrintStart_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._comPrintStart_1.Size = New System.Drawing.Size(115, 40)
        Me._comPrintStart_1.TabIndex = 3
        Me._comPrintStart_1.Text = "Data Print"
        Me._comPrintStart_1.UseVisualStyleBackColor = False
        '
        'labPrintTitle
        '
        Me.labPrintTitle.BackColor = System.Drawing.Color.Transparent
        Me.labPrintTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.labPrintTitle.Enabled = False
        Me.labPrintTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPrintTitle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labPrintTitle.Location = New System.Drawing.Point(24, 224)
        Me.labPrintTitle.Name = "labPrintTitle"
        Me.labPrintTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.labPrintTitle.Size = New System.Drawing.Size(116, 17)
        Me.labPrintTitle.TabIndex = 10
        Me.labPrintTitle.Text = "Print Title Name :"
        '
        'lblMessage
        '
        Me.lblMessage.BackColor = System.Drawing.Color.Transparent
        Me.lblMessage.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMessage.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.ForeColor = System.Drawing.Color.Blue
        Me.lblMessage.Location = New System.Drawing.Point(152, 272)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMessage.Size = New System.Drawing.Size(135, 24)
        Me.lblMessage.TabIndex = 8
        Me.lblMessage.Text = "Now Printing !"
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblMessage.Visible = False
        '
        'labTitle
        '
        Me.labTitle.BackColor = System.Drawing.Color.Transparent
        Me.labTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.labTitle.Font = New System.Drawing.Font("Arial", 15.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTitle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labTitle.Location = New System.Drawing.Point(104, 16)
        Me.labTitle.Name = "labTitle"
        Me.labTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.labTitle.Size = New System.Drawing.Size(96, 25)
        Me.labTitle.TabIndex = 7
        Me.labTitle.Text = "Print Out"
        Me.labTitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.labTitle.Visible = False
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
        'PrintDocument1
        '
        '
        'cboGroup
        '
        Me.cboGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGroup.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.cboGroup.Items.AddRange(New Object() {"All", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboGroup.Location = New System.Drawing.Point(64, 32)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(48, 23)
        Me.cboGroup.TabIndex = 2
        '
        'lblGroup
        '
        Me.lblGroup.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblGroup.Location = New System.Drawing.Point(16, 32)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(40, 18)
        Me.lblGroup.TabIndex = 90
        Me.lblGroup.Text = "Group"
        Me.lblGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.comExit)
        Me.GroupBox1.Location = New System.Drawing.Point(200, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(96, 72)
        Me.GroupBox1.TabIndex = 91
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Action"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GroupBox1)
        Me.GroupBox2.Controls.Add(Me.cboGroup)
        Me.GroupBox2.Controls.Add(Me.lblGroup)
        Me.GroupBox2.Controls.Add(Me.labTitle)
        Me.GroupBox2.Controls.Add(Me.codPrinterSetting)
        Me.GroupBox2.Controls.Add(Me.CommonDialog1)
        Me.GroupBox2.Controls.Add(Me.Frame1)
        Me.GroupBox2.Controls.Add(Me.txtPrintTitleName)
        Me.GroupBox2.Controls.Add(Me.labPrintTitle)
        Me.GroupBox2.Controls.Add(Me.lblMessage)
        Me.GroupBox2.Controls.Add(Me.comTitleName)
        Me.GroupBox2.Controls.Add(Me._comPrintStart_1)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(312, 304)
        Me.GroupBox2.TabIndex = 92
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Print Menu"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "FR9000_HTMLHelp.chm")
        '
        'frmPrintOut
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(330, 323)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpProvider1.SetHelpKeyword(Me, "Print Out Menu")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 60)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "frmPrintOut"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Print"
        CType(Me.CommonDialog1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        CType(Me.codPrinterSetting, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.comPrintStart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
	Private components As System.ComponentModel.IContainer
	Public MainMenu1 As System.Windows.Forms.MainMenu
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents _comPrintStart_1 As System.Windows.Forms.Button
	Friend WithEvents cboGroup As System.Windows.Forms.ComboBox
	Public WithEvents chkOutText As System.Windows.Forms.CheckBox
	Public WithEvents codPrinterSetting As AxMSComDlg.AxCommonDialog
	Public WithEvents comExit As System.Windows.Forms.Button
	Public WithEvents CommonDialog1 As AxMSComDlg.AxCommonDialog
	Public WithEvents comPrinter As System.Windows.Forms.Button
	Public WithEvents comPrintStart As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents comTitleName As System.Windows.Forms.Button
	Public WithEvents labPrintTitle As System.Windows.Forms.Label
	Public WithEvents labTitle As System.Windows.Forms.Label
	Friend WithEvents lblGroup As System.Windows.Forms.Label
	Public WithEvents lblMessage As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
	Public WithEvents tmrLight As System.Windows.Forms.Timer
	Public WithEvents txtPrintTitleName As System.Windows.Forms.TextBox
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
	
#End Region 
End Class
