Option Strict Off
Option Explicit On 
Partial Friend Class frmChannel
	Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart8()
        Me._txtNAC_11.Location = New System.Drawing.Point(463, 216)
        Me._txtNAC_11.MaxLength = 4
        Me._txtNAC_11.Name = "_txtNAC_11"
        Me._txtNAC_11.Size = New System.Drawing.Size(66, 20)
        Me._txtNAC_11.TabIndex = 1112
        Me._txtNAC_11.Tag = "15"
        Me._txtNAC_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNAC.SetIndex(Me._txtNAC_12, CType(12, Short))
        Me._txtNAC_12.Location = New System.Drawing.Point(463, 234)
        Me._txtNAC_12.MaxLength = 4
        Me._txtNAC_12.Name = "_txtNAC_12"
        Me._txtNAC_12.Size = New System.Drawing.Size(66, 20)
        Me._txtNAC_12.TabIndex = 1212
        Me._txtNAC_12.Tag = "15"
        Me._txtNAC_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNAC.SetIndex(Me._txtNAC_13, CType(13, Short))
        Me._txtNAC_13.Location = New System.Drawing.Point(463, 252)
        Me._txtNAC_13.MaxLength = 4
        Me._txtNAC_13.Name = "_txtNAC_13"
        Me._txtNAC_13.Size = New System.Drawing.Size(66, 20)
        Me._txtNAC_13.TabIndex = 1312
        Me._txtNAC_13.Tag = "15"
        Me._txtNAC_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNAC.SetIndex(Me._txtNAC_14, CType(14, Short))
        Me._txtNAC_14.Location = New System.Drawing.Point(463, 270)
        Me._txtNAC_14.MaxLength = 4
        Me._txtNAC_14.Name = "_txtNAC_14"
        Me._txtNAC_14.Size = New System.Drawing.Size(66, 20)
        Me._txtNAC_14.TabIndex = 1412
        Me._txtNAC_14.Tag = "15"
        Me._txtNAC_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNAC.SetIndex(Me._txtNAC_15, CType(15, Short))
        Me._txtNAC_15.Location = New System.Drawing.Point(463, 288)
        Me._txtNAC_15.MaxLength = 4
        Me._txtNAC_15.Name = "_txtNAC_15"
        Me._txtNAC_15.Size = New System.Drawing.Size(66, 20)
        Me._txtNAC_15.TabIndex = 1512
        Me._txtNAC_15.Tag = "15"
        Me._txtNAC_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._txtName_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtName_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtName.SetIndex(Me._txtName_0, CType(0, Short))
        Me._txtName_0.Location = New System.Drawing.Point(86, 66)
        Me._txtName_0.MaxLength = 8
        Me._txtName_0.Name = "_txtName_0"
        Me._txtName_0.Size = New System.Drawing.Size(91, 20)
        Me._txtName_0.TabIndex = 3
        Me._txtName_0.Tag = "3"
        Me._txtName_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtName_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtName.SetIndex(Me._txtName_1, CType(1, Short))
        Me._txtName_1.Location = New System.Drawing.Point(86, 84)
        Me._txtName_1.MaxLength = 8
        Me._txtName_1.Name = "_txtName_1"
        Me._txtName_1.Size = New System.Drawing.Size(91, 20)
        Me._txtName_1.TabIndex = 13
        Me._txtName_1.Tag = "3"
        Me._txtName_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtName_2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtName.SetIndex(Me._txtName_2, CType(2, Short))
        Me._txtName_2.Location = New System.Drawing.Point(86, 102)
        Me._txtName_2.MaxLength = 8
        Me._txtName_2.Name = "_txtName_2"
        Me._txtName_2.Size = New System.Drawing.Size(91, 20)
        Me._txtName_2.TabIndex = 23
        Me._txtName_2.Tag = "3"
        Me._txtName_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtName_3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtName.SetIndex(Me._txtName_3, CType(3, Short))
        Me._txtName_3.Location = New System.Drawing.Point(86, 120)
        Me._txtName_3.MaxLength = 8
        Me._txtName_3.Name = "_txtName_3"
        Me._txtName_3.Size = New System.Drawing.Size(91, 20)
        Me._txtName_3.TabIndex = 33
        Me._txtName_3.Tag = "3"
        Me._txtName_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtName_4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtName.SetIndex(Me._txtName_4, CType(4, Short))
        Me._txtName_4.Location = New System.Drawing.Point(86, 138)
        Me._txtName_4.MaxLength = 8
        Me._txtName_4.Name = "_txtName_4"
        Me._txtName_4.Size = New System.Drawing.Size(91, 20)
        Me._txtName_4.TabIndex = 43
        Me._txtName_4.Tag = "3"
        Me._txtName_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtName_5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtName.SetIndex(Me._txtName_5, CType(5, Short))
        Me._txtName_5.Location = New System.Drawing.Point(86, 156)
        Me._txtName_5.MaxLength = 8
        Me._txtName_5.Name = "_txtName_5"
        Me._txtName_5.Size = New System.Drawing.Size(91, 20)
        Me._txtName_5.TabIndex = 53
        Me._txtName_5.Tag = "3"
        Me._txtName_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtName_6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtName.SetIndex(Me._txtName_6, CType(6, Short))
        Me._txtName_6.Location = New System.Drawing.Point(86, 174)
        Me._txtName_6.MaxLength = 8
        Me._txtName_6.Name = "_txtName_6"
        Me._txtName_6.Size = New System.Drawing.Size(91, 20)
        Me._txtName_6.TabIndex = 63
        Me._txtName_6.Tag = "3"
        Me._txtName_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtName_7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtName.SetIndex(Me._txtName_7, CType(7, Short))
        Me._txtName_7.Location = New System.Drawing.Point(86, 192)
        Me._txtName_7.MaxLength = 8
        Me._txtName_7.Name = "_txtName_7"
        Me._txtName_7.Size = New System.Drawing.Size(91, 20)
        Me._txtName_7.TabIndex = 73
        Me._txtName_7.Tag = "3"
        Me._txtName_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtName_8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtName.SetIndex(Me._txtName_8, CType(8, Short))
        Me._txtName_8.Location = New System.Drawing.Point(86, 210)
        Me._txtName_8.MaxLength = 8
        Me._txtName_8.Name = "_txtName_8"
        Me._txtName_8.Size = New System.Drawing.Size(91, 20)
        Me._txtName_8.TabIndex = 83
        Me._txtName_8.Tag = "3"
        Me._txtName_9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtName_9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtName.SetIndex(Me._txtName_9, CType(9, Short))
        Me._txtName_9.Location = New System.Drawing.Point(86, 228)
        Me._txtName_9.MaxLength = 8
        Me._txtName_9.Name = "_txtName_9"
        Me._txtName_9.Size = New System.Drawing.Size(91, 20)
        Me._txtName_9.TabIndex = 93
        Me._txtName_9.Tag = "3"
        Me._txtName_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtName_10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtName.SetIndex(Me._txtName_10, CType(10, Short))
        Me._txtName_10.Location = New System.Drawing.Point(86, 246)
        Me._txtName_10.MaxLength = 8
        Me._txtName_10.Name = "_txtName_10"
        Me._txtName_10.Size = New System.Drawing.Size(91, 20)
        Me._txtName_10.TabIndex = 103
        Me._txtName_10.Tag = "3"
        Me._txtName_11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtName_11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtName.SetIndex(Me._txtName_11, CType(11, Short))
        Me._txtName_11.Location = New System.Drawing.Point(86, 264)
        Me._txtName_11.MaxLength = 8
        Me._txtName_11.Name = "_txtName_11"
        Me._txtName_11.Size = New System.Drawing.Size(91, 20)
        Me._txtName_11.TabIndex = 113
        Me._txtName_11.Tag = "3"
        Me._txtName_12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtName_12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtName.SetIndex(Me._txtName_12, CType(12, Short))
        Me._txtName_12.Location = New System.Drawing.Point(86, 282)
        Me._txtName_12.MaxLength = 8
        Me._txtName_12.Name = "_txtName_12"
        Me._txtName_12.Size = New System.Drawing.Size(91, 20)
        Me._txtName_12.TabIndex = 123
        Me._txtName_12.Tag = "3"
        Me._txtName_13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtName_13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtName.SetIndex(Me._txtName_13, CType(13, Short))
        Me._txtName_13.Location = New System.Drawing.Point(86, 300)
        Me._txtName_13.MaxLength = 8
        Me._txtName_13.Name = "_txtName_13"
        Me._txtName_13.Size = New System.Drawing.Size(91, 20)
        Me._txtName_13.TabIndex = 133
        Me._txtName_13.Tag = "3"
        Me._txtName_14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtName_14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtName.SetIndex(Me._txtName_14, CType(14, Short))
        Me._txtName_14.Location = New System.Drawing.Point(86, 318)
        Me._txtName_14.MaxLength = 8
        Me._txtName_14.Name = "_txtName_14"
        Me._txtName_14.Size = New System.Drawing.Size(91, 20)
        Me._txtName_14.TabIndex = 143
        Me._txtName_14.Tag = "3"
        Me._txtName_15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtName_15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtName.SetIndex(Me._txtName_15, CType(15, Short))
        Me._txtName_15.Location = New System.Drawing.Point(86, 336)
        Me._txtName_15.MaxLength = 8
        Me._txtName_15.Name = "_txtName_15"
        Me._txtName_15.Size = New System.Drawing.Size(91, 20)
        Me._txtName_15.TabIndex = 153
        Me._txtName_15.Tag = "3"
        Me._txtPMFM_0.AcceptsReturn = True
        Me._txtPMFM_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtPMFM_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPMFM_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPMFM.SetIndex(Me._txtPMFM_0, CType(0, Short))
        Me._txtPMFM_0.Location = New System.Drawing.Point(383, 18)
        Me._txtPMFM_0.MaxLength = 2
        Me._txtPMFM_0.Name = "_txtPMFM_0"
        Me._txtPMFM_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPMFM_0.Size = New System.Drawing.Size(40, 20)
        Me._txtPMFM_0.TabIndex = 10
        Me._txtPMFM_0.Tag = "13"
        Me._txtPMFM_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtPMFM_0, "1:Norm   2:Flat")
        Me._txtPMFM_1.AcceptsReturn = True
        Me._txtPMFM_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtPMFM_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPMFM_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPMFM.SetIndex(Me._txtPMFM_1, CType(1, Short))
        Me._txtPMFM_1.Location = New System.Drawing.Point(383, 36)
        Me._txtPMFM_1.MaxLength = 2
        Me._txtPMFM_1.Name = "_txtPMFM_1"
        Me._txtPMFM_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPMFM_1.Size = New System.Drawing.Size(40, 20)
        Me._txtPMFM_1.TabIndex = 110
        Me._txtPMFM_1.Tag = "13"
        Me._txtPMFM_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtPMFM_1, "1:Norm   2:Flat")
        Me._txtPMFM_2.AcceptsReturn = True
        Me._txtPMFM_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtPMFM_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPMFM_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPMFM.SetIndex(Me._txtPMFM_2, CType(2, Short))
        Me._txtPMFM_2.Location = New System.Drawing.Point(383, 54)
        Me._txtPMFM_2.MaxLength = 2
        Me._txtPMFM_2.Name = "_txtPMFM_2"
        Me._txtPMFM_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPMFM_2.Size = New System.Drawing.Size(40, 20)
        Me._txtPMFM_2.TabIndex = 210
        Me._txtPMFM_2.Tag = "13"
        Me._txtPMFM_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtPMFM_2, "1:Norm   2:Flat")
        Me._txtPMFM_3.AcceptsReturn = True
        Me._txtPMFM_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtPMFM_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPMFM_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPMFM.SetIndex(Me._txtPMFM_3, CType(3, Short))
        Me._txtPMFM_3.Location = New System.Drawing.Point(383, 72)
        Me._txtPMFM_3.MaxLength = 2
        Me._txtPMFM_3.Name = "_txtPMFM_3"
        Me._txtPMFM_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPMFM_3.Size = New System.Drawing.Size(40, 20)
        Me._txtPMFM_3.TabIndex = 310
        Me._txtPMFM_3.Tag = "13"
        Me._txtPMFM_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtPMFM_3, "1:Norm   2:Flat")
        Me._txtPMFM_4.AcceptsReturn = True
        Me._txtPMFM_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtPMFM_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPMFM_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPMFM.SetIndex(Me._txtPMFM_4, CType(4, Short))
        Me._txtPMFM_4.Location = New System.Drawing.Point(383, 90)
        Me._txtPMFM_4.MaxLength = 2
        Me._txtPMFM_4.Name = "_txtPMFM_4"
        Me._txtPMFM_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPMFM_4.Size = New System.Drawing.Size(40, 20)
        Me._txtPMFM_4.TabIndex = 410
        Me._txtPMFM_4.Tag = "13"
        Me._txtPMFM_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtPMFM_4, "1:Norm   2:Flat")
        Me._txtPMFM_5.AcceptsReturn = True
        Me._txtPMFM_5.BackColor = System.Drawing.SystemColors.Window
        Me._txtPMFM_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPMFM_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPMFM.SetIndex(Me._txtPMFM_5, CType(5, Short))
        Me._txtPMFM_5.Location = New System.Drawing.Point(383, 108)
        Me._txtPMFM_5.MaxLength = 2
        Me._txtPMFM_5.Name = "_txtPMFM_5"
        Me._txtPMFM_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPMFM_5.Size = New System.Drawing.Size(40, 20)
        Me._txtPMFM_5.TabIndex = 510
        Me._txtPMFM_5.Tag = "13"
        Me._txtPMFM_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtPMFM_5, "1:Norm   2:Flat")
        Me._txtPMFM_6.AcceptsReturn = True
        Me._txtPMFM_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtPMFM_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPMFM_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPMFM.SetIndex(Me._txtPMFM_6, CType(6, Short))
        Me._txtPMFM_6.Location = New System.Drawing.Point(383, 126)
        Me._txtPMFM_6.MaxLength = 2
        Me._txtPMFM_6.Name = "_txtPMFM_6"
        Me._txtPMFM_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPMFM_6.Size = New System.Drawing.Size(40, 20)
        Me._txtPMFM_6.TabIndex = 610
        Me._txtPMFM_6.Tag = "13"
        Me._txtPMFM_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtPMFM_6, "1:Norm   2:Flat")
        Me._txtPMFM_7.AcceptsReturn = True
        Me._txtPMFM_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtPMFM_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPMFM_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPMFM.SetIndex(Me._txtPMFM_7, CType(7, Short))
        Me._txtPMFM_7.Location = New System.Drawing.Point(383, 144)
        Me._txtPMFM_7.MaxLength = 2
        Me._txtPMFM_7.Name = "_txtPMFM_7"
        Me._txtPMFM_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPMFM_7.Size = New System.Drawing.Size(40, 20)
        Me._txtPMFM_7.TabIndex = 710
        Me._txtPMFM_7.Tag = "13"
        Me._txtPMFM_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtPMFM_7, "1:Norm   2:Flat")
        Me._txtPMFM_8.AcceptsReturn = True
        Me._txtPMFM_8.BackColor = System.Drawing.SystemColors.Window
        Me._txtPMFM_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPMFM_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPMFM.SetIndex(Me._txtPMFM_8, CType(8, Short))
        Me._txtPMFM_8.Location = New System.Drawing.Point(383, 162)
        Me._txtPMFM_8.MaxLength = 2
        Me._txtPMFM_8.Name = "_txtPMFM_8"
        Me._txtPMFM_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPMFM_8.Size = New System.Drawing.Size(40, 20)
        Me._txtPMFM_8.TabIndex = 810
        Me._txtPMFM_8.Tag = "13"
        Me._txtPMFM_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtPMFM_8, "1:Norm   2:Flat")
        Me._txtPMFM_9.AcceptsReturn = True
        Me._txtPMFM_9.BackColor = System.Drawing.SystemColors.Window
        Me._txtPMFM_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPMFM_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPMFM.SetIndex(Me._txtPMFM_9, CType(9, Short))
        Me._txtPMFM_9.Location = New System.Drawing.Point(383, 180)
        Me._txtPMFM_9.MaxLength = 2
        Me._txtPMFM_9.Name = "_txtPMFM_9"
        Me._txtPMFM_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPMFM_9.Size = New System.Drawing.Size(40, 20)
        Me._txtPMFM_9.TabIndex = 910
        Me._txtPMFM_9.Tag = "13"
        Me._txtPMFM_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtPMFM_9, "1:Norm   2:Flat")
        Me._txtPMFM_10.AcceptsReturn = True
        Me._txtPMFM_10.BackColor = System.Drawing.SystemColors.Window
        Me._txtPMFM_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPMFM_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPMFM.SetIndex(Me._txtPMFM_10, CType(10, Short))
        Me._txtPMFM_10.Location = New System.Drawing.Point(383, 198)
        Me._txtPMFM_10.MaxLength = 2
        Me._txtPMFM_10.Name = "_txtPMFM_10"
        Me._txtPMFM_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPMFM_10.Size = New System.Drawing.Size(40, 20)
        Me._txtPMFM_10.TabIndex = 1010
        Me._txtPMFM_10.Tag = "13"
        Me._txtPMFM_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtPMFM_10, "1:Norm   2:Flat")
        Me._txtPMFM_11.AcceptsReturn = True
        Me._txtPMFM_11.BackColor = System.Drawing.SystemColors.Window
        Me._txtPMFM_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPMFM_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPMFM.SetIndex(Me._txtPMFM_11, CType(11, Short))
        Me._txtPMFM_11.Location = New System.Drawing.Point(383, 216)
        Me._txtPMFM_11.MaxLength = 2
        Me._txtPMFM_11.Name = "_txtPMFM_11"
        Me._txtPMFM_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPMFM_11.Size = New System.Drawing.Size(40, 20)
        Me._txtPMFM_11.TabIndex = 1110
        Me._txtPMFM_11.Tag = "13"
        Me._txtPMFM_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtPMFM_11, "1:Norm   2:Flat")
        Me._txtPMFM_12.AcceptsReturn = True
        Me._txtPMFM_12.BackColor = System.Drawing.SystemColors.Window
        Me._txtPMFM_12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPMFM_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPMFM.SetIndex(Me._txtPMFM_12, CType(12, Short))
        Me._txtPMFM_12.Location = New System.Drawing.Point(383, 234)
        Me._txtPMFM_12.MaxLength = 2
        Me._txtPMFM_12.Name = "_txtPMFM_12"
        Me._txtPMFM_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPMFM_12.Size = New System.Drawing.Size(40, 20)
        Me._txtPMFM_12.TabIndex = 1210
        Me._txtPMFM_12.Tag = "13"
        Me._txtPMFM_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtPMFM_12, "1:Norm   2:Flat")
        Me._txtPMFM_13.AcceptsReturn = True
        Me._txtPMFM_13.BackColor = System.Drawing.SystemColors.Window
        Me._txtPMFM_13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPMFM_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPMFM.SetIndex(Me._txtPMFM_13, CType(13, Short))
        Me._txtPMFM_13.Location = New System.Drawing.Point(383, 252)
        Me._txtPMFM_13.MaxLength = 2
        Me._txtPMFM_13.Name = "_txtPMFM_13"
        Me._txtPMFM_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPMFM_13.Size = New System.Drawing.Size(40, 20)
        Me._txtPMFM_13.TabIndex = 1310
        Me._txtPMFM_13.Tag = "13"
        Me._txtPMFM_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtPMFM_13, "1:Norm   2:Flat")
        Me._txtPMFM_14.AcceptsReturn = True
        Me._txtPMFM_14.BackColor = System.Drawing.SystemColors.Window
        Me._txtPMFM_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPMFM_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPMFM.SetIndex(Me._txtPMFM_14, CType(14, Short))
        Me._txtPMFM_14.Location = New System.Drawing.Point(383, 270)
        Me._txtPMFM_14.MaxLength = 2
        Me._txtPMFM_14.Name = "_txtPMFM_14"
        Me._txtPMFM_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPMFM_14.Size = New System.Drawing.Size(40, 20)
        Me._txtPMFM_14.TabIndex = 1410
        Me._txtPMFM_14.Tag = "13"
        Me._txtPMFM_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtPMFM_14, "1:Norm   2:Flat")
        Me._txtPMFM_15.AcceptsReturn = True
        Me._txtPMFM_15.BackColor = System.Drawing.SystemColors.Window
        Me._txtPMFM_15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPMFM_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPMFM.SetIndex(Me._txtPMFM_15, CType(15, Short))
        Me._txtPMFM_15.Location = New System.Drawing.Point(383, 288)
        Me._txtPMFM_15.MaxLength = 2
        Me._txtPMFM_15.Name = "_txtPMFM_15"
        Me._txtPMFM_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPMFM_15.Size = New System.Drawing.Size(40, 20)
        Me._txtPMFM_15.TabIndex = 1510
        Me._txtPMFM_15.Tag = "13"
        Me._txtPMFM_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me._txtPMFM_15, "1:Norm   2:Flat")
        Me._txtPrescaler_0.AcceptsReturn = True
        Me._txtPrescaler_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtPrescaler_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPrescaler_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrescaler.SetIndex(Me._txtPrescaler_0, CType(0, Short))
        Me._txtPrescaler_0.Location = New System.Drawing.Point(909, 393)
        Me._txtPrescaler_0.MaxLength = 3
        Me._txtPrescaler_0.Name = "_txtPrescaler_0"
        Me._txtPrescaler_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPrescaler_0.Size = New System.Drawing.Size(34, 20)
        Me._txtPrescaler_0.TabIndex = 0
        Me._txtPrescaler_0.TabStop = False
        Me._txtPrescaler_0.Tag = "0"
        Me._txtPrescaler_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtPrescaler_0.Visible = False
        Me._txtPrescaler_1.AcceptsReturn = True
        Me._txtPrescaler_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtPrescaler_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPrescaler_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrescaler.SetIndex(Me._txtPrescaler_1, CType(1, Short))
        Me._txtPrescaler_1.Location = New System.Drawing.Point(909, 411)
        Me._txtPrescaler_1.MaxLength = 3
        Me._txtPrescaler_1.Name = "_txtPrescaler_1"
        Me._txtPrescaler_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPrescaler_1.Size = New System.Drawing.Size(34, 20)
        Me._txtPrescaler_1.TabIndex = 10
        Me._txtPrescaler_1.TabStop = False
        Me._txtPrescaler_1.Tag = "0"
        Me._txtPrescaler_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtPrescaler_1.Visible = False
        Me._txtPrescaler_2.AcceptsReturn = True
        Me._txtPrescaler_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtPrescaler_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPrescaler_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrescaler.SetIndex(Me._txtPrescaler_2, CType(2, Short))
        Me._txtPrescaler_2.Location = New System.Drawing.Point(909, 429)
        Me._txtPrescaler_2.MaxLength = 3
        Me._txtPrescaler_2.Name = "_txtPrescaler_2"
        Me._txtPrescaler_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPrescaler_2.Size = New System.Drawing.Size(34, 20)
        Me._txtPrescaler_2.TabIndex = 20
        Me._txtPrescaler_2.TabStop = False
        Me._txtPrescaler_2.Tag = "0"
        Me._txtPrescaler_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtPrescaler_2.Visible = False
        Me._txtPrescaler_3.AcceptsReturn = True
        Me._txtPrescaler_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtPrescaler_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPrescaler_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrescaler.SetIndex(Me._txtPrescaler_3, CType(3, Short))
        Me._txtPrescaler_3.Location = New System.Drawing.Point(909, 447)
        Me._txtPrescaler_3.MaxLength = 3
        Me._txtPrescaler_3.Name = "_txtPrescaler_3"
        Me._txtPrescaler_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPrescaler_3.Size = New System.Drawing.Size(34, 20)
        Me._txtPrescaler_3.TabIndex = 30
        Me._txtPrescaler_3.TabStop = False
        Me._txtPrescaler_3.Tag = "0"
        Me._txtPrescaler_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtPrescaler_3.Visible = False
        Me._txtPrescaler_4.AcceptsReturn = True
        Me._txtPrescaler_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtPrescaler_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPrescaler_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrescaler.SetIndex(Me._txtPrescaler_4, CType(4, Short))
        Me._txtPrescaler_4.Location = New System.Drawing.Point(909, 465)
        Me._txtPrescaler_4.MaxLength = 3
        Me._txtPrescaler_4.Name = "_txtPrescaler_4"
        Me._txtPrescaler_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPrescaler_4.Size = New System.Drawing.Size(34, 20)
        Me._txtPrescaler_4.TabIndex = 40
        Me._txtPrescaler_4.TabStop = False
        Me._txtPrescaler_4.Tag = "0"
        Me._txtPrescaler_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtPrescaler_4.Visible = False
        Me._txtPrescaler_5.AcceptsReturn = True
        Me._txtPrescaler_5.BackColor = System.Drawing.SystemColors.Window
        Me._txtPrescaler_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPrescaler_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrescaler.SetIndex(Me._txtPrescaler_5, CType(5, Short))
        Me._txtPrescaler_5.Location = New System.Drawing.Point(909, 483)
        Me._txtPrescaler_5.MaxLength = 3
        Me._txtPrescaler_5.Name = "_txtPrescaler_5"
        Me._txtPrescaler_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPrescaler_5.Size = New System.Drawing.Size(34, 20)
        Me._txtPrescaler_5.TabIndex = 50
        Me._txtPrescaler_5.TabStop = False
        Me._txtPrescaler_5.Tag = "0"
        Me._txtPrescaler_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtPrescaler_5.Visible = False
        Me._txtPrescaler_6.AcceptsReturn = True
        Me._txtPrescaler_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtPrescaler_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPrescaler_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrescaler.SetIndex(Me._txtPrescaler_6, CType(6, Short))
        Me._txtPrescaler_6.Location = New System.Drawing.Point(909, 501)
        Me._txtPrescaler_6.MaxLength = 3
        Me._txtPrescaler_6.Name = "_txtPrescaler_6"
        Me._txtPrescaler_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPrescaler_6.Size = New System.Drawing.Size(34, 20)
        Me._txtPrescaler_6.TabIndex = 60
        Me._txtPrescaler_6.TabStop = False
        Me._txtPrescaler_6.Tag = "0"
        Me._txtPrescaler_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtPrescaler_6.Visible = False
        Me._txtPrescaler_7.AcceptsReturn = True
        Me._txtPrescaler_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtPrescaler_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPrescaler_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrescaler.SetIndex(Me._txtPrescaler_7, CType(7, Short))
        Me._txtPrescaler_7.Location = New System.Drawing.Point(909, 519)
        Me._txtPrescaler_7.MaxLength = 3
        Me._txtPrescaler_7.Name = "_txtPrescaler_7"
        Me._txtPrescaler_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPrescaler_7.Size = New System.Drawing.Size(34, 20)
        Me._txtPrescaler_7.TabIndex = 70
        Me._txtPrescaler_7.TabStop = False
        Me._txtPrescaler_7.Tag = "0"
        Me._txtPrescaler_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtPrescaler_7.Visible = False
        Me._txtPrescaler_8.AcceptsReturn = True
        Me._txtPrescaler_8.BackColor = System.Drawing.SystemColors.Window
        Me._txtPrescaler_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPrescaler_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrescaler.SetIndex(Me._txtPrescaler_8, CType(8, Short))
        Me._txtPrescaler_8.Location = New System.Drawing.Point(909, 537)
        Me._txtPrescaler_8.MaxLength = 3
        Me._txtPrescaler_8.Name = "_txtPrescaler_8"
        Me._txtPrescaler_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPrescaler_8.Size = New System.Drawing.Size(34, 20)
        Me._txtPrescaler_8.TabIndex = 80
        Me._txtPrescaler_8.TabStop = False
        Me._txtPrescaler_8.Tag = "0"
        Me._txtPrescaler_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtPrescaler_8.Visible = False
        Me._txtPrescaler_9.AcceptsReturn = True
        Me._txtPrescaler_9.BackColor = System.Drawing.SystemColors.Window
        Me._txtPrescaler_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPrescaler_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrescaler.SetIndex(Me._txtPrescaler_9, CType(9, Short))
        Me._txtPrescaler_9.Location = New System.Drawing.Point(909, 555)
        Me._txtPrescaler_9.MaxLength = 3
        Me._txtPrescaler_9.Name = "_txtPrescaler_9"
        Me._txtPrescaler_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPrescaler_9.Size = New System.Drawing.Size(34, 20)
        Me._txtPrescaler_9.TabIndex = 90
        Me._txtPrescaler_9.TabStop = False
        Me._txtPrescaler_9.Tag = "0"
        Me._txtPrescaler_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtPrescaler_9.Visible = False
        Me._txtPrescaler_10.AcceptsReturn = True
        Me._txtPrescaler_10.BackColor = System.Drawing.SystemColors.Window
        Me._txtPrescaler_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPrescaler_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrescaler.SetIndex(Me._txtPrescaler_10, CType(10, Short))
        Me._txtPrescaler_10.Location = New System.Drawing.Point(909, 573)
        Me._txtPrescaler_10.MaxLength = 3
        Me._txtPrescaler_10.Name = "_txtPrescaler_10"
        Me._txtPrescaler_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPrescaler_10.Size = New System.Drawing.Size(34, 20)
        Me._txtPrescaler_10.TabIndex = 100
        Me._txtPrescaler_10.TabStop = False
        Me._txtPrescaler_10.Tag = "0"
        Me._txtPrescaler_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtPrescaler_10.Visible = False
        Me._txtPrescaler_11.AcceptsReturn = True
        Me._txtPrescaler_11.BackColor = System.Drawing.SystemColors.Window
        Me._txtPrescaler_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPrescaler_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrescaler.SetIndex(Me._txtPrescaler_11, CType(11, Short))
        Me._txtPrescaler_11.Location = New System.Drawing.Point(909, 591)
        Me._txtPrescaler_11.MaxLength = 3
        Me._txtPrescaler_11.Name = "_txtPrescaler_11"
        Me._txtPrescaler_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPrescaler_11.Size = New System.Drawing.Size(34, 20)
        Me._txtPrescaler_11.TabIndex = 110
        Me._txtPrescaler_11.TabStop = False
        Me._txtPrescaler_11.Tag = "0"
        Me._txtPrescaler_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtPrescaler_11.Visible = False
        Me._txtPrescaler_12.AcceptsReturn = True
        Me._txtPrescaler_12.BackColor = System.Drawing.SystemColors.Window
        Me._txtPrescaler_12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPrescaler_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrescaler.SetIndex(Me._txtPrescaler_12, CType(12, Short))
        Me._txtPrescaler_12.Location = New System.Drawing.Point(909, 609)
        Me._txtPrescaler_12.MaxLength = 3
        Me._txtPrescaler_12.Name = "_txtPrescaler_12"
        Me._txtPrescaler_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPrescaler_12.Size = New System.Drawing.Size(34, 20)
        Me._txtPrescaler_12.TabIndex = 120
        Me._txtPrescaler_12.TabStop = False
        Me._txtPrescaler_12.Tag = "0"
        Me._txtPrescaler_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtPrescaler_12.Visible = False
        Me._txtPrescaler_13.AcceptsReturn = True
        Me._txtPrescaler_13.BackColor = System.Drawing.SystemColors.Window
        Me._txtPrescaler_13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPrescaler_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrescaler.SetIndex(Me._txtPrescaler_13, CType(13, Short))
        Me._txtPrescaler_13.Location = New System.Drawing.Point(909, 627)
        Me._txtPrescaler_13.MaxLength = 3
        Me._txtPrescaler_13.Name = "_txtPrescaler_13"
        Me._txtPrescaler_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPrescaler_13.Size = New System.Drawing.Size(34, 20)
        Me._txtPrescaler_13.TabIndex = 130
        Me._txtPrescaler_13.TabStop = False
        Me._txtPrescaler_13.Tag = "0"
        Me._txtPrescaler_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtPrescaler_13.Visible = False
        Me._txtPrescaler_14.AcceptsReturn = True
        Me._txtPrescaler_14.BackColor = System.Drawing.SystemColors.Window
        Me._txtPrescaler_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPrescaler_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrescaler.SetIndex(Me._txtPrescaler_14, CType(14, Short))
        Me._txtPrescaler_14.Location = New System.Drawing.Point(909, 645)
        Me._txtPrescaler_14.MaxLength = 3
        Me._txtPrescaler_14.Name = "_txtPrescaler_14"
        Me._txtPrescaler_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPrescaler_14.Size = New System.Drawing.Size(34, 20)
        Me._txtPrescaler_14.TabIndex = 140
        Me._txtPrescaler_14.TabStop = False
        Me._txtPrescaler_14.Tag = "0"
        Me._txtPrescaler_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtPrescaler_14.Visible = False
        Me._txtPrescaler_15.AcceptsReturn = True
        Me._txtPrescaler_15.BackColor = System.Drawing.SystemColors.Window
        Me._txtPrescaler_15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPrescaler_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrescaler.SetIndex(Me._txtPrescaler_15, CType(15, Short))
        Me._txtPrescaler_15.Location = New System.Drawing.Point(909, 663)
        Me._txtPrescaler_15.MaxLength = 3
        Me._txtPrescaler_15.Name = "_txtPrescaler_15"
        Me._txtPrescaler_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPrescaler_15.Size = New System.Drawing.Size(34, 20)
        Me._txtPrescaler_15.TabIndex = 150
        Me._txtPrescaler_15.TabStop = False
        Me._txtPrescaler_15.Tag = "0"
        Me._txtPrescaler_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtPrescaler_15.Visible = False
        Me._txtReference_0.AcceptsReturn = True
        Me._txtReference_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtReference_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReference_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReference.SetIndex(Me._txtReference_0, CType(0, Short))
        Me._txtReference_0.Location = New System.Drawing.Point(268, 66)
        Me._txtReference_0.MaxLength = 5
        Me._txtReference_0.Name = "_txtReference_0"
        Me._txtReference_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReference_0.Size = New System.Drawing.Size(40, 20)
        Me._txtReference_0.TabIndex = 1
        Me._txtReference_0.Tag = "1"
        Me._txtReference_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me._txtReference_0, "1:2.50KHz   2:5.00KHz   3:6.25KHz   4:7.50KHz   5:10.00KHz   6:12.50KHz")
        Me._txtReference_1.AcceptsReturn = True
        Me._txtReference_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtReference_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReference_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReference.SetIndex(Me._txtReference_1, CType(1, Short))
        Me._txtReference_1.Location = New System.Drawing.Point(268, 84)
        Me._txtReference_1.MaxLength = 5
        Me._txtReference_1.Name = "_txtReference_1"
        Me._txtReference_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReference_1.Size = New System.Drawing.Size(40, 20)
        Me._txtReference_1.TabIndex = 11
        Me._txtReference_1.Tag = "1"
        Me._txtReference_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me._txtReference_1, "1:2.50KHz   2:5.00KHz   3:6.25KHz   4:7.50KHz   5:10.00KHz   6:12.50KHz")
        Me._txtReference_2.AcceptsReturn = True
        Me._txtReference_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtReference_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReference_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReference.SetIndex(Me._txtReference_2, CType(2, Short))
        Me._txtReference_2.Location = New System.Drawing.Point(268, 102)
        Me._txtReference_2.MaxLength = 5
        Me._txtReference_2.Name = "_txtReference_2"
        Me._txtReference_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReference_2.Size = New System.Drawing.Size(40, 20)
        Me._txtReference_2.TabIndex = 21
        Me._txtReference_2.Tag = "1"
        Me._txtReference_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me._txtReference_2, "1:2.50KHz   2:5.00KHz   3:6.25KHz   4:7.50KHz   5:10.00KHz   6:12.50KHz")
        Me._txtReference_3.AcceptsReturn = True
        Me._txtReference_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtReference_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReference_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReference.SetIndex(Me._txtReference_3, CType(3, Short))
        Me._txtReference_3.Location = New System.Drawing.Point(268, 120)
        Me._txtReference_3.MaxLength = 5
        Me._txtReference_3.Name = "_txtReference_3"
        Me._txtReference_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReference_3.Size = New System.Drawing.Size(40, 20)
        Me._txtReference_3.TabIndex = 31
        Me._txtReference_3.Tag = "1"
        Me._txtReference_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me._txtReference_3, "1:2.50KHz   2:5.00KHz   3:6.25KHz   4:7.50KHz   5:10.00KHz   6:12.50KHz")
        Me._txtReference_4.AcceptsReturn = True
        Me._txtReference_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtReference_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReference_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReference.SetIndex(Me._txtReference_4, CType(4, Short))
        Me._txtReference_4.Location = New System.Drawing.Point(268, 138)
        Me._txtReference_4.MaxLength = 5
        Me._txtReference_4.Name = "_txtReference_4"
        Me._txtReference_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReference_4.Size = New System.Drawing.Size(40, 20)
        Me._txtReference_4.TabIndex = 41
        Me._txtReference_4.Tag = "1"
        Me._txtReference_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me._txtReference_4, "1:2.50KHz   2:5.00KHz   3:6.25KHz   4:7.50KHz   5:10.00KHz   6:12.50KHz")
        Me._txtReference_5.AcceptsReturn = True
        Me._txtReference_5.BackColor = System.Drawing.SystemColors.Window
        Me._txtReference_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReference_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReference.SetIndex(Me._txtReference_5, CType(5, Short))
        Me._txtReference_5.Location = New System.Drawing.Point(268, 156)
        Me._txtReference_5.MaxLength = 5
        Me._txtReference_5.Name = "_txtReference_5"
        Me._txtReference_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReference_5.Size = New System.Drawing.Size(40, 20)
        Me._txtReference_5.TabIndex = 51
        Me._txtReference_5.Tag = "1"
        Me._txtReference_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me._txtReference_5, "1:2.50KHz   2:5.00KHz   3:6.25KHz   4:7.50KHz   5:10.00KHz   6:12.50KHz")
        Me._txtReference_6.AcceptsReturn = True
        Me._txtReference_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtReference_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReference_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReference.SetIndex(Me._txtReference_6, CType(6, Short))
        Me._txtReference_6.Location = New System.Drawing.Point(268, 174)
        Me._txtReference_6.MaxLength = 5
        Me._txtReference_6.Name = "_txtReference_6"
        Me._txtReference_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReference_6.Size = New System.Drawing.Size(40, 20)
        Me._txtReference_6.TabIndex = 61
        Me._txtReference_6.Tag = "1"
        Me._txtReference_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me._txtReference_6, "1:2.50KHz   2:5.00KHz   3:6.25KHz   4:7.50KHz   5:10.00KHz   6:12.50KHz")
        Me._txtReference_7.AcceptsReturn = True
        Me._txtReference_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtReference_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReference_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReference.SetIndex(Me._txtReference_7, CType(7, Short))
        Me._txtReference_7.Location = New System.Drawing.Point(268, 192)
        Me._txtReference_7.MaxLength = 5
        Me._txtReference_7.Name = "_txtReference_7"
        Me._txtReference_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReference_7.Size = New System.Drawing.Size(40, 20)
        Me._txtReference_7.TabIndex = 71
        Me._txtReference_7.Tag = "1"
        Me._txtReference_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me._txtReference_7, "1:2.50KHz   2:5.00KHz   3:6.25KHz   4:7.50KHz   5:10.00KHz   6:12.50KHz")
        Me._txtReference_8.AcceptsReturn = True
        Me._txtReference_8.BackColor = System.Drawing.SystemColors.Window
        Me._txtReference_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReference_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReference.SetIndex(Me._txtReference_8, CType(8, Short))
        Me._txtReference_8.Location = New System.Drawing.Point(268, 210)
        Me._txtReference_8.MaxLength = 5
        Me._txtReference_8.Name = "_txtReference_8"
        Me._txtReference_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReference_8.Size = New System.Drawing.Size(40, 20)
        Me._txtReference_8.TabIndex = 81
        Me._txtReference_8.Tag = "1"
        Me._txtReference_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me._txtReference_8, "1:2.50KHz   2:5.00KHz   3:6.25KHz   4:7.50KHz   5:10.00KHz   6:12.50KHz")
        Me._txtReference_9.AcceptsReturn = True
        Me._txtReference_9.BackColor = System.Drawing.SystemColors.Window
        Me._txtReference_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReference_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReference.SetIndex(Me._txtReference_9, CType(9, Short))
        Me._txtReference_9.Location = New System.Drawing.Point(268, 228)
        Me._txtReference_9.MaxLength = 5
        Me._txtReference_9.Name = "_txtReference_9"
        Me._txtReference_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReference_9.Size = New System.Drawing.Size(40, 20)
        Me._txtReference_9.TabIndex = 91
        Me._txtReference_9.Tag = "1"
        Me._txtReference_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me._txtReference_9, "1:2.50KHz   2:5.00KHz   3:6.25KHz   4:7.50KHz   5:10.00KHz   6:12.50KHz")
        Me._txtReference_10.AcceptsReturn = True
        Me._txtReference_10.BackColor = System.Drawing.SystemColors.Window
        Me._txtReference_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReference_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReference.SetIndex(Me._txtReference_10, CType(10, Short))
        Me._txtReference_10.Location = New System.Drawing.Point(268, 246)
        Me._txtReference_10.MaxLength = 5
        Me._txtReference_10.Name = "_txtReference_10"
        Me._txtReference_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReference_10.Size = New System.Drawing.Size(40, 20)
        Me._txtReference_10.TabIndex = 101
        Me._txtReference_10.Tag = "1"
        Me._txtReference_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me._txtReference_10, "1:2.50KHz   2:5.00KHz   3:6.25KHz   4:7.50KHz   5:10.00KHz   6:12.50KHz")
        Me._txtReference_11.AcceptsReturn = True
    End Sub
End Class
