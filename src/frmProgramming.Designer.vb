<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmProgramming
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public MainMenu1 As System.Windows.Forms.MainMenu
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents _comReadWrite_0 As System.Windows.Forms.Button
	Public WithEvents _comReadWrite_1 As System.Windows.Forms.Button
	Public WithEvents _comReadWrite_2 As System.Windows.Forms.Button
	Public WithEvents _labRate_0 As System.Windows.Forms.Label
	Public WithEvents _labRate_1 As System.Windows.Forms.Label
	Public WithEvents comExit As System.Windows.Forms.Button
	Public WithEvents CommonDialog1 As AxMSComDlg.AxCommonDialog
	Public WithEvents comReadWrite As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents labTitle As System.Windows.Forms.Label
	Public WithEvents labRate As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents mnuHelp As System.Windows.Forms.MenuItem
	Public WithEvents MSComm1 As AxMSCommLib.AxMSComm
	Friend WithEvents prbProcessRate As System.Windows.Forms.ProgressBar
	Public WithEvents tmrWait As System.Windows.Forms.Timer
	Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProgramming))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.comExit = New System.Windows.Forms.Button
		Me._comReadWrite_2 = New System.Windows.Forms.Button
		Me._comReadWrite_1 = New System.Windows.Forms.Button
		Me._comReadWrite_0 = New System.Windows.Forms.Button
		Me.CommonDialog1 = New AxMSComDlg.AxCommonDialog
		Me.tmrWait = New System.Windows.Forms.Timer(Me.components)
		Me.MSComm1 = New AxMSCommLib.AxMSComm
		Me._labRate_1 = New System.Windows.Forms.Label
		Me._labRate_0 = New System.Windows.Forms.Label
		Me.labTitle = New System.Windows.Forms.Label
		Me.comReadWrite = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
		Me.labRate = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
		Me.mnuHelp = New System.Windows.Forms.MenuItem
		Me.prbProcessRate = New System.Windows.Forms.ProgressBar
		Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
		CType(Me.CommonDialog1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.MSComm1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.comReadWrite, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.labRate, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'comExit
		'
		Me.comExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.comExit.Cursor = System.Windows.Forms.Cursors.Default
		Me.comExit.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.comExit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.comExit.Location = New System.Drawing.Point(78, 154)
		Me.comExit.Name = "comExit"
		Me.comExit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.comExit.Size = New System.Drawing.Size(192, 32)
		Me.comExit.TabIndex = 3
		Me.comExit.Tag = "0"
		Me.comExit.Text = "Exit"
		Me.ToolTip1.SetToolTip(Me.comExit, "Close this menu")
		Me.comExit.UseVisualStyleBackColor = False
		'
		'_comReadWrite_2
		'
		Me._comReadWrite_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me._comReadWrite_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._comReadWrite_2.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._comReadWrite_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.comReadWrite.SetIndex(Me._comReadWrite_2, CType(2, Short))
		Me._comReadWrite_2.Location = New System.Drawing.Point(78, 116)
		Me._comReadWrite_2.Name = "_comReadWrite_2"
		Me._comReadWrite_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._comReadWrite_2.Size = New System.Drawing.Size(192, 32)
		Me._comReadWrite_2.TabIndex = 2
		Me._comReadWrite_2.Text = "Program Delete"
		Me.ToolTip1.SetToolTip(Me._comReadWrite_2, "Delete all configuration data on the radio at click")
		Me._comReadWrite_2.UseVisualStyleBackColor = False
		'
		'_comReadWrite_1
		'
		Me._comReadWrite_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me._comReadWrite_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._comReadWrite_1.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._comReadWrite_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.comReadWrite.SetIndex(Me._comReadWrite_1, CType(1, Short))
		Me._comReadWrite_1.Location = New System.Drawing.Point(78, 79)
		Me._comReadWrite_1.Name = "_comReadWrite_1"
		Me._comReadWrite_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._comReadWrite_1.Size = New System.Drawing.Size(192, 32)
		Me._comReadWrite_1.TabIndex = 1
		Me._comReadWrite_1.Text = "Program Write"
		Me.ToolTip1.SetToolTip(Me._comReadWrite_1, "Write all configuration data to the radio at click")
		Me._comReadWrite_1.UseVisualStyleBackColor = False
		'
		'_comReadWrite_0
		'
		Me._comReadWrite_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me._comReadWrite_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._comReadWrite_0.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._comReadWrite_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.comReadWrite.SetIndex(Me._comReadWrite_0, CType(0, Short))
		Me._comReadWrite_0.Location = New System.Drawing.Point(78, 41)
		Me._comReadWrite_0.Name = "_comReadWrite_0"
		Me._comReadWrite_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._comReadWrite_0.Size = New System.Drawing.Size(192, 32)
		Me._comReadWrite_0.TabIndex = 0
		Me._comReadWrite_0.Text = "Program Read"
		Me.ToolTip1.SetToolTip(Me._comReadWrite_0, "Read all configuration data from the radio at click")
		Me._comReadWrite_0.UseVisualStyleBackColor = False
		'
		'CommonDialog1
		'
		Me.CommonDialog1.Enabled = True
		Me.CommonDialog1.Location = New System.Drawing.Point(316, 104)
		Me.CommonDialog1.Name = "CommonDialog1"
		Me.CommonDialog1.OcxState = CType(resources.GetObject("CommonDialog1.OcxState"), System.Windows.Forms.AxHost.State)
		Me.CommonDialog1.Size = New System.Drawing.Size(26, 26)
		Me.CommonDialog1.TabIndex = 0
		'
		'tmrWait
		'
		Me.tmrWait.Interval = 1
		'
		'MSComm1
		'
		Me.MSComm1.Enabled = True
		Me.MSComm1.Location = New System.Drawing.Point(304, 6)
		Me.MSComm1.Name = "MSComm1"
		Me.MSComm1.OcxState = CType(resources.GetObject("MSComm1.OcxState"), System.Windows.Forms.AxHost.State)
		Me.MSComm1.Size = New System.Drawing.Size(38, 38)
		Me.MSComm1.TabIndex = 4
		'
		'_labRate_1
		'
		Me._labRate_1.BackColor = System.Drawing.Color.Transparent
		Me._labRate_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._labRate_1.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._labRate_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labRate.SetIndex(Me._labRate_1, CType(1, Short))
		Me._labRate_1.Location = New System.Drawing.Point(303, 181)
		Me._labRate_1.Name = "_labRate_1"
		Me._labRate_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labRate_1.Size = New System.Drawing.Size(38, 16)
		Me._labRate_1.TabIndex = 7
		Me._labRate_1.Text = "100%"
		Me._labRate_1.Visible = False
		'
		'_labRate_0
		'
		Me._labRate_0.BackColor = System.Drawing.Color.Transparent
		Me._labRate_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._labRate_0.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._labRate_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labRate.SetIndex(Me._labRate_0, CType(0, Short))
		Me._labRate_0.Location = New System.Drawing.Point(11, 181)
		Me._labRate_0.Name = "_labRate_0"
		Me._labRate_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labRate_0.Size = New System.Drawing.Size(25, 16)
		Me._labRate_0.TabIndex = 6
		Me._labRate_0.Text = "0%"
		Me._labRate_0.Visible = False
		'
		'labTitle
		'
		Me.labTitle.BackColor = System.Drawing.Color.Transparent
		Me.labTitle.Cursor = System.Windows.Forms.Cursors.Default
		Me.labTitle.Font = New System.Drawing.Font("Arial", 15.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.labTitle.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labTitle.Location = New System.Drawing.Point(47, 8)
		Me.labTitle.Name = "labTitle"
		Me.labTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.labTitle.Size = New System.Drawing.Size(253, 25)
		Me.labTitle.TabIndex = 4
		Me.labTitle.Text = "Program Menu"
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
		'prbProcessRate
		'
		Me.prbProcessRate.Location = New System.Drawing.Point(11, 200)
		Me.prbProcessRate.Name = "prbProcessRate"
		Me.prbProcessRate.Size = New System.Drawing.Size(325, 27)
		Me.prbProcessRate.TabIndex = 8
		Me.prbProcessRate.Visible = False
		'
		'HelpProvider1
		'
		Me.HelpProvider1.HelpNamespace = System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "FR9000_HTMLHelp.chm")
		'
		'frmProgramming
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(348, 240)
		Me.ControlBox = False
		Me.Controls.Add(Me.prbProcessRate)
		Me.Controls.Add(Me.CommonDialog1)
		Me.Controls.Add(Me.comExit)
		Me.Controls.Add(Me._comReadWrite_2)
		Me.Controls.Add(Me._comReadWrite_1)
		Me.Controls.Add(Me._comReadWrite_0)
		Me.Controls.Add(Me.MSComm1)
		Me.Controls.Add(Me._labRate_1)
		Me.Controls.Add(Me._labRate_0)
		Me.Controls.Add(Me.labTitle)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.HelpProvider1.SetHelpKeyword(Me, "Program Menu")
		Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.KeywordIndex)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 60)
		Me.MaximizeBox = False
		Me.Menu = Me.MainMenu1
		Me.Name = "frmProgramming"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.HelpProvider1.SetShowHelp(Me, True)
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Programming"
		CType(Me.CommonDialog1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.MSComm1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.comReadWrite, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.labRate, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
