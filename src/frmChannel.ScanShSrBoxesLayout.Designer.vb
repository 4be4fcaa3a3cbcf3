Partial Class frmChannel
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart9()
        '
        '_txtReference_11
        '
        Me._txtReference_11.BackColor = System.Drawing.SystemColors.Window
        Me._txtReference_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReference_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReference.SetIndex(_txtReference_11, CType(11, Short))
        Me._txtReference_11.Location = New System.Drawing.Point(268, 264)
        Me._txtReference_11.MaxLength = 5
        Me._txtReference_11.Name = "_txtReference_11"
        Me._txtReference_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReference_11.Size = New System.Drawing.Size(40, 20)
        Me._txtReference_11.TabIndex = 111
        Me._txtReference_11.Tag = "1"
        Me._txtReference_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me._txtReference_11, "1:2.50KHz   2:5.00KHz   3:6.25KHz   4:7.50KHz   5:10.00KHz   6:12.50KHz")
        '
        '_txtReference_12
        '
        Me._txtReference_12.AcceptsReturn = True
        Me._txtReference_12.BackColor = System.Drawing.SystemColors.Window
        Me._txtReference_12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReference_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReference.SetIndex(_txtReference_12, CType(12, Short))
        Me._txtReference_12.Location = New System.Drawing.Point(268, 282)
        Me._txtReference_12.MaxLength = 5
        Me._txtReference_12.Name = "_txtReference_12"
        Me._txtReference_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReference_12.Size = New System.Drawing.Size(40, 20)
        Me._txtReference_12.TabIndex = 121
        Me._txtReference_12.Tag = "1"
        Me._txtReference_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me._txtReference_12, "1:2.50KHz   2:5.00KHz   3:6.25KHz   4:7.50KHz   5:10.00KHz   6:12.50KHz")
        '
        '_txtReference_13
        '
        Me._txtReference_13.AcceptsReturn = True
        Me._txtReference_13.BackColor = System.Drawing.SystemColors.Window
        Me._txtReference_13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReference_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReference.SetIndex(_txtReference_13, CType(13, Short))
        Me._txtReference_13.Location = New System.Drawing.Point(268, 300)
        Me._txtReference_13.MaxLength = 5
        Me._txtReference_13.Name = "_txtReference_13"
        Me._txtReference_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReference_13.Size = New System.Drawing.Size(40, 20)
        Me._txtReference_13.TabIndex = 131
        Me._txtReference_13.Tag = "1"
        Me._txtReference_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me._txtReference_13, "1:2.50KHz   2:5.00KHz   3:6.25KHz   4:7.50KHz   5:10.00KHz   6:12.50KHz")
        '
        '_txtReference_14
        '
        Me._txtReference_14.AcceptsReturn = True
        Me._txtReference_14.BackColor = System.Drawing.SystemColors.Window
        Me._txtReference_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReference_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReference.SetIndex(_txtReference_14, CType(14, Short))
        Me._txtReference_14.Location = New System.Drawing.Point(268, 318)
        Me._txtReference_14.MaxLength = 5
        Me._txtReference_14.Name = "_txtReference_14"
        Me._txtReference_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReference_14.Size = New System.Drawing.Size(40, 20)
        Me._txtReference_14.TabIndex = 141
        Me._txtReference_14.Tag = "1"
        Me._txtReference_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me._txtReference_14, "1:2.50KHz   2:5.00KHz   3:6.25KHz   4:7.50KHz   5:10.00KHz   6:12.50KHz")
        '
        '_txtReference_15
        '
        Me._txtReference_15.AcceptsReturn = True
        Me._txtReference_15.BackColor = System.Drawing.SystemColors.Window
        Me._txtReference_15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReference_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReference.SetIndex(_txtReference_15, CType(15, Short))
        Me._txtReference_15.Location = New System.Drawing.Point(268, 336)
        Me._txtReference_15.MaxLength = 5
        Me._txtReference_15.Name = "_txtReference_15"
        Me._txtReference_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReference_15.Size = New System.Drawing.Size(40, 20)
        Me._txtReference_15.TabIndex = 151
        Me._txtReference_15.Tag = "1"
        Me._txtReference_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me._txtReference_15, "1:2.50KHz   2:5.00KHz   3:6.25KHz   4:7.50KHz   5:10.00KHz   6:12.50KHz")
        '
        '_txtScan_0
        '
        Me._txtScan_0.AcceptsReturn = True
        Me._txtScan_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtScan_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtScan_0.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtScan_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtScan.SetIndex(_txtScan_0, CType(0, Short))
        Me._txtScan_0.Location = New System.Drawing.Point(81, 18)
        Me._txtScan_0.MaxLength = 3
        Me._txtScan_0.Name = "_txtScan_0"
        Me._txtScan_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtScan_0.Size = New System.Drawing.Size(40, 20)
        Me._txtScan_0.TabIndex = 2
        Me._txtScan_0.Tag = "6"
        Me._txtScan_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtScan_0, "1:ON   2:OFF")
        '
        '_txtScan_1
        '
        Me._txtScan_1.AcceptsReturn = True
        Me._txtScan_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtScan_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtScan_1.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtScan_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtScan.SetIndex(_txtScan_1, CType(1, Short))
        Me._txtScan_1.Location = New System.Drawing.Point(81, 36)
        Me._txtScan_1.MaxLength = 3
        Me._txtScan_1.Name = "_txtScan_1"
        Me._txtScan_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtScan_1.Size = New System.Drawing.Size(40, 20)
        Me._txtScan_1.TabIndex = 102
        Me._txtScan_1.Tag = "6"
        Me._txtScan_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtScan_1, "1:ON   2:OFF")
        '
        '_txtScan_2
        '
        Me._txtScan_2.AcceptsReturn = True
        Me._txtScan_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtScan_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtScan_2.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtScan_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtScan.SetIndex(_txtScan_2, CType(2, Short))
        Me._txtScan_2.Location = New System.Drawing.Point(81, 54)
        Me._txtScan_2.MaxLength = 3
        Me._txtScan_2.Name = "_txtScan_2"
        Me._txtScan_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtScan_2.Size = New System.Drawing.Size(40, 20)
        Me._txtScan_2.TabIndex = 202
        Me._txtScan_2.Tag = "6"
        Me._txtScan_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtScan_2, "1:ON   2:OFF")
        '
        '_txtScan_3
        '
        Me._txtScan_3.AcceptsReturn = True
        Me._txtScan_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtScan_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtScan_3.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtScan_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtScan.SetIndex(_txtScan_3, CType(3, Short))
        Me._txtScan_3.Location = New System.Drawing.Point(81, 72)
        Me._txtScan_3.MaxLength = 3
        Me._txtScan_3.Name = "_txtScan_3"
        Me._txtScan_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtScan_3.Size = New System.Drawing.Size(40, 20)
        Me._txtScan_3.TabIndex = 302
        Me._txtScan_3.Tag = "6"
        Me._txtScan_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtScan_3, "1:ON   2:OFF")
        '
        '_txtScan_4
        '
        Me._txtScan_4.AcceptsReturn = True
        Me._txtScan_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtScan_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtScan_4.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtScan_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtScan.SetIndex(_txtScan_4, CType(4, Short))
        Me._txtScan_4.Location = New System.Drawing.Point(81, 90)
        Me._txtScan_4.MaxLength = 3
        Me._txtScan_4.Name = "_txtScan_4"
        Me._txtScan_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtScan_4.Size = New System.Drawing.Size(40, 20)
        Me._txtScan_4.TabIndex = 402
        Me._txtScan_4.Tag = "6"
        Me._txtScan_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtScan_4, "1:ON   2:OFF")
        '
        '_txtScan_5
        '
        Me._txtScan_5.AcceptsReturn = True
        Me._txtScan_5.BackColor = System.Drawing.SystemColors.Window
        Me._txtScan_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtScan_5.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtScan_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtScan.SetIndex(_txtScan_5, CType(5, Short))
        Me._txtScan_5.Location = New System.Drawing.Point(81, 108)
        Me._txtScan_5.MaxLength = 3
        Me._txtScan_5.Name = "_txtScan_5"
        Me._txtScan_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtScan_5.Size = New System.Drawing.Size(40, 20)
        Me._txtScan_5.TabIndex = 502
        Me._txtScan_5.Tag = "6"
        Me._txtScan_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtScan_5, "1:ON   2:OFF")
        '
        '_txtScan_6
        '
        Me._txtScan_6.AcceptsReturn = True
        Me._txtScan_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtScan_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtScan_6.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtScan_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtScan.SetIndex(_txtScan_6, CType(6, Short))
        Me._txtScan_6.Location = New System.Drawing.Point(81, 126)
        Me._txtScan_6.MaxLength = 3
        Me._txtScan_6.Name = "_txtScan_6"
        Me._txtScan_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtScan_6.Size = New System.Drawing.Size(40, 20)
        Me._txtScan_6.TabIndex = 602
        Me._txtScan_6.Tag = "6"
        Me._txtScan_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtScan_6, "1:ON   2:OFF")
        '
        '_txtScan_7
        '
        Me._txtScan_7.AcceptsReturn = True
        Me._txtScan_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtScan_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtScan_7.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtScan_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtScan.SetIndex(_txtScan_7, CType(7, Short))
        Me._txtScan_7.Location = New System.Drawing.Point(81, 144)
        Me._txtScan_7.MaxLength = 3
        Me._txtScan_7.Name = "_txtScan_7"
        Me._txtScan_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtScan_7.Size = New System.Drawing.Size(40, 20)
        Me._txtScan_7.TabIndex = 702
        Me._txtScan_7.Tag = "6"
        Me._txtScan_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtScan_7, "1:ON   2:OFF")
        '
        '_txtScan_8
        '
        Me._txtScan_8.AcceptsReturn = True
        Me._txtScan_8.BackColor = System.Drawing.SystemColors.Window
        Me._txtScan_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtScan_8.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtScan_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtScan.SetIndex(_txtScan_8, CType(8, Short))
        Me._txtScan_8.Location = New System.Drawing.Point(81, 162)
        Me._txtScan_8.MaxLength = 3
        Me._txtScan_8.Name = "_txtScan_8"
        Me._txtScan_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtScan_8.Size = New System.Drawing.Size(40, 20)
        Me._txtScan_8.TabIndex = 802
        Me._txtScan_8.Tag = "6"
        Me._txtScan_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtScan_8, "1:ON   2:OFF")
        '
        '_txtScan_9
        '
        Me._txtScan_9.AcceptsReturn = True
        Me._txtScan_9.BackColor = System.Drawing.SystemColors.Window
        Me._txtScan_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtScan_9.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtScan_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtScan.SetIndex(_txtScan_9, CType(9, Short))
        Me._txtScan_9.Location = New System.Drawing.Point(81, 180)
        Me._txtScan_9.MaxLength = 3
        Me._txtScan_9.Name = "_txtScan_9"
        Me._txtScan_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtScan_9.Size = New System.Drawing.Size(40, 20)
        Me._txtScan_9.TabIndex = 902
        Me._txtScan_9.Tag = "6"
        Me._txtScan_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtScan_9, "1:ON   2:OFF")
        '
        '_txtScan_10
        '
        Me._txtScan_10.AcceptsReturn = True
        Me._txtScan_10.BackColor = System.Drawing.SystemColors.Window
        Me._txtScan_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtScan_10.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtScan_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtScan.SetIndex(_txtScan_10, CType(10, Short))
        Me._txtScan_10.Location = New System.Drawing.Point(81, 198)
        Me._txtScan_10.MaxLength = 3
        Me._txtScan_10.Name = "_txtScan_10"
        Me._txtScan_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtScan_10.Size = New System.Drawing.Size(40, 20)
        Me._txtScan_10.TabIndex = 1002
        Me._txtScan_10.Tag = "6"
        Me._txtScan_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtScan_10, "1:ON   2:OFF")
        '
        '_txtScan_11
        '
        Me._txtScan_11.AcceptsReturn = True
        Me._txtScan_11.BackColor = System.Drawing.SystemColors.Window
        Me._txtScan_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtScan_11.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtScan_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtScan.SetIndex(_txtScan_11, CType(11, Short))
        Me._txtScan_11.Location = New System.Drawing.Point(81, 216)
        Me._txtScan_11.MaxLength = 3
        Me._txtScan_11.Name = "_txtScan_11"
        Me._txtScan_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtScan_11.Size = New System.Drawing.Size(40, 20)
        Me._txtScan_11.TabIndex = 1102
        Me._txtScan_11.Tag = "6"
        Me._txtScan_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtScan_11, "1:ON   2:OFF")
        '
        '_txtScan_12
        '
        Me._txtScan_12.AcceptsReturn = True
        Me._txtScan_12.BackColor = System.Drawing.SystemColors.Window
        Me._txtScan_12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtScan_12.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtScan_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtScan.SetIndex(_txtScan_12, CType(12, Short))
        Me._txtScan_12.Location = New System.Drawing.Point(81, 234)
        Me._txtScan_12.MaxLength = 3
        Me._txtScan_12.Name = "_txtScan_12"
        Me._txtScan_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtScan_12.Size = New System.Drawing.Size(40, 20)
        Me._txtScan_12.TabIndex = 1202
        Me._txtScan_12.Tag = "6"
        Me._txtScan_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtScan_12, "1:ON   2:OFF")
        '
        '_txtScan_13
        '
        Me._txtScan_13.AcceptsReturn = True
        Me._txtScan_13.BackColor = System.Drawing.SystemColors.Window
        Me._txtScan_13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtScan_13.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtScan_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtScan.SetIndex(_txtScan_13, CType(13, Short))
        Me._txtScan_13.Location = New System.Drawing.Point(81, 252)
        Me._txtScan_13.MaxLength = 3
        Me._txtScan_13.Name = "_txtScan_13"
        Me._txtScan_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtScan_13.Size = New System.Drawing.Size(40, 20)
        Me._txtScan_13.TabIndex = 1302
        Me._txtScan_13.Tag = "6"
        Me._txtScan_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtScan_13, "1:ON   2:OFF")
        '
        '_txtScan_14
        '
        Me._txtScan_14.AcceptsReturn = True
        Me._txtScan_14.BackColor = System.Drawing.SystemColors.Window
        Me._txtScan_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtScan_14.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtScan_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtScan.SetIndex(_txtScan_14, CType(14, Short))
        Me._txtScan_14.Location = New System.Drawing.Point(81, 270)
        Me._txtScan_14.MaxLength = 3
        Me._txtScan_14.Name = "_txtScan_14"
        Me._txtScan_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtScan_14.Size = New System.Drawing.Size(40, 20)
        Me._txtScan_14.TabIndex = 1402
        Me._txtScan_14.Tag = "6"
        Me._txtScan_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtScan_14, "1:ON   2:OFF")
        '
        '_txtScan_15
        '
        Me._txtScan_15.AcceptsReturn = True
        Me._txtScan_15.BackColor = System.Drawing.SystemColors.Window
        Me._txtScan_15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtScan_15.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtScan_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtScan.SetIndex(_txtScan_15, CType(15, Short))
        Me._txtScan_15.Location = New System.Drawing.Point(81, 288)
        Me._txtScan_15.MaxLength = 3
        Me._txtScan_15.Name = "_txtScan_15"
        Me._txtScan_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtScan_15.Size = New System.Drawing.Size(40, 20)
        Me._txtScan_15.TabIndex = 1502
        Me._txtScan_15.Tag = "6"
        Me._txtScan_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtScan_15, "1:ON   2:OFF")
        '
        '_txtSH_0
        '
        Me._txtSH_0.AcceptsReturn = True
        Me._txtSH_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtSH_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSH_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSH.SetIndex(_txtSH_0, CType(0, Short))
        Me._txtSH_0.Location = New System.Drawing.Point(312, 18)
        Me._txtSH_0.MaxLength = 1
        Me._txtSH_0.Name = "_txtSH_0"
        Me._txtSH_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSH_0.Size = New System.Drawing.Size(35, 20)
        Me._txtSH_0.TabIndex = 8
        Me._txtSH_0.Tag = "11"
        Me._txtSH_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtSH_0, "1:ON   2:OFF")
        '
        '_txtSH_1
        '
        Me._txtSH_1.AcceptsReturn = True
        Me._txtSH_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtSH_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSH_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSH.SetIndex(_txtSH_1, CType(1, Short))
        Me._txtSH_1.Location = New System.Drawing.Point(312, 36)
        Me._txtSH_1.MaxLength = 1
        Me._txtSH_1.Name = "_txtSH_1"
        Me._txtSH_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSH_1.Size = New System.Drawing.Size(35, 20)
        Me._txtSH_1.TabIndex = 108
        Me._txtSH_1.Tag = "11"
        Me._txtSH_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtSH_1, "1:ON   2:OFF")
        '
        '_txtSH_2
        '
        Me._txtSH_2.AcceptsReturn = True
        Me._txtSH_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtSH_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSH_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSH.SetIndex(_txtSH_2, CType(2, Short))
        Me._txtSH_2.Location = New System.Drawing.Point(312, 54)
        Me._txtSH_2.MaxLength = 1
        Me._txtSH_2.Name = "_txtSH_2"
        Me._txtSH_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSH_2.Size = New System.Drawing.Size(35, 20)
        Me._txtSH_2.TabIndex = 208
        Me._txtSH_2.Tag = "11"
        Me._txtSH_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtSH_2, "1:ON   2:OFF")
        '
        '_txtSH_3
        '
        Me._txtSH_3.AcceptsReturn = True
        Me._txtSH_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtSH_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSH_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSH.SetIndex(_txtSH_3, CType(3, Short))
        Me._txtSH_3.Location = New System.Drawing.Point(312, 72)
        Me._txtSH_3.MaxLength = 1
        Me._txtSH_3.Name = "_txtSH_3"
        Me._txtSH_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSH_3.Size = New System.Drawing.Size(35, 20)
        Me._txtSH_3.TabIndex = 308
        Me._txtSH_3.Tag = "11"
        Me._txtSH_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtSH_3, "1:ON   2:OFF")
        '
        '_txtSH_4
        '
        Me._txtSH_4.AcceptsReturn = True
        Me._txtSH_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtSH_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSH_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSH.SetIndex(_txtSH_4, CType(4, Short))
        Me._txtSH_4.Location = New System.Drawing.Point(312, 90)
        Me._txtSH_4.MaxLength = 1
        Me._txtSH_4.Name = "_txtSH_4"
        Me._txtSH_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSH_4.Size = New System.Drawing.Size(35, 20)
        Me._txtSH_4.TabIndex = 408
        Me._txtSH_4.Tag = "11"
        Me._txtSH_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtSH_4, "1:ON   2:OFF")
        '
        '_txtSH_5
        '
        Me._txtSH_5.AcceptsReturn = True
        Me._txtSH_5.BackColor = System.Drawing.SystemColors.Window
        Me._txtSH_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSH_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSH.SetIndex(_txtSH_5, CType(5, Short))
        Me._txtSH_5.Location = New System.Drawing.Point(312, 108)
        Me._txtSH_5.MaxLength = 1
        Me._txtSH_5.Name = "_txtSH_5"
        Me._txtSH_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSH_5.Size = New System.Drawing.Size(35, 20)
        Me._txtSH_5.TabIndex = 508
        Me._txtSH_5.Tag = "11"
        Me._txtSH_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtSH_5, "1:ON   2:OFF")
        '
        '_txtSH_6
        '
        Me._txtSH_6.AcceptsReturn = True
        Me._txtSH_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtSH_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSH_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSH.SetIndex(_txtSH_6, CType(6, Short))
        Me._txtSH_6.Location = New System.Drawing.Point(312, 126)
        Me._txtSH_6.MaxLength = 1
        Me._txtSH_6.Name = "_txtSH_6"
        Me._txtSH_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSH_6.Size = New System.Drawing.Size(35, 20)
        Me._txtSH_6.TabIndex = 608
        Me._txtSH_6.Tag = "11"
        Me._txtSH_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtSH_6, "1:ON   2:OFF")
        '
        '_txtSH_7
        '
        Me._txtSH_7.AcceptsReturn = True
        Me._txtSH_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtSH_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSH_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSH.SetIndex(_txtSH_7, CType(7, Short))
        Me._txtSH_7.Location = New System.Drawing.Point(312, 144)
        Me._txtSH_7.MaxLength = 1
        Me._txtSH_7.Name = "_txtSH_7"
        Me._txtSH_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSH_7.Size = New System.Drawing.Size(35, 20)
        Me._txtSH_7.TabIndex = 708
        Me._txtSH_7.Tag = "11"
        Me._txtSH_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtSH_7, "1:ON   2:OFF")
        '
        '_txtSH_8
        '
        Me._txtSH_8.AcceptsReturn = True
        Me._txtSH_8.BackColor = System.Drawing.SystemColors.Window
        Me._txtSH_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSH_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSH.SetIndex(_txtSH_8, CType(8, Short))
        Me._txtSH_8.Location = New System.Drawing.Point(312, 162)
        Me._txtSH_8.MaxLength = 1
        Me._txtSH_8.Name = "_txtSH_8"
        Me._txtSH_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSH_8.Size = New System.Drawing.Size(35, 20)
        Me._txtSH_8.TabIndex = 808
        Me._txtSH_8.Tag = "11"
        Me._txtSH_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtSH_8, "1:ON   2:OFF")
        '
        '_txtSH_9
        '
        Me._txtSH_9.AcceptsReturn = True
        Me._txtSH_9.BackColor = System.Drawing.SystemColors.Window
        Me._txtSH_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSH_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSH.SetIndex(_txtSH_9, CType(9, Short))
        Me._txtSH_9.Location = New System.Drawing.Point(312, 180)
        Me._txtSH_9.MaxLength = 1
        Me._txtSH_9.Name = "_txtSH_9"
        Me._txtSH_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSH_9.Size = New System.Drawing.Size(35, 20)
        Me._txtSH_9.TabIndex = 908
        Me._txtSH_9.Tag = "11"
        Me._txtSH_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtSH_9, "1:ON   2:OFF")
        '
        '_txtSH_10
        '
        Me._txtSH_10.AcceptsReturn = True
        Me._txtSH_10.BackColor = System.Drawing.SystemColors.Window
        Me._txtSH_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSH_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSH.SetIndex(_txtSH_10, CType(10, Short))
        Me._txtSH_10.Location = New System.Drawing.Point(312, 198)
        Me._txtSH_10.MaxLength = 1
        Me._txtSH_10.Name = "_txtSH_10"
        Me._txtSH_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSH_10.Size = New System.Drawing.Size(35, 20)
        Me._txtSH_10.TabIndex = 1008
        Me._txtSH_10.Tag = "11"
        Me._txtSH_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtSH_10, "1:ON   2:OFF")
        '
        '_txtSH_11
        '
        Me._txtSH_11.AcceptsReturn = True
        Me._txtSH_11.BackColor = System.Drawing.SystemColors.Window
        Me._txtSH_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSH_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSH.SetIndex(_txtSH_11, CType(11, Short))
        Me._txtSH_11.Location = New System.Drawing.Point(312, 216)
        Me._txtSH_11.MaxLength = 1
        Me._txtSH_11.Name = "_txtSH_11"
        Me._txtSH_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSH_11.Size = New System.Drawing.Size(35, 20)
        Me._txtSH_11.TabIndex = 1108
        Me._txtSH_11.Tag = "11"
        Me._txtSH_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtSH_11, "1:ON   2:OFF")
        '
        '_txtSH_12
        '
        Me._txtSH_12.AcceptsReturn = True
        Me._txtSH_12.BackColor = System.Drawing.SystemColors.Window
        Me._txtSH_12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSH_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSH.SetIndex(_txtSH_12, CType(12, Short))
        Me._txtSH_12.Location = New System.Drawing.Point(312, 234)
        Me._txtSH_12.MaxLength = 1
        Me._txtSH_12.Name = "_txtSH_12"
        Me._txtSH_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSH_12.Size = New System.Drawing.Size(35, 20)
        Me._txtSH_12.TabIndex = 1208
        Me._txtSH_12.Tag = "11"
        Me._txtSH_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtSH_12, "1:ON   2:OFF")
        '
        '_txtSH_13
        '
        Me._txtSH_13.AcceptsReturn = True
        Me._txtSH_13.BackColor = System.Drawing.SystemColors.Window
        Me._txtSH_13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSH_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSH.SetIndex(_txtSH_13, CType(13, Short))
        Me._txtSH_13.Location = New System.Drawing.Point(312, 252)
        Me._txtSH_13.MaxLength = 1
        Me._txtSH_13.Name = "_txtSH_13"
        Me._txtSH_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSH_13.Size = New System.Drawing.Size(35, 20)
        Me._txtSH_13.TabIndex = 1308
        Me._txtSH_13.Tag = "11"
        Me._txtSH_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtSH_13, "1:ON   2:OFF")
        '
        '_txtSH_14
        '
        Me._txtSH_14.AcceptsReturn = True
        Me._txtSH_14.BackColor = System.Drawing.SystemColors.Window
        Me._txtSH_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSH_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSH.SetIndex(_txtSH_14, CType(14, Short))
        Me._txtSH_14.Location = New System.Drawing.Point(312, 270)
        Me._txtSH_14.MaxLength = 1
        Me._txtSH_14.Name = "_txtSH_14"
        Me._txtSH_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSH_14.Size = New System.Drawing.Size(35, 20)
        Me._txtSH_14.TabIndex = 1408
        Me._txtSH_14.Tag = "11"
        Me._txtSH_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtSH_14, "1:ON   2:OFF")
        '
        '_txtSH_15
        '
        Me._txtSH_15.AcceptsReturn = True
        Me._txtSH_15.BackColor = System.Drawing.SystemColors.Window
        Me._txtSH_15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSH_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSH.SetIndex(_txtSH_15, CType(15, Short))
        Me._txtSH_15.Location = New System.Drawing.Point(312, 288)
        Me._txtSH_15.MaxLength = 1
        Me._txtSH_15.Name = "_txtSH_15"
        Me._txtSH_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSH_15.Size = New System.Drawing.Size(35, 20)
        Me._txtSH_15.TabIndex = 1508
        Me._txtSH_15.Tag = "11"
        Me._txtSH_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtSH_15, "1:ON   2:OFF")
        '
        '_txtSR_0
        '
        Me._txtSR_0.AcceptsReturn = True
        Me._txtSR_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtSR_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSR_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSR.SetIndex(_txtSR_0, CType(0, Short))
        Me._txtSR_0.Location = New System.Drawing.Point(347, 18)
        Me._txtSR_0.MaxLength = 1
        Me._txtSR_0.Name = "_txtSR_0"
        Me._txtSR_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSR_0.Size = New System.Drawing.Size(36, 20)
        Me._txtSR_0.TabIndex = 9
        Me._txtSR_0.Tag = "12"
        Me._txtSR_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtSR_0, "1:ON   2:OFF")
        '
        '_txtSR_1
        '
        Me._txtSR_1.AcceptsReturn = True
        Me._txtSR_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtSR_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSR_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSR.SetIndex(_txtSR_1, CType(1, Short))
        Me._txtSR_1.Location = New System.Drawing.Point(347, 36)
        Me._txtSR_1.MaxLength = 1
        Me._txtSR_1.Name = "_txtSR_1"
        Me._txtSR_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSR_1.Size = New System.Drawing.Size(36, 20)
        Me._txtSR_1.TabIndex = 109
        Me._txtSR_1.Tag = "12"
        Me._txtSR_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtSR_1, "1:ON   2:OFF")
        '
        '_txtSR_2
        '
        Me._txtSR_2.AcceptsReturn = True
        Me._txtSR_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtSR_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSR_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSR.SetIndex(_txtSR_2, CType(2, Short))
        Me._txtSR_2.Location = New System.Drawing.Point(347, 54)
        Me._txtSR_2.MaxLength = 1
        Me._txtSR_2.Name = "_txtSR_2"
        Me._txtSR_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSR_2.Size = New System.Drawing.Size(36, 20)
        Me._txtSR_2.TabIndex = 209
        Me._txtSR_2.Tag = "12"
        Me._txtSR_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtSR_2, "1:ON   2:OFF")
        '
        '_txtSR_3
        '
        Me._txtSR_3.AcceptsReturn = True
        Me._txtSR_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtSR_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSR_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSR.SetIndex(_txtSR_3, CType(3, Short))
        Me._txtSR_3.Location = New System.Drawing.Point(347, 72)
        Me._txtSR_3.MaxLength = 1
        Me._txtSR_3.Name = "_txtSR_3"
        Me._txtSR_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSR_3.Size = New System.Drawing.Size(36, 20)
        Me._txtSR_3.TabIndex = 309
        Me._txtSR_3.Tag = "12"
        Me._txtSR_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtSR_3, "1:ON   2:OFF")
        '
        '_txtSR_4
        '
        Me._txtSR_4.AcceptsReturn = True
        Me._txtSR_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtSR_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSR_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSR.SetIndex(_txtSR_4, CType(4, Short))
        Me._txtSR_4.Location = New System.Drawing.Point(347, 90)
        Me._txtSR_4.MaxLength = 1
        Me._txtSR_4.Name = "_txtSR_4"
        Me._txtSR_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSR_4.Size = New System.Drawing.Size(36, 20)
        Me._txtSR_4.TabIndex = 409
        Me._txtSR_4.Tag = "12"
        Me._txtSR_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtSR_4, "1:ON   2:OFF")
        '
        '_txtSR_5
        '
        Me._txtSR_5.AcceptsReturn = True
        Me._txtSR_5.BackColor = System.Drawing.SystemColors.Window
        Me._txtSR_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSR_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSR.SetIndex(_txtSR_5, CType(5, Short))
        Me._txtSR_5.Location = New System.Drawing.Point(347, 108)
        Me._txtSR_5.MaxLength = 1
        Me._txtSR_5.Name = "_txtSR_5"
        Me._txtSR_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSR_5.Size = New System.Drawing.Size(36, 20)
        Me._txtSR_5.TabIndex = 509
        Me._txtSR_5.Tag = "12"
        Me._txtSR_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtSR_5, "1:ON   2:OFF")
        '
        '_txtSR_6
        '
        Me._txtSR_6.AcceptsReturn = True
        Me._txtSR_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtSR_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSR_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSR.SetIndex(_txtSR_6, CType(6, Short))
        Me._txtSR_6.Location = New System.Drawing.Point(347, 126)
        Me._txtSR_6.MaxLength = 1
        Me._txtSR_6.Name = "_txtSR_6"
        Me._txtSR_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSR_6.Size = New System.Drawing.Size(36, 20)
        Me._txtSR_6.TabIndex = 609
        Me._txtSR_6.Tag = "12"
        Me._txtSR_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtSR_6, "1:ON   2:OFF")
        '
        '_txtSR_7
        '
        Me._txtSR_7.AcceptsReturn = True
        Me._txtSR_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtSR_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSR_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSR.SetIndex(_txtSR_7, CType(7, Short))
        Me._txtSR_7.Location = New System.Drawing.Point(347, 144)
        Me._txtSR_7.MaxLength = 1
        Me._txtSR_7.Name = "_txtSR_7"
        Me._txtSR_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSR_7.Size = New System.Drawing.Size(36, 20)
        Me._txtSR_7.TabIndex = 709
        Me._txtSR_7.Tag = "12"
        Me._txtSR_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtSR_7, "1:ON   2:OFF")
        '
        '_txtSR_8
        '
        Me._txtSR_8.AcceptsReturn = True
        Me._txtSR_8.BackColor = System.Drawing.SystemColors.Window
        Me._txtSR_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSR_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSR.SetIndex(_txtSR_8, CType(8, Short))
        Me._txtSR_8.Location = New System.Drawing.Point(347, 162)
        Me._txtSR_8.MaxLength = 1
        Me._txtSR_8.Name = "_txtSR_8"
        Me._txtSR_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSR_8.Size = New System.Drawing.Size(36, 20)
        Me._txtSR_8.TabIndex = 809
        Me._txtSR_8.Tag = "12"
        Me._txtSR_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtSR_8, "1:ON   2:OFF")
        '
        '_txtSR_9
        '
        Me._txtSR_9.AcceptsReturn = True
        Me._txtSR_9.BackColor = System.Drawing.SystemColors.Window
        Me._txtSR_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSR_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSR.SetIndex(_txtSR_9, CType(9, Short))
        Me._txtSR_9.Location = New System.Drawing.Point(347, 180)
        Me._txtSR_9.MaxLength = 1
        Me._txtSR_9.Name = "_txtSR_9"
        Me._txtSR_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSR_9.Size = New System.Drawing.Size(36, 20)
        Me._txtSR_9.TabIndex = 909
        Me._txtSR_9.Tag = "12"
        Me._txtSR_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtSR_9, "1:ON   2:OFF")
        '
        '_txtSR_10
        '
        Me._txtSR_10.AcceptsReturn = True
        Me._txtSR_10.BackColor = System.Drawing.SystemColors.Window
        Me._txtSR_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSR_10.Enabled = False
        Me._txtSR_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSR.SetIndex(_txtSR_10, CType(10, Short))
        Me._txtSR_10.Location = New System.Drawing.Point(347, 198)
        Me._txtSR_10.MaxLength = 1
        Me._txtSR_10.Name = "_txtSR_10"
        Me._txtSR_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSR_10.Size = New System.Drawing.Size(36, 20)
        Me._txtSR_10.TabIndex = 1009
        Me._txtSR_10.Tag = "12"
        Me._txtSR_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtSR_10, "1:ON   2:OFF")
        '
        '_txtSR_11
        '
        Me._txtSR_11.AcceptsReturn = True
        Me._txtSR_11.BackColor = System.Drawing.SystemColors.Window
        Me._txtSR_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSR_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSR.SetIndex(_txtSR_11, CType(11, Short))
        Me._txtSR_11.Location = New System.Drawing.Point(347, 216)
        Me._txtSR_11.MaxLength = 1
        Me._txtSR_11.Name = "_txtSR_11"
        Me._txtSR_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSR_11.Size = New System.Drawing.Size(36, 20)
        Me._txtSR_11.TabIndex = 1109
        Me._txtSR_11.Tag = "12"
        Me._txtSR_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtSR_11, "1:ON   2:OFF")
        '
        '_txtSR_12
        '
        Me._txtSR_12.AcceptsReturn = True
        Me._txtSR_12.BackColor = System.Drawing.SystemColors.Window
        Me._txtSR_12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSR_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSR.SetIndex(_txtSR_12, CType(12, Short))
        Me._txtSR_12.Location = New System.Drawing.Point(347, 234)
        Me._txtSR_12.MaxLength = 1
        Me._txtSR_12.Name = "_txtSR_12"
        Me._txtSR_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSR_12.Size = New System.Drawing.Size(36, 20)
        Me._txtSR_12.TabIndex = 1209
        Me._txtSR_12.Tag = "12"
        Me._txtSR_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtSR_12, "1:ON   2:OFF")
        '
        '_txtSR_13
        '
        Me._txtSR_13.AcceptsReturn = True
        Me._txtSR_13.BackColor = System.Drawing.SystemColors.Window
        Me._txtSR_13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSR_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSR.SetIndex(_txtSR_13, CType(13, Short))
        Me._txtSR_13.Location = New System.Drawing.Point(347, 252)
        Me._txtSR_13.MaxLength = 1
        Me._txtSR_13.Name = "_txtSR_13"
        Me._txtSR_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSR_13.Size = New System.Drawing.Size(36, 20)
        Me._txtSR_13.TabIndex = 1309
        Me._txtSR_13.Tag = "12"
        Me._txtSR_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtSR_13, "1:ON   2:OFF")
        '
        '_txtSR_14
        '
        Me._txtSR_14.AcceptsReturn = True
        Me._txtSR_14.BackColor = System.Drawing.SystemColors.Window
        Me._txtSR_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSR_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSR.SetIndex(_txtSR_14, CType(14, Short))
        Me._txtSR_14.Location = New System.Drawing.Point(347, 270)
        Me._txtSR_14.MaxLength = 1
        Me._txtSR_14.Name = "_txtSR_14"
        Me._txtSR_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSR_14.Size = New System.Drawing.Size(36, 20)
        Me._txtSR_14.TabIndex = 1409
        Me._txtSR_14.Tag = "12"
        Me._txtSR_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtSR_14, "1:ON   2:OFF")
        '
        '_txtSR_15
        '
        Me._txtSR_15.AcceptsReturn = True
        Me._txtSR_15.BackColor = System.Drawing.SystemColors.Window
        Me._txtSR_15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSR_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSR.SetIndex(_txtSR_15, CType(15, Short))
        Me._txtSR_15.Location = New System.Drawing.Point(347, 288)
        Me._txtSR_15.MaxLength = 1
        Me._txtSR_15.Name = "_txtSR_15"
        Me._txtSR_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSR_15.Size = New System.Drawing.Size(36, 20)
        Me._txtSR_15.TabIndex = 1509
        Me._txtSR_15.Tag = "12"
        Me._txtSR_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtSR_15, "1:ON   2:OFF")
        '
        '_txtTGID_0
        '
        Me.txtTGID.SetIndex(_txtTGID_0, CType(0, Short))
        Me._txtTGID_0.Location = New System.Drawing.Point(647, 18)
        Me._txtTGID_0.MaxLength = 5
        Me._txtTGID_0.Name = "_txtTGID_0"
        Me._txtTGID_0.Size = New System.Drawing.Size(81, 20)
        Me._txtTGID_0.TabIndex = 15
        Me._txtTGID_0.Tag = "17"
        Me._txtTGID_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtTGID_1
        '
        Me.txtTGID.SetIndex(_txtTGID_1, CType(1, Short))
        Me._txtTGID_1.Location = New System.Drawing.Point(647, 36)
        Me._txtTGID_1.MaxLength = 5
        Me._txtTGID_1.Name = "_txtTGID_1"
        Me._txtTGID_1.Size = New System.Drawing.Size(81, 20)
        Me._txtTGID_1.TabIndex = 115
        Me._txtTGID_1.Tag = "17"
        Me._txtTGID_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtTGID_2
        '
        Me.txtTGID.SetIndex(_txtTGID_2, CType(2, Short))
        Me._txtTGID_2.Location = New System.Drawing.Point(647, 54)
        Me._txtTGID_2.MaxLength = 5
        Me._txtTGID_2.Name = "_txtTGID_2"
        Me._txtTGID_2.Size = New System.Drawing.Size(81, 20)
        Me._txtTGID_2.TabIndex = 215
        Me._txtTGID_2.Tag = "17"
        Me._txtTGID_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtTGID_3
        '
        Me.txtTGID.SetIndex(_txtTGID_3, CType(3, Short))
        Me._txtTGID_3.Location = New System.Drawing.Point(647, 72)
        Me._txtTGID_3.MaxLength = 5
        Me._txtTGID_3.Name = "_txtTGID_3"
        Me._txtTGID_3.Size = New System.Drawing.Size(81, 20)
        Me._txtTGID_3.TabIndex = 315
        Me._txtTGID_3.Tag = "17"
        Me._txtTGID_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtTGID_4
        '
        Me.txtTGID.SetIndex(_txtTGID_4, CType(4, Short))
        Me._txtTGID_4.Location = New System.Drawing.Point(647, 90)
        Me._txtTGID_4.MaxLength = 5
        Me._txtTGID_4.Name = "_txtTGID_4"
        Me._txtTGID_4.Size = New System.Drawing.Size(81, 20)
        Me._txtTGID_4.TabIndex = 415
        Me._txtTGID_4.Tag = "17"
        Me._txtTGID_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtTGID_5
        '
        Me.txtTGID.SetIndex(_txtTGID_5, CType(5, Short))
        Me._txtTGID_5.Location = New System.Drawing.Point(647, 108)
        Me._txtTGID_5.MaxLength = 5
        Me._txtTGID_5.Name = "_txtTGID_5"
        Me._txtTGID_5.Size = New System.Drawing.Size(81, 20)
        Me._txtTGID_5.TabIndex = 515
        Me._txtTGID_5.Tag = "17"
        Me._txtTGID_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtTGID_6
        '
        Me.txtTGID.SetIndex(_txtTGID_6, CType(6, Short))
        Me._txtTGID_6.Location = New System.Drawing.Point(647, 126)
        Me._txtTGID_6.MaxLength = 5
        Me._txtTGID_6.Name = "_txtTGID_6"
        Me._txtTGID_6.Size = New System.Drawing.Size(81, 20)
        Me._txtTGID_6.TabIndex = 615
        Me._txtTGID_6.Tag = "17"
        Me._txtTGID_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtTGID_7
        '
        Me.txtTGID.SetIndex(_txtTGID_7, CType(7, Short))
        Me._txtTGID_7.Location = New System.Drawing.Point(647, 144)
        Me._txtTGID_7.MaxLength = 5
        Me._txtTGID_7.Name = "_txtTGID_7"
        Me._txtTGID_7.Size = New System.Drawing.Size(81, 20)
        Me._txtTGID_7.TabIndex = 715
        Me._txtTGID_7.Tag = "17"
        Me._txtTGID_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtTGID_8
        '
        Me.txtTGID.SetIndex(_txtTGID_8, CType(8, Short))
        Me._txtTGID_8.Location = New System.Drawing.Point(647, 162)
        Me._txtTGID_8.MaxLength = 5
        Me._txtTGID_8.Name = "_txtTGID_8"
    End Sub
#End Region
End Class
