Partial Class frmMemoryEncode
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
    Public WithEvents _txtKillPassword_0 As System.Windows.Forms.TextBox
    Public WithEvents _txtMemory_0 As System.Windows.Forms.TextBox
    Public WithEvents _txtMemory_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtMemory_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtMemory_3 As System.Windows.Forms.TextBox
    Public WithEvents _txtMemory_4 As System.Windows.Forms.TextBox
    Public WithEvents _txtMemory_5 As System.Windows.Forms.TextBox
    Public WithEvents _txtMemory_6 As System.Windows.Forms.TextBox
    Public WithEvents _txtMemory_7 As System.Windows.Forms.TextBox
    Public WithEvents _txtMemory_8 As System.Windows.Forms.TextBox
    Public WithEvents _txtMemory_9 As System.Windows.Forms.TextBox
    Public WithEvents _txtName_0 As System.Windows.Forms.TextBox
    Public WithEvents _txtName_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtName_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtName_3 As System.Windows.Forms.TextBox
    Public WithEvents _txtName_4 As System.Windows.Forms.TextBox
    Public WithEvents _txtName_5 As System.Windows.Forms.TextBox
    Public WithEvents _txtName_6 As System.Windows.Forms.TextBox
    Public WithEvents _txtName_7 As System.Windows.Forms.TextBox
    Public WithEvents _txtName_8 As System.Windows.Forms.TextBox
    Public WithEvents _txtName_9 As System.Windows.Forms.TextBox
    Public WithEvents _txtMemory_10 As System.Windows.Forms.TextBox
    Public WithEvents _txtMemory_11 As System.Windows.Forms.TextBox
    Public WithEvents _txtMemory_12 As System.Windows.Forms.TextBox
    Public WithEvents _txtMemory_13 As System.Windows.Forms.TextBox
    Public WithEvents _txtMemory_14 As System.Windows.Forms.TextBox
    Public WithEvents _txtMemory_15 As System.Windows.Forms.TextBox
    Public WithEvents _txtName_10 As System.Windows.Forms.TextBox
    Public WithEvents _txtName_11 As System.Windows.Forms.TextBox
    Public WithEvents _txtName_12 As System.Windows.Forms.TextBox
    Public WithEvents _txtName_13 As System.Windows.Forms.TextBox
    Public WithEvents _txtName_14 As System.Windows.Forms.TextBox
    Public WithEvents _txtName_15 As System.Windows.Forms.TextBox
    Public WithEvents _lblMemoryEncode_7 As System.Windows.Forms.Label
    Public WithEvents _lblMemoryEncode_8 As System.Windows.Forms.Label
    Public WithEvents _lblMemoryEncode_9 As System.Windows.Forms.Label
    Public WithEvents _lblMemoryEncode_6 As System.Windows.Forms.Label
    Public WithEvents _lblMemoryEncode_5 As System.Windows.Forms.Label
    Public WithEvents _lblMemoryEncode_4 As System.Windows.Forms.Label
    Public WithEvents _lblMemoryEncode_3 As System.Windows.Forms.Label
    Public WithEvents _lblMemoryEncode_2 As System.Windows.Forms.Label
    Public WithEvents _lblMemoryEncode_1 As System.Windows.Forms.Label
    Public WithEvents _lblMemoryEncode_0 As System.Windows.Forms.Label
    Public WithEvents _lblMemoryData_10 As System.Windows.Forms.Label
    Public WithEvents _lblMemoryName_11 As System.Windows.Forms.Label
    Public WithEvents _lblMemoryEncode_10 As System.Windows.Forms.Label
    Public WithEvents _lblMemoryEncode_11 As System.Windows.Forms.Label
    Public WithEvents _lblMemoryEncode_12 As System.Windows.Forms.Label
    Public WithEvents _lblMemoryEncode_13 As System.Windows.Forms.Label
    Public WithEvents _lblMemoryEncode_14 As System.Windows.Forms.Label
    Public WithEvents _lblMemoryEncode_15 As System.Windows.Forms.Label
    Public WithEvents fraMemoryEncodeSetting As System.Windows.Forms.GroupBox
    Public WithEvents txtEndForcus As System.Windows.Forms.TextBox
    Public WithEvents _CmdAction_1 As System.Windows.Forms.Button
    Public WithEvents fraAction As System.Windows.Forms.GroupBox
    Public WithEvents CmdAction As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents lblMemoryData As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lblMemoryEncode As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lblMemoryName As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents txtKillPassword As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents txtMemory As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents txtName As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public MainMenu1 As System.Windows.Forms.MainMenu
	Public WithEvents mnuHelp As System.Windows.Forms.MenuItem
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMemoryEncode))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._CmdAction_1 = New System.Windows.Forms.Button
        Me.CommonDialog1 = New AxMSComDlg.AxCommonDialog
        Me.fraMemoryEncodeSetting = New System.Windows.Forms.GroupBox
        Me._txtKillPassword_0 = New System.Windows.Forms.TextBox
        Me._txtMemory_0 = New System.Windows.Forms.TextBox
        Me._txtMemory_1 = New System.Windows.Forms.TextBox
        Me._txtMemory_2 = New System.Windows.Forms.TextBox
        Me._txtMemory_3 = New System.Windows.Forms.TextBox
        Me._txtMemory_4 = New System.Windows.Forms.TextBox
        Me._txtMemory_5 = New System.Windows.Forms.TextBox
        Me._txtMemory_6 = New System.Windows.Forms.TextBox
        Me._txtMemory_7 = New System.Windows.Forms.TextBox
        Me._txtMemory_8 = New System.Windows.Forms.TextBox
        Me._txtMemory_9 = New System.Windows.Forms.TextBox
        Me._txtName_0 = New System.Windows.Forms.TextBox
        Me._txtName_1 = New System.Windows.Forms.TextBox
        Me._txtName_2 = New System.Windows.Forms.TextBox
        Me._txtName_3 = New System.Windows.Forms.TextBox
        Me._txtName_4 = New System.Windows.Forms.TextBox
        Me._txtName_5 = New System.Windows.Forms.TextBox
        Me._txtName_6 = New System.Windows.Forms.TextBox
        Me._txtName_7 = New System.Windows.Forms.TextBox
        Me._txtName_8 = New System.Windows.Forms.TextBox
        Me._txtName_9 = New System.Windows.Forms.TextBox
        Me._txtMemory_10 = New System.Windows.Forms.TextBox
        Me._txtMemory_11 = New System.Windows.Forms.TextBox
        Me._txtMemory_12 = New System.Windows.Forms.TextBox
        Me._txtMemory_13 = New System.Windows.Forms.TextBox
        Me._txtMemory_14 = New System.Windows.Forms.TextBox
        Me._txtMemory_15 = New System.Windows.Forms.TextBox
        Me._txtName_10 = New System.Windows.Forms.TextBox
        Me._txtName_11 = New System.Windows.Forms.TextBox
        Me._txtName_12 = New System.Windows.Forms.TextBox
        Me._txtName_13 = New System.Windows.Forms.TextBox
        Me._txtName_14 = New System.Windows.Forms.TextBox
        Me._txtName_15 = New System.Windows.Forms.TextBox
        Me._lblMemoryEncode_7 = New System.Windows.Forms.Label
        Me._lblMemoryEncode_8 = New System.Windows.Forms.Label
        Me._lblMemoryEncode_9 = New System.Windows.Forms.Label
        Me._lblMemoryEncode_6 = New System.Windows.Forms.Label
        Me._lblMemoryEncode_5 = New System.Windows.Forms.Label
        Me._lblMemoryEncode_4 = New System.Windows.Forms.Label
        Me._lblMemoryEncode_3 = New System.Windows.Forms.Label
        Me._lblMemoryEncode_2 = New System.Windows.Forms.Label
        Me._lblMemoryEncode_1 = New System.Windows.Forms.Label
        Me._lblMemoryEncode_0 = New System.Windows.Forms.Label
        Me._lblMemoryData_10 = New System.Windows.Forms.Label
        Me._lblMemoryName_11 = New System.Windows.Forms.Label
        Me._lblMemoryEncode_10 = New System.Windows.Forms.Label
        Me._lblMemoryEncode_11 = New System.Windows.Forms.Label
        Me._lblMemoryEncode_12 = New System.Windows.Forms.Label
        Me._lblMemoryEncode_13 = New System.Windows.Forms.Label
        Me._lblMemoryEncode_14 = New System.Windows.Forms.Label
        Me._lblMemoryEncode_15 = New System.Windows.Forms.Label
        Me.txtEndForcus = New System.Windows.Forms.TextBox
        Me.fraAction = New System.Windows.Forms.GroupBox
        Me.CmdAction = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.lblMemoryData = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lblMemoryEncode = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lblMemoryName = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.txtKillPassword = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.txtMemory = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.txtName = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        CType(Me.CommonDialog1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraMemoryEncodeSetting.SuspendLayout()
        Me.fraAction.SuspendLayout()
        CType(Me.CmdAction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMemoryData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMemoryEncode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMemoryName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKillPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMemory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_CmdAction_1
        '
        Me._CmdAction_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._CmdAction_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._CmdAction_1.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CmdAction_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdAction.SetIndex(Me._CmdAction_1, CType(1, Short))
        Me._CmdAction_1.Location = New System.Drawing.Point(27, 28)
        Me._CmdAction_1.Name = "_CmdAction_1"
        Me._CmdAction_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CmdAction_1.Size = New System.Drawing.Size(50, 29)
        Me._CmdAction_1.TabIndex = 32
        Me._CmdAction_1.Text = "Exit"
        Me.ToolTip1.SetToolTip(Me._CmdAction_1, "Close this menu")
        Me._CmdAction_1.UseVisualStyleBackColor = False
        '
        'CommonDialog1
        '
        Me.CommonDialog1.Enabled = True
        Me.CommonDialog1.Location = New System.Drawing.Point(20, 408)
        Me.CommonDialog1.Name = "CommonDialog1"
        Me.CommonDialog1.OcxState = CType(resources.GetObject("CommonDialog1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.CommonDialog1.Size = New System.Drawing.Size(26, 26)
        Me.CommonDialog1.TabIndex = 0
        '
        'fraMemoryEncodeSetting
        '
        Me.fraMemoryEncodeSetting.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fraMemoryEncodeSetting.Controls.Add(Me._txtKillPassword_0)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._txtMemory_0)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._txtMemory_1)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._txtMemory_2)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._txtMemory_3)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._txtMemory_4)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._txtMemory_5)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._txtMemory_6)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._txtMemory_7)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._txtMemory_8)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._txtMemory_9)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._txtName_0)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._txtName_1)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._txtName_2)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._txtName_3)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._txtName_4)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._txtName_5)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._txtName_6)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._txtName_7)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._txtName_8)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._txtName_9)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._txtMemory_10)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._txtMemory_11)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._txtMemory_12)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._txtMemory_13)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._txtMemory_14)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._txtMemory_15)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._txtName_10)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._txtName_11)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._txtName_12)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._txtName_13)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._txtName_14)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._txtName_15)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._lblMemoryEncode_7)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._lblMemoryEncode_8)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._lblMemoryEncode_9)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._lblMemoryEncode_6)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._lblMemoryEncode_5)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._lblMemoryEncode_4)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._lblMemoryEncode_3)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._lblMemoryEncode_2)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._lblMemoryEncode_1)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._lblMemoryEncode_0)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._lblMemoryData_10)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._lblMemoryName_11)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._lblMemoryEncode_10)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._lblMemoryEncode_11)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._lblMemoryEncode_12)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._lblMemoryEncode_13)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._lblMemoryEncode_14)
        Me.fraMemoryEncodeSetting.Controls.Add(Me._lblMemoryEncode_15)
        Me.fraMemoryEncodeSetting.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraMemoryEncodeSetting.ForeColor = System.Drawing.Color.Black
        Me.fraMemoryEncodeSetting.Location = New System.Drawing.Point(15, 14)
        Me.fraMemoryEncodeSetting.Name = "fraMemoryEncodeSetting"
        Me.fraMemoryEncodeSetting.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraMemoryEncodeSetting.Size = New System.Drawing.Size(285, 391)
        Me.fraMemoryEncodeSetting.TabIndex = 35
        Me.fraMemoryEncodeSetting.TabStop = False
        Me.fraMemoryEncodeSetting.Text = "Encode No Memory Edit"
        '
        '_txtKillPassword_0
        '
        Me._txtKillPassword_0.AcceptsReturn = True
        Me._txtKillPassword_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtKillPassword_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtKillPassword_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtKillPassword_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtKillPassword_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKillPassword.SetIndex(Me._txtKillPassword_0, CType(0, Short))
        Me._txtKillPassword_0.Location = New System.Drawing.Point(-64, 720)
        Me._txtKillPassword_0.MaxLength = 4
        Me._txtKillPassword_0.Name = "_txtKillPassword_0"
        Me._txtKillPassword_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtKillPassword_0.Size = New System.Drawing.Size(40, 22)
        Me._txtKillPassword_0.TabIndex = 36
        '
        '_txtMemory_0
        '
        Me._txtMemory_0.AcceptsReturn = True
        Me._txtMemory_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtMemory_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMemory_0.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtMemory_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMemory.SetIndex(Me._txtMemory_0, CType(0, Short))
        Me._txtMemory_0.Location = New System.Drawing.Point(34, 42)
        Me._txtMemory_0.MaxLength = 0
        Me._txtMemory_0.Name = "_txtMemory_0"
        Me._txtMemory_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMemory_0.Size = New System.Drawing.Size(139, 25)
        Me._txtMemory_0.TabIndex = 0
        Me._txtMemory_0.Text = "Text1"
        '
        '_txtMemory_1
        '
        Me._txtMemory_1.AcceptsReturn = True
        Me._txtMemory_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtMemory_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMemory_1.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtMemory_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMemory.SetIndex(Me._txtMemory_1, CType(1, Short))
        Me._txtMemory_1.Location = New System.Drawing.Point(34, 62)
        Me._txtMemory_1.MaxLength = 0
        Me._txtMemory_1.Name = "_txtMemory_1"
        Me._txtMemory_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMemory_1.Size = New System.Drawing.Size(139, 26)
        Me._txtMemory_1.TabIndex = 1
        Me._txtMemory_1.Text = "Text1"
        '
        '_txtMemory_2
        '
        Me._txtMemory_2.AcceptsReturn = True
        Me._txtMemory_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtMemory_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMemory_2.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtMemory_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMemory.SetIndex(Me._txtMemory_2, CType(2, Short))
        Me._txtMemory_2.Location = New System.Drawing.Point(34, 83)
        Me._txtMemory_2.MaxLength = 0
        Me._txtMemory_2.Name = "_txtMemory_2"
        Me._txtMemory_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMemory_2.Size = New System.Drawing.Size(139, 25)
        Me._txtMemory_2.TabIndex = 2
        Me._txtMemory_2.Text = "Text1"
        '
        '_txtMemory_3
        '
        Me._txtMemory_3.AcceptsReturn = True
        Me._txtMemory_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtMemory_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMemory_3.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtMemory_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMemory.SetIndex(Me._txtMemory_3, CType(3, Short))
        Me._txtMemory_3.Location = New System.Drawing.Point(34, 104)
        Me._txtMemory_3.MaxLength = 0
        Me._txtMemory_3.Name = "_txtMemory_3"
        Me._txtMemory_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMemory_3.Size = New System.Drawing.Size(139, 25)
        Me._txtMemory_3.TabIndex = 3
        Me._txtMemory_3.Text = "Text1"
        '
        '_txtMemory_4
        '
        Me._txtMemory_4.AcceptsReturn = True
        Me._txtMemory_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtMemory_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMemory_4.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtMemory_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMemory.SetIndex(Me._txtMemory_4, CType(4, Short))
        Me._txtMemory_4.Location = New System.Drawing.Point(34, 125)
        Me._txtMemory_4.MaxLength = 0
        Me._txtMemory_4.Name = "_txtMemory_4"
        Me._txtMemory_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMemory_4.Size = New System.Drawing.Size(139, 25)
        Me._txtMemory_4.TabIndex = 4
        Me._txtMemory_4.Text = "Text1"
        '
        '_txtMemory_5
        '
        Me._txtMemory_5.AcceptsReturn = True
        Me._txtMemory_5.BackColor = System.Drawing.SystemColors.Window
        Me._txtMemory_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMemory_5.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtMemory_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMemory.SetIndex(Me._txtMemory_5, CType(5, Short))
        Me._txtMemory_5.Location = New System.Drawing.Point(34, 145)
        Me._txtMemory_5.MaxLength = 0
        Me._txtMemory_5.Name = "_txtMemory_5"
        Me._txtMemory_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMemory_5.Size = New System.Drawing.Size(139, 26)
        Me._txtMemory_5.TabIndex = 5
        Me._txtMemory_5.Text = "Text1"
        '
        '_txtMemory_6
        '
        Me._txtMemory_6.AcceptsReturn = True
        Me._txtMemory_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtMemory_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMemory_6.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtMemory_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMemory.SetIndex(Me._txtMemory_6, CType(6, Short))
        Me._txtMemory_6.Location = New System.Drawing.Point(34, 166)
        Me._txtMemory_6.MaxLength = 0
        Me._txtMemory_6.Name = "_txtMemory_6"
        Me._txtMemory_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMemory_6.Size = New System.Drawing.Size(139, 26)
        Me._txtMemory_6.TabIndex = 6
        Me._txtMemory_6.Text = "Text1"
        '
        '_txtMemory_7
        '
        Me._txtMemory_7.AcceptsReturn = True
        Me._txtMemory_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtMemory_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMemory_7.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtMemory_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMemory.SetIndex(Me._txtMemory_7, CType(7, Short))
        Me._txtMemory_7.Location = New System.Drawing.Point(34, 187)
        Me._txtMemory_7.MaxLength = 0
        Me._txtMemory_7.Name = "_txtMemory_7"
        Me._txtMemory_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMemory_7.Size = New System.Drawing.Size(139, 25)
        Me._txtMemory_7.TabIndex = 7
        Me._txtMemory_7.Text = "Text1"
        '
        '_txtMemory_8
        '
        Me._txtMemory_8.AcceptsReturn = True
        Me._txtMemory_8.BackColor = System.Drawing.SystemColors.Window
        Me._txtMemory_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMemory_8.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtMemory_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMemory.SetIndex(Me._txtMemory_8, CType(8, Short))
        Me._txtMemory_8.Location = New System.Drawing.Point(34, 208)
        Me._txtMemory_8.MaxLength = 0
        Me._txtMemory_8.Name = "_txtMemory_8"
        Me._txtMemory_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMemory_8.Size = New System.Drawing.Size(139, 25)
        Me._txtMemory_8.TabIndex = 8
        Me._txtMemory_8.Text = "Text1"
        '
        '_txtMemory_9
        '
        Me._txtMemory_9.AcceptsReturn = True
        Me._txtMemory_9.BackColor = System.Drawing.SystemColors.Window
        Me._txtMemory_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMemory_9.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtMemory_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMemory.SetIndex(Me._txtMemory_9, CType(9, Short))
        Me._txtMemory_9.Location = New System.Drawing.Point(34, 228)
        Me._txtMemory_9.MaxLength = 0
        Me._txtMemory_9.Name = "_txtMemory_9"
        Me._txtMemory_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMemory_9.Size = New System.Drawing.Size(139, 26)
        Me._txtMemory_9.TabIndex = 9
        Me._txtMemory_9.Text = "Text1"
        '
        '_txtName_0
        '
        Me._txtName_0.AcceptsReturn = True
        Me._txtName_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtName_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtName_0.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtName_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtName.SetIndex(Me._txtName_0, CType(0, Short))
        Me._txtName_0.Location = New System.Drawing.Point(189, 42)
        Me._txtName_0.MaxLength = 8
        Me._txtName_0.Name = "_txtName_0"
        Me._txtName_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtName_0.Size = New System.Drawing.Size(77, 25)
        Me._txtName_0.TabIndex = 16
        Me._txtName_0.Text = "Text1"
        '
        '_txtName_1
        '
        Me._txtName_1.AcceptsReturn = True
        Me._txtName_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtName_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtName_1.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtName_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtName.SetIndex(Me._txtName_1, CType(1, Short))
        Me._txtName_1.Location = New System.Drawing.Point(189, 62)
        Me._txtName_1.MaxLength = 8
        Me._txtName_1.Name = "_txtName_1"
        Me._txtName_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtName_1.Size = New System.Drawing.Size(77, 26)
        Me._txtName_1.TabIndex = 17
        Me._txtName_1.Text = "Text1"
        '
        '_txtName_2
        '
        Me._txtName_2.AcceptsReturn = True
        Me._txtName_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtName_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtName_2.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtName_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtName.SetIndex(Me._txtName_2, CType(2, Short))
        Me._txtName_2.Location = New System.Drawing.Point(189, 83)
        Me._txtName_2.MaxLength = 8
        Me._txtName_2.Name = "_txtName_2"
        Me._txtName_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtName_2.Size = New System.Drawing.Size(77, 25)
        Me._txtName_2.TabIndex = 18
        Me._txtName_2.Text = "Text1"
        '
        '_txtName_3
        '
        Me._txtName_3.AcceptsReturn = True
        Me._txtName_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtName_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtName_3.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtName_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtName.SetIndex(Me._txtName_3, CType(3, Short))
        Me._txtName_3.Location = New System.Drawing.Point(189, 104)
        Me._txtName_3.MaxLength = 8
        Me._txtName_3.Name = "_txtName_3"
        Me._txtName_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtName_3.Size = New System.Drawing.Size(77, 25)
        Me._txtName_3.TabIndex = 19
        Me._txtName_3.Text = "Text1"
        '
        '_txtName_4
        '
        Me._txtName_4.AcceptsReturn = True
        Me._txtName_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtName_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtName_4.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtName_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtName.SetIndex(Me._txtName_4, CType(4, Short))
        Me._txtName_4.Location = New System.Drawing.Point(189, 125)
        Me._txtName_4.MaxLength = 8
        Me._txtName_4.Name = "_txtName_4"
        Me._txtName_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtName_4.Size = New System.Drawing.Size(77, 25)
        Me._txtName_4.TabIndex = 20
        Me._txtName_4.Text = "Text1"
        '
        '_txtName_5
        '
        Me._txtName_5.AcceptsReturn = True
        Me._txtName_5.BackColor = System.Drawing.SystemColors.Window
        Me._txtName_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtName_5.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtName_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtName.SetIndex(Me._txtName_5, CType(5, Short))
        Me._txtName_5.Location = New System.Drawing.Point(189, 145)
        Me._txtName_5.MaxLength = 8
        Me._txtName_5.Name = "_txtName_5"
        Me._txtName_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtName_5.Size = New System.Drawing.Size(77, 26)
        Me._txtName_5.TabIndex = 21
        Me._txtName_5.Text = "Text1"
        '
        '_txtName_6
        '
        Me._txtName_6.AcceptsReturn = True
        Me._txtName_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtName_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtName_6.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtName_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtName.SetIndex(Me._txtName_6, CType(6, Short))
        Me._txtName_6.Location = New System.Drawing.Point(189, 166)
        Me._txtName_6.MaxLength = 8
        Me._txtName_6.Name = "_txtName_6"
        Me._txtName_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtName_6.Size = New System.Drawing.Size(77, 26)
        Me._txtName_6.TabIndex = 22
        Me._txtName_6.Text = "Text1"
        '
        '_txtName_7
        '
        Me._txtName_7.AcceptsReturn = True
        Me._txtName_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtName_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtName_7.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtName_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtName.SetIndex(Me._txtName_7, CType(7, Short))
        Me._txtName_7.Location = New System.Drawing.Point(189, 187)
        Me._txtName_7.MaxLength = 8
        Me._txtName_7.Name = "_txtName_7"
        Me._txtName_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtName_7.Size = New System.Drawing.Size(77, 25)
        Me._txtName_7.TabIndex = 23
        Me._txtName_7.Text = "Text1"
        '
        '_txtName_8
        '
        Me._txtName_8.AcceptsReturn = True
        Me._txtName_8.BackColor = System.Drawing.SystemColors.Window
        Me._txtName_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtName_8.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtName_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtName.SetIndex(Me._txtName_8, CType(8, Short))
        Me._txtName_8.Location = New System.Drawing.Point(189, 208)
        Me._txtName_8.MaxLength = 8
        Me._txtName_8.Name = "_txtName_8"
        Me._txtName_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtName_8.Size = New System.Drawing.Size(77, 25)
        Me._txtName_8.TabIndex = 24
        Me._txtName_8.Text = "Text1"
        '
        '_txtName_9
        '
        Me._txtName_9.AcceptsReturn = True
        Me._txtName_9.BackColor = System.Drawing.SystemColors.Window
        Me._txtName_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtName_9.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtName_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtName.SetIndex(Me._txtName_9, CType(9, Short))
        Me._txtName_9.Location = New System.Drawing.Point(189, 228)
        Me._txtName_9.MaxLength = 8
        Me._txtName_9.Name = "_txtName_9"
        Me._txtName_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtName_9.Size = New System.Drawing.Size(77, 26)
        Me._txtName_9.TabIndex = 25
        Me._txtName_9.Text = "Text1"
        '
        '_txtMemory_10
        '
        Me._txtMemory_10.AcceptsReturn = True
        Me._txtMemory_10.BackColor = System.Drawing.SystemColors.Window
        Me._txtMemory_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMemory_10.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtMemory_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMemory.SetIndex(Me._txtMemory_10, CType(10, Short))
        Me._txtMemory_10.Location = New System.Drawing.Point(34, 249)
        Me._txtMemory_10.MaxLength = 0
        Me._txtMemory_10.Name = "_txtMemory_10"
        Me._txtMemory_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMemory_10.Size = New System.Drawing.Size(139, 26)
        Me._txtMemory_10.TabIndex = 10
        Me._txtMemory_10.Text = "Text1"
        '
        '_txtMemory_11
        '
        Me._txtMemory_11.AcceptsReturn = True
        Me._txtMemory_11.BackColor = System.Drawing.SystemColors.Window
        Me._txtMemory_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMemory_11.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtMemory_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMemory.SetIndex(Me._txtMemory_11, CType(11, Short))
        Me._txtMemory_11.Location = New System.Drawing.Point(34, 270)
        Me._txtMemory_11.MaxLength = 0
        Me._txtMemory_11.Name = "_txtMemory_11"
        Me._txtMemory_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMemory_11.Size = New System.Drawing.Size(139, 25)
        Me._txtMemory_11.TabIndex = 11
        Me._txtMemory_11.Text = "Text1"
        '
        '_txtMemory_12
        '
        Me._txtMemory_12.AcceptsReturn = True
        Me._txtMemory_12.BackColor = System.Drawing.SystemColors.Window
        Me._txtMemory_12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMemory_12.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtMemory_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMemory.SetIndex(Me._txtMemory_12, CType(12, Short))
        Me._txtMemory_12.Location = New System.Drawing.Point(34, 291)
        Me._txtMemory_12.MaxLength = 0
        Me._txtMemory_12.Name = "_txtMemory_12"
        Me._txtMemory_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMemory_12.Size = New System.Drawing.Size(139, 25)
        Me._txtMemory_12.TabIndex = 12
        Me._txtMemory_12.Text = "Text1"
        '
        '_txtMemory_13
        '
        Me._txtMemory_13.AcceptsReturn = True
        Me._txtMemory_13.BackColor = System.Drawing.SystemColors.Window
        Me._txtMemory_13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMemory_13.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtMemory_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMemory.SetIndex(Me._txtMemory_13, CType(13, Short))
        Me._txtMemory_13.Location = New System.Drawing.Point(34, 312)
        Me._txtMemory_13.MaxLength = 0
        Me._txtMemory_13.Name = "_txtMemory_13"
        Me._txtMemory_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMemory_13.Size = New System.Drawing.Size(139, 25)
        Me._txtMemory_13.TabIndex = 13
        Me._txtMemory_13.Text = "Text1"
        '
        '_txtMemory_14
        '
        Me._txtMemory_14.AcceptsReturn = True
        Me._txtMemory_14.BackColor = System.Drawing.SystemColors.Window
        Me._txtMemory_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMemory_14.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtMemory_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMemory.SetIndex(Me._txtMemory_14, CType(14, Short))
        Me._txtMemory_14.Location = New System.Drawing.Point(34, 332)
        Me._txtMemory_14.MaxLength = 0
        Me._txtMemory_14.Name = "_txtMemory_14"
        Me._txtMemory_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMemory_14.Size = New System.Drawing.Size(139, 26)
        Me._txtMemory_14.TabIndex = 14
        Me._txtMemory_14.Text = "Text1"
        '
        '_txtMemory_15
        '
        Me._txtMemory_15.AcceptsReturn = True
        Me._txtMemory_15.BackColor = System.Drawing.SystemColors.Window
        Me._txtMemory_15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMemory_15.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtMemory_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMemory.SetIndex(Me._txtMemory_15, CType(15, Short))
        Me._txtMemory_15.Location = New System.Drawing.Point(34, 353)
        Me._txtMemory_15.MaxLength = 0
        Me._txtMemory_15.Name = "_txtMemory_15"
        Me._txtMemory_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMemory_15.Size = New System.Drawing.Size(139, 25)
        Me._txtMemory_15.TabIndex = 15
        Me._txtMemory_15.Text = "Text1"
        '
        '_txtName_10
        '
        Me._txtName_10.AcceptsReturn = True
        Me._txtName_10.BackColor = System.Drawing.SystemColors.Window
        Me._txtName_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtName_10.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtName_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtName.SetIndex(Me._txtName_10, CType(10, Short))
        Me._txtName_10.Location = New System.Drawing.Point(189, 249)
        Me._txtName_10.MaxLength = 8
        Me._txtName_10.Name = "_txtName_10"
        Me._txtName_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtName_10.Size = New System.Drawing.Size(77, 26)
        Me._txtName_10.TabIndex = 26
        Me._txtName_10.Text = "Text1"
        '
        '_txtName_11
        '
        Me._txtName_11.AcceptsReturn = True
        Me._txtName_11.BackColor = System.Drawing.SystemColors.Window
        Me._txtName_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtName_11.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtName_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtName.SetIndex(Me._txtName_11, CType(11, Short))
        Me._txtName_11.Location = New System.Drawing.Point(189, 270)
        Me._txtName_11.MaxLength = 8
        Me._txtName_11.Name = "_txtName_11"
        Me._txtName_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtName_11.Size = New System.Drawing.Size(77, 25)
        Me._txtName_11.TabIndex = 27
        Me._txtName_11.Text = "Text1"
        '
        '_txtName_12
        '
        Me._txtName_12.AcceptsReturn = True
        Me._txtName_12.BackColor = System.Drawing.SystemColors.Window
        Me._txtName_12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtName_12.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtName_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtName.SetIndex(Me._txtName_12, CType(12, Short))
        Me._txtName_12.Location = New System.Drawing.Point(189, 291)
        Me._txtName_12.MaxLength = 8
        Me._txtName_12.Name = "_txtName_12"
        Me._txtName_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtName_12.Size = New System.Drawing.Size(77, 25)
        Me._txtName_12.TabIndex = 28
        Me._txtName_12.Text = "Text1"
        '
        '_txtName_13
        '
        Me._txtName_13.AcceptsReturn = True
        Me._txtName_13.BackColor = System.Drawing.SystemColors.Window
        Me._txtName_13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtName_13.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtName_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtName.SetIndex(Me._txtName_13, CType(13, Short))
        Me._txtName_13.Location = New System.Drawing.Point(189, 312)
        Me._txtName_13.MaxLength = 8
        Me._txtName_13.Name = "_txtName_13"
        Me._txtName_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtName_13.Size = New System.Drawing.Size(77, 25)
        Me._txtName_13.TabIndex = 29
        Me._txtName_13.Text = "Text1"
        '
        '_txtName_14
        '
        Me._txtName_14.AcceptsReturn = True
        Me._txtName_14.BackColor = System.Drawing.SystemColors.Window
        Me._txtName_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtName_14.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtName_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtName.SetIndex(Me._txtName_14, CType(14, Short))
        Me._txtName_14.Location = New System.Drawing.Point(189, 332)
        Me._txtName_14.MaxLength = 8
        Me._txtName_14.Name = "_txtName_14"
        Me._txtName_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtName_14.Size = New System.Drawing.Size(77, 26)
        Me._txtName_14.TabIndex = 30
        Me._txtName_14.Text = "Text1"
        '
        '_txtName_15
        '
        Me._txtName_15.AcceptsReturn = True
        Me._txtName_15.BackColor = System.Drawing.SystemColors.Window
        Me._txtName_15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtName_15.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtName_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtName.SetIndex(Me._txtName_15, CType(15, Short))
        Me._txtName_15.Location = New System.Drawing.Point(189, 353)
        Me._txtName_15.MaxLength = 8
        Me._txtName_15.Name = "_txtName_15"
        Me._txtName_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtName_15.Size = New System.Drawing.Size(77, 25)
        Me._txtName_15.TabIndex = 31
        Me._txtName_15.Text = "Text1"
        '
        '_lblMemoryEncode_7
        '
        Me._lblMemoryEncode_7.AutoSize = True
        Me._lblMemoryEncode_7.BackColor = System.Drawing.Color.Transparent
        Me._lblMemoryEncode_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMemoryEncode_7.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblMemoryEncode_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMemoryEncode.SetIndex(Me._lblMemoryEncode_7, CType(7, Short))
        Me._lblMemoryEncode_7.Location = New System.Drawing.Point(13, 187)
        Me._lblMemoryEncode_7.Name = "_lblMemoryEncode_7"
        Me._lblMemoryEncode_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMemoryEncode_7.Size = New System.Drawing.Size(25, 18)
        Me._lblMemoryEncode_7.TabIndex = 54
        Me._lblMemoryEncode_7.Text = "  8"
        '
        '_lblMemoryEncode_8
        '
        Me._lblMemoryEncode_8.AutoSize = True
        Me._lblMemoryEncode_8.BackColor = System.Drawing.Color.Transparent
        Me._lblMemoryEncode_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMemoryEncode_8.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblMemoryEncode_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMemoryEncode.SetIndex(Me._lblMemoryEncode_8, CType(8, Short))
        Me._lblMemoryEncode_8.Location = New System.Drawing.Point(13, 208)
        Me._lblMemoryEncode_8.Name = "_lblMemoryEncode_8"
        Me._lblMemoryEncode_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMemoryEncode_8.Size = New System.Drawing.Size(25, 18)
        Me._lblMemoryEncode_8.TabIndex = 53
        Me._lblMemoryEncode_8.Text = "  9"
        '
        '_lblMemoryEncode_9
        '
        Me._lblMemoryEncode_9.AutoSize = True
        Me._lblMemoryEncode_9.BackColor = System.Drawing.Color.Transparent
        Me._lblMemoryEncode_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMemoryEncode_9.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblMemoryEncode_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMemoryEncode.SetIndex(Me._lblMemoryEncode_9, CType(9, Short))
        Me._lblMemoryEncode_9.Location = New System.Drawing.Point(13, 228)
        Me._lblMemoryEncode_9.Name = "_lblMemoryEncode_9"
        Me._lblMemoryEncode_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMemoryEncode_9.Size = New System.Drawing.Size(26, 18)
        Me._lblMemoryEncode_9.TabIndex = 52
        Me._lblMemoryEncode_9.Text = "10"
        '
        '_lblMemoryEncode_6
        '
        Me._lblMemoryEncode_6.AutoSize = True
        Me._lblMemoryEncode_6.BackColor = System.Drawing.Color.Transparent
        Me._lblMemoryEncode_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMemoryEncode_6.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblMemoryEncode_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMemoryEncode.SetIndex(Me._lblMemoryEncode_6, CType(6, Short))
        Me._lblMemoryEncode_6.Location = New System.Drawing.Point(13, 166)
        Me._lblMemoryEncode_6.Name = "_lblMemoryEncode_6"
        Me._lblMemoryEncode_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMemoryEncode_6.Size = New System.Drawing.Size(25, 18)
        Me._lblMemoryEncode_6.TabIndex = 51
        Me._lblMemoryEncode_6.Text = "  7"
        '
        '_lblMemoryEncode_5
        '
        Me._lblMemoryEncode_5.AutoSize = True
        Me._lblMemoryEncode_5.BackColor = System.Drawing.Color.Transparent
        Me._lblMemoryEncode_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMemoryEncode_5.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblMemoryEncode_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMemoryEncode.SetIndex(Me._lblMemoryEncode_5, CType(5, Short))
        Me._lblMemoryEncode_5.Location = New System.Drawing.Point(13, 145)
        Me._lblMemoryEncode_5.Name = "_lblMemoryEncode_5"
        Me._lblMemoryEncode_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMemoryEncode_5.Size = New System.Drawing.Size(25, 18)
        Me._lblMemoryEncode_5.TabIndex = 50
        Me._lblMemoryEncode_5.Text = "  6"
        '
        '_lblMemoryEncode_4
        '
        Me._lblMemoryEncode_4.AutoSize = True
        Me._lblMemoryEncode_4.BackColor = System.Drawing.Color.Transparent
        Me._lblMemoryEncode_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMemoryEncode_4.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblMemoryEncode_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMemoryEncode.SetIndex(Me._lblMemoryEncode_4, CType(4, Short))
        Me._lblMemoryEncode_4.Location = New System.Drawing.Point(13, 125)
        Me._lblMemoryEncode_4.Name = "_lblMemoryEncode_4"
        Me._lblMemoryEncode_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMemoryEncode_4.Size = New System.Drawing.Size(25, 18)
        Me._lblMemoryEncode_4.TabIndex = 49
        Me._lblMemoryEncode_4.Text = "  5"
        '
        '_lblMemoryEncode_3
        '
        Me._lblMemoryEncode_3.AutoSize = True
        Me._lblMemoryEncode_3.BackColor = System.Drawing.Color.Transparent
        Me._lblMemoryEncode_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMemoryEncode_3.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblMemoryEncode_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMemoryEncode.SetIndex(Me._lblMemoryEncode_3, CType(3, Short))
        Me._lblMemoryEncode_3.Location = New System.Drawing.Point(13, 104)
        Me._lblMemoryEncode_3.Name = "_lblMemoryEncode_3"
        Me._lblMemoryEncode_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMemoryEncode_3.Size = New System.Drawing.Size(25, 18)
        Me._lblMemoryEncode_3.TabIndex = 48
        Me._lblMemoryEncode_3.Text = "  4"
        '
        '_lblMemoryEncode_2
        '
        Me._lblMemoryEncode_2.AutoSize = True
        Me._lblMemoryEncode_2.BackColor = System.Drawing.Color.Transparent
        Me._lblMemoryEncode_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMemoryEncode_2.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblMemoryEncode_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMemoryEncode.SetIndex(Me._lblMemoryEncode_2, CType(2, Short))
        Me._lblMemoryEncode_2.Location = New System.Drawing.Point(13, 83)
        Me._lblMemoryEncode_2.Name = "_lblMemoryEncode_2"
        Me._lblMemoryEncode_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMemoryEncode_2.Size = New System.Drawing.Size(25, 18)
        Me._lblMemoryEncode_2.TabIndex = 47
        Me._lblMemoryEncode_2.Text = "  3"
        '
        '_lblMemoryEncode_1
        '
        Me._lblMemoryEncode_1.AutoSize = True
        Me._lblMemoryEncode_1.BackColor = System.Drawing.Color.Transparent
        Me._lblMemoryEncode_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMemoryEncode_1.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblMemoryEncode_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMemoryEncode.SetIndex(Me._lblMemoryEncode_1, CType(1, Short))
        Me._lblMemoryEncode_1.Location = New System.Drawing.Point(13, 62)
        Me._lblMemoryEncode_1.Name = "_lblMemoryEncode_1"
        Me._lblMemoryEncode_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMemoryEncode_1.Size = New System.Drawing.Size(25, 18)
        Me._lblMemoryEncode_1.TabIndex = 46
        Me._lblMemoryEncode_1.Text = "  2"
        '
        '_lblMemoryEncode_0
        '
        Me._lblMemoryEncode_0.AutoSize = True
        Me._lblMemoryEncode_0.BackColor = System.Drawing.Color.Transparent
        Me._lblMemoryEncode_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMemoryEncode_0.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblMemoryEncode_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMemoryEncode.SetIndex(Me._lblMemoryEncode_0, CType(0, Short))
        Me._lblMemoryEncode_0.Location = New System.Drawing.Point(13, 42)
        Me._lblMemoryEncode_0.Name = "_lblMemoryEncode_0"
        Me._lblMemoryEncode_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMemoryEncode_0.Size = New System.Drawing.Size(25, 18)
        Me._lblMemoryEncode_0.TabIndex = 45
        Me._lblMemoryEncode_0.Text = "  1"
        '
        '_lblMemoryData_10
        '
        Me._lblMemoryData_10.AutoSize = True
        Me._lblMemoryData_10.BackColor = System.Drawing.Color.Transparent
        Me._lblMemoryData_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMemoryData_10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblMemoryData_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMemoryData.SetIndex(Me._lblMemoryData_10, CType(10, Short))
        Me._lblMemoryData_10.Location = New System.Drawing.Point(39, 18)
        Me._lblMemoryData_10.Name = "_lblMemoryData_10"
        Me._lblMemoryData_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMemoryData_10.Size = New System.Drawing.Size(85, 15)
        Me._lblMemoryData_10.TabIndex = 44
        Me._lblMemoryData_10.Text = "  Memory Data"
        '
        '_lblMemoryName_11
        '
        Me._lblMemoryName_11.AutoSize = True
        Me._lblMemoryName_11.BackColor = System.Drawing.Color.Transparent
        Me._lblMemoryName_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMemoryName_11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblMemoryName_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMemoryName.SetIndex(Me._lblMemoryName_11, CType(11, Short))
        Me._lblMemoryName_11.Location = New System.Drawing.Point(183, 21)
        Me._lblMemoryName_11.Name = "_lblMemoryName_11"
        Me._lblMemoryName_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMemoryName_11.Size = New System.Drawing.Size(93, 15)
        Me._lblMemoryName_11.TabIndex = 43
        Me._lblMemoryName_11.Text = "  Memory Name"
        '
        '_lblMemoryEncode_10
        '
        Me._lblMemoryEncode_10.AutoSize = True
        Me._lblMemoryEncode_10.BackColor = System.Drawing.Color.Transparent
        Me._lblMemoryEncode_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMemoryEncode_10.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblMemoryEncode_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMemoryEncode.SetIndex(Me._lblMemoryEncode_10, CType(10, Short))
        Me._lblMemoryEncode_10.Location = New System.Drawing.Point(13, 249)
        Me._lblMemoryEncode_10.Name = "_lblMemoryEncode_10"
        Me._lblMemoryEncode_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMemoryEncode_10.Size = New System.Drawing.Size(26, 18)
        Me._lblMemoryEncode_10.TabIndex = 42
        Me._lblMemoryEncode_10.Text = "11"
        '
        '_lblMemoryEncode_11
        '
        Me._lblMemoryEncode_11.AutoSize = True
        Me._lblMemoryEncode_11.BackColor = System.Drawing.Color.Transparent
        Me._lblMemoryEncode_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMemoryEncode_11.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblMemoryEncode_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMemoryEncode.SetIndex(Me._lblMemoryEncode_11, CType(11, Short))
        Me._lblMemoryEncode_11.Location = New System.Drawing.Point(13, 270)
        Me._lblMemoryEncode_11.Name = "_lblMemoryEncode_11"
        Me._lblMemoryEncode_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMemoryEncode_11.Size = New System.Drawing.Size(26, 18)
        Me._lblMemoryEncode_11.TabIndex = 41
        Me._lblMemoryEncode_11.Text = "12"
        '
        '_lblMemoryEncode_12
        '
        Me._lblMemoryEncode_12.AutoSize = True
        Me._lblMemoryEncode_12.BackColor = System.Drawing.Color.Transparent
        Me._lblMemoryEncode_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMemoryEncode_12.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblMemoryEncode_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMemoryEncode.SetIndex(Me._lblMemoryEncode_12, CType(12, Short))
        Me._lblMemoryEncode_12.Location = New System.Drawing.Point(13, 291)
        Me._lblMemoryEncode_12.Name = "_lblMemoryEncode_12"
        Me._lblMemoryEncode_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMemoryEncode_12.Size = New System.Drawing.Size(26, 18)
        Me._lblMemoryEncode_12.TabIndex = 40
        Me._lblMemoryEncode_12.Text = "13"
        '
        '_lblMemoryEncode_13
        '
        Me._lblMemoryEncode_13.AutoSize = True
        Me._lblMemoryEncode_13.BackColor = System.Drawing.Color.Transparent
        Me._lblMemoryEncode_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMemoryEncode_13.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblMemoryEncode_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMemoryEncode.SetIndex(Me._lblMemoryEncode_13, CType(13, Short))
        Me._lblMemoryEncode_13.Location = New System.Drawing.Point(13, 312)
        Me._lblMemoryEncode_13.Name = "_lblMemoryEncode_13"
        Me._lblMemoryEncode_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMemoryEncode_13.Size = New System.Drawing.Size(26, 18)
        Me._lblMemoryEncode_13.TabIndex = 39
        Me._lblMemoryEncode_13.Text = "14"
        '
        '_lblMemoryEncode_14
        '
        Me._lblMemoryEncode_14.AutoSize = True
        Me._lblMemoryEncode_14.BackColor = System.Drawing.Color.Transparent
        Me._lblMemoryEncode_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMemoryEncode_14.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblMemoryEncode_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMemoryEncode.SetIndex(Me._lblMemoryEncode_14, CType(14, Short))
        Me._lblMemoryEncode_14.Location = New System.Drawing.Point(13, 332)
        Me._lblMemoryEncode_14.Name = "_lblMemoryEncode_14"
        Me._lblMemoryEncode_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMemoryEncode_14.Size = New System.Drawing.Size(26, 18)
        Me._lblMemoryEncode_14.TabIndex = 38
        Me._lblMemoryEncode_14.Text = "15"
        '
        '_lblMemoryEncode_15
        '
        Me._lblMemoryEncode_15.AutoSize = True
        Me._lblMemoryEncode_15.BackColor = System.Drawing.Color.Transparent
        Me._lblMemoryEncode_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMemoryEncode_15.Font = New System.Drawing.Font("Arial", 11.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblMemoryEncode_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMemoryEncode.SetIndex(Me._lblMemoryEncode_15, CType(15, Short))
        Me._lblMemoryEncode_15.Location = New System.Drawing.Point(13, 353)
        Me._lblMemoryEncode_15.Name = "_lblMemoryEncode_15"
        Me._lblMemoryEncode_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMemoryEncode_15.Size = New System.Drawing.Size(26, 18)
        Me._lblMemoryEncode_15.TabIndex = 37
        Me._lblMemoryEncode_15.Text = "16"
        '
        'txtEndForcus
        '
        Me.txtEndForcus.AcceptsReturn = True
        Me.txtEndForcus.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEndForcus.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEndForcus.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEndForcus.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEndForcus.Location = New System.Drawing.Point(-39, 0)
        Me.txtEndForcus.MaxLength = 0
        Me.txtEndForcus.Name = "txtEndForcus"
        Me.txtEndForcus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEndForcus.Size = New System.Drawing.Size(24, 18)
        Me.txtEndForcus.TabIndex = 34
        Me.txtEndForcus.TabStop = False
        '
        'fraAction
        '
        Me.fraAction.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fraAction.Controls.Add(Me._CmdAction_1)
        Me.fraAction.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraAction.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraAction.Location = New System.Drawing.Point(182, 414)
        Me.fraAction.Name = "fraAction"
        Me.fraAction.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraAction.Size = New System.Drawing.Size(103, 78)
        Me.fraAction.TabIndex = 33
        Me.fraAction.TabStop = False
        Me.fraAction.Text = "Action"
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
        'frmMemoryEncode
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(366, 506)
        Me.ControlBox = False
        Me.Controls.Add(Me.CommonDialog1)
        Me.Controls.Add(Me.fraMemoryEncodeSetting)
        Me.Controls.Add(Me.txtEndForcus)
        Me.Controls.Add(Me.fraAction)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(11, 48)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "frmMemoryEncode"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "MemoryEncode"
        CType(Me.CommonDialog1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraMemoryEncodeSetting.ResumeLayout(False)
        Me.fraMemoryEncodeSetting.PerformLayout()
        Me.fraAction.ResumeLayout(False)
        CType(Me.CmdAction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMemoryData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMemoryEncode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMemoryName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKillPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMemory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
