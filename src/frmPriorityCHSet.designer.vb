<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPriorityCHSet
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
    Public WithEvents CommonDialog1 As AxMSComDlg.AxCommonDialog
    Public WithEvents txtEndForcus As System.Windows.Forms.TextBox
    Public WithEvents _CmdAction_1 As System.Windows.Forms.Button
    Public WithEvents fraAction As System.Windows.Forms.GroupBox
    Public WithEvents txtScanPriorityCHHIGH As System.Windows.Forms.TextBox
    Public WithEvents txtScanPriorityCHLOW As System.Windows.Forms.TextBox
    Public WithEvents txtPriorityChannelLOW As System.Windows.Forms.TextBox
    Public WithEvents txtPriorityChannelHIGH As System.Windows.Forms.TextBox
    Public WithEvents _lblPriorityCHSet_5 As System.Windows.Forms.Label
    Public WithEvents _lblPriorityCHSet_0 As System.Windows.Forms.Label
    Public WithEvents _lblPriorityCHSet_1 As System.Windows.Forms.Label
    Public WithEvents _lblPriorityCHSet_2 As System.Windows.Forms.Label
    Public WithEvents _lblPriorityCHSet_3 As System.Windows.Forms.Label
    Public WithEvents _lblPriorityCHSet_4 As System.Windows.Forms.Label
    Public WithEvents fraPriorityCHSet As System.Windows.Forms.GroupBox
	Public WithEvents CmdAction As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents lblPriorityCHSet As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents updChangeSelect As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Public MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents updPriorityCHChange As System.Windows.Forms.DomainUpDown
    Friend WithEvents updAutoScan As System.Windows.Forms.DomainUpDown
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPriorityCHSet))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._CmdAction_1 = New System.Windows.Forms.Button
        Me.CommonDialog1 = New AxMSComDlg.AxCommonDialog
        Me.txtEndForcus = New System.Windows.Forms.TextBox
        Me.fraAction = New System.Windows.Forms.GroupBox
        Me.fraPriorityCHSet = New System.Windows.Forms.GroupBox
        Me.updAutoScan = New System.Windows.Forms.DomainUpDown
        Me.updPriorityCHChange = New System.Windows.Forms.DomainUpDown
        Me.txtScanPriorityCHHIGH = New System.Windows.Forms.TextBox
        Me.txtScanPriorityCHLOW = New System.Windows.Forms.TextBox
        Me.txtPriorityChannelLOW = New System.Windows.Forms.TextBox
        Me.txtPriorityChannelHIGH = New System.Windows.Forms.TextBox
        Me._lblPriorityCHSet_5 = New System.Windows.Forms.Label
        Me._lblPriorityCHSet_0 = New System.Windows.Forms.Label
        Me._lblPriorityCHSet_1 = New System.Windows.Forms.Label
        Me._lblPriorityCHSet_2 = New System.Windows.Forms.Label
        Me._lblPriorityCHSet_3 = New System.Windows.Forms.Label
        Me._lblPriorityCHSet_4 = New System.Windows.Forms.Label
        Me.CmdAction = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.lblPriorityCHSet = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.updChangeSelect = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        CType(Me.CommonDialog1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraAction.SuspendLayout()
        Me.fraPriorityCHSet.SuspendLayout()
        CType(Me.CmdAction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPriorityCHSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updChangeSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_CmdAction_1
        '
        Me._CmdAction_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._CmdAction_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._CmdAction_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdAction.SetIndex(Me._CmdAction_1, CType(1, Short))
        Me._CmdAction_1.Location = New System.Drawing.Point(31, 19)
        Me._CmdAction_1.Name = "_CmdAction_1"
        Me._CmdAction_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CmdAction_1.Size = New System.Drawing.Size(58, 25)
        Me._CmdAction_1.TabIndex = 6
        Me._CmdAction_1.Text = "Exit"
        Me.ToolTip1.SetToolTip(Me._CmdAction_1, "Close this menu")
        Me._CmdAction_1.UseVisualStyleBackColor = False
        '
        'CommonDialog1
        '
        Me.CommonDialog1.Enabled = True
        Me.CommonDialog1.Location = New System.Drawing.Point(20, 215)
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
        Me.txtEndForcus.Location = New System.Drawing.Point(-45, 0)
        Me.txtEndForcus.MaxLength = 0
        Me.txtEndForcus.Name = "txtEndForcus"
        Me.txtEndForcus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEndForcus.Size = New System.Drawing.Size(32, 16)
        Me.txtEndForcus.TabIndex = 15
        Me.txtEndForcus.TabStop = False
        '
        'fraAction
        '
        Me.fraAction.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fraAction.Controls.Add(Me._CmdAction_1)
        Me.fraAction.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraAction.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraAction.Location = New System.Drawing.Point(202, 196)
        Me.fraAction.Name = "fraAction"
        Me.fraAction.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraAction.Size = New System.Drawing.Size(118, 57)
        Me.fraAction.TabIndex = 8
        Me.fraAction.TabStop = False
        Me.fraAction.Text = "Action"
        '
        'fraPriorityCHSet
        '
        Me.fraPriorityCHSet.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fraPriorityCHSet.Controls.Add(Me.updAutoScan)
        Me.fraPriorityCHSet.Controls.Add(Me.updPriorityCHChange)
        Me.fraPriorityCHSet.Controls.Add(Me.txtScanPriorityCHHIGH)
        Me.fraPriorityCHSet.Controls.Add(Me.txtScanPriorityCHLOW)
        Me.fraPriorityCHSet.Controls.Add(Me.txtPriorityChannelLOW)
        Me.fraPriorityCHSet.Controls.Add(Me.txtPriorityChannelHIGH)
        Me.fraPriorityCHSet.Controls.Add(Me._lblPriorityCHSet_5)
        Me.fraPriorityCHSet.Controls.Add(Me._lblPriorityCHSet_0)
        Me.fraPriorityCHSet.Controls.Add(Me._lblPriorityCHSet_1)
        Me.fraPriorityCHSet.Controls.Add(Me._lblPriorityCHSet_2)
        Me.fraPriorityCHSet.Controls.Add(Me._lblPriorityCHSet_3)
        Me.fraPriorityCHSet.Controls.Add(Me._lblPriorityCHSet_4)
        Me.fraPriorityCHSet.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraPriorityCHSet.ForeColor = System.Drawing.Color.Black
        Me.fraPriorityCHSet.Location = New System.Drawing.Point(15, 12)
        Me.fraPriorityCHSet.Name = "fraPriorityCHSet"
        Me.fraPriorityCHSet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraPriorityCHSet.Size = New System.Drawing.Size(304, 168)
        Me.fraPriorityCHSet.TabIndex = 7
        Me.fraPriorityCHSet.TabStop = False
        Me.fraPriorityCHSet.Text = "Priority CH Setting"
        '
        'updAutoScan
        '
        Me.updAutoScan.BackColor = System.Drawing.Color.White
        Me.updAutoScan.Items.Add("DISABLE")
        Me.updAutoScan.Items.Add("ENABLE")
        Me.updAutoScan.Location = New System.Drawing.Point(204, 136)
        Me.updAutoScan.Name = "updAutoScan"
        Me.updAutoScan.ReadOnly = True
        Me.updAutoScan.Size = New System.Drawing.Size(79, 21)
        Me.updAutoScan.TabIndex = 5
        Me.updAutoScan.Text = "DISABLE"
        '
        'updPriorityCHChange
        '
        Me.updPriorityCHChange.BackColor = System.Drawing.Color.White
        Me.updPriorityCHChange.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.updPriorityCHChange.Items.Add("DISABLE")
        Me.updPriorityCHChange.Items.Add("ENABLE")
        Me.updPriorityCHChange.Location = New System.Drawing.Point(204, 113)
        Me.updPriorityCHChange.Name = "updPriorityCHChange"
        Me.updPriorityCHChange.ReadOnly = True
        Me.updPriorityCHChange.Size = New System.Drawing.Size(79, 21)
        Me.updPriorityCHChange.TabIndex = 4
        Me.updPriorityCHChange.Text = "DISABLE"
        '
        'txtScanPriorityCHHIGH
        '
        Me.txtScanPriorityCHHIGH.AcceptsReturn = True
        Me.txtScanPriorityCHHIGH.BackColor = System.Drawing.SystemColors.Window
        Me.txtScanPriorityCHHIGH.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtScanPriorityCHHIGH.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScanPriorityCHHIGH.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtScanPriorityCHHIGH.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtScanPriorityCHHIGH.Location = New System.Drawing.Point(204, 91)
        Me.txtScanPriorityCHHIGH.MaxLength = 4
        Me.txtScanPriorityCHHIGH.Name = "txtScanPriorityCHHIGH"
        Me.txtScanPriorityCHHIGH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtScanPriorityCHHIGH.Size = New System.Drawing.Size(33, 19)
        Me.txtScanPriorityCHHIGH.TabIndex = 3
        Me.txtScanPriorityCHHIGH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtScanPriorityCHLOW
        '
        Me.txtScanPriorityCHLOW.AcceptsReturn = True
        Me.txtScanPriorityCHLOW.BackColor = System.Drawing.SystemColors.Window
        Me.txtScanPriorityCHLOW.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtScanPriorityCHLOW.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScanPriorityCHLOW.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtScanPriorityCHLOW.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtScanPriorityCHLOW.Location = New System.Drawing.Point(204, 69)
        Me.txtScanPriorityCHLOW.MaxLength = 4
        Me.txtScanPriorityCHLOW.Name = "txtScanPriorityCHLOW"
        Me.txtScanPriorityCHLOW.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtScanPriorityCHLOW.Size = New System.Drawing.Size(33, 19)
        Me.txtScanPriorityCHLOW.TabIndex = 2
        Me.txtScanPriorityCHLOW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPriorityChannelLOW
        '
        Me.txtPriorityChannelLOW.AcceptsReturn = True
        Me.txtPriorityChannelLOW.BackColor = System.Drawing.SystemColors.Window
        Me.txtPriorityChannelLOW.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPriorityChannelLOW.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPriorityChannelLOW.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPriorityChannelLOW.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPriorityChannelLOW.Location = New System.Drawing.Point(204, 23)
        Me.txtPriorityChannelLOW.MaxLength = 4
        Me.txtPriorityChannelLOW.Name = "txtPriorityChannelLOW"
        Me.txtPriorityChannelLOW.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPriorityChannelLOW.Size = New System.Drawing.Size(33, 19)
        Me.txtPriorityChannelLOW.TabIndex = 0
        Me.txtPriorityChannelLOW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPriorityChannelHIGH
        '
        Me.txtPriorityChannelHIGH.AcceptsReturn = True
        Me.txtPriorityChannelHIGH.BackColor = System.Drawing.SystemColors.Window
        Me.txtPriorityChannelHIGH.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPriorityChannelHIGH.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPriorityChannelHIGH.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPriorityChannelHIGH.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPriorityChannelHIGH.Location = New System.Drawing.Point(204, 46)
        Me.txtPriorityChannelHIGH.MaxLength = 4
        Me.txtPriorityChannelHIGH.Name = "txtPriorityChannelHIGH"
        Me.txtPriorityChannelHIGH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPriorityChannelHIGH.Size = New System.Drawing.Size(33, 19)
        Me.txtPriorityChannelHIGH.TabIndex = 1
        Me.txtPriorityChannelHIGH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_lblPriorityCHSet_5
        '
        Me._lblPriorityCHSet_5.AutoSize = True
        Me._lblPriorityCHSet_5.BackColor = System.Drawing.Color.Transparent
        Me._lblPriorityCHSet_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPriorityCHSet_5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblPriorityCHSet_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPriorityCHSet.SetIndex(Me._lblPriorityCHSet_5, CType(5, Short))
        Me._lblPriorityCHSet_5.Location = New System.Drawing.Point(20, 138)
        Me._lblPriorityCHSet_5.Name = "_lblPriorityCHSet_5"
        Me._lblPriorityCHSet_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPriorityCHSet_5.Size = New System.Drawing.Size(99, 15)
        Me._lblPriorityCHSet_5.TabIndex = 16
        Me._lblPriorityCHSet_5.Text = "Auto All CH Scan"
        '
        '_lblPriorityCHSet_0
        '
        Me._lblPriorityCHSet_0.AutoSize = True
        Me._lblPriorityCHSet_0.BackColor = System.Drawing.Color.Transparent
        Me._lblPriorityCHSet_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPriorityCHSet_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblPriorityCHSet_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPriorityCHSet.SetIndex(Me._lblPriorityCHSet_0, CType(0, Short))
        Me._lblPriorityCHSet_0.Location = New System.Drawing.Point(20, 25)
        Me._lblPriorityCHSet_0.Name = "_lblPriorityCHSet_0"
        Me._lblPriorityCHSet_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPriorityCHSet_0.Size = New System.Drawing.Size(124, 15)
        Me._lblPriorityCHSet_0.TabIndex = 13
        Me._lblPriorityCHSet_0.Text = "Priority Channel LOW"
        '
        '_lblPriorityCHSet_1
        '
        Me._lblPriorityCHSet_1.AutoSize = True
        Me._lblPriorityCHSet_1.BackColor = System.Drawing.Color.Transparent
        Me._lblPriorityCHSet_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPriorityCHSet_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblPriorityCHSet_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPriorityCHSet.SetIndex(Me._lblPriorityCHSet_1, CType(1, Short))
        Me._lblPriorityCHSet_1.Location = New System.Drawing.Point(20, 48)
        Me._lblPriorityCHSet_1.Name = "_lblPriorityCHSet_1"
        Me._lblPriorityCHSet_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPriorityCHSet_1.Size = New System.Drawing.Size(127, 15)
        Me._lblPriorityCHSet_1.TabIndex = 12
        Me._lblPriorityCHSet_1.Text = "Priority Channel HIGH"
        '
        '_lblPriorityCHSet_2
        '
        Me._lblPriorityCHSet_2.AutoSize = True
        Me._lblPriorityCHSet_2.BackColor = System.Drawing.Color.Transparent
        Me._lblPriorityCHSet_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPriorityCHSet_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblPriorityCHSet_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPriorityCHSet.SetIndex(Me._lblPriorityCHSet_2, CType(2, Short))
        Me._lblPriorityCHSet_2.Location = New System.Drawing.Point(20, 71)
        Me._lblPriorityCHSet_2.Name = "_lblPriorityCHSet_2"
        Me._lblPriorityCHSet_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPriorityCHSet_2.Size = New System.Drawing.Size(126, 15)
        Me._lblPriorityCHSet_2.TabIndex = 11
        Me._lblPriorityCHSet_2.Text = "Scan Priority CH LOW"
        '
        '_lblPriorityCHSet_3
        '
        Me._lblPriorityCHSet_3.AutoSize = True
        Me._lblPriorityCHSet_3.BackColor = System.Drawing.Color.Transparent
        Me._lblPriorityCHSet_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPriorityCHSet_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblPriorityCHSet_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPriorityCHSet.SetIndex(Me._lblPriorityCHSet_3, CType(3, Short))
        Me._lblPriorityCHSet_3.Location = New System.Drawing.Point(20, 94)
        Me._lblPriorityCHSet_3.Name = "_lblPriorityCHSet_3"
        Me._lblPriorityCHSet_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPriorityCHSet_3.Size = New System.Drawing.Size(129, 15)
        Me._lblPriorityCHSet_3.TabIndex = 10
        Me._lblPriorityCHSet_3.Text = "Scan Priority CH HIGH"
        '
        '_lblPriorityCHSet_4
        '
        Me._lblPriorityCHSet_4.AutoSize = True
        Me._lblPriorityCHSet_4.BackColor = System.Drawing.Color.Transparent
        Me._lblPriorityCHSet_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPriorityCHSet_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblPriorityCHSet_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPriorityCHSet.SetIndex(Me._lblPriorityCHSet_4, CType(4, Short))
        Me._lblPriorityCHSet_4.Location = New System.Drawing.Point(20, 117)
        Me._lblPriorityCHSet_4.Name = "_lblPriorityCHSet_4"
        Me._lblPriorityCHSet_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPriorityCHSet_4.Size = New System.Drawing.Size(112, 15)
        Me._lblPriorityCHSet_4.TabIndex = 9
        Me._lblPriorityCHSet_4.Text = "Priority CH Change"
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
        'frmPriorityCHSet
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(335, 265)
        Me.ControlBox = False
        Me.Controls.Add(Me.CommonDialog1)
        Me.Controls.Add(Me.txtEndForcus)
        Me.Controls.Add(Me.fraAction)
        Me.Controls.Add(Me.fraPriorityCHSet)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(11, 48)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "frmPriorityCHSet"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Priority CH Set"
        CType(Me.CommonDialog1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraAction.ResumeLayout(False)
        Me.fraPriorityCHSet.ResumeLayout(False)
        Me.fraPriorityCHSet.PerformLayout()
        CType(Me.CmdAction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPriorityCHSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updChangeSelect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
