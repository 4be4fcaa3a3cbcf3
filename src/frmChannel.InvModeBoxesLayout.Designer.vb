Option Strict Off
Option Explicit On
Partial Class frmChannel
    Inherits System.Windows.Forms.Form
	
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        txtFrequency.SetIndex(_txtFrequency_5, CType(5, Short))
        Me._txtFrequency_5.Location = New System.Drawing.Point(176, 156)
        Me._txtFrequency_5.MaxLength = 9
        Me._txtFrequency_5.Name = "_txtFrequency_5"
        Me._txtFrequency_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtFrequency_5.Size = New System.Drawing.Size(61, 20)
        Me._txtFrequency_5.TabIndex = 52
        Me._txtFrequency_5.Tag = "2"
        Me._txtFrequency_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._txtFrequency_6.AcceptsReturn = True
        Me._txtFrequency_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtFrequency_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtFrequency_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtFrequency_6.ImeMode = System.Windows.Forms.ImeMode.Disable
        txtFrequency.SetIndex(_txtFrequency_6, CType(6, Short))
        Me._txtFrequency_6.Location = New System.Drawing.Point(176, 174)
        Me._txtFrequency_6.MaxLength = 9
        Me._txtFrequency_6.Name = "_txtFrequency_6"
        Me._txtFrequency_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtFrequency_6.Size = New System.Drawing.Size(61, 20)
        Me._txtFrequency_6.TabIndex = 62
        Me._txtFrequency_6.Tag = "2"
        Me._txtFrequency_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._txtFrequency_7.AcceptsReturn = True
        Me._txtFrequency_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtFrequency_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtFrequency_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtFrequency_7.ImeMode = System.Windows.Forms.ImeMode.Disable
        txtFrequency.SetIndex(_txtFrequency_7, CType(7, Short))
        Me._txtFrequency_7.Location = New System.Drawing.Point(176, 192)
        Me._txtFrequency_7.MaxLength = 9
        Me._txtFrequency_7.Name = "_txtFrequency_7"
        Me._txtFrequency_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtFrequency_7.Size = New System.Drawing.Size(61, 20)
        Me._txtFrequency_7.TabIndex = 72
        Me._txtFrequency_7.Tag = "2"
        Me._txtFrequency_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._txtFrequency_8.AcceptsReturn = True
        Me._txtFrequency_8.BackColor = System.Drawing.SystemColors.Window
        Me._txtFrequency_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtFrequency_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtFrequency_8.ImeMode = System.Windows.Forms.ImeMode.Disable
        txtFrequency.SetIndex(_txtFrequency_8, CType(8, Short))
        Me._txtFrequency_8.Location = New System.Drawing.Point(176, 210)
        Me._txtFrequency_8.MaxLength = 9
        Me._txtFrequency_8.Name = "_txtFrequency_8"
        Me._txtFrequency_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtFrequency_8.Size = New System.Drawing.Size(61, 20)
        Me._txtFrequency_8.TabIndex = 82
        Me._txtFrequency_8.Tag = "2"
        Me._txtFrequency_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._txtFrequency_9.AcceptsReturn = True
        Me._txtFrequency_9.BackColor = System.Drawing.SystemColors.Window
        Me._txtFrequency_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtFrequency_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtFrequency_9.ImeMode = System.Windows.Forms.ImeMode.Disable
        txtFrequency.SetIndex(_txtFrequency_9, CType(9, Short))
        Me._txtFrequency_9.Location = New System.Drawing.Point(176, 228)
        Me._txtFrequency_9.MaxLength = 9
        Me._txtFrequency_9.Name = "_txtFrequency_9"
        Me._txtFrequency_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtFrequency_9.Size = New System.Drawing.Size(61, 20)
        Me._txtFrequency_9.TabIndex = 92
        Me._txtFrequency_9.Tag = "2"
        Me._txtFrequency_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._txtFrequency_10.AcceptsReturn = True
        Me._txtFrequency_10.BackColor = System.Drawing.SystemColors.Window
        Me._txtFrequency_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtFrequency_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtFrequency_10.ImeMode = System.Windows.Forms.ImeMode.Disable
        txtFrequency.SetIndex(_txtFrequency_10, CType(10, Short))
        Me._txtFrequency_10.Location = New System.Drawing.Point(176, 246)
        Me._txtFrequency_10.MaxLength = 9
        Me._txtFrequency_10.Name = "_txtFrequency_10"
        Me._txtFrequency_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtFrequency_10.Size = New System.Drawing.Size(61, 20)
        Me._txtFrequency_10.TabIndex = 102
        Me._txtFrequency_10.Tag = "2"
        Me._txtFrequency_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._txtFrequency_11.AcceptsReturn = True
        Me._txtFrequency_11.BackColor = System.Drawing.SystemColors.Window
        Me._txtFrequency_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtFrequency_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtFrequency_11.ImeMode = System.Windows.Forms.ImeMode.Disable
        txtFrequency.SetIndex(_txtFrequency_11, CType(11, Short))
        Me._txtFrequency_11.Location = New System.Drawing.Point(176, 264)
        Me._txtFrequency_11.MaxLength = 9
        Me._txtFrequency_11.Name = "_txtFrequency_11"
        Me._txtFrequency_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtFrequency_11.Size = New System.Drawing.Size(61, 20)
        Me._txtFrequency_11.TabIndex = 112
        Me._txtFrequency_11.Tag = "2"
        Me._txtFrequency_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._txtFrequency_12.AcceptsReturn = True
        Me._txtFrequency_12.BackColor = System.Drawing.SystemColors.Window
        Me._txtFrequency_12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtFrequency_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtFrequency_12.ImeMode = System.Windows.Forms.ImeMode.Disable
        txtFrequency.SetIndex(_txtFrequency_12, CType(12, Short))
        Me._txtFrequency_12.Location = New System.Drawing.Point(176, 282)
        Me._txtFrequency_12.MaxLength = 9
        Me._txtFrequency_12.Name = "_txtFrequency_12"
        Me._txtFrequency_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtFrequency_12.Size = New System.Drawing.Size(61, 20)
        Me._txtFrequency_12.TabIndex = 122
        Me._txtFrequency_12.Tag = "2"
        Me._txtFrequency_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._txtFrequency_13.AcceptsReturn = True
        Me._txtFrequency_13.BackColor = System.Drawing.SystemColors.Window
        Me._txtFrequency_13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtFrequency_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtFrequency_13.ImeMode = System.Windows.Forms.ImeMode.Disable
        txtFrequency.SetIndex(_txtFrequency_13, CType(13, Short))
        Me._txtFrequency_13.Location = New System.Drawing.Point(176, 300)
        Me._txtFrequency_13.MaxLength = 9
        Me._txtFrequency_13.Name = "_txtFrequency_13"
        Me._txtFrequency_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtFrequency_13.Size = New System.Drawing.Size(61, 20)
        Me._txtFrequency_13.TabIndex = 132
        Me._txtFrequency_13.Tag = "2"
        Me._txtFrequency_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._txtFrequency_14.AcceptsReturn = True
        Me._txtFrequency_14.BackColor = System.Drawing.SystemColors.Window
        Me._txtFrequency_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtFrequency_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtFrequency_14.ImeMode = System.Windows.Forms.ImeMode.Disable
        txtFrequency.SetIndex(_txtFrequency_14, CType(14, Short))
        Me._txtFrequency_14.Location = New System.Drawing.Point(176, 318)
        Me._txtFrequency_14.MaxLength = 9
        Me._txtFrequency_14.Name = "_txtFrequency_14"
        Me._txtFrequency_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtFrequency_14.Size = New System.Drawing.Size(61, 20)
        Me._txtFrequency_14.TabIndex = 142
        Me._txtFrequency_14.Tag = "2"
        Me._txtFrequency_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._txtFrequency_15.AcceptsReturn = True
        Me._txtFrequency_15.BackColor = System.Drawing.SystemColors.Window
        Me._txtFrequency_15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtFrequency_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtFrequency_15.ImeMode = System.Windows.Forms.ImeMode.Disable
        txtFrequency.SetIndex(_txtFrequency_15, CType(15, Short))
        Me._txtFrequency_15.Location = New System.Drawing.Point(176, 336)
        Me._txtFrequency_15.MaxLength = 9
        Me._txtFrequency_15.Name = "_txtFrequency_15"
        Me._txtFrequency_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtFrequency_15.Size = New System.Drawing.Size(61, 20)
        Me._txtFrequency_15.TabIndex = 152
        Me._txtFrequency_15.Tag = "2"
        Me._txtFrequency_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._txtINV_0.AcceptsReturn = True
        Me._txtINV_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtINV_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtINV_0.ForeColor = System.Drawing.SystemColors.WindowText
        txtINV.SetIndex(_txtINV_0, CType(0, Short))
        Me._txtINV_0.Location = New System.Drawing.Point(281, 18)
        Me._txtINV_0.MaxLength = 1
        Me._txtINV_0.Name = "_txtINV_0"
        Me._txtINV_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtINV_0.Size = New System.Drawing.Size(31, 20)
        Me._txtINV_0.TabIndex = 7
        Me._txtINV_0.Tag = "10"
        Me._txtINV_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtINV_0, "1:ON   2:OFF")
        Me._txtINV_1.AcceptsReturn = True
        Me._txtINV_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtINV_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtINV_1.ForeColor = System.Drawing.SystemColors.WindowText
        txtINV.SetIndex(_txtINV_1, CType(1, Short))
        Me._txtINV_1.Location = New System.Drawing.Point(281, 36)
        Me._txtINV_1.MaxLength = 1
        Me._txtINV_1.Name = "_txtINV_1"
        Me._txtINV_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtINV_1.Size = New System.Drawing.Size(31, 20)
        Me._txtINV_1.TabIndex = 107
        Me._txtINV_1.Tag = "10"
        Me._txtINV_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtINV_1, "1:ON   2:OFF")
        Me._txtINV_2.AcceptsReturn = True
        Me._txtINV_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtINV_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtINV_2.ForeColor = System.Drawing.SystemColors.WindowText
        txtINV.SetIndex(_txtINV_2, CType(2, Short))
        Me._txtINV_2.Location = New System.Drawing.Point(281, 54)
        Me._txtINV_2.MaxLength = 1
        Me._txtINV_2.Name = "_txtINV_2"
        Me._txtINV_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtINV_2.Size = New System.Drawing.Size(31, 20)
        Me._txtINV_2.TabIndex = 207
        Me._txtINV_2.Tag = "10"
        Me._txtINV_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtINV_2, "1:ON   2:OFF")
        Me._txtINV_3.AcceptsReturn = True
        Me._txtINV_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtINV_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtINV_3.ForeColor = System.Drawing.SystemColors.WindowText
        txtINV.SetIndex(_txtINV_3, CType(3, Short))
        Me._txtINV_3.Location = New System.Drawing.Point(281, 72)
        Me._txtINV_3.MaxLength = 1
        Me._txtINV_3.Name = "_txtINV_3"
        Me._txtINV_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtINV_3.Size = New System.Drawing.Size(31, 20)
        Me._txtINV_3.TabIndex = 307
        Me._txtINV_3.Tag = "10"
        Me._txtINV_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtINV_3, "1:ON   2:OFF")
        Me._txtINV_4.AcceptsReturn = True
        Me._txtINV_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtINV_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtINV_4.ForeColor = System.Drawing.SystemColors.WindowText
        txtINV.SetIndex(_txtINV_4, CType(4, Short))
        Me._txtINV_4.Location = New System.Drawing.Point(281, 90)
        Me._txtINV_4.MaxLength = 1
        Me._txtINV_4.Name = "_txtINV_4"
        Me._txtINV_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtINV_4.Size = New System.Drawing.Size(31, 20)
        Me._txtINV_4.TabIndex = 407
        Me._txtINV_4.Tag = "10"
        Me._txtINV_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtINV_4, "1:ON   2:OFF")
        Me._txtINV_5.AcceptsReturn = True
        Me._txtINV_5.BackColor = System.Drawing.SystemColors.Window
        Me._txtINV_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtINV_5.ForeColor = System.Drawing.SystemColors.WindowText
        txtINV.SetIndex(_txtINV_5, CType(5, Short))
        Me._txtINV_5.Location = New System.Drawing.Point(281, 108)
        Me._txtINV_5.MaxLength = 1
        Me._txtINV_5.Name = "_txtINV_5"
        Me._txtINV_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtINV_5.Size = New System.Drawing.Size(31, 20)
        Me._txtINV_5.TabIndex = 507
        Me._txtINV_5.Tag = "10"
        Me._txtINV_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtINV_5, "1:ON   2:OFF")
        Me._txtINV_6.AcceptsReturn = True
        Me._txtINV_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtINV_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtINV_6.ForeColor = System.Drawing.SystemColors.WindowText
        txtINV.SetIndex(_txtINV_6, CType(6, Short))
        Me._txtINV_6.Location = New System.Drawing.Point(281, 126)
        Me._txtINV_6.MaxLength = 1
        Me._txtINV_6.Name = "_txtINV_6"
        Me._txtINV_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtINV_6.Size = New System.Drawing.Size(31, 20)
        Me._txtINV_6.TabIndex = 607
        Me._txtINV_6.Tag = "10"
        Me._txtINV_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtINV_6, "1:ON   2:OFF")
        Me._txtINV_7.AcceptsReturn = True
        Me._txtINV_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtINV_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtINV_7.ForeColor = System.Drawing.SystemColors.WindowText
        txtINV.SetIndex(_txtINV_7, CType(7, Short))
        Me._txtINV_7.Location = New System.Drawing.Point(281, 144)
        Me._txtINV_7.MaxLength = 1
        Me._txtINV_7.Name = "_txtINV_7"
        Me._txtINV_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtINV_7.Size = New System.Drawing.Size(31, 20)
        Me._txtINV_7.TabIndex = 707
        Me._txtINV_7.Tag = "10"
        Me._txtINV_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtINV_7, "1:ON   2:OFF")
        Me._txtINV_8.AcceptsReturn = True
        Me._txtINV_8.BackColor = System.Drawing.SystemColors.Window
        Me._txtINV_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtINV_8.ForeColor = System.Drawing.SystemColors.WindowText
        txtINV.SetIndex(_txtINV_8, CType(8, Short))
        Me._txtINV_8.Location = New System.Drawing.Point(281, 162)
        Me._txtINV_8.MaxLength = 1
        Me._txtINV_8.Name = "_txtINV_8"
        Me._txtINV_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtINV_8.Size = New System.Drawing.Size(31, 20)
        Me._txtINV_8.TabIndex = 807
        Me._txtINV_8.Tag = "10"
        Me._txtINV_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtINV_8, "1:ON   2:OFF")
        Me._txtINV_9.AcceptsReturn = True
        Me._txtINV_9.BackColor = System.Drawing.SystemColors.Window
        Me._txtINV_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtINV_9.ForeColor = System.Drawing.SystemColors.WindowText
        txtINV.SetIndex(_txtINV_9, CType(9, Short))
        Me._txtINV_9.Location = New System.Drawing.Point(281, 180)
        Me._txtINV_9.MaxLength = 1
        Me._txtINV_9.Name = "_txtINV_9"
        Me._txtINV_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtINV_9.Size = New System.Drawing.Size(31, 20)
        Me._txtINV_9.TabIndex = 907
        Me._txtINV_9.Tag = "10"
        Me._txtINV_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtINV_9, "1:ON   2:OFF")
        Me._txtINV_10.AcceptsReturn = True
        Me._txtINV_10.BackColor = System.Drawing.SystemColors.Window
        Me._txtINV_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtINV_10.ForeColor = System.Drawing.SystemColors.WindowText
        txtINV.SetIndex(_txtINV_10, CType(10, Short))
        Me._txtINV_10.Location = New System.Drawing.Point(281, 198)
        Me._txtINV_10.MaxLength = 1
        Me._txtINV_10.Name = "_txtINV_10"
        Me._txtINV_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtINV_10.Size = New System.Drawing.Size(31, 20)
        Me._txtINV_10.TabIndex = 1007
        Me._txtINV_10.Tag = "10"
        Me._txtINV_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtINV_10, "1:ON   2:OFF")
        Me._txtINV_11.AcceptsReturn = True
        Me._txtINV_11.BackColor = System.Drawing.SystemColors.Window
        Me._txtINV_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtINV_11.ForeColor = System.Drawing.SystemColors.WindowText
        txtINV.SetIndex(_txtINV_11, CType(11, Short))
        Me._txtINV_11.Location = New System.Drawing.Point(281, 216)
        Me._txtINV_11.MaxLength = 1
        Me._txtINV_11.Name = "_txtINV_11"
        Me._txtINV_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtINV_11.Size = New System.Drawing.Size(31, 20)
        Me._txtINV_11.TabIndex = 1107
        Me._txtINV_11.Tag = "10"
        Me._txtINV_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtINV_11, "1:ON   2:OFF")
        Me._txtINV_12.AcceptsReturn = True
        Me._txtINV_12.BackColor = System.Drawing.SystemColors.Window
        Me._txtINV_12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtINV_12.ForeColor = System.Drawing.SystemColors.WindowText
        txtINV.SetIndex(_txtINV_12, CType(12, Short))
        Me._txtINV_12.Location = New System.Drawing.Point(281, 234)
        Me._txtINV_12.MaxLength = 1
        Me._txtINV_12.Name = "_txtINV_12"
        Me._txtINV_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtINV_12.Size = New System.Drawing.Size(31, 20)
        Me._txtINV_12.TabIndex = 1207
        Me._txtINV_12.Tag = "10"
        Me._txtINV_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtINV_12, "1:ON   2:OFF")
        Me._txtINV_13.AcceptsReturn = True
        Me._txtINV_13.BackColor = System.Drawing.SystemColors.Window
        Me._txtINV_13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtINV_13.ForeColor = System.Drawing.SystemColors.WindowText
        txtINV.SetIndex(_txtINV_13, CType(13, Short))
        Me._txtINV_13.Location = New System.Drawing.Point(281, 252)
        Me._txtINV_13.MaxLength = 1
        Me._txtINV_13.Name = "_txtINV_13"
        Me._txtINV_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtINV_13.Size = New System.Drawing.Size(31, 20)
        Me._txtINV_13.TabIndex = 1307
        Me._txtINV_13.Tag = "10"
        Me._txtINV_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtINV_13, "1:ON   2:OFF")
        Me._txtINV_14.AcceptsReturn = True
        Me._txtINV_14.BackColor = System.Drawing.SystemColors.Window
        Me._txtINV_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtINV_14.ForeColor = System.Drawing.SystemColors.WindowText
        txtINV.SetIndex(_txtINV_14, CType(14, Short))
        Me._txtINV_14.Location = New System.Drawing.Point(281, 270)
        Me._txtINV_14.MaxLength = 1
        Me._txtINV_14.Name = "_txtINV_14"
        Me._txtINV_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtINV_14.Size = New System.Drawing.Size(31, 20)
        Me._txtINV_14.TabIndex = 1407
        Me._txtINV_14.Tag = "10"
        Me._txtINV_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtINV_14, "1:ON   2:OFF")
        Me._txtINV_15.AcceptsReturn = True
        Me._txtINV_15.BackColor = System.Drawing.SystemColors.Window
        Me._txtINV_15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtINV_15.ForeColor = System.Drawing.SystemColors.WindowText
        txtINV.SetIndex(_txtINV_15, CType(15, Short))
        Me._txtINV_15.Location = New System.Drawing.Point(281, 288)
        Me._txtINV_15.MaxLength = 1
        Me._txtINV_15.Name = "_txtINV_15"
        Me._txtINV_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtINV_15.Size = New System.Drawing.Size(31, 20)
        Me._txtINV_15.TabIndex = 1507
        Me._txtINV_15.Tag = "10"
        Me._txtINV_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtINV_15, "1:ON   2:OFF")
        txtKEYID.SetIndex(_txtKEYID_0, CType(0, Short))
        Me._txtKEYID_0.Location = New System.Drawing.Point(1168, 395)
        Me._txtKEYID_0.MaxLength = 2
        Me._txtKEYID_0.Name = "_txtKEYID_0"
        Me._txtKEYID_0.Size = New System.Drawing.Size(41, 20)
        Me._txtKEYID_0.TabIndex = 16
        Me._txtKEYID_0.Tag = "120"
        Me._txtKEYID_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtKEYID_0.Visible = False
        txtKEYID.SetIndex(_txtKEYID_1, CType(1, Short))
        Me._txtKEYID_1.Location = New System.Drawing.Point(1168, 413)
        Me._txtKEYID_1.MaxLength = 2
        Me._txtKEYID_1.Name = "_txtKEYID_1"
        Me._txtKEYID_1.Size = New System.Drawing.Size(41, 20)
        Me._txtKEYID_1.TabIndex = 116
        Me._txtKEYID_1.Tag = "120"
        Me._txtKEYID_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtKEYID_1.Visible = False
        txtKEYID.SetIndex(_txtKEYID_2, CType(2, Short))
        Me._txtKEYID_2.Location = New System.Drawing.Point(1168, 431)
        Me._txtKEYID_2.MaxLength = 2
        Me._txtKEYID_2.Name = "_txtKEYID_2"
        Me._txtKEYID_2.Size = New System.Drawing.Size(41, 20)
        Me._txtKEYID_2.TabIndex = 216
        Me._txtKEYID_2.Tag = "120"
        Me._txtKEYID_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtKEYID_2.Visible = False
        txtKEYID.SetIndex(_txtKEYID_3, CType(3, Short))
        Me._txtKEYID_3.Location = New System.Drawing.Point(1168, 449)
        Me._txtKEYID_3.MaxLength = 2
        Me._txtKEYID_3.Name = "_txtKEYID_3"
        Me._txtKEYID_3.Size = New System.Drawing.Size(41, 20)
        Me._txtKEYID_3.TabIndex = 316
        Me._txtKEYID_3.Tag = "120"
        Me._txtKEYID_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtKEYID_3.Visible = False
        txtKEYID.SetIndex(_txtKEYID_4, CType(4, Short))
        Me._txtKEYID_4.Location = New System.Drawing.Point(1168, 467)
        Me._txtKEYID_4.MaxLength = 2
        Me._txtKEYID_4.Name = "_txtKEYID_4"
        Me._txtKEYID_4.Size = New System.Drawing.Size(41, 20)
        Me._txtKEYID_4.TabIndex = 416
        Me._txtKEYID_4.Tag = "120"
        Me._txtKEYID_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtKEYID_4.Visible = False
        txtKEYID.SetIndex(_txtKEYID_5, CType(5, Short))
        Me._txtKEYID_5.Location = New System.Drawing.Point(1168, 485)
        Me._txtKEYID_5.MaxLength = 2
        Me._txtKEYID_5.Name = "_txtKEYID_5"
        Me._txtKEYID_5.Size = New System.Drawing.Size(41, 20)
        Me._txtKEYID_5.TabIndex = 516
        Me._txtKEYID_5.Tag = "120"
        Me._txtKEYID_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtKEYID_5.Visible = False
        txtKEYID.SetIndex(_txtKEYID_6, CType(6, Short))
        Me._txtKEYID_6.Location = New System.Drawing.Point(1168, 503)
        Me._txtKEYID_6.MaxLength = 2
        Me._txtKEYID_6.Name = "_txtKEYID_6"
        Me._txtKEYID_6.Size = New System.Drawing.Size(41, 20)
        Me._txtKEYID_6.TabIndex = 616
        Me._txtKEYID_6.Tag = "120"
        Me._txtKEYID_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtKEYID_6.Visible = False
        txtKEYID.SetIndex(_txtKEYID_7, CType(7, Short))
        Me._txtKEYID_7.Location = New System.Drawing.Point(1168, 521)
        Me._txtKEYID_7.MaxLength = 2
        Me._txtKEYID_7.Name = "_txtKEYID_7"
        Me._txtKEYID_7.Size = New System.Drawing.Size(41, 20)
        Me._txtKEYID_7.TabIndex = 716
        Me._txtKEYID_7.Tag = "120"
        Me._txtKEYID_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtKEYID_7.Visible = False
        txtKEYID.SetIndex(_txtKEYID_8, CType(8, Short))
        Me._txtKEYID_8.Location = New System.Drawing.Point(1168, 539)
        Me._txtKEYID_8.MaxLength = 2
        Me._txtKEYID_8.Name = "_txtKEYID_8"
        Me._txtKEYID_8.Size = New System.Drawing.Size(41, 20)
        Me._txtKEYID_8.TabIndex = 816
        Me._txtKEYID_8.Tag = "120"
        Me._txtKEYID_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtKEYID_8.Visible = False
        txtKEYID.SetIndex(_txtKEYID_9, CType(9, Short))
        Me._txtKEYID_9.Location = New System.Drawing.Point(1168, 557)
        Me._txtKEYID_9.MaxLength = 2
        Me._txtKEYID_9.Name = "_txtKEYID_9"
        Me._txtKEYID_9.Size = New System.Drawing.Size(41, 20)
        Me._txtKEYID_9.TabIndex = 916
        Me._txtKEYID_9.Tag = "120"
        Me._txtKEYID_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtKEYID_9.Visible = False
        txtKEYID.SetIndex(_txtKEYID_10, CType(10, Short))
        Me._txtKEYID_10.Location = New System.Drawing.Point(1168, 575)
        Me._txtKEYID_10.MaxLength = 2
        Me._txtKEYID_10.Name = "_txtKEYID_10"
        Me._txtKEYID_10.Size = New System.Drawing.Size(41, 20)
        Me._txtKEYID_10.TabIndex = 1016
        Me._txtKEYID_10.Tag = "120"
        Me._txtKEYID_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtKEYID_10.Visible = False
        txtKEYID.SetIndex(_txtKEYID_11, CType(11, Short))
        Me._txtKEYID_11.Location = New System.Drawing.Point(1168, 593)
        Me._txtKEYID_11.MaxLength = 2
        Me._txtKEYID_11.Name = "_txtKEYID_11"
        Me._txtKEYID_11.Size = New System.Drawing.Size(41, 20)
        Me._txtKEYID_11.TabIndex = 1116
        Me._txtKEYID_11.Tag = "120"
        Me._txtKEYID_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtKEYID_11.Visible = False
        txtKEYID.SetIndex(_txtKEYID_12, CType(12, Short))
        Me._txtKEYID_12.Location = New System.Drawing.Point(1168, 611)
        Me._txtKEYID_12.MaxLength = 2
        Me._txtKEYID_12.Name = "_txtKEYID_12"
        Me._txtKEYID_12.Size = New System.Drawing.Size(41, 20)
        Me._txtKEYID_12.TabIndex = 1216
        Me._txtKEYID_12.Tag = "120"
        Me._txtKEYID_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtKEYID_12.Visible = False
        txtKEYID.SetIndex(_txtKEYID_13, CType(13, Short))
        Me._txtKEYID_13.Location = New System.Drawing.Point(1168, 629)
        Me._txtKEYID_13.MaxLength = 2
        Me._txtKEYID_13.Name = "_txtKEYID_13"
        Me._txtKEYID_13.Size = New System.Drawing.Size(41, 20)
        Me._txtKEYID_13.TabIndex = 1316
        Me._txtKEYID_13.Tag = "120"
        Me._txtKEYID_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtKEYID_13.Visible = False
        txtKEYID.SetIndex(_txtKEYID_14, CType(14, Short))
        Me._txtKEYID_14.Location = New System.Drawing.Point(1168, 647)
        Me._txtKEYID_14.MaxLength = 2
        Me._txtKEYID_14.Name = "_txtKEYID_14"
        Me._txtKEYID_14.Size = New System.Drawing.Size(41, 20)
        Me._txtKEYID_14.TabIndex = 1416
        Me._txtKEYID_14.Tag = "120"
        Me._txtKEYID_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtKEYID_14.Visible = False
        txtKEYID.SetIndex(_txtKEYID_15, CType(15, Short))
        Me._txtKEYID_15.Location = New System.Drawing.Point(1168, 665)
        Me._txtKEYID_15.MaxLength = 2
        Me._txtKEYID_15.Name = "_txtKEYID_15"
        Me._txtKEYID_15.Size = New System.Drawing.Size(41, 20)
        Me._txtKEYID_15.TabIndex = 1516
        Me._txtKEYID_15.Tag = "120"
        Me._txtKEYID_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtKEYID_15.Visible = False
        Me._txtMode_0.AcceptsReturn = True
        Me._txtMode_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtMode_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMode_0.ForeColor = System.Drawing.SystemColors.WindowText
        txtMode.SetIndex(_txtMode_0, CType(0, Short))
        Me._txtMode_0.Location = New System.Drawing.Point(41, 18)
        Me._txtMode_0.MaxLength = 4
        Me._txtMode_0.Name = "_txtMode_0"
        Me._txtMode_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMode_0.Size = New System.Drawing.Size(40, 20)
        Me._txtMode_0.TabIndex = 1
        Me._txtMode_0.Tag = "5"
        Me._txtMode_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtMode_0, "1:Simplex   2:Semiduplex   3:Duplex   4:Repeater")
        Me._txtMode_1.AcceptsReturn = True
        Me._txtMode_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtMode_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMode_1.ForeColor = System.Drawing.SystemColors.WindowText
        txtMode.SetIndex(_txtMode_1, CType(1, Short))
        Me._txtMode_1.Location = New System.Drawing.Point(41, 36)
        Me._txtMode_1.MaxLength = 4
        Me._txtMode_1.Name = "_txtMode_1"
        Me._txtMode_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMode_1.Size = New System.Drawing.Size(40, 20)
        Me._txtMode_1.TabIndex = 101
        Me._txtMode_1.Tag = "5"
        Me._txtMode_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtMode_1, "1:Simplex   2:Semiduplex   3:Duplex   4:Repeater")
        Me._txtMode_2.AcceptsReturn = True
        Me._txtMode_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtMode_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMode_2.ForeColor = System.Drawing.SystemColors.WindowText
        txtMode.SetIndex(_txtMode_2, CType(2, Short))
        Me._txtMode_2.Location = New System.Drawing.Point(41, 54)
        Me._txtMode_2.MaxLength = 4
        Me._txtMode_2.Name = "_txtMode_2"
        Me._txtMode_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMode_2.Size = New System.Drawing.Size(40, 20)
        Me._txtMode_2.TabIndex = 201
        Me._txtMode_2.Tag = "5"
        Me._txtMode_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtMode_2, "1:Simplex   2:Semiduplex   3:Duplex   4:Repeater")
        Me._txtMode_3.AcceptsReturn = True
        Me._txtMode_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtMode_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMode_3.ForeColor = System.Drawing.SystemColors.WindowText
        txtMode.SetIndex(_txtMode_3, CType(3, Short))
        Me._txtMode_3.Location = New System.Drawing.Point(41, 72)
        Me._txtMode_3.MaxLength = 4
        Me._txtMode_3.Name = "_txtMode_3"
        Me._txtMode_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMode_3.Size = New System.Drawing.Size(40, 20)
        Me._txtMode_3.TabIndex = 301
        Me._txtMode_3.Tag = "5"
        Me._txtMode_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtMode_3, "1:Simplex   2:Semiduplex   3:Duplex   4:Repeater")
        Me._txtMode_4.AcceptsReturn = True
        Me._txtMode_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtMode_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMode_4.ForeColor = System.Drawing.SystemColors.WindowText
        txtMode.SetIndex(_txtMode_4, CType(4, Short))
        Me._txtMode_4.Location = New System.Drawing.Point(41, 90)
        Me._txtMode_4.MaxLength = 4
        Me._txtMode_4.Name = "_txtMode_4"
        Me._txtMode_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMode_4.Size = New System.Drawing.Size(40, 20)
        Me._txtMode_4.TabIndex = 401
        Me._txtMode_4.Tag = "5"
        Me._txtMode_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtMode_4, "1:Simplex   2:Semiduplex   3:Duplex   4:Repeater")
        Me._txtMode_5.AcceptsReturn = True
        Me._txtMode_5.BackColor = System.Drawing.SystemColors.Window
        Me._txtMode_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMode_5.ForeColor = System.Drawing.SystemColors.WindowText
        txtMode.SetIndex(_txtMode_5, CType(5, Short))
        Me._txtMode_5.Location = New System.Drawing.Point(41, 108)
        Me._txtMode_5.MaxLength = 4
        Me._txtMode_5.Name = "_txtMode_5"
        Me._txtMode_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMode_5.Size = New System.Drawing.Size(40, 20)
        Me._txtMode_5.TabIndex = 501
        Me._txtMode_5.Tag = "5"
        Me._txtMode_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtMode_5, "1:Simplex   2:Semiduplex   3:Duplex   4:Repeater")
        Me._txtMode_6.AcceptsReturn = True
        Me._txtMode_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtMode_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMode_6.ForeColor = System.Drawing.SystemColors.WindowText
        txtMode.SetIndex(_txtMode_6, CType(6, Short))
        Me._txtMode_6.Location = New System.Drawing.Point(41, 126)
        Me._txtMode_6.MaxLength = 4
        Me._txtMode_6.Name = "_txtMode_6"
        Me._txtMode_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMode_6.Size = New System.Drawing.Size(40, 20)
        Me._txtMode_6.TabIndex = 601
        Me._txtMode_6.Tag = "5"
        Me._txtMode_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtMode_6, "1:Simplex   2:Semiduplex   3:Duplex   4:Repeater")
        Me._txtMode_7.AcceptsReturn = True
        Me._txtMode_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtMode_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMode_7.ForeColor = System.Drawing.SystemColors.WindowText
        txtMode.SetIndex(_txtMode_7, CType(7, Short))
        Me._txtMode_7.Location = New System.Drawing.Point(41, 144)
        Me._txtMode_7.MaxLength = 4
        Me._txtMode_7.Name = "_txtMode_7"
        Me._txtMode_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMode_7.Size = New System.Drawing.Size(40, 20)
        Me._txtMode_7.TabIndex = 701
        Me._txtMode_7.Tag = "5"
        Me._txtMode_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtMode_7, "1:Simplex   2:Semiduplex   3:Duplex   4:Repeater")
        Me._txtMode_8.AcceptsReturn = True
        Me._txtMode_8.BackColor = System.Drawing.SystemColors.Window
        Me._txtMode_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMode_8.ForeColor = System.Drawing.SystemColors.WindowText
        txtMode.SetIndex(_txtMode_8, CType(8, Short))
        Me._txtMode_8.Location = New System.Drawing.Point(41, 162)
        Me._txtMode_8.MaxLength = 4
        Me._txtMode_8.Name = "_txtMode_8"
        Me._txtMode_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMode_8.Size = New System.Drawing.Size(40, 20)
        Me._txtMode_8.TabIndex = 801
        Me._txtMode_8.Tag = "5"
        Me._txtMode_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtMode_8, "1:Simplex   2:Semiduplex   3:Duplex   4:Repeater")
        Me._txtMode_9.AcceptsReturn = True
        Me._txtMode_9.BackColor = System.Drawing.SystemColors.Window
        Me._txtMode_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMode_9.ForeColor = System.Drawing.SystemColors.WindowText
        txtMode.SetIndex(_txtMode_9, CType(9, Short))
        Me._txtMode_9.Location = New System.Drawing.Point(41, 180)
        Me._txtMode_9.MaxLength = 4
        Me._txtMode_9.Name = "_txtMode_9"
        Me._txtMode_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMode_9.Size = New System.Drawing.Size(40, 20)
        Me._txtMode_9.TabIndex = 901
        Me._txtMode_9.Tag = "5"
        Me._txtMode_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtMode_9, "1:Simplex   2:Semiduplex   3:Duplex   4:Repeater")
        Me._txtMode_10.AcceptsReturn = True
        Me._txtMode_10.BackColor = System.Drawing.SystemColors.Window
        Me._txtMode_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMode_10.ForeColor = System.Drawing.SystemColors.WindowText
        txtMode.SetIndex(_txtMode_10, CType(10, Short))
        Me._txtMode_10.Location = New System.Drawing.Point(41, 198)
        Me._txtMode_10.MaxLength = 4
        Me._txtMode_10.Name = "_txtMode_10"
        Me._txtMode_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMode_10.Size = New System.Drawing.Size(40, 20)
        Me._txtMode_10.TabIndex = 1001
        Me._txtMode_10.Tag = "5"
        Me._txtMode_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtMode_10, "1:Simplex   2:Semiduplex   3:Duplex   4:Repeater")
        Me._txtMode_11.AcceptsReturn = True
        Me._txtMode_11.BackColor = System.Drawing.SystemColors.Window
        Me._txtMode_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMode_11.ForeColor = System.Drawing.SystemColors.WindowText
        txtMode.SetIndex(_txtMode_11, CType(11, Short))
        Me._txtMode_11.Location = New System.Drawing.Point(41, 216)
        Me._txtMode_11.MaxLength = 4
        Me._txtMode_11.Name = "_txtMode_11"
        Me._txtMode_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMode_11.Size = New System.Drawing.Size(40, 20)
        Me._txtMode_11.TabIndex = 1101
        Me._txtMode_11.Tag = "5"
        Me._txtMode_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtMode_11, "1:Simplex   2:Semiduplex   3:Duplex   4:Repeater")
        Me._txtMode_12.AcceptsReturn = True
        Me._txtMode_12.BackColor = System.Drawing.SystemColors.Window
        Me._txtMode_12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMode_12.ForeColor = System.Drawing.SystemColors.WindowText
        txtMode.SetIndex(_txtMode_12, CType(12, Short))
        Me._txtMode_12.Location = New System.Drawing.Point(41, 234)
        Me._txtMode_12.MaxLength = 4
        Me._txtMode_12.Name = "_txtMode_12"
        Me._txtMode_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMode_12.Size = New System.Drawing.Size(40, 20)
        Me._txtMode_12.TabIndex = 1201
        Me._txtMode_12.Tag = "5"
        Me._txtMode_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtMode_12, "1:Simplex   2:Semiduplex   3:Duplex   4:Repeater")
        Me._txtMode_13.AcceptsReturn = True
        Me._txtMode_13.BackColor = System.Drawing.SystemColors.Window
        Me._txtMode_13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMode_13.ForeColor = System.Drawing.SystemColors.WindowText
        txtMode.SetIndex(_txtMode_13, CType(13, Short))
        Me._txtMode_13.Location = New System.Drawing.Point(41, 252)
        Me._txtMode_13.MaxLength = 4
        Me._txtMode_13.Name = "_txtMode_13"
        Me._txtMode_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMode_13.Size = New System.Drawing.Size(40, 20)
        Me._txtMode_13.TabIndex = 1301
        Me._txtMode_13.Tag = "5"
        Me._txtMode_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtMode_13, "1:Simplex   2:Semiduplex   3:Duplex   4:Repeater")
        Me._txtMode_14.AcceptsReturn = True
        Me._txtMode_14.BackColor = System.Drawing.SystemColors.Window
        Me._txtMode_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMode_14.ForeColor = System.Drawing.SystemColors.WindowText
        txtMode.SetIndex(_txtMode_14, CType(14, Short))
        Me._txtMode_14.Location = New System.Drawing.Point(41, 270)
        Me._txtMode_14.MaxLength = 4
        Me._txtMode_14.Name = "_txtMode_14"
        Me._txtMode_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMode_14.Size = New System.Drawing.Size(40, 20)
        Me._txtMode_14.TabIndex = 1401
        Me._txtMode_14.Tag = "5"
        Me._txtMode_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtMode_14, "1:Simplex   2:Semiduplex   3:Duplex   4:Repeater")
        Me._txtMode_15.AcceptsReturn = True
        Me._txtMode_15.BackColor = System.Drawing.SystemColors.Window
        Me._txtMode_15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMode_15.ForeColor = System.Drawing.SystemColors.WindowText
        txtMode.SetIndex(_txtMode_15, CType(15, Short))
        Me._txtMode_15.Location = New System.Drawing.Point(41, 288)
        Me._txtMode_15.MaxLength = 4
        Me._txtMode_15.Name = "_txtMode_15"
        Me._txtMode_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMode_15.Size = New System.Drawing.Size(40, 20)
        Me._txtMode_15.TabIndex = 1501
        Me._txtMode_15.Tag = "5"
        Me._txtMode_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtMode_15, "1:Simplex   2:Semiduplex   3:Duplex   4:Repeater")
        txtNAC.SetIndex(_txtNAC_0, CType(0, Short))
        Me._txtNAC_0.Location = New System.Drawing.Point(463, 18)
        Me._txtNAC_0.MaxLength = 4
        Me._txtNAC_0.Name = "_txtNAC_0"
        Me._txtNAC_0.Size = New System.Drawing.Size(66, 20)
        Me._txtNAC_0.TabIndex = 12
        Me._txtNAC_0.Tag = "15"
        Me._txtNAC_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtNAC.SetIndex(_txtNAC_1, CType(1, Short))
        Me._txtNAC_1.Location = New System.Drawing.Point(463, 36)
        Me._txtNAC_1.MaxLength = 4
        Me._txtNAC_1.Name = "_txtNAC_1"
        Me._txtNAC_1.Size = New System.Drawing.Size(66, 20)
        Me._txtNAC_1.TabIndex = 112
        Me._txtNAC_1.Tag = "15"
        Me._txtNAC_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtNAC.SetIndex(_txtNAC_2, CType(2, Short))
        Me._txtNAC_2.Location = New System.Drawing.Point(463, 54)
        Me._txtNAC_2.MaxLength = 4
        Me._txtNAC_2.Name = "_txtNAC_2"
        Me._txtNAC_2.Size = New System.Drawing.Size(66, 20)
        Me._txtNAC_2.TabIndex = 212
        Me._txtNAC_2.Tag = "15"
        Me._txtNAC_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtNAC.SetIndex(_txtNAC_3, CType(3, Short))
        Me._txtNAC_3.Location = New System.Drawing.Point(463, 72)
        Me._txtNAC_3.MaxLength = 4
        Me._txtNAC_3.Name = "_txtNAC_3"
        Me._txtNAC_3.Size = New System.Drawing.Size(66, 20)
        Me._txtNAC_3.TabIndex = 312
        Me._txtNAC_3.Tag = "15"
        Me._txtNAC_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtNAC.SetIndex(_txtNAC_4, CType(4, Short))
        Me._txtNAC_4.Location = New System.Drawing.Point(463, 90)
        Me._txtNAC_4.MaxLength = 4
        Me._txtNAC_4.Name = "_txtNAC_4"
        Me._txtNAC_4.Size = New System.Drawing.Size(66, 20)
        Me._txtNAC_4.TabIndex = 412
        Me._txtNAC_4.Tag = "15"
        Me._txtNAC_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtNAC.SetIndex(_txtNAC_5, CType(5, Short))
        Me._txtNAC_5.Location = New System.Drawing.Point(463, 108)
        Me._txtNAC_5.MaxLength = 4
        Me._txtNAC_5.Name = "_txtNAC_5"
        Me._txtNAC_5.Size = New System.Drawing.Size(66, 20)
        Me._txtNAC_5.TabIndex = 512
        Me._txtNAC_5.Tag = "15"
        Me._txtNAC_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtNAC.SetIndex(_txtNAC_6, CType(6, Short))
        Me._txtNAC_6.Location = New System.Drawing.Point(463, 126)
        Me._txtNAC_6.MaxLength = 4
        Me._txtNAC_6.Name = "_txtNAC_6"
        Me._txtNAC_6.Size = New System.Drawing.Size(66, 20)
        Me._txtNAC_6.TabIndex = 612
        Me._txtNAC_6.Tag = "15"
        Me._txtNAC_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtNAC.SetIndex(_txtNAC_7, CType(7, Short))
        Me._txtNAC_7.Location = New System.Drawing.Point(463, 144)
        Me._txtNAC_7.MaxLength = 4
        Me._txtNAC_7.Name = "_txtNAC_7"
        Me._txtNAC_7.Size = New System.Drawing.Size(66, 20)
        Me._txtNAC_7.TabIndex = 712
        Me._txtNAC_7.Tag = "15"
        Me._txtNAC_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtNAC.SetIndex(_txtNAC_8, CType(8, Short))
        Me._txtNAC_8.Location = New System.Drawing.Point(463, 162)
        Me._txtNAC_8.MaxLength = 4
        Me._txtNAC_8.Name = "_txtNAC_8"
        Me._txtNAC_8.Size = New System.Drawing.Size(66, 20)
        Me._txtNAC_8.TabIndex = 812
        Me._txtNAC_8.Tag = "15"
        Me._txtNAC_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtNAC.SetIndex(_txtNAC_9, CType(9, Short))
        Me._txtNAC_9.Location = New System.Drawing.Point(463, 180)
        Me._txtNAC_9.MaxLength = 4
        Me._txtNAC_9.Name = "_txtNAC_9"
        Me._txtNAC_9.Size = New System.Drawing.Size(66, 20)
        Me._txtNAC_9.TabIndex = 912
        Me._txtNAC_9.Tag = "15"
        Me._txtNAC_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtNAC.SetIndex(_txtNAC_10, CType(10, Short))
        Me._txtNAC_10.Location = New System.Drawing.Point(463, 198)
        Me._txtNAC_10.MaxLength = 4
        Me._txtNAC_10.Name = "_txtNAC_10"
        Me._txtNAC_10.Size = New System.Drawing.Size(66, 20)
        Me._txtNAC_10.TabIndex = 1012
        Me._txtNAC_10.Tag = "15"
        Me._txtNAC_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtNAC.SetIndex(_txtNAC_11, CType(11, Short))
    End Sub
End Class
