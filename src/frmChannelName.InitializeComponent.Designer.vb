Partial Class frmChannelName
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChannelName))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._CmdAction_0 = New System.Windows.Forms.Button
        Me.CommonDialog1 = New AxMSComDlg.AxCommonDialog
        Me.cboPageNo = New System.Windows.Forms.ComboBox
        Me.txtEndForcus = New System.Windows.Forms.TextBox
        Me.fraChannelName = New System.Windows.Forms.GroupBox
        Me._txtChannelMenu_40 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_41 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_42 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_43 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_44 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_45 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_46 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_47 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_48 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_49 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_30 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_31 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_32 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_33 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_34 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_35 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_36 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_37 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_38 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_39 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_20 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_21 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_22 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_23 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_24 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_25 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_26 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_27 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_28 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_29 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_10 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_11 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_12 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_13 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_14 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_15 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_16 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_17 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_18 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_19 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_9 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_8 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_7 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_6 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_5 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_4 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_3 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_2 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_1 = New System.Windows.Forms.TextBox
        Me._txtChannelMenu_0 = New System.Windows.Forms.TextBox
        Me._LabColon_40 = New System.Windows.Forms.Label
        Me._labChannelName_40 = New System.Windows.Forms.Label
        Me._labChannelName_41 = New System.Windows.Forms.Label
        Me._LabColon_41 = New System.Windows.Forms.Label
        Me._labChannelName_42 = New System.Windows.Forms.Label
        Me._LabColon_42 = New System.Windows.Forms.Label
        Me._labChannelName_43 = New System.Windows.Forms.Label
        Me._LabColon_43 = New System.Windows.Forms.Label
        Me._labChannelName_44 = New System.Windows.Forms.Label
        Me._LabColon_44 = New System.Windows.Forms.Label
        Me._labChannelName_45 = New System.Windows.Forms.Label
        Me._LabColon_45 = New System.Windows.Forms.Label
        Me._labChannelName_46 = New System.Windows.Forms.Label
        Me._LabColon_46 = New System.Windows.Forms.Label
        Me._labChannelName_47 = New System.Windows.Forms.Label
        Me._LabColon_47 = New System.Windows.Forms.Label
        Me._labChannelName_48 = New System.Windows.Forms.Label
        Me._LabColon_48 = New System.Windows.Forms.Label
        Me._labChannelName_49 = New System.Windows.Forms.Label
        Me._LabColon_49 = New System.Windows.Forms.Label
        Me._LabColon_30 = New System.Windows.Forms.Label
        Me._labChannelName_30 = New System.Windows.Forms.Label
        Me._labChannelName_31 = New System.Windows.Forms.Label
        Me._LabColon_31 = New System.Windows.Forms.Label
        Me._labChannelName_32 = New System.Windows.Forms.Label
        Me._LabColon_32 = New System.Windows.Forms.Label
        Me._labChannelName_33 = New System.Windows.Forms.Label
        Me._LabColon_33 = New System.Windows.Forms.Label
        Me._labChannelName_34 = New System.Windows.Forms.Label
        Me._LabColon_34 = New System.Windows.Forms.Label
        Me._labChannelName_35 = New System.Windows.Forms.Label
        Me._LabColon_35 = New System.Windows.Forms.Label
        Me._labChannelName_36 = New System.Windows.Forms.Label
        Me._LabColon_36 = New System.Windows.Forms.Label
        Me._labChannelName_37 = New System.Windows.Forms.Label
        Me._LabColon_37 = New System.Windows.Forms.Label
        Me._labChannelName_38 = New System.Windows.Forms.Label
        Me._LabColon_38 = New System.Windows.Forms.Label
        Me._labChannelName_39 = New System.Windows.Forms.Label
        Me._LabColon_39 = New System.Windows.Forms.Label
        Me._LabColon_20 = New System.Windows.Forms.Label
        Me._labChannelName_20 = New System.Windows.Forms.Label
        Me._labChannelName_21 = New System.Windows.Forms.Label
        Me._LabColon_21 = New System.Windows.Forms.Label
        Me._labChannelName_22 = New System.Windows.Forms.Label
        Me._LabColon_22 = New System.Windows.Forms.Label
        Me._labChannelName_23 = New System.Windows.Forms.Label
        Me._LabColon_23 = New System.Windows.Forms.Label
        Me._labChannelName_24 = New System.Windows.Forms.Label
        Me._LabColon_24 = New System.Windows.Forms.Label
        Me._labChannelName_25 = New System.Windows.Forms.Label
        Me._LabColon_25 = New System.Windows.Forms.Label
        Me._labChannelName_26 = New System.Windows.Forms.Label
        Me._LabColon_26 = New System.Windows.Forms.Label
        Me._labChannelName_27 = New System.Windows.Forms.Label
        Me._LabColon_27 = New System.Windows.Forms.Label
        Me._labChannelName_28 = New System.Windows.Forms.Label
        Me._LabColon_28 = New System.Windows.Forms.Label
        Me._labChannelName_29 = New System.Windows.Forms.Label
        Me._LabColon_29 = New System.Windows.Forms.Label
        Me._LabColon_10 = New System.Windows.Forms.Label
        Me._labChannelName_10 = New System.Windows.Forms.Label
        Me._labChannelName_11 = New System.Windows.Forms.Label
        Me._LabColon_11 = New System.Windows.Forms.Label
        Me._labChannelName_12 = New System.Windows.Forms.Label
        Me._LabColon_12 = New System.Windows.Forms.Label
        Me._labChannelName_13 = New System.Windows.Forms.Label
        Me._LabColon_13 = New System.Windows.Forms.Label
        Me._labChannelName_14 = New System.Windows.Forms.Label
        Me._LabColon_14 = New System.Windows.Forms.Label
        Me._labChannelName_15 = New System.Windows.Forms.Label
        Me._LabColon_15 = New System.Windows.Forms.Label
        Me._labChannelName_16 = New System.Windows.Forms.Label
        Me._LabColon_16 = New System.Windows.Forms.Label
        Me._labChannelName_17 = New System.Windows.Forms.Label
        Me._LabColon_17 = New System.Windows.Forms.Label
        Me._labChannelName_18 = New System.Windows.Forms.Label
        Me._LabColon_18 = New System.Windows.Forms.Label
        Me._labChannelName_19 = New System.Windows.Forms.Label
        Me._LabColon_19 = New System.Windows.Forms.Label
        Me._LabColon_9 = New System.Windows.Forms.Label
        Me._labChannelName_9 = New System.Windows.Forms.Label
        Me._LabColon_8 = New System.Windows.Forms.Label
        Me._labChannelName_8 = New System.Windows.Forms.Label
        Me._LabColon_7 = New System.Windows.Forms.Label
        Me._labChannelName_7 = New System.Windows.Forms.Label
        Me._LabColon_6 = New System.Windows.Forms.Label
        Me._labChannelName_6 = New System.Windows.Forms.Label
        Me._LabColon_5 = New System.Windows.Forms.Label
        Me._labChannelName_5 = New System.Windows.Forms.Label
        Me._LabColon_4 = New System.Windows.Forms.Label
        Me._labChannelName_4 = New System.Windows.Forms.Label
        Me._LabColon_3 = New System.Windows.Forms.Label
        Me._labChannelName_3 = New System.Windows.Forms.Label
        Me._LabColon_2 = New System.Windows.Forms.Label
        Me._labChannelName_2 = New System.Windows.Forms.Label
        Me._LabColon_1 = New System.Windows.Forms.Label
        Me._labChannelName_1 = New System.Windows.Forms.Label
        Me._labChannelName_0 = New System.Windows.Forms.Label
        Me._LabColon_0 = New System.Windows.Forms.Label
        Me.fraAction = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.CmdAction = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.LabColon = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.labChannelName = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.txtChannelMenu = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        CType(Me.CommonDialog1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraChannelName.SuspendLayout()
        Me.fraAction.SuspendLayout()
        CType(Me.CmdAction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabColon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.labChannelName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChannelMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_CmdAction_0
        '
        Me._CmdAction_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._CmdAction_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._CmdAction_0.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CmdAction_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdAction.SetIndex(Me._CmdAction_0, CType(0, Short))
        Me._CmdAction_0.Location = New System.Drawing.Point(24, 21)
        Me._CmdAction_0.Name = "_CmdAction_0"
        Me._CmdAction_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CmdAction_0.Size = New System.Drawing.Size(58, 25)
        Me._CmdAction_0.TabIndex = 51
        Me._CmdAction_0.Text = "Exit"
        Me.ToolTip1.SetToolTip(Me._CmdAction_0, "Close this menu")
        Me._CmdAction_0.UseVisualStyleBackColor = False
        '
        'CommonDialog1
        '
        Me.CommonDialog1.Enabled = True
        Me.CommonDialog1.Location = New System.Drawing.Point(23, 15)
        Me.CommonDialog1.Name = "CommonDialog1"
        Me.CommonDialog1.OcxState = CType(resources.GetObject("CommonDialog1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.CommonDialog1.Size = New System.Drawing.Size(26, 26)
        Me.CommonDialog1.TabIndex = 0
        '
        'cboPageNo
        '
        Me.cboPageNo.BackColor = System.Drawing.SystemColors.Window
        Me.cboPageNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboPageNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPageNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboPageNo.Items.AddRange(New Object() {"page 1", "page 2", "page 3", "page 4", "page 5", "page 6"})
        Me.cboPageNo.Location = New System.Drawing.Point(69, 40)
        Me.cboPageNo.Name = "cboPageNo"
        Me.cboPageNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboPageNo.Size = New System.Drawing.Size(65, 21)
        Me.cboPageNo.TabIndex = 50
        '
        'txtEndForcus
        '
        Me.txtEndForcus.AcceptsReturn = True
        Me.txtEndForcus.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEndForcus.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEndForcus.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEndForcus.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEndForcus.Location = New System.Drawing.Point(-30, 0)
        Me.txtEndForcus.MaxLength = 0
        Me.txtEndForcus.Name = "txtEndForcus"
        Me.txtEndForcus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEndForcus.Size = New System.Drawing.Size(30, 16)
        Me.txtEndForcus.TabIndex = 156
        Me.txtEndForcus.TabStop = False
        '
        'fraChannelName
        '
        Me.fraChannelName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_40)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_41)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_42)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_43)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_44)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_45)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_46)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_47)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_48)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_49)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_30)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_31)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_32)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_33)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_34)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_35)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_36)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_37)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_38)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_39)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_20)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_21)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_22)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_23)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_24)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_25)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_26)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_27)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_28)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_29)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_10)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_11)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_12)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_13)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_14)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_15)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_16)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_17)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_18)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_19)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_9)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_8)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_7)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_6)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_5)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_4)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_3)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_2)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_1)
        Me.fraChannelName.Controls.Add(Me._txtChannelMenu_0)
        Me.fraChannelName.Controls.Add(Me._LabColon_40)
        Me.fraChannelName.Controls.Add(Me._labChannelName_40)
        Me.fraChannelName.Controls.Add(Me._labChannelName_41)
        Me.fraChannelName.Controls.Add(Me._LabColon_41)
        Me.fraChannelName.Controls.Add(Me._labChannelName_42)
        Me.fraChannelName.Controls.Add(Me._LabColon_42)
        Me.fraChannelName.Controls.Add(Me._labChannelName_43)
        Me.fraChannelName.Controls.Add(Me._LabColon_43)
        Me.fraChannelName.Controls.Add(Me._labChannelName_44)
        Me.fraChannelName.Controls.Add(Me._LabColon_44)
        Me.fraChannelName.Controls.Add(Me._labChannelName_45)
        Me.fraChannelName.Controls.Add(Me._LabColon_45)
        Me.fraChannelName.Controls.Add(Me._labChannelName_46)
        Me.fraChannelName.Controls.Add(Me._LabColon_46)
        Me.fraChannelName.Controls.Add(Me._labChannelName_47)
        Me.fraChannelName.Controls.Add(Me._LabColon_47)
        Me.fraChannelName.Controls.Add(Me._labChannelName_48)
        Me.fraChannelName.Controls.Add(Me._LabColon_48)
        Me.fraChannelName.Controls.Add(Me._labChannelName_49)
        Me.fraChannelName.Controls.Add(Me._LabColon_49)
        Me.fraChannelName.Controls.Add(Me._LabColon_30)
        Me.fraChannelName.Controls.Add(Me._labChannelName_30)
        Me.fraChannelName.Controls.Add(Me._labChannelName_31)
        Me.fraChannelName.Controls.Add(Me._LabColon_31)
        Me.fraChannelName.Controls.Add(Me._labChannelName_32)
        Me.fraChannelName.Controls.Add(Me._LabColon_32)
        Me.fraChannelName.Controls.Add(Me._labChannelName_33)
        Me.fraChannelName.Controls.Add(Me._LabColon_33)
        Me.fraChannelName.Controls.Add(Me._labChannelName_34)
        Me.fraChannelName.Controls.Add(Me._LabColon_34)
        Me.fraChannelName.Controls.Add(Me._labChannelName_35)
        Me.fraChannelName.Controls.Add(Me._LabColon_35)
        Me.fraChannelName.Controls.Add(Me._labChannelName_36)
        Me.fraChannelName.Controls.Add(Me._LabColon_36)
        Me.fraChannelName.Controls.Add(Me._labChannelName_37)
        Me.fraChannelName.Controls.Add(Me._LabColon_37)
        Me.fraChannelName.Controls.Add(Me._labChannelName_38)
        Me.fraChannelName.Controls.Add(Me._LabColon_38)
        Me.fraChannelName.Controls.Add(Me._labChannelName_39)
        Me.fraChannelName.Controls.Add(Me._LabColon_39)
        Me.fraChannelName.Controls.Add(Me._LabColon_20)
        Me.fraChannelName.Controls.Add(Me._labChannelName_20)
        Me.fraChannelName.Controls.Add(Me._labChannelName_21)
        Me.fraChannelName.Controls.Add(Me._LabColon_21)
        Me.fraChannelName.Controls.Add(Me._labChannelName_22)
        Me.fraChannelName.Controls.Add(Me._LabColon_22)
        Me.fraChannelName.Controls.Add(Me._labChannelName_23)
        Me.fraChannelName.Controls.Add(Me._LabColon_23)
        Me.fraChannelName.Controls.Add(Me._labChannelName_24)
        Me.fraChannelName.Controls.Add(Me._LabColon_24)
        Me.fraChannelName.Controls.Add(Me._labChannelName_25)
        Me.fraChannelName.Controls.Add(Me._LabColon_25)
        Me.fraChannelName.Controls.Add(Me._labChannelName_26)
        Me.fraChannelName.Controls.Add(Me._LabColon_26)
        Me.fraChannelName.Controls.Add(Me._labChannelName_27)
        Me.fraChannelName.Controls.Add(Me._LabColon_27)
        Me.fraChannelName.Controls.Add(Me._labChannelName_28)
        Me.fraChannelName.Controls.Add(Me._LabColon_28)
        Me.fraChannelName.Controls.Add(Me._labChannelName_29)
        Me.fraChannelName.Controls.Add(Me._LabColon_29)
        Me.fraChannelName.Controls.Add(Me._LabColon_10)
        Me.fraChannelName.Controls.Add(Me._labChannelName_10)
        Me.fraChannelName.Controls.Add(Me._labChannelName_11)
        Me.fraChannelName.Controls.Add(Me._LabColon_11)
        Me.fraChannelName.Controls.Add(Me._labChannelName_12)
        Me.fraChannelName.Controls.Add(Me._LabColon_12)
        Me.fraChannelName.Controls.Add(Me._labChannelName_13)
        Me.fraChannelName.Controls.Add(Me._LabColon_13)
        Me.fraChannelName.Controls.Add(Me._labChannelName_14)
        Me.fraChannelName.Controls.Add(Me._LabColon_14)
        Me.fraChannelName.Controls.Add(Me._labChannelName_15)
        Me.fraChannelName.Controls.Add(Me._LabColon_15)
        Me.fraChannelName.Controls.Add(Me._labChannelName_16)
        Me.fraChannelName.Controls.Add(Me._LabColon_16)
        Me.fraChannelName.Controls.Add(Me._labChannelName_17)
        Me.fraChannelName.Controls.Add(Me._LabColon_17)
        Me.fraChannelName.Controls.Add(Me._labChannelName_18)
        Me.fraChannelName.Controls.Add(Me._LabColon_18)
        Me.fraChannelName.Controls.Add(Me._labChannelName_19)
        Me.fraChannelName.Controls.Add(Me._LabColon_19)
        Me.fraChannelName.Controls.Add(Me._LabColon_9)
        Me.fraChannelName.Controls.Add(Me._labChannelName_9)
        Me.fraChannelName.Controls.Add(Me._LabColon_8)
        Me.fraChannelName.Controls.Add(Me._labChannelName_8)
        Me.fraChannelName.Controls.Add(Me._LabColon_7)
        Me.fraChannelName.Controls.Add(Me._labChannelName_7)
        Me.fraChannelName.Controls.Add(Me._LabColon_6)
        Me.fraChannelName.Controls.Add(Me._labChannelName_6)
        Me.fraChannelName.Controls.Add(Me._LabColon_5)
        Me.fraChannelName.Controls.Add(Me._labChannelName_5)
        Me.fraChannelName.Controls.Add(Me._LabColon_4)
        Me.fraChannelName.Controls.Add(Me._labChannelName_4)
        Me.fraChannelName.Controls.Add(Me._LabColon_3)
        Me.fraChannelName.Controls.Add(Me._labChannelName_3)
        Me.fraChannelName.Controls.Add(Me._LabColon_2)
        Me.fraChannelName.Controls.Add(Me._labChannelName_2)
        Me.fraChannelName.Controls.Add(Me._LabColon_1)
        Me.fraChannelName.Controls.Add(Me._labChannelName_1)
        Me.fraChannelName.Controls.Add(Me._labChannelName_0)
        Me.fraChannelName.Controls.Add(Me._LabColon_0)
        Me.fraChannelName.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraChannelName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraChannelName.Location = New System.Drawing.Point(10, 70)
        Me.fraChannelName.Name = "fraChannelName"
        Me.fraChannelName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraChannelName.Size = New System.Drawing.Size(586, 250)
        Me.fraChannelName.TabIndex = 54
        Me.fraChannelName.TabStop = False
        Me.fraChannelName.Text = "Names"
        '
        '_txtChannelMenu_40
        '
        Me._txtChannelMenu_40.AcceptsReturn = True
        Me._txtChannelMenu_40.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_40.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_40.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_40.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_40.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_40.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_40, CType(40, Short))
        Me._txtChannelMenu_40.Location = New System.Drawing.Point(490, 24)
        Me._txtChannelMenu_40.MaxLength = 8
        Me._txtChannelMenu_40.Name = "_txtChannelMenu_40"
        Me._txtChannelMenu_40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_40.Size = New System.Drawing.Size(80, 22)
        Me._txtChannelMenu_40.TabIndex = 40
        '
        '_txtChannelMenu_41
        '
        Me._txtChannelMenu_41.AcceptsReturn = True
        Me._txtChannelMenu_41.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_41.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_41.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_41.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_41.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_41.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_41, CType(41, Short))
        Me._txtChannelMenu_41.Location = New System.Drawing.Point(490, 46)
        Me._txtChannelMenu_41.MaxLength = 8
        Me._txtChannelMenu_41.Name = "_txtChannelMenu_41"
        Me._txtChannelMenu_41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_41.Size = New System.Drawing.Size(80, 20)
        Me._txtChannelMenu_41.TabIndex = 41
        '
        '_txtChannelMenu_42
        '
        Me._txtChannelMenu_42.AcceptsReturn = True
        Me._txtChannelMenu_42.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_42.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_42.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_42.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_42.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_42.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_42, CType(42, Short))
        Me._txtChannelMenu_42.Location = New System.Drawing.Point(490, 66)
        Me._txtChannelMenu_42.MaxLength = 8
        Me._txtChannelMenu_42.Name = "_txtChannelMenu_42"
        Me._txtChannelMenu_42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_42.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_42.TabIndex = 42
        '
        '_txtChannelMenu_43
        '
        Me._txtChannelMenu_43.AcceptsReturn = True
        Me._txtChannelMenu_43.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_43.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_43.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_43.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_43.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_43.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_43, CType(43, Short))
        Me._txtChannelMenu_43.Location = New System.Drawing.Point(490, 87)
        Me._txtChannelMenu_43.MaxLength = 8
        Me._txtChannelMenu_43.Name = "_txtChannelMenu_43"
        Me._txtChannelMenu_43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_43.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_43.TabIndex = 43
        '
        '_txtChannelMenu_44
        '
        Me._txtChannelMenu_44.AcceptsReturn = True
        Me._txtChannelMenu_44.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_44.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_44.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_44.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_44.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_44.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_44, CType(44, Short))
        Me._txtChannelMenu_44.Location = New System.Drawing.Point(490, 108)
        Me._txtChannelMenu_44.MaxLength = 8
        Me._txtChannelMenu_44.Name = "_txtChannelMenu_44"
        Me._txtChannelMenu_44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_44.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_44.TabIndex = 44
        '
        '_txtChannelMenu_45
        '
        Me._txtChannelMenu_45.AcceptsReturn = True
        Me._txtChannelMenu_45.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_45.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_45.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_45.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_45.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_45.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_45, CType(45, Short))
        Me._txtChannelMenu_45.Location = New System.Drawing.Point(490, 129)
        Me._txtChannelMenu_45.MaxLength = 8
        Me._txtChannelMenu_45.Name = "_txtChannelMenu_45"
        Me._txtChannelMenu_45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_45.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_45.TabIndex = 45
        '
        '_txtChannelMenu_46
        '
        Me._txtChannelMenu_46.AcceptsReturn = True
        Me._txtChannelMenu_46.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_46.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_46.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_46.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_46.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_46.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_46, CType(46, Short))
        Me._txtChannelMenu_46.Location = New System.Drawing.Point(490, 150)
        Me._txtChannelMenu_46.MaxLength = 8
        Me._txtChannelMenu_46.Name = "_txtChannelMenu_46"
        Me._txtChannelMenu_46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_46.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_46.TabIndex = 46
        '
        '_txtChannelMenu_47
        '
        Me._txtChannelMenu_47.AcceptsReturn = True
        Me._txtChannelMenu_47.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_47.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_47.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_47.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_47.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_47.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_47, CType(47, Short))
        Me._txtChannelMenu_47.Location = New System.Drawing.Point(490, 171)
        Me._txtChannelMenu_47.MaxLength = 8
        Me._txtChannelMenu_47.Name = "_txtChannelMenu_47"
        Me._txtChannelMenu_47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_47.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_47.TabIndex = 47
        '
        '_txtChannelMenu_48
        '
        Me._txtChannelMenu_48.AcceptsReturn = True
        Me._txtChannelMenu_48.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_48.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_48.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_48.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_48.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_48.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_48, CType(48, Short))
        Me._txtChannelMenu_48.Location = New System.Drawing.Point(490, 192)
        Me._txtChannelMenu_48.MaxLength = 8
        Me._txtChannelMenu_48.Name = "_txtChannelMenu_48"
        Me._txtChannelMenu_48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_48.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_48.TabIndex = 48
        '
        '_txtChannelMenu_49
        '
        Me._txtChannelMenu_49.AcceptsReturn = True
        Me._txtChannelMenu_49.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_49.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_49.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_49.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_49.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_49.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_49, CType(49, Short))
        Me._txtChannelMenu_49.Location = New System.Drawing.Point(490, 213)
        Me._txtChannelMenu_49.MaxLength = 8
        Me._txtChannelMenu_49.Name = "_txtChannelMenu_49"
        Me._txtChannelMenu_49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_49.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_49.TabIndex = 49
        '
        '_txtChannelMenu_30
        '
        Me._txtChannelMenu_30.AcceptsReturn = True
        Me._txtChannelMenu_30.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_30.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_30.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_30.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_30.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_30.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_30, CType(30, Short))
        Me._txtChannelMenu_30.Location = New System.Drawing.Point(378, 24)
        Me._txtChannelMenu_30.MaxLength = 8
        Me._txtChannelMenu_30.Name = "_txtChannelMenu_30"
        Me._txtChannelMenu_30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_30.Size = New System.Drawing.Size(80, 22)
        Me._txtChannelMenu_30.TabIndex = 30
        '
        '_txtChannelMenu_31
        '
        Me._txtChannelMenu_31.AcceptsReturn = True
        Me._txtChannelMenu_31.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_31.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_31.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_31.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_31.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_31.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_31, CType(31, Short))
        Me._txtChannelMenu_31.Location = New System.Drawing.Point(378, 46)
        Me._txtChannelMenu_31.MaxLength = 8
        Me._txtChannelMenu_31.Name = "_txtChannelMenu_31"
        Me._txtChannelMenu_31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_31.Size = New System.Drawing.Size(80, 20)
        Me._txtChannelMenu_31.TabIndex = 31
        '
        '_txtChannelMenu_32
        '
        Me._txtChannelMenu_32.AcceptsReturn = True
        Me._txtChannelMenu_32.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_32.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_32.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_32.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_32.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_32.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_32, CType(32, Short))
        Me._txtChannelMenu_32.Location = New System.Drawing.Point(378, 66)
        Me._txtChannelMenu_32.MaxLength = 8
        Me._txtChannelMenu_32.Name = "_txtChannelMenu_32"
        Me._txtChannelMenu_32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_32.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_32.TabIndex = 32
        '
        '_txtChannelMenu_33
        '
        Me._txtChannelMenu_33.AcceptsReturn = True
        Me._txtChannelMenu_33.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_33.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_33.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_33.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_33.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_33.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_33, CType(33, Short))
        Me._txtChannelMenu_33.Location = New System.Drawing.Point(378, 87)
        Me._txtChannelMenu_33.MaxLength = 8
        Me._txtChannelMenu_33.Name = "_txtChannelMenu_33"
        Me._txtChannelMenu_33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_33.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_33.TabIndex = 33
        '
        '_txtChannelMenu_34
        '
        Me._txtChannelMenu_34.AcceptsReturn = True
        Me._txtChannelMenu_34.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_34.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_34.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_34.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_34.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_34.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_34, CType(34, Short))
        Me._txtChannelMenu_34.Location = New System.Drawing.Point(378, 108)
        Me._txtChannelMenu_34.MaxLength = 8
        Me._txtChannelMenu_34.Name = "_txtChannelMenu_34"
        Me._txtChannelMenu_34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_34.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_34.TabIndex = 34
        '
        '_txtChannelMenu_35
        '
        Me._txtChannelMenu_35.AcceptsReturn = True
        Me._txtChannelMenu_35.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_35.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_35.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_35.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_35.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_35.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_35, CType(35, Short))
        Me._txtChannelMenu_35.Location = New System.Drawing.Point(378, 129)
        Me._txtChannelMenu_35.MaxLength = 8
        Me._txtChannelMenu_35.Name = "_txtChannelMenu_35"
        Me._txtChannelMenu_35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_35.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_35.TabIndex = 35
        '
        '_txtChannelMenu_36
        '
        Me._txtChannelMenu_36.AcceptsReturn = True
        Me._txtChannelMenu_36.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_36.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_36.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_36.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_36.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_36.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_36, CType(36, Short))
        Me._txtChannelMenu_36.Location = New System.Drawing.Point(378, 150)
        Me._txtChannelMenu_36.MaxLength = 8
        Me._txtChannelMenu_36.Name = "_txtChannelMenu_36"
        Me._txtChannelMenu_36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_36.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_36.TabIndex = 36
        '
        '_txtChannelMenu_37
        '
        Me._txtChannelMenu_37.AcceptsReturn = True
        Me._txtChannelMenu_37.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_37.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_37.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_37.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_37.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_37.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_37, CType(37, Short))
        Me._txtChannelMenu_37.Location = New System.Drawing.Point(378, 171)
        Me._txtChannelMenu_37.MaxLength = 8
        Me._txtChannelMenu_37.Name = "_txtChannelMenu_37"
        Me._txtChannelMenu_37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_37.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_37.TabIndex = 37
        '
        '_txtChannelMenu_38
        '
        Me._txtChannelMenu_38.AcceptsReturn = True
        Me._txtChannelMenu_38.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_38.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_38.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_38.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_38.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_38.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_38, CType(38, Short))
        Me._txtChannelMenu_38.Location = New System.Drawing.Point(378, 192)
        Me._txtChannelMenu_38.MaxLength = 8
        Me._txtChannelMenu_38.Name = "_txtChannelMenu_38"
        Me._txtChannelMenu_38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_38.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_38.TabIndex = 38
        '
        '_txtChannelMenu_39
        '
        Me._txtChannelMenu_39.AcceptsReturn = True
        Me._txtChannelMenu_39.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_39.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_39.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_39.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_39.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_39.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_39, CType(39, Short))
        Me._txtChannelMenu_39.Location = New System.Drawing.Point(378, 213)
        Me._txtChannelMenu_39.MaxLength = 8
        Me._txtChannelMenu_39.Name = "_txtChannelMenu_39"
        Me._txtChannelMenu_39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_39.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_39.TabIndex = 39
        '
        '_txtChannelMenu_20
        '
        Me._txtChannelMenu_20.AcceptsReturn = True
        Me._txtChannelMenu_20.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_20.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_20.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_20.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_20.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_20.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_20, CType(20, Short))
        Me._txtChannelMenu_20.Location = New System.Drawing.Point(266, 24)
        Me._txtChannelMenu_20.MaxLength = 8
        Me._txtChannelMenu_20.Name = "_txtChannelMenu_20"
        Me._txtChannelMenu_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_20.Size = New System.Drawing.Size(80, 22)
        Me._txtChannelMenu_20.TabIndex = 20
        '
        '_txtChannelMenu_21
        '
        Me._txtChannelMenu_21.AcceptsReturn = True
        Me._txtChannelMenu_21.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_21.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_21.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_21.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_21.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_21.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_21, CType(21, Short))
        Me._txtChannelMenu_21.Location = New System.Drawing.Point(266, 46)
        Me._txtChannelMenu_21.MaxLength = 8
        Me._txtChannelMenu_21.Name = "_txtChannelMenu_21"
        Me._txtChannelMenu_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_21.Size = New System.Drawing.Size(80, 20)
        Me._txtChannelMenu_21.TabIndex = 21
        '
        '_txtChannelMenu_22
        '
        Me._txtChannelMenu_22.AcceptsReturn = True
        Me._txtChannelMenu_22.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_22.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_22.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_22.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_22.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_22.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_22, CType(22, Short))
        Me._txtChannelMenu_22.Location = New System.Drawing.Point(266, 66)
        Me._txtChannelMenu_22.MaxLength = 8
        Me._txtChannelMenu_22.Name = "_txtChannelMenu_22"
        Me._txtChannelMenu_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_22.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_22.TabIndex = 22
        '
        '_txtChannelMenu_23
        '
        Me._txtChannelMenu_23.AcceptsReturn = True
        Me._txtChannelMenu_23.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_23.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_23.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_23.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_23.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_23.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_23, CType(23, Short))
        Me._txtChannelMenu_23.Location = New System.Drawing.Point(266, 87)
        Me._txtChannelMenu_23.MaxLength = 8
        Me._txtChannelMenu_23.Name = "_txtChannelMenu_23"
        Me._txtChannelMenu_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_23.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_23.TabIndex = 23
        '
        '_txtChannelMenu_24
        '
        Me._txtChannelMenu_24.AcceptsReturn = True
        Me._txtChannelMenu_24.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_24.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_24.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_24.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_24.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_24.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_24, CType(24, Short))
        Me._txtChannelMenu_24.Location = New System.Drawing.Point(266, 108)
        Me._txtChannelMenu_24.MaxLength = 8
        Me._txtChannelMenu_24.Name = "_txtChannelMenu_24"
        Me._txtChannelMenu_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_24.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_24.TabIndex = 24
        '
        '_txtChannelMenu_25
        '
        Me._txtChannelMenu_25.AcceptsReturn = True
        Me._txtChannelMenu_25.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_25.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_25.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_25.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_25.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_25.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_25, CType(25, Short))
        Me._txtChannelMenu_25.Location = New System.Drawing.Point(266, 129)
        Me._txtChannelMenu_25.MaxLength = 8
        Me._txtChannelMenu_25.Name = "_txtChannelMenu_25"
        Me._txtChannelMenu_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_25.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_25.TabIndex = 25
        '
        '_txtChannelMenu_26
        '
        Me._txtChannelMenu_26.AcceptsReturn = True
        Me._txtChannelMenu_26.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_26.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_26.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_26.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_26.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_26.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_26, CType(26, Short))
        Me._txtChannelMenu_26.Location = New System.Drawing.Point(266, 150)
        Me._txtChannelMenu_26.MaxLength = 8
        Me._txtChannelMenu_26.Name = "_txtChannelMenu_26"
        Me._txtChannelMenu_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_26.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_26.TabIndex = 26
        '
        '_txtChannelMenu_27
        '
        Me._txtChannelMenu_27.AcceptsReturn = True
        Me._txtChannelMenu_27.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_27.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_27.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_27.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_27.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_27.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_27, CType(27, Short))
        Me._txtChannelMenu_27.Location = New System.Drawing.Point(266, 171)
        Me._txtChannelMenu_27.MaxLength = 8
        Me._txtChannelMenu_27.Name = "_txtChannelMenu_27"
        Me._txtChannelMenu_27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_27.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_27.TabIndex = 27
        '
        '_txtChannelMenu_28
        '
        Me._txtChannelMenu_28.AcceptsReturn = True
        Me._txtChannelMenu_28.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_28.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_28.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_28.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_28.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_28.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_28, CType(28, Short))
        Me._txtChannelMenu_28.Location = New System.Drawing.Point(266, 192)
        Me._txtChannelMenu_28.MaxLength = 8
        Me._txtChannelMenu_28.Name = "_txtChannelMenu_28"
        Me._txtChannelMenu_28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_28.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_28.TabIndex = 28
        '
        '_txtChannelMenu_29
        '
        Me._txtChannelMenu_29.AcceptsReturn = True
        Me._txtChannelMenu_29.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_29.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_29.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_29.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_29.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_29.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_29, CType(29, Short))
        Me._txtChannelMenu_29.Location = New System.Drawing.Point(266, 213)
        Me._txtChannelMenu_29.MaxLength = 8
        Me._txtChannelMenu_29.Name = "_txtChannelMenu_29"
        Me._txtChannelMenu_29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_29.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_29.TabIndex = 29
        '
        '_txtChannelMenu_10
        '
        Me._txtChannelMenu_10.AcceptsReturn = True
        Me._txtChannelMenu_10.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_10.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_10.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_10, CType(10, Short))
        Me._txtChannelMenu_10.Location = New System.Drawing.Point(154, 24)
        Me._txtChannelMenu_10.MaxLength = 8
        Me._txtChannelMenu_10.Name = "_txtChannelMenu_10"
        Me._txtChannelMenu_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_10.Size = New System.Drawing.Size(80, 22)
        Me._txtChannelMenu_10.TabIndex = 10
        '
        '_txtChannelMenu_11
        '
        Me._txtChannelMenu_11.AcceptsReturn = True
        Me._txtChannelMenu_11.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_11.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_11.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_11, CType(11, Short))
        Me._txtChannelMenu_11.Location = New System.Drawing.Point(154, 46)
        Me._txtChannelMenu_11.MaxLength = 8
        Me._txtChannelMenu_11.Name = "_txtChannelMenu_11"
        Me._txtChannelMenu_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_11.Size = New System.Drawing.Size(80, 20)
        Me._txtChannelMenu_11.TabIndex = 11
        '
        '_txtChannelMenu_12
        '
        Me._txtChannelMenu_12.AcceptsReturn = True
        Me._txtChannelMenu_12.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_12.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_12.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_12, CType(12, Short))
        Me._txtChannelMenu_12.Location = New System.Drawing.Point(154, 66)
        Me._txtChannelMenu_12.MaxLength = 8
        Me._txtChannelMenu_12.Name = "_txtChannelMenu_12"
        Me._txtChannelMenu_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_12.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_12.TabIndex = 12
        '
        '_txtChannelMenu_13
        '
        Me._txtChannelMenu_13.AcceptsReturn = True
        Me._txtChannelMenu_13.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_13.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_13.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_13, CType(13, Short))
        Me._txtChannelMenu_13.Location = New System.Drawing.Point(154, 87)
        Me._txtChannelMenu_13.MaxLength = 8
        Me._txtChannelMenu_13.Name = "_txtChannelMenu_13"
        Me._txtChannelMenu_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_13.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_13.TabIndex = 13
        '
        '_txtChannelMenu_14
        '
        Me._txtChannelMenu_14.AcceptsReturn = True
        Me._txtChannelMenu_14.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_14.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_14.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_14, CType(14, Short))
        Me._txtChannelMenu_14.Location = New System.Drawing.Point(154, 108)
        Me._txtChannelMenu_14.MaxLength = 8
        Me._txtChannelMenu_14.Name = "_txtChannelMenu_14"
        Me._txtChannelMenu_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_14.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_14.TabIndex = 14
        '
        '_txtChannelMenu_15
        '
        Me._txtChannelMenu_15.AcceptsReturn = True
        Me._txtChannelMenu_15.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_15.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_15.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_15, CType(15, Short))
        Me._txtChannelMenu_15.Location = New System.Drawing.Point(154, 129)
        Me._txtChannelMenu_15.MaxLength = 8
        Me._txtChannelMenu_15.Name = "_txtChannelMenu_15"
        Me._txtChannelMenu_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_15.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_15.TabIndex = 15
        '
        '_txtChannelMenu_16
        '
        Me._txtChannelMenu_16.AcceptsReturn = True
        Me._txtChannelMenu_16.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_16.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_16.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_16.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_16, CType(16, Short))
        Me._txtChannelMenu_16.Location = New System.Drawing.Point(154, 150)
        Me._txtChannelMenu_16.MaxLength = 8
        Me._txtChannelMenu_16.Name = "_txtChannelMenu_16"
        Me._txtChannelMenu_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_16.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_16.TabIndex = 16
        '
        '_txtChannelMenu_17
        '
        Me._txtChannelMenu_17.AcceptsReturn = True
        Me._txtChannelMenu_17.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_17.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_17.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_17.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_17.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_17, CType(17, Short))
        Me._txtChannelMenu_17.Location = New System.Drawing.Point(154, 171)
        Me._txtChannelMenu_17.MaxLength = 8
        Me._txtChannelMenu_17.Name = "_txtChannelMenu_17"
        Me._txtChannelMenu_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_17.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_17.TabIndex = 17
        '
        '_txtChannelMenu_18
        '
        Me._txtChannelMenu_18.AcceptsReturn = True
        Me._txtChannelMenu_18.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_18.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_18.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_18.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_18.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_18.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_18, CType(18, Short))
        Me._txtChannelMenu_18.Location = New System.Drawing.Point(154, 192)
        Me._txtChannelMenu_18.MaxLength = 8
        Me._txtChannelMenu_18.Name = "_txtChannelMenu_18"
        Me._txtChannelMenu_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_18.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_18.TabIndex = 18
        '
        '_txtChannelMenu_19
        '
        Me._txtChannelMenu_19.AcceptsReturn = True
        Me._txtChannelMenu_19.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_19.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_19.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_19.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_19.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_19.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_19, CType(19, Short))
        Me._txtChannelMenu_19.Location = New System.Drawing.Point(154, 213)
        Me._txtChannelMenu_19.MaxLength = 8
        Me._txtChannelMenu_19.Name = "_txtChannelMenu_19"
        Me._txtChannelMenu_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_19.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_19.TabIndex = 19
        '
        '_txtChannelMenu_9
        '
        Me._txtChannelMenu_9.AcceptsReturn = True
        Me._txtChannelMenu_9.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_9.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_9.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_9, CType(9, Short))
        Me._txtChannelMenu_9.Location = New System.Drawing.Point(43, 213)
        Me._txtChannelMenu_9.MaxLength = 8
        Me._txtChannelMenu_9.Name = "_txtChannelMenu_9"
        Me._txtChannelMenu_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_9.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_9.TabIndex = 9
        '
        '_txtChannelMenu_8
        '
        Me._txtChannelMenu_8.AcceptsReturn = True
        Me._txtChannelMenu_8.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_8.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_8.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_8, CType(8, Short))
        Me._txtChannelMenu_8.Location = New System.Drawing.Point(43, 192)
        Me._txtChannelMenu_8.MaxLength = 8
        Me._txtChannelMenu_8.Name = "_txtChannelMenu_8"
        Me._txtChannelMenu_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_8.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_8.TabIndex = 8
        '
        '_txtChannelMenu_7
        '
        Me._txtChannelMenu_7.AcceptsReturn = True
        Me._txtChannelMenu_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_7.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_7.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_7, CType(7, Short))
        Me._txtChannelMenu_7.Location = New System.Drawing.Point(43, 171)
        Me._txtChannelMenu_7.MaxLength = 8
        Me._txtChannelMenu_7.Name = "_txtChannelMenu_7"
        Me._txtChannelMenu_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_7.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_7.TabIndex = 7
        '
        '_txtChannelMenu_6
        '
        Me._txtChannelMenu_6.AcceptsReturn = True
        Me._txtChannelMenu_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_6.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_6.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_6, CType(6, Short))
        Me._txtChannelMenu_6.Location = New System.Drawing.Point(43, 150)
        Me._txtChannelMenu_6.MaxLength = 8
        Me._txtChannelMenu_6.Name = "_txtChannelMenu_6"
        Me._txtChannelMenu_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_6.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_6.TabIndex = 6
        '
        '_txtChannelMenu_5
        '
        Me._txtChannelMenu_5.AcceptsReturn = True
        Me._txtChannelMenu_5.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_5.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_5, CType(5, Short))
        Me._txtChannelMenu_5.Location = New System.Drawing.Point(43, 129)
        Me._txtChannelMenu_5.MaxLength = 8
        Me._txtChannelMenu_5.Name = "_txtChannelMenu_5"
        Me._txtChannelMenu_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_5.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_5.TabIndex = 5
        '
        '_txtChannelMenu_4
        '
        Me._txtChannelMenu_4.AcceptsReturn = True
        Me._txtChannelMenu_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_4.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_4, CType(4, Short))
        Me._txtChannelMenu_4.Location = New System.Drawing.Point(43, 108)
        Me._txtChannelMenu_4.MaxLength = 8
        Me._txtChannelMenu_4.Name = "_txtChannelMenu_4"
        Me._txtChannelMenu_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_4.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_4.TabIndex = 4
        '
        '_txtChannelMenu_3
        '
        Me._txtChannelMenu_3.AcceptsReturn = True
        Me._txtChannelMenu_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_3.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_3, CType(3, Short))
        Me._txtChannelMenu_3.Location = New System.Drawing.Point(43, 87)
        Me._txtChannelMenu_3.MaxLength = 8
        Me._txtChannelMenu_3.Name = "_txtChannelMenu_3"
        Me._txtChannelMenu_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_3.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_3.TabIndex = 3
        '
        '_txtChannelMenu_2
        '
        Me._txtChannelMenu_2.AcceptsReturn = True
        Me._txtChannelMenu_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_2.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_2, CType(2, Short))
        Me._txtChannelMenu_2.Location = New System.Drawing.Point(43, 66)
        Me._txtChannelMenu_2.MaxLength = 8
        Me._txtChannelMenu_2.Name = "_txtChannelMenu_2"
        Me._txtChannelMenu_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_2.Size = New System.Drawing.Size(80, 21)
        Me._txtChannelMenu_2.TabIndex = 2
        '
        '_txtChannelMenu_1
        '
        Me._txtChannelMenu_1.AcceptsReturn = True
        Me._txtChannelMenu_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_1.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_1, CType(1, Short))
        Me._txtChannelMenu_1.Location = New System.Drawing.Point(43, 46)
        Me._txtChannelMenu_1.MaxLength = 8
        Me._txtChannelMenu_1.Name = "_txtChannelMenu_1"
        Me._txtChannelMenu_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_1.Size = New System.Drawing.Size(80, 20)
        Me._txtChannelMenu_1.TabIndex = 1
        '
        '_txtChannelMenu_0
        '
        Me._txtChannelMenu_0.AcceptsReturn = True
        Me._txtChannelMenu_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtChannelMenu_0.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._txtChannelMenu_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtChannelMenu_0.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtChannelMenu_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtChannelMenu_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChannelMenu.SetIndex(Me._txtChannelMenu_0, CType(0, Short))
        Me._txtChannelMenu_0.Location = New System.Drawing.Point(43, 24)
        Me._txtChannelMenu_0.MaxLength = 8
        Me._txtChannelMenu_0.Name = "_txtChannelMenu_0"
        Me._txtChannelMenu_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtChannelMenu_0.Size = New System.Drawing.Size(80, 22)
        Me._txtChannelMenu_0.TabIndex = 0
        '
        '_LabColon_40
        '
        Me._LabColon_40.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_40.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_40.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_40, CType(40, Short))
        Me._LabColon_40.Location = New System.Drawing.Point(482, 21)
        Me._LabColon_40.Name = "_LabColon_40"
        Me._LabColon_40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_40.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_40.TabIndex = 155
        Me._LabColon_40.Text = ":"
        '
        '_labChannelName_40
        '
        Me._labChannelName_40.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_40.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_40.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_40, CType(40, Short))
        Me._labChannelName_40.Location = New System.Drawing.Point(448, 26)
        Me._labChannelName_40.Name = "_labChannelName_40"
        Me._labChannelName_40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_40.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_40.TabIndex = 154
        Me._labChannelName_40.Text = "41"
        Me._labChannelName_40.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_labChannelName_41
        '
        Me._labChannelName_41.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_41.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_41.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_41, CType(41, Short))
        Me._labChannelName_41.Location = New System.Drawing.Point(448, 47)
        Me._labChannelName_41.Name = "_labChannelName_41"
        Me._labChannelName_41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_41.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_41.TabIndex = 153
        Me._labChannelName_41.Text = "42"
        Me._labChannelName_41.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_41
        '
        Me._LabColon_41.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_41.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_41.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_41, CType(41, Short))
        Me._LabColon_41.Location = New System.Drawing.Point(482, 42)
        Me._LabColon_41.Name = "_LabColon_41"
        Me._LabColon_41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_41.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_41.TabIndex = 152
        Me._LabColon_41.Text = ":"
        '
        '_labChannelName_42
        '
        Me._labChannelName_42.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_42.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_42.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_42, CType(42, Short))
        Me._labChannelName_42.Location = New System.Drawing.Point(448, 68)
        Me._labChannelName_42.Name = "_labChannelName_42"
        Me._labChannelName_42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_42.Size = New System.Drawing.Size(34, 17)
        Me._labChannelName_42.TabIndex = 151
        Me._labChannelName_42.Text = "43"
        Me._labChannelName_42.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_42
        '
        Me._LabColon_42.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_42.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_42.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_42, CType(42, Short))
        Me._LabColon_42.Location = New System.Drawing.Point(482, 63)
        Me._LabColon_42.Name = "_LabColon_42"
        Me._LabColon_42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_42.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_42.TabIndex = 150
        Me._LabColon_42.Text = ":"
        '
        '_labChannelName_43
        '
        Me._labChannelName_43.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_43.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_43.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_43, CType(43, Short))
        Me._labChannelName_43.Location = New System.Drawing.Point(448, 89)
        Me._labChannelName_43.Name = "_labChannelName_43"
        Me._labChannelName_43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_43.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_43.TabIndex = 149
        Me._labChannelName_43.Text = "44"
        Me._labChannelName_43.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_43
        '
        Me._LabColon_43.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_43.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_43.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_43, CType(43, Short))
        Me._LabColon_43.Location = New System.Drawing.Point(482, 85)
        Me._LabColon_43.Name = "_LabColon_43"
        Me._LabColon_43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_43.Size = New System.Drawing.Size(7, 27)
        Me._LabColon_43.TabIndex = 148
        Me._LabColon_43.Text = ":"
        '
        '_labChannelName_44
        '
        Me._labChannelName_44.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_44.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_44.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_44, CType(44, Short))
        Me._labChannelName_44.Location = New System.Drawing.Point(448, 111)
        Me._labChannelName_44.Name = "_labChannelName_44"
        Me._labChannelName_44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_44.Size = New System.Drawing.Size(34, 15)
        Me._labChannelName_44.TabIndex = 147
        Me._labChannelName_44.Text = "45"
        Me._labChannelName_44.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_44
        '
        Me._LabColon_44.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_44.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_44.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_44, CType(44, Short))
        Me._LabColon_44.Location = New System.Drawing.Point(482, 105)
        Me._LabColon_44.Name = "_LabColon_44"
        Me._LabColon_44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_44.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_44.TabIndex = 146
        Me._LabColon_44.Text = ":"
        '
        '_labChannelName_45
        '
        Me._labChannelName_45.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_45.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_45.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_45, CType(45, Short))
        Me._labChannelName_45.Location = New System.Drawing.Point(448, 131)
        Me._labChannelName_45.Name = "_labChannelName_45"
        Me._labChannelName_45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_45.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_45.TabIndex = 145
        Me._labChannelName_45.Text = "46"
        Me._labChannelName_45.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_45
        '
        Me._LabColon_45.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_45.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_45.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_45, CType(45, Short))
        Me._LabColon_45.Location = New System.Drawing.Point(482, 126)
        Me._LabColon_45.Name = "_LabColon_45"
        Me._LabColon_45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_45.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_45.TabIndex = 144
        Me._LabColon_45.Text = ":"
        '
        '_labChannelName_46
        '
        Me._labChannelName_46.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_46.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_46.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_46, CType(46, Short))
        Me._labChannelName_46.Location = New System.Drawing.Point(448, 152)
        Me._labChannelName_46.Name = "_labChannelName_46"
        Me._labChannelName_46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_46.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_46.TabIndex = 143
        Me._labChannelName_46.Text = "47"
        Me._labChannelName_46.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_46
        '
        Me._LabColon_46.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_46.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_46.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_46, CType(46, Short))
        Me._LabColon_46.Location = New System.Drawing.Point(482, 147)
        Me._LabColon_46.Name = "_LabColon_46"
        Me._LabColon_46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_46.Size = New System.Drawing.Size(7, 29)
        Me._LabColon_46.TabIndex = 142
        Me._LabColon_46.Text = ":"
        '
        '_labChannelName_47
        '
        Me._labChannelName_47.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_47.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_47.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_47, CType(47, Short))
        Me._labChannelName_47.Location = New System.Drawing.Point(448, 173)
        Me._labChannelName_47.Name = "_labChannelName_47"
        Me._labChannelName_47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_47.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_47.TabIndex = 141
        Me._labChannelName_47.Text = "48"
        Me._labChannelName_47.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_47
        '
        Me._LabColon_47.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_47.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_47.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_47, CType(47, Short))
        Me._LabColon_47.Location = New System.Drawing.Point(482, 168)
        Me._LabColon_47.Name = "_LabColon_47"
        Me._LabColon_47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_47.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_47.TabIndex = 140
        Me._LabColon_47.Text = ":"
        '
        '_labChannelName_48
        '
        Me._labChannelName_48.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_48.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_48.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_48, CType(48, Short))
        Me._labChannelName_48.Location = New System.Drawing.Point(448, 194)
        Me._labChannelName_48.Name = "_labChannelName_48"
        Me._labChannelName_48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_48.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_48.TabIndex = 139
        Me._labChannelName_48.Text = "49"
        Me._labChannelName_48.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_48
        '
        Me._LabColon_48.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_48.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_48.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_48, CType(48, Short))
        Me._LabColon_48.Location = New System.Drawing.Point(482, 189)
        Me._LabColon_48.Name = "_LabColon_48"
        Me._LabColon_48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_48.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_48.TabIndex = 138
        Me._LabColon_48.Text = ":"
        '
        '_labChannelName_49
        '
        Me._labChannelName_49.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_49.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_49.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_49, CType(49, Short))
        Me._labChannelName_49.Location = New System.Drawing.Point(448, 216)
        Me._labChannelName_49.Name = "_labChannelName_49"
        Me._labChannelName_49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_49.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_49.TabIndex = 137
        Me._labChannelName_49.Text = "50"
        Me._labChannelName_49.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_49
        '
        Me._LabColon_49.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_49.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_49.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_49, CType(49, Short))
        Me._LabColon_49.Location = New System.Drawing.Point(482, 210)
        Me._LabColon_49.Name = "_LabColon_49"
        Me._LabColon_49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_49.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_49.TabIndex = 136
        Me._LabColon_49.Text = ":"
        '
        '_LabColon_30
        '
        Me._LabColon_30.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_30.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_30.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_30, CType(30, Short))
        Me._LabColon_30.Location = New System.Drawing.Point(370, 21)
        Me._LabColon_30.Name = "_LabColon_30"
        Me._LabColon_30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_30.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_30.TabIndex = 135
        Me._LabColon_30.Text = ":"
        '
        '_labChannelName_30
        '
        Me._labChannelName_30.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_30.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_30, CType(30, Short))
        Me._labChannelName_30.Location = New System.Drawing.Point(336, 26)
        Me._labChannelName_30.Name = "_labChannelName_30"
        Me._labChannelName_30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_30.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_30.TabIndex = 134
        Me._labChannelName_30.Text = "31"
        Me._labChannelName_30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_labChannelName_31
        '
        Me._labChannelName_31.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_31.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_31.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_31, CType(31, Short))
        Me._labChannelName_31.Location = New System.Drawing.Point(336, 47)
        Me._labChannelName_31.Name = "_labChannelName_31"
        Me._labChannelName_31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_31.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_31.TabIndex = 133
        Me._labChannelName_31.Text = "32"
        Me._labChannelName_31.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_31
        '
        Me._LabColon_31.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_31.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_31.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_31, CType(31, Short))
        Me._LabColon_31.Location = New System.Drawing.Point(370, 42)
        Me._LabColon_31.Name = "_LabColon_31"
        Me._LabColon_31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_31.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_31.TabIndex = 132
        Me._LabColon_31.Text = ":"
        '
        '_labChannelName_32
        '
        Me._labChannelName_32.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_32.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_32.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_32, CType(32, Short))
        Me._labChannelName_32.Location = New System.Drawing.Point(336, 68)
        Me._labChannelName_32.Name = "_labChannelName_32"
        Me._labChannelName_32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_32.Size = New System.Drawing.Size(34, 17)
        Me._labChannelName_32.TabIndex = 131
        Me._labChannelName_32.Text = "33"
        Me._labChannelName_32.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_32
        '
        Me._LabColon_32.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_32.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_32.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_32, CType(32, Short))
        Me._LabColon_32.Location = New System.Drawing.Point(370, 63)
        Me._LabColon_32.Name = "_LabColon_32"
        Me._LabColon_32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_32.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_32.TabIndex = 130
        Me._LabColon_32.Text = ":"
        '
        '_labChannelName_33
        '
        Me._labChannelName_33.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_33.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_33.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_33, CType(33, Short))
        Me._labChannelName_33.Location = New System.Drawing.Point(336, 89)
        Me._labChannelName_33.Name = "_labChannelName_33"
        Me._labChannelName_33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_33.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_33.TabIndex = 129
        Me._labChannelName_33.Text = "34"
        Me._labChannelName_33.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_33
        '
        Me._LabColon_33.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_33.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_33.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_33, CType(33, Short))
        Me._LabColon_33.Location = New System.Drawing.Point(370, 85)
        Me._LabColon_33.Name = "_LabColon_33"
        Me._LabColon_33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_33.Size = New System.Drawing.Size(7, 27)
        Me._LabColon_33.TabIndex = 128
        Me._LabColon_33.Text = ":"
        '
        '_labChannelName_34
        '
        Me._labChannelName_34.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_34.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_34.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_34, CType(34, Short))
        Me._labChannelName_34.Location = New System.Drawing.Point(336, 111)
        Me._labChannelName_34.Name = "_labChannelName_34"
        Me._labChannelName_34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_34.Size = New System.Drawing.Size(34, 15)
        Me._labChannelName_34.TabIndex = 127
        Me._labChannelName_34.Text = "35"
        Me._labChannelName_34.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_34
        '
        Me._LabColon_34.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_34.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_34.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_34, CType(34, Short))
        Me._LabColon_34.Location = New System.Drawing.Point(370, 105)
        Me._LabColon_34.Name = "_LabColon_34"
        Me._LabColon_34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_34.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_34.TabIndex = 126
        Me._LabColon_34.Text = ":"
        '
        '_labChannelName_35
        '
        Me._labChannelName_35.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_35.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_35.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_35, CType(35, Short))
        Me._labChannelName_35.Location = New System.Drawing.Point(336, 131)
        Me._labChannelName_35.Name = "_labChannelName_35"
        Me._labChannelName_35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_35.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_35.TabIndex = 125
        Me._labChannelName_35.Text = "36"
        Me._labChannelName_35.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_35
        '
        Me._LabColon_35.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_35.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_35.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_35, CType(35, Short))
        Me._LabColon_35.Location = New System.Drawing.Point(370, 126)
        Me._LabColon_35.Name = "_LabColon_35"
        Me._LabColon_35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_35.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_35.TabIndex = 124
        Me._LabColon_35.Text = ":"
        '
        '_labChannelName_36
        '
        Me._labChannelName_36.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_36.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_36.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_36, CType(36, Short))
        Me._labChannelName_36.Location = New System.Drawing.Point(336, 152)
        Me._labChannelName_36.Name = "_labChannelName_36"
        Me._labChannelName_36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_36.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_36.TabIndex = 123
        Me._labChannelName_36.Text = "37"
        Me._labChannelName_36.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_36
        '
        Me._LabColon_36.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_36.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_36.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_36, CType(36, Short))
        Me._LabColon_36.Location = New System.Drawing.Point(370, 147)
        Me._LabColon_36.Name = "_LabColon_36"
        Me._LabColon_36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_36.Size = New System.Drawing.Size(7, 29)
        Me._LabColon_36.TabIndex = 122
        Me._LabColon_36.Text = ":"
        '
        '_labChannelName_37
        '
        Me._labChannelName_37.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_37.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_37.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_37, CType(37, Short))
        Me._labChannelName_37.Location = New System.Drawing.Point(336, 173)
        Me._labChannelName_37.Name = "_labChannelName_37"
        Me._labChannelName_37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_37.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_37.TabIndex = 121
        Me._labChannelName_37.Text = "38"
        Me._labChannelName_37.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_37
        '
        Me._LabColon_37.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_37.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_37.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_37, CType(37, Short))
        Me._LabColon_37.Location = New System.Drawing.Point(370, 168)
        Me._LabColon_37.Name = "_LabColon_37"
        Me._LabColon_37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_37.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_37.TabIndex = 120
        Me._LabColon_37.Text = ":"
        '
        '_labChannelName_38
        '
        Me._labChannelName_38.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_38.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_38.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_38, CType(38, Short))
        Me._labChannelName_38.Location = New System.Drawing.Point(336, 194)
        Me._labChannelName_38.Name = "_labChannelName_38"
        Me._labChannelName_38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_38.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_38.TabIndex = 119
        Me._labChannelName_38.Text = "39"
        Me._labChannelName_38.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_38
        '
        Me._LabColon_38.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_38.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_38.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_38, CType(38, Short))
        Me._LabColon_38.Location = New System.Drawing.Point(370, 189)
        Me._LabColon_38.Name = "_LabColon_38"
        Me._LabColon_38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_38.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_38.TabIndex = 118
        Me._LabColon_38.Text = ":"
        '
        '_labChannelName_39
        '
        Me._labChannelName_39.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_39.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_39.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_39, CType(39, Short))
        Me._labChannelName_39.Location = New System.Drawing.Point(336, 215)
        Me._labChannelName_39.Name = "_labChannelName_39"
        Me._labChannelName_39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_39.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_39.TabIndex = 117
        Me._labChannelName_39.Text = "40"
        Me._labChannelName_39.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_39
        '
        Me._LabColon_39.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_39.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_39.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_39, CType(39, Short))
        Me._LabColon_39.Location = New System.Drawing.Point(370, 210)
        Me._LabColon_39.Name = "_LabColon_39"
        Me._LabColon_39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_39.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_39.TabIndex = 116
        Me._LabColon_39.Text = ":"
        '
        '_LabColon_20
        '
        Me._LabColon_20.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_20.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_20, CType(20, Short))
        Me._LabColon_20.Location = New System.Drawing.Point(258, 21)
        Me._LabColon_20.Name = "_LabColon_20"
        Me._LabColon_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_20.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_20.TabIndex = 115
        Me._LabColon_20.Text = ":"
        '
        '_labChannelName_20
        '
        Me._labChannelName_20.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_20, CType(20, Short))
        Me._labChannelName_20.Location = New System.Drawing.Point(224, 26)
        Me._labChannelName_20.Name = "_labChannelName_20"
        Me._labChannelName_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_20.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_20.TabIndex = 114
        Me._labChannelName_20.Text = "21"
        Me._labChannelName_20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_labChannelName_21
        '
        Me._labChannelName_21.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_21, CType(21, Short))
        Me._labChannelName_21.Location = New System.Drawing.Point(224, 47)
        Me._labChannelName_21.Name = "_labChannelName_21"
        Me._labChannelName_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_21.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_21.TabIndex = 113
        Me._labChannelName_21.Text = "22"
        Me._labChannelName_21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_21
        '
        Me._LabColon_21.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_21.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_21, CType(21, Short))
        Me._LabColon_21.Location = New System.Drawing.Point(258, 42)
        Me._LabColon_21.Name = "_LabColon_21"
        Me._LabColon_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_21.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_21.TabIndex = 112
        Me._LabColon_21.Text = ":"
        '
        '_labChannelName_22
        '
        Me._labChannelName_22.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_22, CType(22, Short))
        Me._labChannelName_22.Location = New System.Drawing.Point(224, 68)
        Me._labChannelName_22.Name = "_labChannelName_22"
        Me._labChannelName_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_22.Size = New System.Drawing.Size(34, 17)
        Me._labChannelName_22.TabIndex = 111
        Me._labChannelName_22.Text = "23"
        Me._labChannelName_22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_22
        '
        Me._LabColon_22.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_22.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_22, CType(22, Short))
        Me._LabColon_22.Location = New System.Drawing.Point(258, 63)
        Me._LabColon_22.Name = "_LabColon_22"
        Me._LabColon_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_22.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_22.TabIndex = 110
        Me._LabColon_22.Text = ":"
        '
        '_labChannelName_23
        '
        Me._labChannelName_23.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_23, CType(23, Short))
        Me._labChannelName_23.Location = New System.Drawing.Point(224, 89)
        Me._labChannelName_23.Name = "_labChannelName_23"
        Me._labChannelName_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_23.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_23.TabIndex = 109
        Me._labChannelName_23.Text = "24"
        Me._labChannelName_23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_23
        '
        Me._LabColon_23.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_23.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_23, CType(23, Short))
        Me._LabColon_23.Location = New System.Drawing.Point(258, 85)
        Me._LabColon_23.Name = "_LabColon_23"
        Me._LabColon_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_23.Size = New System.Drawing.Size(7, 27)
        Me._LabColon_23.TabIndex = 108
        Me._LabColon_23.Text = ":"
        '
        '_labChannelName_24
        '
        Me._labChannelName_24.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_24.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_24, CType(24, Short))
        Me._labChannelName_24.Location = New System.Drawing.Point(224, 111)
        Me._labChannelName_24.Name = "_labChannelName_24"
        Me._labChannelName_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_24.Size = New System.Drawing.Size(34, 15)
        Me._labChannelName_24.TabIndex = 107
        Me._labChannelName_24.Text = "25"
        Me._labChannelName_24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_24
        '
        Me._LabColon_24.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_24.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_24.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_24, CType(24, Short))
        Me._LabColon_24.Location = New System.Drawing.Point(258, 105)
        Me._LabColon_24.Name = "_LabColon_24"
        Me._LabColon_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_24.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_24.TabIndex = 106
        Me._LabColon_24.Text = ":"
        '
        '_labChannelName_25
        '
        Me._labChannelName_25.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_25.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_25, CType(25, Short))
        Me._labChannelName_25.Location = New System.Drawing.Point(224, 131)
        Me._labChannelName_25.Name = "_labChannelName_25"
        Me._labChannelName_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_25.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_25.TabIndex = 105
        Me._labChannelName_25.Text = "26"
        Me._labChannelName_25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_25
        '
        Me._LabColon_25.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_25.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_25.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_25, CType(25, Short))
        Me._LabColon_25.Location = New System.Drawing.Point(258, 126)
        Me._LabColon_25.Name = "_LabColon_25"
        Me._LabColon_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_25.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_25.TabIndex = 104
        Me._LabColon_25.Text = ":"
        '
        '_labChannelName_26
        '
        Me._labChannelName_26.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_26.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_26, CType(26, Short))
        Me._labChannelName_26.Location = New System.Drawing.Point(224, 152)
        Me._labChannelName_26.Name = "_labChannelName_26"
        Me._labChannelName_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_26.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_26.TabIndex = 103
        Me._labChannelName_26.Text = "27"
        Me._labChannelName_26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_26
        '
        Me._LabColon_26.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_26.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_26.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_26, CType(26, Short))
        Me._LabColon_26.Location = New System.Drawing.Point(258, 147)
        Me._LabColon_26.Name = "_LabColon_26"
        Me._LabColon_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_26.Size = New System.Drawing.Size(7, 29)
        Me._LabColon_26.TabIndex = 102
        Me._LabColon_26.Text = ":"
        '
        '_labChannelName_27
        '
        Me._labChannelName_27.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_27.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_27, CType(27, Short))
        Me._labChannelName_27.Location = New System.Drawing.Point(224, 173)
        Me._labChannelName_27.Name = "_labChannelName_27"
        Me._labChannelName_27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_27.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_27.TabIndex = 101
        Me._labChannelName_27.Text = "28"
        Me._labChannelName_27.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_27
        '
        Me._LabColon_27.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_27.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_27.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_27, CType(27, Short))
        Me._LabColon_27.Location = New System.Drawing.Point(258, 168)
        Me._LabColon_27.Name = "_LabColon_27"
        Me._LabColon_27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_27.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_27.TabIndex = 100
        Me._LabColon_27.Text = ":"
        '
        '_labChannelName_28
        '
        Me._labChannelName_28.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_28.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_28.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_28, CType(28, Short))
        Me._labChannelName_28.Location = New System.Drawing.Point(224, 194)
        Me._labChannelName_28.Name = "_labChannelName_28"
        Me._labChannelName_28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_28.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_28.TabIndex = 99
        Me._labChannelName_28.Text = "29"
        Me._labChannelName_28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_28
        '
        Me._LabColon_28.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_28.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_28.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_28, CType(28, Short))
        Me._LabColon_28.Location = New System.Drawing.Point(258, 189)
        Me._LabColon_28.Name = "_LabColon_28"
        Me._LabColon_28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_28.Size = New System.Drawing.Size(7, 27)
        Me._LabColon_28.TabIndex = 98
        Me._LabColon_28.Text = ":"
        '
        '_labChannelName_29
        '
        Me._labChannelName_29.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_29.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_29.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_29, CType(29, Short))
        Me._labChannelName_29.Location = New System.Drawing.Point(224, 215)
        Me._labChannelName_29.Name = "_labChannelName_29"
        Me._labChannelName_29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_29.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_29.TabIndex = 97
        Me._labChannelName_29.Text = "30"
        Me._labChannelName_29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_29
        '
        Me._LabColon_29.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_29.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_29.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_29, CType(29, Short))
        Me._LabColon_29.Location = New System.Drawing.Point(258, 210)
        Me._LabColon_29.Name = "_LabColon_29"
        Me._LabColon_29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_29.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_29.TabIndex = 96
        Me._LabColon_29.Text = ":"
        '
        '_LabColon_10
        '
        Me._LabColon_10.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_10.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_10, CType(10, Short))
        Me._LabColon_10.Location = New System.Drawing.Point(146, 21)
        Me._LabColon_10.Name = "_LabColon_10"
        Me._LabColon_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_10.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_10.TabIndex = 95
        Me._LabColon_10.Text = ":"
        '
        '_labChannelName_10
        '
        Me._labChannelName_10.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_10, CType(10, Short))
        Me._labChannelName_10.Location = New System.Drawing.Point(112, 27)
        Me._labChannelName_10.Name = "_labChannelName_10"
        Me._labChannelName_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_10.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_10.TabIndex = 94
        Me._labChannelName_10.Text = "11"
        Me._labChannelName_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_labChannelName_11
        '
        Me._labChannelName_11.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_11, CType(11, Short))
        Me._labChannelName_11.Location = New System.Drawing.Point(112, 47)
        Me._labChannelName_11.Name = "_labChannelName_11"
        Me._labChannelName_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_11.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_11.TabIndex = 93
        Me._labChannelName_11.Text = "12"
        Me._labChannelName_11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_11
        '
        Me._LabColon_11.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_11.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_11, CType(11, Short))
        Me._LabColon_11.Location = New System.Drawing.Point(146, 42)
        Me._LabColon_11.Name = "_LabColon_11"
        Me._LabColon_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_11.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_11.TabIndex = 92
        Me._LabColon_11.Text = ":"
        '
        '_labChannelName_12
        '
        Me._labChannelName_12.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_12, CType(12, Short))
        Me._labChannelName_12.Location = New System.Drawing.Point(112, 68)
        Me._labChannelName_12.Name = "_labChannelName_12"
        Me._labChannelName_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_12.Size = New System.Drawing.Size(34, 17)
        Me._labChannelName_12.TabIndex = 91
        Me._labChannelName_12.Text = "13"
        Me._labChannelName_12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_12
        '
        Me._LabColon_12.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_12.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_12, CType(12, Short))
        Me._LabColon_12.Location = New System.Drawing.Point(146, 63)
        Me._LabColon_12.Name = "_LabColon_12"
        Me._LabColon_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_12.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_12.TabIndex = 90
        Me._LabColon_12.Text = ":"
        '
        '_labChannelName_13
        '
        Me._labChannelName_13.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_13, CType(13, Short))
        Me._labChannelName_13.Location = New System.Drawing.Point(112, 89)
        Me._labChannelName_13.Name = "_labChannelName_13"
        Me._labChannelName_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_13.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_13.TabIndex = 89
        Me._labChannelName_13.Text = "14"
        Me._labChannelName_13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_13
        '
        Me._LabColon_13.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_13.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_13, CType(13, Short))
        Me._LabColon_13.Location = New System.Drawing.Point(146, 85)
        Me._LabColon_13.Name = "_LabColon_13"
        Me._LabColon_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_13.Size = New System.Drawing.Size(7, 27)
        Me._LabColon_13.TabIndex = 88
        Me._LabColon_13.Text = ":"
        '
        '_labChannelName_14
        '
        Me._labChannelName_14.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_14, CType(14, Short))
        Me._labChannelName_14.Location = New System.Drawing.Point(112, 111)
        Me._labChannelName_14.Name = "_labChannelName_14"
        Me._labChannelName_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_14.Size = New System.Drawing.Size(34, 15)
        Me._labChannelName_14.TabIndex = 87
        Me._labChannelName_14.Text = "15"
        Me._labChannelName_14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_14
        '
        Me._LabColon_14.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_14.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_14, CType(14, Short))
        Me._LabColon_14.Location = New System.Drawing.Point(146, 105)
        Me._LabColon_14.Name = "_LabColon_14"
        Me._LabColon_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_14.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_14.TabIndex = 86
        Me._LabColon_14.Text = ":"
        '
        '_labChannelName_15
        '
        Me._labChannelName_15.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_15, CType(15, Short))
        Me._labChannelName_15.Location = New System.Drawing.Point(112, 131)
        Me._labChannelName_15.Name = "_labChannelName_15"
        Me._labChannelName_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_15.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_15.TabIndex = 85
        Me._labChannelName_15.Text = "16"
        Me._labChannelName_15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_15
        '
        Me._LabColon_15.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_15.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_15, CType(15, Short))
        Me._LabColon_15.Location = New System.Drawing.Point(146, 126)
        Me._LabColon_15.Name = "_LabColon_15"
        Me._LabColon_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_15.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_15.TabIndex = 84
        Me._LabColon_15.Text = ":"
        '
        '_labChannelName_16
        '
        Me._labChannelName_16.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_16, CType(16, Short))
        Me._labChannelName_16.Location = New System.Drawing.Point(112, 152)
        Me._labChannelName_16.Name = "_labChannelName_16"
        Me._labChannelName_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_16.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_16.TabIndex = 83
        Me._labChannelName_16.Text = "17"
        Me._labChannelName_16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_16
        '
        Me._LabColon_16.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_16.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_16, CType(16, Short))
        Me._LabColon_16.Location = New System.Drawing.Point(146, 147)
        Me._LabColon_16.Name = "_LabColon_16"
        Me._LabColon_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_16.Size = New System.Drawing.Size(7, 29)
        Me._LabColon_16.TabIndex = 82
        Me._LabColon_16.Text = ":"
        '
        '_labChannelName_17
        '
        Me._labChannelName_17.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_17, CType(17, Short))
        Me._labChannelName_17.Location = New System.Drawing.Point(112, 173)
        Me._labChannelName_17.Name = "_labChannelName_17"
        Me._labChannelName_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_17.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_17.TabIndex = 81
        Me._labChannelName_17.Text = "18"
        Me._labChannelName_17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_17
        '
        Me._LabColon_17.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_17.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_17, CType(17, Short))
        Me._LabColon_17.Location = New System.Drawing.Point(146, 168)
        Me._LabColon_17.Name = "_LabColon_17"
        Me._LabColon_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_17.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_17.TabIndex = 80
        Me._LabColon_17.Text = ":"
        '
        '_labChannelName_18
        '
        Me._labChannelName_18.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_18, CType(18, Short))
        Me._labChannelName_18.Location = New System.Drawing.Point(112, 194)
        Me._labChannelName_18.Name = "_labChannelName_18"
        Me._labChannelName_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_18.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_18.TabIndex = 79
        Me._labChannelName_18.Text = "19"
        Me._labChannelName_18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_18
        '
        Me._LabColon_18.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_18.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_18, CType(18, Short))
        Me._LabColon_18.Location = New System.Drawing.Point(146, 189)
        Me._LabColon_18.Name = "_LabColon_18"
        Me._LabColon_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_18.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_18.TabIndex = 78
        Me._LabColon_18.Text = ":"
        '
        '_labChannelName_19
        '
        Me._labChannelName_19.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_19, CType(19, Short))
        Me._labChannelName_19.Location = New System.Drawing.Point(112, 215)
        Me._labChannelName_19.Name = "_labChannelName_19"
        Me._labChannelName_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_19.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_19.TabIndex = 77
        Me._labChannelName_19.Text = "20"
        Me._labChannelName_19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_19
        '
        Me._LabColon_19.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_19.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_19, CType(19, Short))
        Me._LabColon_19.Location = New System.Drawing.Point(146, 210)
        Me._LabColon_19.Name = "_LabColon_19"
        Me._LabColon_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_19.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_19.TabIndex = 76
        Me._LabColon_19.Text = ":"
        '
        '_LabColon_9
        '
        Me._LabColon_9.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_9.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_9, CType(9, Short))
        Me._LabColon_9.Location = New System.Drawing.Point(35, 210)
        Me._LabColon_9.Name = "_LabColon_9"
        Me._LabColon_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_9.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_9.TabIndex = 75
        Me._LabColon_9.Text = ":"
        '
        '_labChannelName_9
        '
        Me._labChannelName_9.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_9, CType(9, Short))
        Me._labChannelName_9.Location = New System.Drawing.Point(1, 216)
        Me._labChannelName_9.Name = "_labChannelName_9"
        Me._labChannelName_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_9.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_9.TabIndex = 74
        Me._labChannelName_9.Text = "10"
        Me._labChannelName_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_8
        '
        Me._LabColon_8.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_8.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_8, CType(8, Short))
        Me._LabColon_8.Location = New System.Drawing.Point(35, 189)
        Me._LabColon_8.Name = "_LabColon_8"
        Me._LabColon_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_8.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_8.TabIndex = 73
        Me._LabColon_8.Text = ":"
        '
        '_labChannelName_8
        '
        Me._labChannelName_8.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_8, CType(8, Short))
        Me._labChannelName_8.Location = New System.Drawing.Point(1, 195)
        Me._labChannelName_8.Name = "_labChannelName_8"
        Me._labChannelName_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_8.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_8.TabIndex = 72
        Me._labChannelName_8.Text = "09"
        Me._labChannelName_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_7
        '
        Me._LabColon_7.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_7.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_7, CType(7, Short))
        Me._LabColon_7.Location = New System.Drawing.Point(35, 168)
        Me._LabColon_7.Name = "_LabColon_7"
        Me._LabColon_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_7.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_7.TabIndex = 71
        Me._LabColon_7.Text = ":"
        '
        '_labChannelName_7
        '
        Me._labChannelName_7.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_7, CType(7, Short))
        Me._labChannelName_7.Location = New System.Drawing.Point(1, 174)
        Me._labChannelName_7.Name = "_labChannelName_7"
        Me._labChannelName_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_7.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_7.TabIndex = 70
        Me._labChannelName_7.Text = "08"
        Me._labChannelName_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_6
        '
        Me._LabColon_6.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_6.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_6, CType(6, Short))
        Me._LabColon_6.Location = New System.Drawing.Point(35, 147)
        Me._LabColon_6.Name = "_LabColon_6"
        Me._LabColon_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_6.Size = New System.Drawing.Size(7, 29)
        Me._LabColon_6.TabIndex = 69
        Me._LabColon_6.Text = ":"
        '
        '_labChannelName_6
        '
        Me._labChannelName_6.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_6, CType(6, Short))
        Me._labChannelName_6.Location = New System.Drawing.Point(1, 153)
        Me._labChannelName_6.Name = "_labChannelName_6"
        Me._labChannelName_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_6.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_6.TabIndex = 68
        Me._labChannelName_6.Text = "07"
        Me._labChannelName_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_5
        '
        Me._LabColon_5.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_5.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_5, CType(5, Short))
        Me._LabColon_5.Location = New System.Drawing.Point(35, 126)
        Me._LabColon_5.Name = "_LabColon_5"
        Me._LabColon_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_5.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_5.TabIndex = 67
        Me._LabColon_5.Text = ":"
        '
        '_labChannelName_5
        '
        Me._labChannelName_5.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_5, CType(5, Short))
        Me._labChannelName_5.Location = New System.Drawing.Point(1, 132)
        Me._labChannelName_5.Name = "_labChannelName_5"
        Me._labChannelName_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_5.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_5.TabIndex = 66
        Me._labChannelName_5.Text = "06"
        Me._labChannelName_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_4
        '
        Me._LabColon_4.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_4.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_4, CType(4, Short))
        Me._LabColon_4.Location = New System.Drawing.Point(35, 105)
        Me._LabColon_4.Name = "_LabColon_4"
        Me._LabColon_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_4.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_4.TabIndex = 65
        Me._LabColon_4.Text = ":"
        '
        '_labChannelName_4
        '
        Me._labChannelName_4.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_4, CType(4, Short))
        Me._labChannelName_4.Location = New System.Drawing.Point(1, 111)
        Me._labChannelName_4.Name = "_labChannelName_4"
        Me._labChannelName_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_4.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_4.TabIndex = 64
        Me._labChannelName_4.Text = "05"
        Me._labChannelName_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_3
        '
        Me._LabColon_3.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_3.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_3, CType(3, Short))
        Me._LabColon_3.Location = New System.Drawing.Point(35, 85)
        Me._LabColon_3.Name = "_LabColon_3"
        Me._LabColon_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_3.Size = New System.Drawing.Size(7, 27)
        Me._LabColon_3.TabIndex = 63
        Me._LabColon_3.Text = ":"
        '
        '_labChannelName_3
        '
        Me._labChannelName_3.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_3, CType(3, Short))
        Me._labChannelName_3.Location = New System.Drawing.Point(1, 90)
        Me._labChannelName_3.Name = "_labChannelName_3"
        Me._labChannelName_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_3.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_3.TabIndex = 62
        Me._labChannelName_3.Text = "04"
        Me._labChannelName_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_2
        '
        Me._LabColon_2.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_2.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_2, CType(2, Short))
        Me._LabColon_2.Location = New System.Drawing.Point(35, 63)
        Me._LabColon_2.Name = "_LabColon_2"
        Me._LabColon_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_2.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_2.TabIndex = 61
        Me._LabColon_2.Text = ":"
        '
        '_labChannelName_2
        '
        Me._labChannelName_2.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_2, CType(2, Short))
        Me._labChannelName_2.Location = New System.Drawing.Point(1, 69)
        Me._labChannelName_2.Name = "_labChannelName_2"
        Me._labChannelName_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_2.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_2.TabIndex = 60
        Me._labChannelName_2.Text = "03"
        Me._labChannelName_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_1
        '
        Me._LabColon_1.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_1.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_1, CType(1, Short))
        Me._LabColon_1.Location = New System.Drawing.Point(35, 42)
        Me._LabColon_1.Name = "_LabColon_1"
        Me._LabColon_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_1.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_1.TabIndex = 59
        Me._LabColon_1.Text = ":"
        '
        '_labChannelName_1
        '
        Me._labChannelName_1.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_1, CType(1, Short))
        Me._labChannelName_1.Location = New System.Drawing.Point(1, 48)
        Me._labChannelName_1.Name = "_labChannelName_1"
        Me._labChannelName_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_1.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_1.TabIndex = 58
        Me._labChannelName_1.Text = "02"
        Me._labChannelName_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_labChannelName_0
        '
        Me._labChannelName_0.BackColor = System.Drawing.Color.Transparent
        Me._labChannelName_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChannelName_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChannelName_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChannelName.SetIndex(Me._labChannelName_0, CType(0, Short))
        Me._labChannelName_0.Location = New System.Drawing.Point(1, 27)
        Me._labChannelName_0.Name = "_labChannelName_0"
        Me._labChannelName_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChannelName_0.Size = New System.Drawing.Size(34, 16)
        Me._labChannelName_0.TabIndex = 56
        Me._labChannelName_0.Text = "01"
        Me._labChannelName_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_LabColon_0
        '
        Me._LabColon_0.BackColor = System.Drawing.Color.Transparent
        Me._LabColon_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._LabColon_0.Font = New System.Drawing.Font("Arial", 14.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LabColon_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabColon.SetIndex(Me._LabColon_0, CType(0, Short))
        Me._LabColon_0.Location = New System.Drawing.Point(35, 21)
        Me._LabColon_0.Name = "_LabColon_0"
        Me._LabColon_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LabColon_0.Size = New System.Drawing.Size(7, 28)
        Me._LabColon_0.TabIndex = 55
        Me._LabColon_0.Text = ":"
        '
        'fraAction
        '
        Me.fraAction.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fraAction.Controls.Add(Me._CmdAction_0)
        Me.fraAction.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraAction.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraAction.Location = New System.Drawing.Point(490, 327)
        Me.fraAction.Name = "fraAction"
        Me.fraAction.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraAction.Size = New System.Drawing.Size(106, 61)
        Me.fraAction.TabIndex = 52
        Me.fraAction.TabStop = False
        Me.fraAction.Text = "Action"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(21, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(42, 22)
        Me.Label3.TabIndex = 57
        Me.Label3.Text = "PAGE"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 15.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(178, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(253, 24)
        Me.Label2.TabIndex = 53
        Me.Label2.Text = "Channel Name Edit"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        'frmChannelName
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(609, 362)
        Me.ControlBox = False
        Me.Controls.Add(Me.CommonDialog1)
        Me.Controls.Add(Me.cboPageNo)
        Me.Controls.Add(Me.txtEndForcus)
        Me.Controls.Add(Me.fraChannelName)
        Me.Controls.Add(Me.fraAction)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 62)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "frmChannelName"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "ChannelName"
        CType(Me.CommonDialog1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraChannelName.ResumeLayout(False)
        Me.fraAction.ResumeLayout(False)
        CType(Me.CmdAction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabColon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.labChannelName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChannelMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
