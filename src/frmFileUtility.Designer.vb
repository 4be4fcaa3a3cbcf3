Option Strict Off
Option Explicit On
Partial Class frmFileUtility
    Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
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
	Public WithEvents CommonDialog1 As AxMSComDlg.AxCommonDialog
	Public WithEvents dlgFileReadWrite As AxMSComDlg.AxCommonDialog
	Public WithEvents tmrWait As System.Windows.Forms.Timer
	Public WithEvents comExit As System.Windows.Forms.Button
	Public WithEvents _comReadWrite_2 As System.Windows.Forms.Button
	Public WithEvents _comReadWrite_1 As System.Windows.Forms.Button
	Public WithEvents _comReadWrite_0 As System.Windows.Forms.Button
	Public WithEvents labTitle As System.Windows.Forms.Label
	Public WithEvents comReadWrite As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents mnuHelp As System.Windows.Forms.MenuItem
	Public MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFileUtility))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.comExit = New System.Windows.Forms.Button
		Me._comReadWrite_2 = New System.Windows.Forms.Button
		Me._comReadWrite_1 = New System.Windows.Forms.Button
		Me._comReadWrite_0 = New System.Windows.Forms.Button
		Me.CommonDialog1 = New AxMSComDlg.AxCommonDialog
		Me.dlgFileReadWrite = New AxMSComDlg.AxCommonDialog
		Me.tmrWait = New System.Windows.Forms.Timer(components)
		Me.labTitle = New System.Windows.Forms.Label
		Me.comReadWrite = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(components)
		Me.MainMenu1 = New System.Windows.Forms.MainMenu(components)
		Me.mnuHelp = New System.Windows.Forms.MenuItem
		Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
		CType(Me.CommonDialog1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.dlgFileReadWrite, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.comReadWrite, System.ComponentModel.ISupportInitialize).BeginInit()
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
		Me._comReadWrite_2.Text = "File Delete"
		Me.ToolTip1.SetToolTip(Me._comReadWrite_2, "Delete radio configuration file")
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
		Me._comReadWrite_1.Text = "File Write"
		Me.ToolTip1.SetToolTip(Me._comReadWrite_1, "Save radio configuration file")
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
		Me._comReadWrite_0.Text = "File Read"
		Me.ToolTip1.SetToolTip(Me._comReadWrite_0, "Open radio configuration file")
		Me._comReadWrite_0.UseVisualStyleBackColor = False
		'
		'CommonDialog1
		'
		Me.CommonDialog1.Enabled = True
		Me.CommonDialog1.Location = New System.Drawing.Point(309, 93)
		Me.CommonDialog1.Name = "CommonDialog1"
		Me.CommonDialog1.OcxState = CType(resources.GetObject("CommonDialog1.OcxState"), System.Windows.Forms.AxHost.State)
		Me.CommonDialog1.Size = New System.Drawing.Size(26, 26)
		Me.CommonDialog1.TabIndex = 0
		'
		'dlgFileReadWrite
		'
		Me.dlgFileReadWrite.Enabled = True
		Me.dlgFileReadWrite.Location = New System.Drawing.Point(311, 17)
		Me.dlgFileReadWrite.Name = "dlgFileReadWrite"
		Me.dlgFileReadWrite.OcxState = CType(resources.GetObject("dlgFileReadWrite.OcxState"), System.Windows.Forms.AxHost.State)
		Me.dlgFileReadWrite.Size = New System.Drawing.Size(32, 32)
		Me.dlgFileReadWrite.TabIndex = 1
		'
		'tmrWait
		'
		Me.tmrWait.Interval = 1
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
		Me.labTitle.Text = "File Utility Menu"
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
		'HelpProvider1
		'
		Me.HelpProvider1.HelpNamespace = System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "FR9000_HTMLHelp.chm")
		'
		'frmFileUtility
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(348, 214)
		Me.ControlBox = False
		Me.Controls.Add(Me.CommonDialog1)
		Me.Controls.Add(Me.dlgFileReadWrite)
		Me.Controls.Add(Me.comExit)
		Me.Controls.Add(Me._comReadWrite_2)
		Me.Controls.Add(Me._comReadWrite_1)
		Me.Controls.Add(Me._comReadWrite_0)
		Me.Controls.Add(Me.labTitle)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.HelpProvider1.SetHelpKeyword(Me, "File Menu")
		Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.KeywordIndex)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 60)
		Me.MaximizeBox = False
		Me.Menu = Me.MainMenu1
		Me.Name = "frmFileUtility"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.HelpProvider1.SetShowHelp(Me, True)
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "FileUtility"
		CType(Me.CommonDialog1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dlgFileReadWrite, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.comReadWrite, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
End Class
