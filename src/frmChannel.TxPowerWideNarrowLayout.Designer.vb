Partial Class frmChannel
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart10()
        '
		'_txtTGID_8
		'
        Me._txtTGID_8.Size = New System.Drawing.Size(81, 20)
        Me._txtTGID_8.TabIndex = 815
        Me._txtTGID_8.Tag = "17"
        Me._txtTGID_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTGID.SetIndex(Me._txtTGID_9, CType(9, Short))
        Me._txtTGID_9.Location = New System.Drawing.Point(647, 180)
        Me._txtTGID_9.MaxLength = 5
        Me._txtTGID_9.Name = "_txtTGID_9"
        Me._txtTGID_9.Size = New System.Drawing.Size(81, 20)
        Me._txtTGID_9.TabIndex = 915
        Me._txtTGID_9.Tag = "17"
        Me._txtTGID_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTGID.SetIndex(Me._txtTGID_10, CType(10, Short))
        Me._txtTGID_10.Location = New System.Drawing.Point(647, 198)
        Me._txtTGID_10.MaxLength = 5
        Me._txtTGID_10.Name = "_txtTGID_10"
        Me._txtTGID_10.Size = New System.Drawing.Size(81, 20)
        Me._txtTGID_10.TabIndex = 1015
        Me._txtTGID_10.Tag = "17"
        Me._txtTGID_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTGID.SetIndex(Me._txtTGID_11, CType(11, Short))
        Me._txtTGID_11.Location = New System.Drawing.Point(647, 216)
        Me._txtTGID_11.MaxLength = 5
        Me._txtTGID_11.Name = "_txtTGID_11"
        Me._txtTGID_11.Size = New System.Drawing.Size(81, 20)
        Me._txtTGID_11.TabIndex = 1115
        Me._txtTGID_11.Tag = "17"
        Me._txtTGID_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTGID.SetIndex(Me._txtTGID_12, CType(12, Short))
        Me._txtTGID_12.Location = New System.Drawing.Point(647, 234)
        Me._txtTGID_12.MaxLength = 5
        Me._txtTGID_12.Name = "_txtTGID_12"
        Me._txtTGID_12.Size = New System.Drawing.Size(81, 20)
        Me._txtTGID_12.TabIndex = 1215
        Me._txtTGID_12.Tag = "17"
        Me._txtTGID_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTGID.SetIndex(Me._txtTGID_13, CType(13, Short))
        Me._txtTGID_13.Location = New System.Drawing.Point(647, 252)
        Me._txtTGID_13.MaxLength = 5
        Me._txtTGID_13.Name = "_txtTGID_13"
        Me._txtTGID_13.Size = New System.Drawing.Size(81, 20)
        Me._txtTGID_13.TabIndex = 1315
        Me._txtTGID_13.Tag = "17"
        Me._txtTGID_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTGID.SetIndex(Me._txtTGID_14, CType(14, Short))
        Me._txtTGID_14.Location = New System.Drawing.Point(647, 270)
        Me._txtTGID_14.MaxLength = 5
        Me._txtTGID_14.Name = "_txtTGID_14"
        Me._txtTGID_14.Size = New System.Drawing.Size(81, 20)
        Me._txtTGID_14.TabIndex = 1415
        Me._txtTGID_14.Tag = "17"
        Me._txtTGID_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTGID.SetIndex(Me._txtTGID_15, CType(15, Short))
        Me._txtTGID_15.Location = New System.Drawing.Point(647, 288)
        Me._txtTGID_15.MaxLength = 5
        Me._txtTGID_15.Name = "_txtTGID_15"
        Me._txtTGID_15.Size = New System.Drawing.Size(81, 20)
        Me._txtTGID_15.TabIndex = 1514
        Me._txtTGID_15.Tag = "17"
        Me._txtTGID_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtTGIDName_0
        '
        Me._txtTGIDName_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTGIDName_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTGIDName.SetIndex(Me._txtTGIDName_0, CType(0, Short))
        Me._txtTGIDName_0.Location = New System.Drawing.Point(728, 18)
        Me._txtTGIDName_0.MaxLength = 8
        Me._txtTGIDName_0.Name = "_txtTGIDName_0"
        Me._txtTGIDName_0.Size = New System.Drawing.Size(91, 20)
        Me._txtTGIDName_0.TabIndex = 16
        Me._txtTGIDName_0.Tag = "18"
        '
        '_txtTGIDName_1
        '
        Me._txtTGIDName_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTGIDName_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTGIDName.SetIndex(Me._txtTGIDName_1, CType(1, Short))
        Me._txtTGIDName_1.Location = New System.Drawing.Point(728, 36)
        Me._txtTGIDName_1.MaxLength = 8
        Me._txtTGIDName_1.Name = "_txtTGIDName_1"
        Me._txtTGIDName_1.Size = New System.Drawing.Size(91, 20)
        Me._txtTGIDName_1.TabIndex = 116
        Me._txtTGIDName_1.Tag = "18"
        '
        '_txtTGIDName_2
        '
        Me._txtTGIDName_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTGIDName_2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTGIDName.SetIndex(Me._txtTGIDName_2, CType(2, Short))
        Me._txtTGIDName_2.Location = New System.Drawing.Point(728, 54)
        Me._txtTGIDName_2.MaxLength = 8
        Me._txtTGIDName_2.Name = "_txtTGIDName_2"
        Me._txtTGIDName_2.Size = New System.Drawing.Size(91, 20)
        Me._txtTGIDName_2.TabIndex = 216
        Me._txtTGIDName_2.Tag = "18"
        '
        '_txtTGIDName_3
        '
        Me._txtTGIDName_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTGIDName_3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTGIDName.SetIndex(Me._txtTGIDName_3, CType(3, Short))
        Me._txtTGIDName_3.Location = New System.Drawing.Point(728, 72)
        Me._txtTGIDName_3.MaxLength = 8
        Me._txtTGIDName_3.Name = "_txtTGIDName_3"
        Me._txtTGIDName_3.Size = New System.Drawing.Size(91, 20)
        Me._txtTGIDName_3.TabIndex = 316
        Me._txtTGIDName_3.Tag = "18"
        '
        '_txtTGIDName_4
        '
        Me._txtTGIDName_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTGIDName_4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTGIDName.SetIndex(Me._txtTGIDName_4, CType(4, Short))
        Me._txtTGIDName_4.Location = New System.Drawing.Point(728, 90)
        Me._txtTGIDName_4.MaxLength = 8
        Me._txtTGIDName_4.Name = "_txtTGIDName_4"
        Me._txtTGIDName_4.Size = New System.Drawing.Size(91, 20)
        Me._txtTGIDName_4.TabIndex = 416
        Me._txtTGIDName_4.Tag = "18"
        '
        '_txtTGIDName_5
        '
        Me._txtTGIDName_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTGIDName_5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTGIDName.SetIndex(Me._txtTGIDName_5, CType(5, Short))
        Me._txtTGIDName_5.Location = New System.Drawing.Point(728, 108)
        Me._txtTGIDName_5.MaxLength = 8
        Me._txtTGIDName_5.Name = "_txtTGIDName_5"
        Me._txtTGIDName_5.Size = New System.Drawing.Size(91, 20)
        Me._txtTGIDName_5.TabIndex = 516
        Me._txtTGIDName_5.Tag = "18"
        '
        '_txtTGIDName_6
        '
        Me._txtTGIDName_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTGIDName_6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTGIDName.SetIndex(Me._txtTGIDName_6, CType(6, Short))
        Me._txtTGIDName_6.Location = New System.Drawing.Point(728, 126)
        Me._txtTGIDName_6.MaxLength = 8
        Me._txtTGIDName_6.Name = "_txtTGIDName_6"
        Me._txtTGIDName_6.Size = New System.Drawing.Size(91, 20)
        Me._txtTGIDName_6.TabIndex = 616
        Me._txtTGIDName_6.Tag = "18"
        '
        '_txtTGIDName_7
        '
        Me._txtTGIDName_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTGIDName_7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTGIDName.SetIndex(Me._txtTGIDName_7, CType(7, Short))
        Me._txtTGIDName_7.Location = New System.Drawing.Point(728, 144)
        Me._txtTGIDName_7.MaxLength = 8
        Me._txtTGIDName_7.Name = "_txtTGIDName_7"
        Me._txtTGIDName_7.Size = New System.Drawing.Size(91, 20)
        Me._txtTGIDName_7.TabIndex = 716
        Me._txtTGIDName_7.Tag = "18"
        '
        '_txtTGIDName_8
        '
        Me._txtTGIDName_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTGIDName_8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTGIDName.SetIndex(Me._txtTGIDName_8, CType(8, Short))
        Me._txtTGIDName_8.Location = New System.Drawing.Point(728, 162)
        Me._txtTGIDName_8.MaxLength = 8
        Me._txtTGIDName_8.Name = "_txtTGIDName_8"
        Me._txtTGIDName_8.Size = New System.Drawing.Size(91, 20)
        Me._txtTGIDName_8.TabIndex = 816
        Me._txtTGIDName_8.Tag = "18"
        '
        '_txtTGIDName_9
        '
        Me._txtTGIDName_9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTGIDName_9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTGIDName.SetIndex(Me._txtTGIDName_9, CType(9, Short))
        Me._txtTGIDName_9.Location = New System.Drawing.Point(728, 180)
        Me._txtTGIDName_9.MaxLength = 8
        Me._txtTGIDName_9.Name = "_txtTGIDName_9"
        Me._txtTGIDName_9.Size = New System.Drawing.Size(91, 20)
        Me._txtTGIDName_9.TabIndex = 916
        Me._txtTGIDName_9.Tag = "18"
        '
        '_txtTGIDName_10
        '
        Me._txtTGIDName_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTGIDName_10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTGIDName.SetIndex(Me._txtTGIDName_10, CType(10, Short))
        Me._txtTGIDName_10.Location = New System.Drawing.Point(728, 198)
        Me._txtTGIDName_10.MaxLength = 8
        Me._txtTGIDName_10.Name = "_txtTGIDName_10"
        Me._txtTGIDName_10.Size = New System.Drawing.Size(91, 20)
        Me._txtTGIDName_10.TabIndex = 1016
        Me._txtTGIDName_10.Tag = "18"
        '
        '_txtTGIDName_11
        '
        Me._txtTGIDName_11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTGIDName_11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTGIDName.SetIndex(Me._txtTGIDName_11, CType(11, Short))
        Me._txtTGIDName_11.Location = New System.Drawing.Point(728, 216)
        Me._txtTGIDName_11.MaxLength = 8
        Me._txtTGIDName_11.Name = "_txtTGIDName_11"
        Me._txtTGIDName_11.Size = New System.Drawing.Size(91, 20)
        Me._txtTGIDName_11.TabIndex = 1116
        Me._txtTGIDName_11.Tag = "18"
        '
        '_txtTGIDName_12
        '
        Me._txtTGIDName_12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTGIDName_12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTGIDName.SetIndex(Me._txtTGIDName_12, CType(12, Short))
        Me._txtTGIDName_12.Location = New System.Drawing.Point(728, 234)
        Me._txtTGIDName_12.MaxLength = 8
        Me._txtTGIDName_12.Name = "_txtTGIDName_12"
        Me._txtTGIDName_12.Size = New System.Drawing.Size(91, 20)
        Me._txtTGIDName_12.TabIndex = 1216
        Me._txtTGIDName_12.Tag = "18"
        '
        '_txtTGIDName_13
        '
        Me._txtTGIDName_13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTGIDName_13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTGIDName.SetIndex(Me._txtTGIDName_13, CType(13, Short))
        Me._txtTGIDName_13.Location = New System.Drawing.Point(728, 252)
        Me._txtTGIDName_13.MaxLength = 8
        Me._txtTGIDName_13.Name = "_txtTGIDName_13"
        Me._txtTGIDName_13.Size = New System.Drawing.Size(91, 20)
        Me._txtTGIDName_13.TabIndex = 1316
        Me._txtTGIDName_13.Tag = "18"
        '
        '_txtTGIDName_14
        '
        Me._txtTGIDName_14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTGIDName_14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTGIDName.SetIndex(Me._txtTGIDName_14, CType(14, Short))
        Me._txtTGIDName_14.Location = New System.Drawing.Point(728, 270)
        Me._txtTGIDName_14.MaxLength = 8
        Me._txtTGIDName_14.Name = "_txtTGIDName_14"
        Me._txtTGIDName_14.Size = New System.Drawing.Size(91, 20)
        Me._txtTGIDName_14.TabIndex = 1416
        Me._txtTGIDName_14.Tag = "18"
        '
        '_txtTGIDName_15
        '
        Me._txtTGIDName_15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTGIDName_15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTGIDName.SetIndex(Me._txtTGIDName_15, CType(15, Short))
        Me._txtTGIDName_15.Location = New System.Drawing.Point(728, 288)
        Me._txtTGIDName_15.MaxLength = 8
        Me._txtTGIDName_15.Name = "_txtTGIDName_15"
        Me._txtTGIDName_15.Size = New System.Drawing.Size(91, 20)
        Me._txtTGIDName_15.TabIndex = 1516
        Me._txtTGIDName_15.Tag = "18"
        '
        '_txtTxPower_0
        '
        Me._txtTxPower_0.AcceptsReturn = True
        Me._txtTxPower_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtTxPower_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTxPower_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTxPower.SetIndex(Me._txtTxPower_0, CType(0, Short))
        Me._txtTxPower_0.Location = New System.Drawing.Point(121, 18)
        Me._txtTxPower_0.MaxLength = 5
        Me._txtTxPower_0.Name = "_txtTxPower_0"
        Me._txtTxPower_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTxPower_0.Size = New System.Drawing.Size(40, 20)
        Me._txtTxPower_0.TabIndex = 3
        Me._txtTxPower_0.Tag = "7"
        Me._txtTxPower_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtTxPower_0, "1:High   2:Low")
        '
        '_txtTxPower_1
        '
        Me._txtTxPower_1.AcceptsReturn = True
        Me._txtTxPower_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtTxPower_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTxPower_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTxPower.SetIndex(Me._txtTxPower_1, CType(1, Short))
        Me._txtTxPower_1.Location = New System.Drawing.Point(121, 36)
        Me._txtTxPower_1.MaxLength = 5
        Me._txtTxPower_1.Name = "_txtTxPower_1"
        Me._txtTxPower_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTxPower_1.Size = New System.Drawing.Size(40, 20)
        Me._txtTxPower_1.TabIndex = 103
        Me._txtTxPower_1.Tag = "7"
        Me._txtTxPower_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtTxPower_1, "1:High   2:Low")
        '
        '_txtTxPower_2
        '
        Me._txtTxPower_2.AcceptsReturn = True
        Me._txtTxPower_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtTxPower_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTxPower_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTxPower.SetIndex(Me._txtTxPower_2, CType(2, Short))
        Me._txtTxPower_2.Location = New System.Drawing.Point(121, 54)
        Me._txtTxPower_2.MaxLength = 5
        Me._txtTxPower_2.Name = "_txtTxPower_2"
        Me._txtTxPower_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTxPower_2.Size = New System.Drawing.Size(40, 20)
        Me._txtTxPower_2.TabIndex = 203
        Me._txtTxPower_2.Tag = "7"
        Me._txtTxPower_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtTxPower_2, "1:High   2:Low")
        '
        '_txtTxPower_3
        '
        Me._txtTxPower_3.AcceptsReturn = True
        Me._txtTxPower_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtTxPower_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTxPower_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTxPower.SetIndex(Me._txtTxPower_3, CType(3, Short))
        Me._txtTxPower_3.Location = New System.Drawing.Point(121, 72)
        Me._txtTxPower_3.MaxLength = 5
        Me._txtTxPower_3.Name = "_txtTxPower_3"
        Me._txtTxPower_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTxPower_3.Size = New System.Drawing.Size(40, 20)
        Me._txtTxPower_3.TabIndex = 303
        Me._txtTxPower_3.Tag = "7"
        Me._txtTxPower_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtTxPower_3, "1:High   2:Low")
        '
        '_txtTxPower_4
        '
        Me._txtTxPower_4.AcceptsReturn = True
        Me._txtTxPower_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtTxPower_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTxPower_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTxPower.SetIndex(Me._txtTxPower_4, CType(4, Short))
        Me._txtTxPower_4.Location = New System.Drawing.Point(121, 90)
        Me._txtTxPower_4.MaxLength = 5
        Me._txtTxPower_4.Name = "_txtTxPower_4"
        Me._txtTxPower_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTxPower_4.Size = New System.Drawing.Size(40, 20)
        Me._txtTxPower_4.TabIndex = 403
        Me._txtTxPower_4.Tag = "7"
        Me._txtTxPower_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtTxPower_4, "1:High   2:Low")
        '
        '_txtTxPower_5
        '
        Me._txtTxPower_5.AcceptsReturn = True
        Me._txtTxPower_5.BackColor = System.Drawing.SystemColors.Window
        Me._txtTxPower_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTxPower_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTxPower.SetIndex(Me._txtTxPower_5, CType(5, Short))
        Me._txtTxPower_5.Location = New System.Drawing.Point(121, 108)
        Me._txtTxPower_5.MaxLength = 5
        Me._txtTxPower_5.Name = "_txtTxPower_5"
        Me._txtTxPower_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTxPower_5.Size = New System.Drawing.Size(40, 20)
        Me._txtTxPower_5.TabIndex = 503
        Me._txtTxPower_5.Tag = "7"
        Me._txtTxPower_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtTxPower_5, "1:High   2:Low")
        '
        '_txtTxPower_6
        '
        Me._txtTxPower_6.AcceptsReturn = True
        Me._txtTxPower_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtTxPower_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTxPower_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTxPower.SetIndex(Me._txtTxPower_6, CType(6, Short))
        Me._txtTxPower_6.Location = New System.Drawing.Point(121, 126)
        Me._txtTxPower_6.MaxLength = 5
        Me._txtTxPower_6.Name = "_txtTxPower_6"
        Me._txtTxPower_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTxPower_6.Size = New System.Drawing.Size(40, 20)
        Me._txtTxPower_6.TabIndex = 603
        Me._txtTxPower_6.Tag = "7"
        Me._txtTxPower_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtTxPower_6, "1:High   2:Low")
        '
        '_txtTxPower_7
        '
        Me._txtTxPower_7.AcceptsReturn = True
        Me._txtTxPower_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtTxPower_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTxPower_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTxPower.SetIndex(Me._txtTxPower_7, CType(7, Short))
        Me._txtTxPower_7.Location = New System.Drawing.Point(121, 144)
        Me._txtTxPower_7.MaxLength = 5
        Me._txtTxPower_7.Name = "_txtTxPower_7"
        Me._txtTxPower_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTxPower_7.Size = New System.Drawing.Size(40, 20)
        Me._txtTxPower_7.TabIndex = 703
        Me._txtTxPower_7.Tag = "7"
        Me._txtTxPower_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtTxPower_7, "1:High   2:Low")
        '
        '_txtTxPower_8
        '
        Me._txtTxPower_8.AcceptsReturn = True
        Me._txtTxPower_8.BackColor = System.Drawing.SystemColors.Window
        Me._txtTxPower_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTxPower_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTxPower.SetIndex(Me._txtTxPower_8, CType(8, Short))
        Me._txtTxPower_8.Location = New System.Drawing.Point(121, 162)
        Me._txtTxPower_8.MaxLength = 5
        Me._txtTxPower_8.Name = "_txtTxPower_8"
        Me._txtTxPower_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTxPower_8.Size = New System.Drawing.Size(40, 20)
        Me._txtTxPower_8.TabIndex = 803
        Me._txtTxPower_8.Tag = "7"
        Me._txtTxPower_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtTxPower_8, "1:High   2:Low")
        '
        '_txtTxPower_9
        '
        Me._txtTxPower_9.AcceptsReturn = True
        Me._txtTxPower_9.BackColor = System.Drawing.SystemColors.Window
        Me._txtTxPower_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTxPower_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTxPower.SetIndex(Me._txtTxPower_9, CType(9, Short))
        Me._txtTxPower_9.Location = New System.Drawing.Point(121, 180)
        Me._txtTxPower_9.MaxLength = 5
        Me._txtTxPower_9.Name = "_txtTxPower_9"
        Me._txtTxPower_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTxPower_9.Size = New System.Drawing.Size(40, 20)
        Me._txtTxPower_9.TabIndex = 903
        Me._txtTxPower_9.Tag = "7"
        Me._txtTxPower_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtTxPower_9, "1:High   2:Low")
        '
        '_txtTxPower_10
        '
        Me._txtTxPower_10.AcceptsReturn = True
        Me._txtTxPower_10.BackColor = System.Drawing.SystemColors.Window
        Me._txtTxPower_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTxPower_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTxPower.SetIndex(Me._txtTxPower_10, CType(10, Short))
        Me._txtTxPower_10.Location = New System.Drawing.Point(121, 198)
        Me._txtTxPower_10.MaxLength = 5
        Me._txtTxPower_10.Name = "_txtTxPower_10"
        Me._txtTxPower_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTxPower_10.Size = New System.Drawing.Size(40, 20)
        Me._txtTxPower_10.TabIndex = 1003
        Me._txtTxPower_10.Tag = "7"
        Me._txtTxPower_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtTxPower_10, "1:High   2:Low")
        '
        '_txtTxPower_11
        '
        Me._txtTxPower_11.AcceptsReturn = True
        Me._txtTxPower_11.BackColor = System.Drawing.SystemColors.Window
        Me._txtTxPower_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTxPower_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTxPower.SetIndex(Me._txtTxPower_11, CType(11, Short))
        Me._txtTxPower_11.Location = New System.Drawing.Point(121, 216)
        Me._txtTxPower_11.MaxLength = 5
        Me._txtTxPower_11.Name = "_txtTxPower_11"
        Me._txtTxPower_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTxPower_11.Size = New System.Drawing.Size(40, 20)
        Me._txtTxPower_11.TabIndex = 1103
        Me._txtTxPower_11.Tag = "7"
        Me._txtTxPower_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtTxPower_11, "1:High   2:Low")
        '
        '_txtTxPower_12
        '
        Me._txtTxPower_12.AcceptsReturn = True
        Me._txtTxPower_12.BackColor = System.Drawing.SystemColors.Window
        Me._txtTxPower_12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTxPower_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTxPower.SetIndex(Me._txtTxPower_12, CType(12, Short))
        Me._txtTxPower_12.Location = New System.Drawing.Point(121, 234)
        Me._txtTxPower_12.MaxLength = 5
        Me._txtTxPower_12.Name = "_txtTxPower_12"
        Me._txtTxPower_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTxPower_12.Size = New System.Drawing.Size(40, 20)
        Me._txtTxPower_12.TabIndex = 1203
        Me._txtTxPower_12.Tag = "7"
        Me._txtTxPower_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtTxPower_12, "1:High   2:Low")
        '
        '_txtTxPower_13
        '
        Me._txtTxPower_13.AcceptsReturn = True
        Me._txtTxPower_13.BackColor = System.Drawing.SystemColors.Window
        Me._txtTxPower_13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTxPower_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTxPower.SetIndex(Me._txtTxPower_13, CType(13, Short))
        Me._txtTxPower_13.Location = New System.Drawing.Point(121, 252)
        Me._txtTxPower_13.MaxLength = 5
        Me._txtTxPower_13.Name = "_txtTxPower_13"
        Me._txtTxPower_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTxPower_13.Size = New System.Drawing.Size(40, 20)
        Me._txtTxPower_13.TabIndex = 1303
        Me._txtTxPower_13.Tag = "7"
        Me._txtTxPower_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtTxPower_13, "1:High   2:Low")
        '
        '_txtTxPower_14
        '
        Me._txtTxPower_14.AcceptsReturn = True
        Me._txtTxPower_14.BackColor = System.Drawing.SystemColors.Window
        Me._txtTxPower_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTxPower_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTxPower.SetIndex(Me._txtTxPower_14, CType(14, Short))
        Me._txtTxPower_14.Location = New System.Drawing.Point(121, 270)
        Me._txtTxPower_14.MaxLength = 5
        Me._txtTxPower_14.Name = "_txtTxPower_14"
        Me._txtTxPower_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTxPower_14.Size = New System.Drawing.Size(40, 20)
        Me._txtTxPower_14.TabIndex = 1403
        Me._txtTxPower_14.Tag = "7"
        Me._txtTxPower_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtTxPower_14, "1:High   2:Low")
        '
        '_txtTxPower_15
        '
        Me._txtTxPower_15.AcceptsReturn = True
        Me._txtTxPower_15.BackColor = System.Drawing.SystemColors.Window
        Me._txtTxPower_15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTxPower_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTxPower.SetIndex(Me._txtTxPower_15, CType(15, Short))
        Me._txtTxPower_15.Location = New System.Drawing.Point(121, 288)
        Me._txtTxPower_15.MaxLength = 5
        Me._txtTxPower_15.Name = "_txtTxPower_15"
        Me._txtTxPower_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTxPower_15.Size = New System.Drawing.Size(40, 20)
        Me._txtTxPower_15.TabIndex = 1503
        Me._txtTxPower_15.Tag = "7"
        Me._txtTxPower_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtTxPower_15, "1:High   2:Low")
        '
        '_txtWideNarrow_0
        '
        Me._txtWideNarrow_0.AcceptsReturn = True
        Me._txtWideNarrow_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtWideNarrow_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtWideNarrow_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWideNarrow.SetIndex(Me._txtWideNarrow_0, CType(0, Short))
        Me._txtWideNarrow_0.Location = New System.Drawing.Point(1, 18)
        Me._txtWideNarrow_0.MaxLength = 3
        Me._txtWideNarrow_0.Name = "_txtWideNarrow_0"
        Me._txtWideNarrow_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtWideNarrow_0.Size = New System.Drawing.Size(40, 20)
        Me._txtWideNarrow_0.TabIndex = 0
        Me._txtWideNarrow_0.Tag = "4"
        Me._txtWideNarrow_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtWideNarrow_0, "1:Wide   2:Narrow   3:4KHz")
        '
        '_txtWideNarrow_1
        '
        Me._txtWideNarrow_1.AcceptsReturn = True
        Me._txtWideNarrow_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtWideNarrow_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtWideNarrow_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWideNarrow.SetIndex(Me._txtWideNarrow_1, CType(1, Short))
        Me._txtWideNarrow_1.Location = New System.Drawing.Point(1, 36)
        Me._txtWideNarrow_1.MaxLength = 3
        Me._txtWideNarrow_1.Name = "_txtWideNarrow_1"
        Me._txtWideNarrow_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtWideNarrow_1.Size = New System.Drawing.Size(40, 20)
        Me._txtWideNarrow_1.TabIndex = 100
        Me._txtWideNarrow_1.Tag = "4"
        Me._txtWideNarrow_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtWideNarrow_1, "1:Wide   2:Narrow   3:4KHz")
        '
        '_txtWideNarrow_2
        '
        Me._txtWideNarrow_2.AcceptsReturn = True
        Me._txtWideNarrow_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtWideNarrow_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtWideNarrow_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWideNarrow.SetIndex(Me._txtWideNarrow_2, CType(2, Short))
        Me._txtWideNarrow_2.Location = New System.Drawing.Point(1, 54)
        Me._txtWideNarrow_2.MaxLength = 3
        Me._txtWideNarrow_2.Name = "_txtWideNarrow_2"
        Me._txtWideNarrow_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtWideNarrow_2.Size = New System.Drawing.Size(40, 20)
        Me._txtWideNarrow_2.TabIndex = 200
        Me._txtWideNarrow_2.Tag = "4"
        Me._txtWideNarrow_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtWideNarrow_2, "1:Wide   2:Narrow   3:4KHz")
        '
        '_txtWideNarrow_3
        '
        Me._txtWideNarrow_3.AcceptsReturn = True
        Me._txtWideNarrow_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtWideNarrow_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtWideNarrow_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWideNarrow.SetIndex(Me._txtWideNarrow_3, CType(3, Short))
        Me._txtWideNarrow_3.Location = New System.Drawing.Point(1, 72)
        Me._txtWideNarrow_3.MaxLength = 3
        Me._txtWideNarrow_3.Name = "_txtWideNarrow_3"
        Me._txtWideNarrow_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtWideNarrow_3.Size = New System.Drawing.Size(40, 20)
        Me._txtWideNarrow_3.TabIndex = 300
        Me._txtWideNarrow_3.Tag = "4"
        Me._txtWideNarrow_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtWideNarrow_3, "1:Wide   2:Narrow   3:4KHz")
        '
        '_txtWideNarrow_4
        '
        Me._txtWideNarrow_4.AcceptsReturn = True
        Me._txtWideNarrow_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtWideNarrow_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtWideNarrow_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWideNarrow.SetIndex(Me._txtWideNarrow_4, CType(4, Short))
        Me._txtWideNarrow_4.Location = New System.Drawing.Point(1, 90)
        Me._txtWideNarrow_4.MaxLength = 3
        Me._txtWideNarrow_4.Name = "_txtWideNarrow_4"
        Me._txtWideNarrow_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtWideNarrow_4.Size = New System.Drawing.Size(40, 20)
        Me._txtWideNarrow_4.TabIndex = 400
        Me._txtWideNarrow_4.Tag = "4"
        Me._txtWideNarrow_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtWideNarrow_4, "1:Wide   2:Narrow   3:4KHz")
        '
        '_txtWideNarrow_5
        '
        Me._txtWideNarrow_5.AcceptsReturn = True
        Me._txtWideNarrow_5.BackColor = System.Drawing.SystemColors.Window
        Me._txtWideNarrow_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtWideNarrow_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWideNarrow.SetIndex(Me._txtWideNarrow_5, CType(5, Short))
        Me._txtWideNarrow_5.Location = New System.Drawing.Point(1, 108)
        Me._txtWideNarrow_5.MaxLength = 3
        Me._txtWideNarrow_5.Name = "_txtWideNarrow_5"
        Me._txtWideNarrow_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtWideNarrow_5.Size = New System.Drawing.Size(40, 20)
        Me._txtWideNarrow_5.TabIndex = 500
        Me._txtWideNarrow_5.Tag = "4"
        Me._txtWideNarrow_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtWideNarrow_5, "1:Wide   2:Narrow   3:4KHz")
        '
        '_txtWideNarrow_6
        '
        Me._txtWideNarrow_6.AcceptsReturn = True
        Me._txtWideNarrow_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtWideNarrow_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtWideNarrow_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWideNarrow.SetIndex(Me._txtWideNarrow_6, CType(6, Short))
        Me._txtWideNarrow_6.Location = New System.Drawing.Point(1, 126)
        Me._txtWideNarrow_6.MaxLength = 3
        Me._txtWideNarrow_6.Name = "_txtWideNarrow_6"
        Me._txtWideNarrow_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtWideNarrow_6.Size = New System.Drawing.Size(40, 20)
        Me._txtWideNarrow_6.TabIndex = 600
        Me._txtWideNarrow_6.Tag = "4"
        Me._txtWideNarrow_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtWideNarrow_6, "1:Wide   2:Narrow   3:4KHz")
        '
        '_txtWideNarrow_7
        '
        Me._txtWideNarrow_7.AcceptsReturn = True
        Me._txtWideNarrow_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtWideNarrow_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtWideNarrow_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWideNarrow.SetIndex(Me._txtWideNarrow_7, CType(7, Short))
        Me._txtWideNarrow_7.Location = New System.Drawing.Point(1, 144)
        Me._txtWideNarrow_7.MaxLength = 3
        Me._txtWideNarrow_7.Name = "_txtWideNarrow_7"
        Me._txtWideNarrow_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtWideNarrow_7.Size = New System.Drawing.Size(40, 20)
        Me._txtWideNarrow_7.TabIndex = 700
        Me._txtWideNarrow_7.Tag = "4"
        Me._txtWideNarrow_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtWideNarrow_7, "1:Wide   2:Narrow   3:4KHz")
        '
        '_txtWideNarrow_8
        '
        Me._txtWideNarrow_8.AcceptsReturn = True
        Me._txtWideNarrow_8.BackColor = System.Drawing.SystemColors.Window
        Me._txtWideNarrow_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtWideNarrow_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWideNarrow.SetIndex(Me._txtWideNarrow_8, CType(8, Short))
        Me._txtWideNarrow_8.Location = New System.Drawing.Point(1, 162)
        Me._txtWideNarrow_8.MaxLength = 3
        Me._txtWideNarrow_8.Name = "_txtWideNarrow_8"
        Me._txtWideNarrow_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtWideNarrow_8.Size = New System.Drawing.Size(40, 20)
        Me._txtWideNarrow_8.TabIndex = 800
        Me._txtWideNarrow_8.Tag = "4"
        Me._txtWideNarrow_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtWideNarrow_8, "1:Wide   2:Narrow   3:4KHz")
        '
        '_txtWideNarrow_9
        '
        Me._txtWideNarrow_9.AcceptsReturn = True
        Me._txtWideNarrow_9.BackColor = System.Drawing.SystemColors.Window
        Me._txtWideNarrow_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtWideNarrow_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWideNarrow.SetIndex(Me._txtWideNarrow_9, CType(9, Short))
        Me._txtWideNarrow_9.Location = New System.Drawing.Point(1, 180)
        Me._txtWideNarrow_9.MaxLength = 3
        Me._txtWideNarrow_9.Name = "_txtWideNarrow_9"
        Me._txtWideNarrow_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtWideNarrow_9.Size = New System.Drawing.Size(40, 20)
        Me._txtWideNarrow_9.TabIndex = 900
        Me._txtWideNarrow_9.Tag = "4"
        Me._txtWideNarrow_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtWideNarrow_9, "1:Wide   2:Narrow   3:4KHz")
        '
        '_txtWideNarrow_10
        '
        Me._txtWideNarrow_10.AcceptsReturn = True
        Me._txtWideNarrow_10.BackColor = System.Drawing.SystemColors.Window
        Me._txtWideNarrow_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtWideNarrow_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWideNarrow.SetIndex(Me._txtWideNarrow_10, CType(10, Short))
        Me._txtWideNarrow_10.Location = New System.Drawing.Point(1, 198)
        Me._txtWideNarrow_10.MaxLength = 3
        Me._txtWideNarrow_10.Name = "_txtWideNarrow_10"
        Me._txtWideNarrow_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtWideNarrow_10.Size = New System.Drawing.Size(40, 20)
        Me._txtWideNarrow_10.TabIndex = 1000
        Me._txtWideNarrow_10.Tag = "4"
        Me._txtWideNarrow_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtWideNarrow_10, "1:Wide   2:Narrow   3:4KHz")
        '
        '_txtWideNarrow_11
        '
        Me._txtWideNarrow_11.AcceptsReturn = True
        Me._txtWideNarrow_11.BackColor = System.Drawing.SystemColors.Window
        Me._txtWideNarrow_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtWideNarrow_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWideNarrow.SetIndex(Me._txtWideNarrow_11, CType(11, Short))
        Me._txtWideNarrow_11.Location = New System.Drawing.Point(1, 216)
        Me._txtWideNarrow_11.MaxLength = 3
        Me._txtWideNarrow_11.Name = "_txtWideNarrow_11"
        Me._txtWideNarrow_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtWideNarrow_11.Size = New System.Drawing.Size(40, 20)
        Me._txtWideNarrow_11.TabIndex = 1100
        Me._txtWideNarrow_11.Tag = "4"
        Me._txtWideNarrow_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtWideNarrow_11, "1:Wide   2:Narrow   3:4KHz")
        '
        '_txtWideNarrow_12
        '
        Me._txtWideNarrow_12.AcceptsReturn = True
        Me._txtWideNarrow_12.BackColor = System.Drawing.SystemColors.Window
        Me._txtWideNarrow_12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtWideNarrow_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWideNarrow.SetIndex(Me._txtWideNarrow_12, CType(12, Short))
        Me._txtWideNarrow_12.Location = New System.Drawing.Point(1, 234)
        Me._txtWideNarrow_12.MaxLength = 3
        Me._txtWideNarrow_12.Name = "_txtWideNarrow_12"
        Me._txtWideNarrow_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtWideNarrow_12.Size = New System.Drawing.Size(40, 20)
        Me._txtWideNarrow_12.TabIndex = 1200
        Me._txtWideNarrow_12.Tag = "4"
        Me._txtWideNarrow_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtWideNarrow_12, "1:Wide   2:Narrow   3:4KHz")
        '
        '_txtWideNarrow_13
        '
        Me._txtWideNarrow_13.AcceptsReturn = True
        Me._txtWideNarrow_13.BackColor = System.Drawing.SystemColors.Window
        Me._txtWideNarrow_13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtWideNarrow_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWideNarrow.SetIndex(Me._txtWideNarrow_13, CType(13, Short))
        Me._txtWideNarrow_13.Location = New System.Drawing.Point(1, 252)
        Me._txtWideNarrow_13.MaxLength = 3
        Me._txtWideNarrow_13.Name = "_txtWideNarrow_13"
        Me._txtWideNarrow_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtWideNarrow_13.Size = New System.Drawing.Size(40, 20)
        Me._txtWideNarrow_13.TabIndex = 1300
        Me._txtWideNarrow_13.Tag = "4"
        Me._txtWideNarrow_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtWideNarrow_13, "1:Wide   2:Narrow   3:4KHz")
        '
        '_txtWideNarrow_14
        '
        Me._txtWideNarrow_14.AcceptsReturn = True
        Me._txtWideNarrow_14.BackColor = System.Drawing.SystemColors.Window
        Me._txtWideNarrow_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtWideNarrow_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWideNarrow.SetIndex(Me._txtWideNarrow_14, CType(14, Short))
        Me._txtWideNarrow_14.Location = New System.Drawing.Point(1, 270)
        Me._txtWideNarrow_14.MaxLength = 3
        Me._txtWideNarrow_14.Name = "_txtWideNarrow_14"
        Me._txtWideNarrow_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtWideNarrow_14.Size = New System.Drawing.Size(40, 20)
        Me._txtWideNarrow_14.TabIndex = 1400
        Me._txtWideNarrow_14.Tag = "4"
        Me._txtWideNarrow_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtWideNarrow_14, "1:Wide   2:Narrow   3:4KHz")
        '
        '_txtWideNarrow_15
        '
        Me._txtWideNarrow_15.AcceptsReturn = True
        Me._txtWideNarrow_15.BackColor = System.Drawing.SystemColors.Window
        Me._txtWideNarrow_15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtWideNarrow_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWideNarrow.SetIndex(Me._txtWideNarrow_15, CType(15, Short))
        Me._txtWideNarrow_15.Location = New System.Drawing.Point(1, 288)
        Me._txtWideNarrow_15.MaxLength = 3
        Me._txtWideNarrow_15.Name = "_txtWideNarrow_15"
        Me._txtWideNarrow_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtWideNarrow_15.Size = New System.Drawing.Size(40, 20)
        Me._txtWideNarrow_15.TabIndex = 1500
        Me._txtWideNarrow_15.Tag = "4"
        Me._txtWideNarrow_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtWideNarrow_15, "1:Wide   2:Narrow   3:4KHz")
        '
        'AutoSet
        '
        Me.AutoSet.Index = 1
        Me.AutoSet.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAutoSet})
        Me.AutoSet.Text = "Auto Set"
        '
        'mnuAutoSet
        '
        Me.mnuAutoSet.Index = 0
        Me.mnuAutoSet.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.mnuAutoSet.Text = "Auto Set"
        '
        'EditHelp
        '
        Me.EditHelp.Index = 0
        Me.EditHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEditHelp})
        Me.EditHelp.Text = "Edit Help"
        '
        'mnuEditHelp
        '
        Me.mnuEditHelp.Index = 0
        Me.mnuEditHelp.Shortcut = System.Windows.Forms.Shortcut.F1
        Me.mnuEditHelp.Text = "Edit Help"
        '
        'fraAction
        '
        Me.fraAction.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fraAction.Controls.Add(Me._CmdAction_0)
        Me.fraAction.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraAction.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraAction.Location = New System.Drawing.Point(512, 388)
        Me.fraAction.Name = "fraAction"
        Me.fraAction.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraAction.Size = New System.Drawing.Size(106, 61)
        Me.fraAction.TabIndex = 2000
        Me.fraAction.TabStop = False
        Me.fraAction.Text = "Action"
        '
        'fraINV
        '
        Me.fraINV.BackColor = System.Drawing.Color.RoyalBlue
        Me.fraINV.Controls.Add(Me._optINV_0)
        Me.fraINV.Controls.Add(Me._optINV_1)
        Me.fraINV.Controls.Add(Me._Label1_6)
        Me.fraINV.Controls.Add(Me._Label1_18)
        Me.fraINV.ForeColor = System.Drawing.Color.White
        Me.fraINV.Location = New System.Drawing.Point(620, 92)
        Me.fraINV.Name = "fraINV"
        Me.fraINV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraINV.Size = New System.Drawing.Size(80, 63)
        Me.fraINV.TabIndex = 257
        Me.fraINV.TabStop = False
        Me.fraINV.Text = "DCS Invert"
        Me.fraINV.Visible = False
        '
        'fraMode
        '
        Me.fraMode.BackColor = System.Drawing.Color.RoyalBlue
        Me.fraMode.Controls.Add(Me._optMode_0)
        Me.fraMode.Controls.Add(Me._optMode_1)
        Me.fraMode.Controls.Add(Me._optMode_2)
        Me.fraMode.Controls.Add(Me._optMode_3)
        Me.fraMode.Controls.Add(Me._Label1_5)
        Me.fraMode.Controls.Add(Me._Label1_13)
        Me.fraMode.Controls.Add(Me._Label1_14)
        Me.fraMode.Controls.Add(Me._Label1_15)
        Me.fraMode.ForeColor = System.Drawing.Color.White
        Me.fraMode.Location = New System.Drawing.Point(380, 92)
        Me.fraMode.Name = "fraMode"
        Me.fraMode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraMode.Size = New System.Drawing.Size(118, 103)
        Me.fraMode.TabIndex = 269
        Me.fraMode.TabStop = False
        Me.fraMode.Text = "Mode"
        Me.fraMode.Visible = False
        '
        'fraWNSelect
        '
        Me.fraWNSelect.BackColor = System.Drawing.Color.RoyalBlue
        Me.fraWNSelect.Controls.Add(Me._optWideNarrow_2)
        Me.fraWNSelect.Controls.Add(Me._optWideNarrow_1)
        Me.fraWNSelect.Controls.Add(Me._optWideNarrow_0)
        Me.fraWNSelect.Controls.Add(Me._Label1_9)
        Me.fraWNSelect.Controls.Add(Me._Label1_10)
        Me.fraWNSelect.Controls.Add(Me._Label1_4)
        Me.fraWNSelect.ForeColor = System.Drawing.Color.White
        Me.fraWNSelect.Location = New System.Drawing.Point(340, 92)
        Me.fraWNSelect.Name = "fraWNSelect"
        Me.fraWNSelect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraWNSelect.Size = New System.Drawing.Size(102, 82)
        Me.fraWNSelect.TabIndex = 274
        Me.fraWNSelect.TabStop = False
        Me.fraWNSelect.Text = "Bandwidth"
        Me.fraWNSelect.Visible = False
        '
        'fraPMFM
        '
        Me.fraPMFM.BackColor = System.Drawing.Color.RoyalBlue
        Me.fraPMFM.Controls.Add(Me._optPMFM_0)
        Me.fraPMFM.Controls.Add(Me._optPMFM_1)
        Me.fraPMFM.Controls.Add(Me._Label1_22)
        Me.fraPMFM.Controls.Add(Me._Label1_23)
        Me.fraPMFM.ForeColor = System.Drawing.Color.White
        Me.fraPMFM.Location = New System.Drawing.Point(723, 92)
        Me.fraPMFM.Name = "fraPMFM"
        Me.fraPMFM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraPMFM.Size = New System.Drawing.Size(84, 64)
        Me.fraPMFM.TabIndex = 260
        Me.fraPMFM.TabStop = False
        Me.fraPMFM.Text = "Audio"
        '
        '_Label1_23
        '
        Me._Label1_23.BackColor = System.Drawing.Color.Transparent
        Me._Label1_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_23.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_23.ForeColor = System.Drawing.Color.White
        Me._Label1_23.Location = New System.Drawing.Point(11, 39)
        Me._Label1_23.Name = "_Label1_23"
        Me._Label1_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_23.Size = New System.Drawing.Size(9, 14)
        Me._Label1_23.TabIndex = 474
        Me._Label1_23.Text = "2"
        Me._Label1_23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'fraReference
        '
        Me.fraReference.BackColor = System.Drawing.Color.RoyalBlue
        Me.fraReference.Controls.Add(Me._Label1_28)
        Me.fraReference.Controls.Add(Me._optReference_0)
        Me.fraReference.Controls.Add(Me._optReference_1)
        Me.fraReference.Controls.Add(Me._optReference_2)
        Me.fraReference.Controls.Add(Me._optReference_3)
        Me.fraReference.Controls.Add(Me._optReference_4)
        Me.fraReference.Controls.Add(Me._optReference_5)
        Me.fraReference.Controls.Add(Me._Label1_0)
        Me.fraReference.Controls.Add(Me._Label1_1)
        Me.fraReference.Controls.Add(Me._Label1_2)
        Me.fraReference.Controls.Add(Me._Label1_3)
        Me.fraReference.Controls.Add(Me._Label1_21)
        Me.fraReference.ForeColor = System.Drawing.Color.White
        Me.fraReference.Location = New System.Drawing.Point(270, 92)
        Me.fraReference.Name = "fraReference"
        Me.fraReference.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraReference.Size = New System.Drawing.Size(100, 119)
        Me.fraReference.TabIndex = 246
        Me.fraReference.TabStop = False
        Me.fraReference.Text = "Reference"
        Me.fraReference.Visible = False
        '
        '_Label1_28
        '
        Me._Label1_28.BackColor = System.Drawing.Color.Transparent
        Me._Label1_28.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_28.ForeColor = System.Drawing.Color.White
        Me._Label1_28.Location = New System.Drawing.Point(8, 100)
    End Sub
#End Region
End Class
