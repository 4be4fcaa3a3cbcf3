Partial Class frmFileDelet
#Region "Windows Form Designer generated code "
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
	Public WithEvents Drive1 As Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
	Public WithEvents Dir1 As Microsoft.VisualBasic.Compatibility.VB6.DirListBox
    Public WithEvents _CmdAction_1 As System.Windows.Forms.Button
    Public WithEvents _CmdAction_0 As System.Windows.Forms.Button
    Public WithEvents fraAction As System.Windows.Forms.GroupBox
	Public WithEvents filSetUpFile As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
    Public WithEvents LabChangePath As System.Windows.Forms.Label
    Public WithEvents labFileList As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
    Public WithEvents CmdAction As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFileDelet))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me._CmdAction_1 = New System.Windows.Forms.Button
		Me.Drive1 = New Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
		Me.Dir1 = New Microsoft.VisualBasic.Compatibility.VB6.DirListBox
		Me.fraAction = New System.Windows.Forms.GroupBox
		Me._CmdAction_0 = New System.Windows.Forms.Button
		Me.filSetUpFile = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox
		Me.LabChangePath = New System.Windows.Forms.Label
		Me.labFileList = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.CmdAction = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
		Me.fraAction.SuspendLayout()
		CType(Me.CmdAction, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'_CmdAction_1
		'
		Me._CmdAction_1.BackColor = System.Drawing.Color.FromARGB(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me._CmdAction_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._CmdAction_1.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._CmdAction_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdAction.SetIndex(Me._CmdAction_1, CType(1, Short))
		Me._CmdAction_1.Location = New System.Drawing.Point(75, 20)
		Me._CmdAction_1.Name = "_CmdAction_1"
		Me._CmdAction_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._CmdAction_1.Size = New System.Drawing.Size(56, 26)
		Me._CmdAction_1.TabIndex = 2
		Me._CmdAction_1.Text = "Exit"
		Me.ToolTip1.SetToolTip(Me._CmdAction_1, "Close this menu")
		Me._CmdAction_1.UseVisualStyleBackColor = False
		'
		'Drive1
		'
		Me.Drive1.BackColor = System.Drawing.SystemColors.Window
		Me.Drive1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Drive1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Drive1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Drive1.FormattingEnabled = True
		Me.Drive1.Location = New System.Drawing.Point(33, 52)
		Me.Drive1.Name = "Drive1"
		Me.Drive1.Size = New System.Drawing.Size(133, 23)
		Me.Drive1.TabIndex = 7
		Me.Drive1.TabStop = False
		'
		'Dir1
		'
		Me.Dir1.BackColor = System.Drawing.SystemColors.Window
		Me.Dir1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Dir1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Dir1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Dir1.FormattingEnabled = True
		Me.Dir1.IntegralHeight = False
		Me.Dir1.Location = New System.Drawing.Point(33, 78)
		Me.Dir1.Name = "Dir1"
		Me.Dir1.Size = New System.Drawing.Size(193, 137)
		Me.Dir1.TabIndex = 6
		Me.Dir1.TabStop = False
		'
		'fraAction
		'
		Me.fraAction.BackColor = System.Drawing.Color.FromARGB(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.fraAction.Controls.Add(Me._CmdAction_1)
		Me.fraAction.Controls.Add(Me._CmdAction_0)
		Me.fraAction.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraAction.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraAction.Location = New System.Drawing.Point(353, 217)
		Me.fraAction.Name = "fraAction"
		Me.fraAction.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraAction.Size = New System.Drawing.Size(143, 56)
		Me.fraAction.TabIndex = 4
		Me.fraAction.TabStop = False
		Me.fraAction.Text = "Action"
		'
		'_CmdAction_0
		'
		Me._CmdAction_0.BackColor = System.Drawing.Color.FromARGB(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me._CmdAction_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._CmdAction_0.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._CmdAction_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdAction.SetIndex(Me._CmdAction_0, CType(0, Short))
		Me._CmdAction_0.Location = New System.Drawing.Point(10, 20)
		Me._CmdAction_0.Name = "_CmdAction_0"
		Me._CmdAction_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._CmdAction_0.Size = New System.Drawing.Size(56, 26)
		Me._CmdAction_0.TabIndex = 1
		Me._CmdAction_0.Text = "Delete"
		Me._CmdAction_0.UseVisualStyleBackColor = False
		'
		'filSetUpFile
		'
		Me.filSetUpFile.BackColor = System.Drawing.SystemColors.Window
		Me.filSetUpFile.Cursor = System.Windows.Forms.Cursors.Default
		Me.filSetUpFile.ForeColor = System.Drawing.SystemColors.WindowText
		Me.filSetUpFile.FormattingEnabled = True
		Me.filSetUpFile.Location = New System.Drawing.Point(253, 69)
		Me.filSetUpFile.Name = "filSetUpFile"
		Me.filSetUpFile.Pattern = "*.*"
		Me.filSetUpFile.Size = New System.Drawing.Size(241, 134)
		Me.filSetUpFile.TabIndex = 0
		'
		'LabChangePath
		'
		Me.LabChangePath.BackColor = System.Drawing.Color.White
		Me.LabChangePath.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.LabChangePath.Cursor = System.Windows.Forms.Cursors.Default
		Me.LabChangePath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.LabChangePath.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LabChangePath.Location = New System.Drawing.Point(33, 217)
		Me.LabChangePath.Name = "LabChangePath"
		Me.LabChangePath.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LabChangePath.Size = New System.Drawing.Size(193, 59)
		Me.LabChangePath.TabIndex = 8
		Me.LabChangePath.Text = "LabChangePath"
		'
		'labFileList
		'
		Me.labFileList.BackColor = System.Drawing.Color.Transparent
		Me.labFileList.Cursor = System.Windows.Forms.Cursors.Default
		Me.labFileList.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.labFileList.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labFileList.Location = New System.Drawing.Point(254, 43)
		Me.labFileList.Name = "labFileList"
		Me.labFileList.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.labFileList.Size = New System.Drawing.Size(232, 19)
		Me.labFileList.TabIndex = 5
		Me.labFileList.Text = "File List"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 15.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(139, 12)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(253, 25)
		Me.Label1.TabIndex = 3
		Me.Label1.Text = "File Delete"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'frmFileDelet
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.Color.FromARGB(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(530, 296)
		Me.ControlBox = False
		Me.Controls.Add(Me.Drive1)
		Me.Controls.Add(Me.Dir1)
		Me.Controls.Add(Me.fraAction)
		Me.Controls.Add(Me.filSetUpFile)
		Me.Controls.Add(Me.LabChangePath)
		Me.Controls.Add(Me.labFileList)
		Me.Controls.Add(Me.Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 23)
		Me.MaximizeBox = False
		Me.Name = "frmFileDelet"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "FileDelete"
		Me.fraAction.ResumeLayout(False)
		CType(Me.CmdAction, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
