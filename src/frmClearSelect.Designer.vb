Partial Class frmClearSelect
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
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cmdExit As System.Windows.Forms.Button
	Public WithEvents cmdAllDataClear As System.Windows.Forms.Button
	Public WithEvents cmdChannelClear As System.Windows.Forms.Button
	Public WithEvents labInitializeMenu As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmClearSelect))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cmdAllDataClear = New System.Windows.Forms.Button
        Me.cmdChannelClear = New System.Windows.Forms.Button
        Me.labInitializeMenu = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(29, 102)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(184, 23)
        Me.cmdExit.TabIndex = 2
        Me.cmdExit.Text = "Exit"
        Me.ToolTip1.SetToolTip(Me.cmdExit, "Close this menu")
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'cmdAllDataClear
        '
        Me.cmdAllDataClear.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdAllDataClear.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAllDataClear.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAllDataClear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAllDataClear.Location = New System.Drawing.Point(29, 70)
        Me.cmdAllDataClear.Name = "cmdAllDataClear"
        Me.cmdAllDataClear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAllDataClear.Size = New System.Drawing.Size(184, 23)
        Me.cmdAllDataClear.TabIndex = 1
        Me.cmdAllDataClear.Text = "Clear All Data"
        Me.cmdAllDataClear.UseVisualStyleBackColor = False
        '
        'cmdChannelClear
        '
        Me.cmdChannelClear.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdChannelClear.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdChannelClear.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChannelClear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdChannelClear.Location = New System.Drawing.Point(29, 38)
        Me.cmdChannelClear.Name = "cmdChannelClear"
        Me.cmdChannelClear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdChannelClear.Size = New System.Drawing.Size(184, 23)
        Me.cmdChannelClear.TabIndex = 0
        Me.cmdChannelClear.Text = "Clear Channel Data"
        Me.cmdChannelClear.UseVisualStyleBackColor = False
        '
        'labInitializeMenu
        '
        Me.labInitializeMenu.BackColor = System.Drawing.Color.Transparent
        Me.labInitializeMenu.Cursor = System.Windows.Forms.Cursors.Default
        Me.labInitializeMenu.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labInitializeMenu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labInitializeMenu.Location = New System.Drawing.Point(15, 8)
        Me.labInitializeMenu.Name = "labInitializeMenu"
        Me.labInitializeMenu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.labInitializeMenu.Size = New System.Drawing.Size(217, 20)
        Me.labInitializeMenu.TabIndex = 3
        Me.labInitializeMenu.Text = "Initialize Menu"
        Me.labInitializeMenu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.labInitializeMenu.Visible = False
        '
        'frmClearSelect
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(240, 151)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdAllDataClear)
        Me.Controls.Add(Me.cmdChannelClear)
        Me.Controls.Add(Me.labInitializeMenu)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.4!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.Name = "frmClearSelect"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "ClearSelect"
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
