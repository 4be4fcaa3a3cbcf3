Partial Class frmStartUp
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(Disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStartUp))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._CmdAction_1 = New System.Windows.Forms.Button
        Me._CmdAction_0 = New System.Windows.Forms.Button
        Me.tmrBase = New System.Windows.Forms.Timer(Me.components)
        Me.fraAction = New System.Windows.Forms.GroupBox
        Me.tmrLight = New System.Windows.Forms.Timer(Me.components)
        Me.fraSelectRadio = New System.Windows.Forms.GroupBox
        Me._optSelectRadio_0 = New System.Windows.Forms.RadioButton
        Me._optSelectRadio_1 = New System.Windows.Forms.RadioButton
        Me._optSelectRadio_2 = New System.Windows.Forms.RadioButton
        Me.lblSound = New System.Windows.Forms.Label
        Me.CmdAction = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.ShpFlame = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lblMessage = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.optSelectRadio = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.pnlFlame_0 = New System.Windows.Forms.Panel
        Me._lblMessage_5 = New System.Windows.Forms.Label
        Me._lblMessage_4 = New System.Windows.Forms.Label
        Me._lblMessage_3 = New System.Windows.Forms.Label
        Me._lblMessage_2 = New System.Windows.Forms.Label
        Me._lblMessage_1 = New System.Windows.Forms.Label
        Me._lblMessage_0 = New System.Windows.Forms.Label
        Me.pnlFlame_1 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.fraAction.SuspendLayout()
        Me.fraSelectRadio.SuspendLayout()
        CType(Me.CmdAction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShpFlame, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSelectRadio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFlame_0.SuspendLayout()
        Me.SuspendLayout()
        '
        '_CmdAction_1
        '
        Me._CmdAction_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._CmdAction_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._CmdAction_1.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CmdAction_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdAction.SetIndex(Me._CmdAction_1, CType(1, Short))
        Me._CmdAction_1.Location = New System.Drawing.Point(10, 78)
        Me._CmdAction_1.Name = "_CmdAction_1"
        Me._CmdAction_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CmdAction_1.Size = New System.Drawing.Size(67, 30)
        Me._CmdAction_1.TabIndex = 5
        Me._CmdAction_1.Text = "End"
        Me.ToolTip1.SetToolTip(Me._CmdAction_1, "End this application")
        Me._CmdAction_1.UseVisualStyleBackColor = False
        '
        '_CmdAction_0
        '
        Me._CmdAction_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._CmdAction_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._CmdAction_0.Enabled = False
        Me._CmdAction_0.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CmdAction_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdAction.SetIndex(Me._CmdAction_0, CType(0, Short))
        Me._CmdAction_0.Location = New System.Drawing.Point(10, 29)
        Me._CmdAction_0.Name = "_CmdAction_0"
        Me._CmdAction_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CmdAction_0.Size = New System.Drawing.Size(67, 29)
        Me._CmdAction_0.TabIndex = 4
        Me._CmdAction_0.Text = "Next"
        Me.ToolTip1.SetToolTip(Me._CmdAction_0, "Go to configuration menu")
        Me._CmdAction_0.UseVisualStyleBackColor = False
        '
        'tmrBase
        '
        Me.tmrBase.Interval = 1
        '
        'fraAction
        '
        Me.fraAction.BackColor = System.Drawing.Color.Transparent
        Me.fraAction.Controls.Add(Me._CmdAction_1)
        Me.fraAction.Controls.Add(Me._CmdAction_0)
        Me.fraAction.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraAction.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraAction.Location = New System.Drawing.Point(504, 336)
        Me.fraAction.Name = "fraAction"
        Me.fraAction.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraAction.Size = New System.Drawing.Size(90, 135)
        Me.fraAction.TabIndex = 12
        Me.fraAction.TabStop = False
        Me.fraAction.Text = "Action"
        '
        'tmrLight
        '
        Me.tmrLight.Interval = 1
        '
        'fraSelectRadio
        '
        Me.fraSelectRadio.BackColor = System.Drawing.Color.Transparent
        Me.fraSelectRadio.Controls.Add(Me._optSelectRadio_0)
        Me.fraSelectRadio.Controls.Add(Me._optSelectRadio_1)
        Me.fraSelectRadio.Controls.Add(Me._optSelectRadio_2)
        Me.fraSelectRadio.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraSelectRadio.ForeColor = System.Drawing.Color.Black
        Me.fraSelectRadio.Location = New System.Drawing.Point(128, 336)
        Me.fraSelectRadio.Name = "fraSelectRadio"
        Me.fraSelectRadio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraSelectRadio.Size = New System.Drawing.Size(367, 135)
        Me.fraSelectRadio.TabIndex = 6
        Me.fraSelectRadio.TabStop = False
        Me.fraSelectRadio.Text = "Radio Select"
        '
        '_optSelectRadio_0
        '
        Me._optSelectRadio_0.BackColor = System.Drawing.Color.Transparent
        Me._optSelectRadio_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optSelectRadio_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optSelectRadio_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optSelectRadio.SetIndex(Me._optSelectRadio_0, CType(0, Short))
        Me._optSelectRadio_0.Location = New System.Drawing.Point(24, 24)
        Me._optSelectRadio_0.Name = "_optSelectRadio_0"
        Me._optSelectRadio_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optSelectRadio_0.Size = New System.Drawing.Size(320, 26)
        Me._optSelectRadio_0.TabIndex = 0
        Me._optSelectRadio_0.TabStop = True
        Me._optSelectRadio_0.Text = "VHF/UHF FM Portable Radio KG509"
        Me._optSelectRadio_0.UseVisualStyleBackColor = False
        '
        '_optSelectRadio_1
        '
        Me._optSelectRadio_1.BackColor = System.Drawing.Color.Transparent
        Me._optSelectRadio_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optSelectRadio_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optSelectRadio_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optSelectRadio.SetIndex(Me._optSelectRadio_1, CType(1, Short))
        Me._optSelectRadio_1.Location = New System.Drawing.Point(24, 56)
        Me._optSelectRadio_1.Name = "_optSelectRadio_1"
        Me._optSelectRadio_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optSelectRadio_1.Size = New System.Drawing.Size(320, 26)
        Me._optSelectRadio_1.TabIndex = 2
        Me._optSelectRadio_1.TabStop = True
        Me._optSelectRadio_1.Text = "VHF/UHF Mobile/Portable Radio KG208/209"
        Me._optSelectRadio_1.UseVisualStyleBackColor = False
        '
        '_optSelectRadio_2
        '
        Me._optSelectRadio_2.BackColor = System.Drawing.Color.Transparent
        Me._optSelectRadio_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optSelectRadio_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optSelectRadio_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optSelectRadio.SetIndex(Me._optSelectRadio_2, CType(2, Short))
        Me._optSelectRadio_2.Location = New System.Drawing.Point(24, 88)
        Me._optSelectRadio_2.Name = "_optSelectRadio_2"
        Me._optSelectRadio_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optSelectRadio_2.Size = New System.Drawing.Size(320, 26)
        Me._optSelectRadio_2.TabIndex = 3
        Me._optSelectRadio_2.TabStop = True
        Me._optSelectRadio_2.Text = "VHF/UHF Base Station KG506/510"
        Me._optSelectRadio_2.UseVisualStyleBackColor = False
        '
        'lblSound
        '
        Me.lblSound.BackColor = System.Drawing.Color.Silver
        Me.lblSound.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSound.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSound.Location = New System.Drawing.Point(688, 24)
        Me.lblSound.Name = "lblSound"
        Me.lblSound.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSound.Size = New System.Drawing.Size(25, 26)
        Me.lblSound.TabIndex = 13
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHelp})
        Me.mnuHelp.Index = 0
        Me.mnuHelp.Text = "Help(&H)"
        '
        'pnlFlame_0
        '
        Me.pnlFlame_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pnlFlame_0.Controls.Add(Me._lblMessage_5)
        Me.pnlFlame_0.Controls.Add(Me._lblMessage_4)
        Me.pnlFlame_0.Controls.Add(Me._lblMessage_3)
        Me.pnlFlame_0.Controls.Add(Me._lblMessage_2)
        Me.pnlFlame_0.Controls.Add(Me._lblMessage_1)
        Me.pnlFlame_0.Controls.Add(Me._lblMessage_0)
        Me.pnlFlame_0.Location = New System.Drawing.Point(128, 32)
        Me.pnlFlame_0.Name = "pnlFlame_0"
        Me.pnlFlame_0.Size = New System.Drawing.Size(467, 276)
        Me.pnlFlame_0.TabIndex = 18
        '
        '_lblMessage_5
        '
        Me._lblMessage_5.BackColor = System.Drawing.Color.Transparent
        Me._lblMessage_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMessage_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblMessage_5.ForeColor = System.Drawing.Color.White
        Me._lblMessage_5.Location = New System.Drawing.Point(32, 246)
        Me._lblMessage_5.Name = "_lblMessage_5"
        Me._lblMessage_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMessage_5.Size = New System.Drawing.Size(416, 22)
        Me._lblMessage_5.TabIndex = 15
        Me._lblMessage_5.Text = "Copyright"
        Me._lblMessage_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_lblMessage_4
        '
        Me._lblMessage_4.BackColor = System.Drawing.Color.Transparent
        Me._lblMessage_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMessage_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblMessage_4.ForeColor = System.Drawing.Color.Red
        Me._lblMessage_4.Location = New System.Drawing.Point(26, 184)
        Me._lblMessage_4.Name = "_lblMessage_4"
        Me._lblMessage_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMessage_4.Size = New System.Drawing.Size(416, 24)
        Me._lblMessage_4.TabIndex = 14
        Me._lblMessage_4.Text = "Select Any Option !"
        Me._lblMessage_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_lblMessage_3
        '
        Me._lblMessage_3.BackColor = System.Drawing.Color.Transparent
        Me._lblMessage_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMessage_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblMessage_3.ForeColor = System.Drawing.Color.White
        Me._lblMessage_3.Location = New System.Drawing.Point(26, 136)
        Me._lblMessage_3.Name = "_lblMessage_3"
        Me._lblMessage_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMessage_3.Size = New System.Drawing.Size(416, 24)
        Me._lblMessage_3.TabIndex = 13
        Me._lblMessage_3.Text = "Model Description"
        Me._lblMessage_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_lblMessage_2
        '
        Me._lblMessage_2.BackColor = System.Drawing.Color.Transparent
        Me._lblMessage_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMessage_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblMessage_2.ForeColor = System.Drawing.Color.White
        Me._lblMessage_2.Location = New System.Drawing.Point(26, 224)
        Me._lblMessage_2.Name = "_lblMessage_2"
        Me._lblMessage_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMessage_2.Size = New System.Drawing.Size(416, 24)
        Me._lblMessage_2.TabIndex = 12
        Me._lblMessage_2.Text = "Software Version"
        Me._lblMessage_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_lblMessage_1
        '
        Me._lblMessage_1.BackColor = System.Drawing.Color.Transparent
        Me._lblMessage_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMessage_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblMessage_1.ForeColor = System.Drawing.Color.White
        Me._lblMessage_1.Location = New System.Drawing.Point(32, 112)
        Me._lblMessage_1.Name = "_lblMessage_1"
        Me._lblMessage_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMessage_1.Size = New System.Drawing.Size(416, 24)
        Me._lblMessage_1.TabIndex = 8
        Me._lblMessage_1.Text = "Model Selection"
        Me._lblMessage_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_lblMessage_0
        '
        Me._lblMessage_0.BackColor = System.Drawing.Color.Transparent
        Me._lblMessage_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMessage_0.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblMessage_0.ForeColor = System.Drawing.Color.White
        Me._lblMessage_0.Image = CType(resources.GetObject("_lblMessage_0.Image"), System.Drawing.Image)
        Me._lblMessage_0.Location = New System.Drawing.Point(25, 16)
        Me._lblMessage_0.Name = "_lblMessage_0"
        Me._lblMessage_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMessage_0.Size = New System.Drawing.Size(423, 72)
        Me._lblMessage_0.TabIndex = 2
        Me._lblMessage_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlFlame_1
        '
        Me.pnlFlame_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnlFlame_1.Location = New System.Drawing.Point(144, 48)
        Me.pnlFlame_1.Name = "pnlFlame_1"
        Me.pnlFlame_1.Size = New System.Drawing.Size(467, 276)
        Me.pnlFlame_1.TabIndex = 19
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.RoyalBlue
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(720, 488)
        Me.Panel1.TabIndex = 20
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.HelpProvider1.SetHelpKeyword(Me.Panel2, "Startup Screen")
        Me.HelpProvider1.SetHelpNavigator(Me.Panel2, System.Windows.Forms.HelpNavigator.Topic)
        Me.Panel2.Location = New System.Drawing.Point(16, 16)
        Me.Panel2.Name = "Panel2"
        Me.HelpProvider1.SetShowHelp(Me.Panel2, True)
        Me.Panel2.Size = New System.Drawing.Size(704, 472)
        Me.Panel2.TabIndex = 21
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "FR9000_HTML" & _
            "Help.chm")
        '
        'frmStartUp
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(8, 19)
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(738, 483)
        Me.Controls.Add(Me.pnlFlame_0)
        Me.Controls.Add(Me.pnlFlame_1)
        Me.Controls.Add(Me.fraAction)
        Me.Controls.Add(Me.fraSelectRadio)
        Me.Controls.Add(Me.lblSound)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpProvider1.SetHelpKeyword(Me, "Startup Menu")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(11, 48)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "frmStartUp"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Startup"
        Me.fraAction.ResumeLayout(False)
        Me.fraSelectRadio.ResumeLayout(False)
        CType(Me.CmdAction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShpFlame, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSelectRadio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFlame_0.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
	Public WithEvents tmrBase As System.Windows.Forms.Timer
	Public WithEvents _CmdAction_1 As System.Windows.Forms.Button
	Public WithEvents _CmdAction_0 As System.Windows.Forms.Button
	Public WithEvents fraAction As System.Windows.Forms.GroupBox
    Public WithEvents tmrLight As System.Windows.Forms.Timer
    Public WithEvents _optSelectRadio_0 As System.Windows.Forms.RadioButton
    Public WithEvents _optSelectRadio_1 As System.Windows.Forms.RadioButton
    Public WithEvents _optSelectRadio_2 As System.Windows.Forms.RadioButton
    Public WithEvents fraSelectRadio As System.Windows.Forms.GroupBox
    Public WithEvents lblSound As System.Windows.Forms.Label
    Public WithEvents CmdAction As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents ShpFlame As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lblMessage As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents optSelectRadio As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Public MainMenu1 As System.Windows.Forms.MainMenu
    Public WithEvents _lblMessage_0 As System.Windows.Forms.Label
    Public WithEvents _lblMessage_1 As System.Windows.Forms.Label
    Public WithEvents _lblMessage_2 As System.Windows.Forms.Label
    Public WithEvents _lblMessage_3 As System.Windows.Forms.Label
    Public WithEvents _lblMessage_4 As System.Windows.Forms.Label
    Public WithEvents _lblMessage_5 As System.Windows.Forms.Label
    Friend WithEvents pnlFlame_0 As System.Windows.Forms.Panel
    Friend WithEvents pnlFlame_1 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Public WithEvents CommonDialog1 As AxMSComDlg.AxCommonDialog
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
#End Region 
End Class
