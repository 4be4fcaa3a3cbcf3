Option Strict Off
Option Explicit On
Partial Friend Class frmChannel
	Inherits System.Windows.Forms.Form
	
	'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        Me._optSH_0.TabIndex = 256
        Me._optSH_0.TabStop = True
        Me._optSH_0.Text = "ON"
        Me._optSH_0.UseVisualStyleBackColor = False
        Me._optSH_1.BackColor = System.Drawing.Color.Transparent
        Me._optSH_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optSH_1.ForeColor = System.Drawing.Color.White
        Me.optSH.SetIndex(Me._optSH_1, CType(1, Short))
        Me._optSH_1.Location = New System.Drawing.Point(23, 39)
        Me._optSH_1.Name = "_optSH_1"
        Me._optSH_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optSH_1.Size = New System.Drawing.Size(48, 15)
        Me._optSH_1.TabIndex = 255
        Me._optSH_1.TabStop = True
        Me._optSH_1.Text = "OFF"
        Me._optSH_1.UseVisualStyleBackColor = False
        Me._optSR_0.BackColor = System.Drawing.Color.Transparent
        Me._optSR_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optSR_0.ForeColor = System.Drawing.Color.White
        Me.optSR.SetIndex(Me._optSR_0, CType(0, Short))
        Me._optSR_0.Location = New System.Drawing.Point(23, 19)
        Me._optSR_0.Name = "_optSR_0"
        Me._optSR_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optSR_0.Size = New System.Drawing.Size(42, 15)
        Me._optSR_0.TabIndex = 253
        Me._optSR_0.TabStop = True
        Me._optSR_0.Text = "ON"
        Me._optSR_0.UseVisualStyleBackColor = False
        Me._optSR_1.BackColor = System.Drawing.Color.Transparent
        Me._optSR_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optSR_1.ForeColor = System.Drawing.Color.White
        Me.optSR.SetIndex(Me._optSR_1, CType(1, Short))
        Me._optSR_1.Location = New System.Drawing.Point(23, 39)
        Me._optSR_1.Name = "_optSR_1"
        Me._optSR_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optSR_1.Size = New System.Drawing.Size(51, 15)
        Me._optSR_1.TabIndex = 252
        Me._optSR_1.TabStop = True
        Me._optSR_1.Text = "OFF"
        Me._optSR_1.UseVisualStyleBackColor = False
        Me._optTxPower_0.BackColor = System.Drawing.Color.Transparent
        Me._optTxPower_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optTxPower_0.ForeColor = System.Drawing.Color.White
        Me.optTxPower.SetIndex(Me._optTxPower_0, CType(0, Short))
        Me._optTxPower_0.Location = New System.Drawing.Point(23, 19)
        Me._optTxPower_0.Name = "_optTxPower_0"
        Me._optTxPower_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optTxPower_0.Size = New System.Drawing.Size(51, 16)
        Me._optTxPower_0.TabIndex = 265
        Me._optTxPower_0.TabStop = True
        Me._optTxPower_0.Text = "High"
        Me._optTxPower_0.UseVisualStyleBackColor = False
        Me._optTxPower_1.BackColor = System.Drawing.Color.Transparent
        Me._optTxPower_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optTxPower_1.ForeColor = System.Drawing.Color.White
        Me.optTxPower.SetIndex(Me._optTxPower_1, CType(1, Short))
        Me._optTxPower_1.Location = New System.Drawing.Point(23, 39)
        Me._optTxPower_1.Name = "_optTxPower_1"
        Me._optTxPower_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optTxPower_1.Size = New System.Drawing.Size(50, 16)
        Me._optTxPower_1.TabIndex = 264
        Me._optTxPower_1.TabStop = True
        Me._optTxPower_1.Text = "Low"
        Me._optTxPower_1.UseVisualStyleBackColor = False
        Me._optWideNarrow_0.BackColor = System.Drawing.Color.Transparent
        Me._optWideNarrow_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optWideNarrow_0.ForeColor = System.Drawing.Color.White
        Me.optWideNarrow.SetIndex(Me._optWideNarrow_0, CType(0, Short))
        Me._optWideNarrow_0.Location = New System.Drawing.Point(23, 19)
        Me._optWideNarrow_0.Name = "_optWideNarrow_0"
        Me._optWideNarrow_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optWideNarrow_0.Size = New System.Drawing.Size(70, 15)
        Me._optWideNarrow_0.TabIndex = 277
        Me._optWideNarrow_0.TabStop = True
        Me._optWideNarrow_0.Text = "Wide"
        Me._optWideNarrow_0.UseVisualStyleBackColor = False
        Me._optWideNarrow_1.BackColor = System.Drawing.Color.Transparent
        Me._optWideNarrow_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optWideNarrow_1.ForeColor = System.Drawing.Color.White
        Me.optWideNarrow.SetIndex(Me._optWideNarrow_1, CType(1, Short))
        Me._optWideNarrow_1.Location = New System.Drawing.Point(23, 39)
        Me._optWideNarrow_1.Name = "_optWideNarrow_1"
        Me._optWideNarrow_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optWideNarrow_1.Size = New System.Drawing.Size(78, 15)
        Me._optWideNarrow_1.TabIndex = 276
        Me._optWideNarrow_1.TabStop = True
        Me._optWideNarrow_1.Text = "Narrow"
        Me._optWideNarrow_1.UseVisualStyleBackColor = False
        Me._optWideNarrow_2.BackColor = System.Drawing.Color.Transparent
        Me._optWideNarrow_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optWideNarrow_2.ForeColor = System.Drawing.Color.White
        Me.optWideNarrow.SetIndex(Me._optWideNarrow_2, CType(2, Short))
        Me._optWideNarrow_2.Location = New System.Drawing.Point(23, 59)
        Me._optWideNarrow_2.Name = "_optWideNarrow_2"
        Me._optWideNarrow_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optWideNarrow_2.Size = New System.Drawing.Size(70, 15)
        Me._optWideNarrow_2.TabIndex = 275
        Me._optWideNarrow_2.TabStop = True
        Me._optWideNarrow_2.Text = "4KHz"
        Me._optWideNarrow_2.UseVisualStyleBackColor = False
        Me._optWideNarrow_2.Visible = False
        Me.txtALGID.SetIndex(Me._txtALGID_0, CType(0, Short))
        Me._txtALGID_0.Location = New System.Drawing.Point(1090, 395)
        Me._txtALGID_0.Name = "_txtALGID_0"
        Me._txtALGID_0.Size = New System.Drawing.Size(78, 20)
        Me._txtALGID_0.TabIndex = 15
        Me._txtALGID_0.Tag = "119"
        Me._txtALGID_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtALGID_0.Visible = False
        Me.txtALGID.SetIndex(Me._txtALGID_1, CType(1, Short))
        Me._txtALGID_1.Location = New System.Drawing.Point(1090, 413)
        Me._txtALGID_1.Name = "_txtALGID_1"
        Me._txtALGID_1.Size = New System.Drawing.Size(78, 20)
        Me._txtALGID_1.TabIndex = 115
        Me._txtALGID_1.Tag = "119"
        Me._txtALGID_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtALGID_1.Visible = False
        Me.txtALGID.SetIndex(Me._txtALGID_2, CType(2, Short))
        Me._txtALGID_2.Location = New System.Drawing.Point(1090, 431)
        Me._txtALGID_2.Name = "_txtALGID_2"
        Me._txtALGID_2.Size = New System.Drawing.Size(78, 20)
        Me._txtALGID_2.TabIndex = 215
        Me._txtALGID_2.Tag = "119"
        Me._txtALGID_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtALGID_2.Visible = False
        Me.txtALGID.SetIndex(Me._txtALGID_3, CType(3, Short))
        Me._txtALGID_3.Location = New System.Drawing.Point(1090, 449)
        Me._txtALGID_3.Name = "_txtALGID_3"
        Me._txtALGID_3.Size = New System.Drawing.Size(78, 20)
        Me._txtALGID_3.TabIndex = 315
        Me._txtALGID_3.Tag = "119"
        Me._txtALGID_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtALGID_3.Visible = False
        Me.txtALGID.SetIndex(Me._txtALGID_4, CType(4, Short))
        Me._txtALGID_4.Location = New System.Drawing.Point(1090, 467)
        Me._txtALGID_4.Name = "_txtALGID_4"
        Me._txtALGID_4.Size = New System.Drawing.Size(78, 20)
        Me._txtALGID_4.TabIndex = 415
        Me._txtALGID_4.Tag = "119"
        Me._txtALGID_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtALGID_4.Visible = False
        Me.txtALGID.SetIndex(Me._txtALGID_5, CType(5, Short))
        Me._txtALGID_5.Location = New System.Drawing.Point(1090, 485)
        Me._txtALGID_5.Name = "_txtALGID_5"
        Me._txtALGID_5.Size = New System.Drawing.Size(78, 20)
        Me._txtALGID_5.TabIndex = 515
        Me._txtALGID_5.Tag = "119"
        Me._txtALGID_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtALGID_5.Visible = False
        Me.txtALGID.SetIndex(Me._txtALGID_6, CType(6, Short))
        Me._txtALGID_6.Location = New System.Drawing.Point(1090, 503)
        Me._txtALGID_6.Name = "_txtALGID_6"
        Me._txtALGID_6.Size = New System.Drawing.Size(78, 20)
        Me._txtALGID_6.TabIndex = 615
        Me._txtALGID_6.Tag = "119"
        Me._txtALGID_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtALGID_6.Visible = False
        Me.txtALGID.SetIndex(Me._txtALGID_7, CType(7, Short))
        Me._txtALGID_7.Location = New System.Drawing.Point(1090, 521)
        Me._txtALGID_7.Name = "_txtALGID_7"
        Me._txtALGID_7.Size = New System.Drawing.Size(78, 20)
        Me._txtALGID_7.TabIndex = 715
        Me._txtALGID_7.Tag = "119"
        Me._txtALGID_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtALGID_7.Visible = False
        Me.txtALGID.SetIndex(Me._txtALGID_8, CType(8, Short))
        Me._txtALGID_8.Location = New System.Drawing.Point(1090, 539)
        Me._txtALGID_8.Name = "_txtALGID_8"
        Me._txtALGID_8.Size = New System.Drawing.Size(78, 20)
        Me._txtALGID_8.TabIndex = 815
        Me._txtALGID_8.Tag = "119"
        Me._txtALGID_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtALGID_8.Visible = False
        Me.txtALGID.SetIndex(Me._txtALGID_9, CType(9, Short))
        Me._txtALGID_9.Location = New System.Drawing.Point(1090, 557)
        Me._txtALGID_9.Name = "_txtALGID_9"
        Me._txtALGID_9.Size = New System.Drawing.Size(78, 20)
        Me._txtALGID_9.TabIndex = 915
        Me._txtALGID_9.Tag = "119"
        Me._txtALGID_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtALGID_9.Visible = False
        Me.txtALGID.SetIndex(Me._txtALGID_10, CType(10, Short))
        Me._txtALGID_10.Location = New System.Drawing.Point(1090, 575)
        Me._txtALGID_10.Name = "_txtALGID_10"
        Me._txtALGID_10.Size = New System.Drawing.Size(78, 20)
        Me._txtALGID_10.TabIndex = 1015
        Me._txtALGID_10.Tag = "119"
        Me._txtALGID_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtALGID_10.Visible = False
        Me.txtALGID.SetIndex(Me._txtALGID_11, CType(11, Short))
        Me._txtALGID_11.Location = New System.Drawing.Point(1090, 593)
        Me._txtALGID_11.Name = "_txtALGID_11"
        Me._txtALGID_11.Size = New System.Drawing.Size(78, 20)
        Me._txtALGID_11.TabIndex = 1115
        Me._txtALGID_11.Tag = "119"
        Me._txtALGID_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtALGID_11.Visible = False
        Me.txtALGID.SetIndex(Me._txtALGID_12, CType(12, Short))
        Me._txtALGID_12.Location = New System.Drawing.Point(1090, 611)
        Me._txtALGID_12.Name = "_txtALGID_12"
        Me._txtALGID_12.Size = New System.Drawing.Size(78, 20)
        Me._txtALGID_12.TabIndex = 1215
        Me._txtALGID_12.Tag = "119"
        Me._txtALGID_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtALGID_12.Visible = False
        Me.txtALGID.SetIndex(Me._txtALGID_13, CType(13, Short))
        Me._txtALGID_13.Location = New System.Drawing.Point(1090, 629)
        Me._txtALGID_13.Name = "_txtALGID_13"
        Me._txtALGID_13.Size = New System.Drawing.Size(78, 20)
        Me._txtALGID_13.TabIndex = 1315
        Me._txtALGID_13.Tag = "119"
        Me._txtALGID_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtALGID_13.Visible = False
        Me.txtALGID.SetIndex(Me._txtALGID_14, CType(14, Short))
        Me._txtALGID_14.Location = New System.Drawing.Point(1090, 647)
        Me._txtALGID_14.Name = "_txtALGID_14"
        Me._txtALGID_14.Size = New System.Drawing.Size(78, 20)
        Me._txtALGID_14.TabIndex = 1415
        Me._txtALGID_14.Tag = "119"
        Me._txtALGID_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtALGID_14.Visible = False
        Me.txtALGID.SetIndex(Me._txtALGID_15, CType(15, Short))
        Me._txtALGID_15.Location = New System.Drawing.Point(1090, 665)
        Me._txtALGID_15.Name = "_txtALGID_15"
        Me._txtALGID_15.Size = New System.Drawing.Size(78, 20)
        Me._txtALGID_15.TabIndex = 1515
        Me._txtALGID_15.Tag = "119"
        Me._txtALGID_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtALGID_15.Visible = False
        Me._txtCTCSS_0.AcceptsReturn = True
        Me._txtCTCSS_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtCTCSS_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCTCSS_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCTCSS.SetIndex(Me._txtCTCSS_0, CType(0, Short))
        Me._txtCTCSS_0.Location = New System.Drawing.Point(161, 18)
        Me._txtCTCSS_0.MaxLength = 5
        Me._txtCTCSS_0.Name = "_txtCTCSS_0"
        Me._txtCTCSS_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCTCSS_0.Size = New System.Drawing.Size(40, 20)
        Me._txtCTCSS_0.TabIndex = 4
        Me._txtCTCSS_0.Tag = "8"
        Me._txtCTCSS_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtCTCSS_1.AcceptsReturn = True
        Me._txtCTCSS_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtCTCSS_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCTCSS_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCTCSS.SetIndex(Me._txtCTCSS_1, CType(1, Short))
        Me._txtCTCSS_1.Location = New System.Drawing.Point(161, 36)
        Me._txtCTCSS_1.MaxLength = 5
        Me._txtCTCSS_1.Name = "_txtCTCSS_1"
        Me._txtCTCSS_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCTCSS_1.Size = New System.Drawing.Size(40, 20)
        Me._txtCTCSS_1.TabIndex = 104
        Me._txtCTCSS_1.Tag = "8"
        Me._txtCTCSS_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtCTCSS_2.AcceptsReturn = True
        Me._txtCTCSS_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtCTCSS_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCTCSS_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCTCSS.SetIndex(Me._txtCTCSS_2, CType(2, Short))
        Me._txtCTCSS_2.Location = New System.Drawing.Point(161, 54)
        Me._txtCTCSS_2.MaxLength = 5
        Me._txtCTCSS_2.Name = "_txtCTCSS_2"
        Me._txtCTCSS_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCTCSS_2.Size = New System.Drawing.Size(40, 20)
        Me._txtCTCSS_2.TabIndex = 204
        Me._txtCTCSS_2.Tag = "8"
        Me._txtCTCSS_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtCTCSS_3.AcceptsReturn = True
        Me._txtCTCSS_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtCTCSS_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCTCSS_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCTCSS.SetIndex(Me._txtCTCSS_3, CType(3, Short))
        Me._txtCTCSS_3.Location = New System.Drawing.Point(161, 72)
        Me._txtCTCSS_3.MaxLength = 5
        Me._txtCTCSS_3.Name = "_txtCTCSS_3"
        Me._txtCTCSS_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCTCSS_3.Size = New System.Drawing.Size(40, 20)
        Me._txtCTCSS_3.TabIndex = 304
        Me._txtCTCSS_3.Tag = "8"
        Me._txtCTCSS_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtCTCSS_4.AcceptsReturn = True
        Me._txtCTCSS_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtCTCSS_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCTCSS_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCTCSS.SetIndex(Me._txtCTCSS_4, CType(4, Short))
        Me._txtCTCSS_4.Location = New System.Drawing.Point(161, 90)
        Me._txtCTCSS_4.MaxLength = 5
        Me._txtCTCSS_4.Name = "_txtCTCSS_4"
        Me._txtCTCSS_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCTCSS_4.Size = New System.Drawing.Size(40, 20)
        Me._txtCTCSS_4.TabIndex = 404
        Me._txtCTCSS_4.Tag = "8"
        Me._txtCTCSS_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtCTCSS_5.AcceptsReturn = True
        Me._txtCTCSS_5.BackColor = System.Drawing.SystemColors.Window
        Me._txtCTCSS_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCTCSS_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCTCSS.SetIndex(Me._txtCTCSS_5, CType(5, Short))
        Me._txtCTCSS_5.Location = New System.Drawing.Point(161, 108)
        Me._txtCTCSS_5.MaxLength = 5
        Me._txtCTCSS_5.Name = "_txtCTCSS_5"
        Me._txtCTCSS_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCTCSS_5.Size = New System.Drawing.Size(40, 20)
        Me._txtCTCSS_5.TabIndex = 504
        Me._txtCTCSS_5.Tag = "8"
        Me._txtCTCSS_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtCTCSS_6.AcceptsReturn = True
        Me._txtCTCSS_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtCTCSS_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCTCSS_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCTCSS.SetIndex(Me._txtCTCSS_6, CType(6, Short))
        Me._txtCTCSS_6.Location = New System.Drawing.Point(161, 126)
        Me._txtCTCSS_6.MaxLength = 5
        Me._txtCTCSS_6.Name = "_txtCTCSS_6"
        Me._txtCTCSS_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCTCSS_6.Size = New System.Drawing.Size(40, 20)
        Me._txtCTCSS_6.TabIndex = 604
        Me._txtCTCSS_6.Tag = "8"
        Me._txtCTCSS_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtCTCSS_7.AcceptsReturn = True
        Me._txtCTCSS_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtCTCSS_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCTCSS_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCTCSS.SetIndex(Me._txtCTCSS_7, CType(7, Short))
        Me._txtCTCSS_7.Location = New System.Drawing.Point(161, 144)
        Me._txtCTCSS_7.MaxLength = 5
        Me._txtCTCSS_7.Name = "_txtCTCSS_7"
        Me._txtCTCSS_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCTCSS_7.Size = New System.Drawing.Size(40, 20)
        Me._txtCTCSS_7.TabIndex = 704
        Me._txtCTCSS_7.Tag = "8"
        Me._txtCTCSS_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtCTCSS_8.AcceptsReturn = True
        Me._txtCTCSS_8.BackColor = System.Drawing.SystemColors.Window
        Me._txtCTCSS_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCTCSS_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCTCSS.SetIndex(Me._txtCTCSS_8, CType(8, Short))
        Me._txtCTCSS_8.Location = New System.Drawing.Point(161, 162)
        Me._txtCTCSS_8.MaxLength = 5
        Me._txtCTCSS_8.Name = "_txtCTCSS_8"
        Me._txtCTCSS_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCTCSS_8.Size = New System.Drawing.Size(40, 20)
        Me._txtCTCSS_8.TabIndex = 804
        Me._txtCTCSS_8.Tag = "8"
        Me._txtCTCSS_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtCTCSS_9.AcceptsReturn = True
        Me._txtCTCSS_9.BackColor = System.Drawing.SystemColors.Window
        Me._txtCTCSS_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCTCSS_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCTCSS.SetIndex(Me._txtCTCSS_9, CType(9, Short))
        Me._txtCTCSS_9.Location = New System.Drawing.Point(161, 180)
        Me._txtCTCSS_9.MaxLength = 5
        Me._txtCTCSS_9.Name = "_txtCTCSS_9"
        Me._txtCTCSS_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCTCSS_9.Size = New System.Drawing.Size(40, 20)
        Me._txtCTCSS_9.TabIndex = 904
        Me._txtCTCSS_9.Tag = "8"
        Me._txtCTCSS_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtCTCSS_10.AcceptsReturn = True
        Me._txtCTCSS_10.BackColor = System.Drawing.SystemColors.Window
        Me._txtCTCSS_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCTCSS_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCTCSS.SetIndex(Me._txtCTCSS_10, CType(10, Short))
        Me._txtCTCSS_10.Location = New System.Drawing.Point(161, 198)
        Me._txtCTCSS_10.MaxLength = 5
        Me._txtCTCSS_10.Name = "_txtCTCSS_10"
        Me._txtCTCSS_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCTCSS_10.Size = New System.Drawing.Size(40, 20)
        Me._txtCTCSS_10.TabIndex = 1004
        Me._txtCTCSS_10.Tag = "8"
        Me._txtCTCSS_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtCTCSS_11.AcceptsReturn = True
        Me._txtCTCSS_11.BackColor = System.Drawing.SystemColors.Window
        Me._txtCTCSS_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCTCSS_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCTCSS.SetIndex(Me._txtCTCSS_11, CType(11, Short))
        Me._txtCTCSS_11.Location = New System.Drawing.Point(161, 216)
        Me._txtCTCSS_11.MaxLength = 5
        Me._txtCTCSS_11.Name = "_txtCTCSS_11"
        Me._txtCTCSS_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCTCSS_11.Size = New System.Drawing.Size(40, 20)
        Me._txtCTCSS_11.TabIndex = 1104
        Me._txtCTCSS_11.Tag = "8"
        Me._txtCTCSS_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtCTCSS_12.AcceptsReturn = True
        Me._txtCTCSS_12.BackColor = System.Drawing.SystemColors.Window
        Me._txtCTCSS_12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCTCSS_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCTCSS.SetIndex(Me._txtCTCSS_12, CType(12, Short))
        Me._txtCTCSS_12.Location = New System.Drawing.Point(161, 234)
        Me._txtCTCSS_12.MaxLength = 5
        Me._txtCTCSS_12.Name = "_txtCTCSS_12"
        Me._txtCTCSS_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCTCSS_12.Size = New System.Drawing.Size(40, 20)
        Me._txtCTCSS_12.TabIndex = 1204
        Me._txtCTCSS_12.Tag = "8"
        Me._txtCTCSS_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtCTCSS_13.AcceptsReturn = True
        Me._txtCTCSS_13.BackColor = System.Drawing.SystemColors.Window
        Me._txtCTCSS_13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCTCSS_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCTCSS.SetIndex(Me._txtCTCSS_13, CType(13, Short))
        Me._txtCTCSS_13.Location = New System.Drawing.Point(161, 252)
        Me._txtCTCSS_13.MaxLength = 5
        Me._txtCTCSS_13.Name = "_txtCTCSS_13"
        Me._txtCTCSS_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCTCSS_13.Size = New System.Drawing.Size(40, 20)
        Me._txtCTCSS_13.TabIndex = 1304
        Me._txtCTCSS_13.Tag = "8"
        Me._txtCTCSS_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtCTCSS_14.AcceptsReturn = True
        Me._txtCTCSS_14.BackColor = System.Drawing.SystemColors.Window
        Me._txtCTCSS_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCTCSS_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCTCSS.SetIndex(Me._txtCTCSS_14, CType(14, Short))
        Me._txtCTCSS_14.Location = New System.Drawing.Point(161, 270)
        Me._txtCTCSS_14.MaxLength = 5
        Me._txtCTCSS_14.Name = "_txtCTCSS_14"
        Me._txtCTCSS_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCTCSS_14.Size = New System.Drawing.Size(40, 20)
        Me._txtCTCSS_14.TabIndex = 1404
        Me._txtCTCSS_14.Tag = "8"
        Me._txtCTCSS_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtCTCSS_15.AcceptsReturn = True
        Me._txtCTCSS_15.BackColor = System.Drawing.SystemColors.Window
        Me._txtCTCSS_15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCTCSS_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCTCSS.SetIndex(Me._txtCTCSS_15, CType(15, Short))
        Me._txtCTCSS_15.Location = New System.Drawing.Point(161, 288)
        Me._txtCTCSS_15.MaxLength = 5
        Me._txtCTCSS_15.Name = "_txtCTCSS_15"
        Me._txtCTCSS_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCTCSS_15.Size = New System.Drawing.Size(40, 20)
        Me._txtCTCSS_15.TabIndex = 1504
        Me._txtCTCSS_15.Tag = "8"
        Me._txtCTCSS_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtDCS_0.AcceptsReturn = True
        Me._txtDCS_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtDCS_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDCS_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDCS.SetIndex(Me._txtDCS_0, CType(0, Short))
        Me._txtDCS_0.Location = New System.Drawing.Point(241, 18)
        Me._txtDCS_0.MaxLength = 3
        Me._txtDCS_0.Name = "_txtDCS_0"
        Me._txtDCS_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDCS_0.Size = New System.Drawing.Size(40, 20)
        Me._txtDCS_0.TabIndex = 6
        Me._txtDCS_0.Tag = "9"
        Me._txtDCS_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtDCS_1.AcceptsReturn = True
        Me._txtDCS_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtDCS_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDCS_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDCS.SetIndex(Me._txtDCS_1, CType(1, Short))
        Me._txtDCS_1.Location = New System.Drawing.Point(241, 36)
        Me._txtDCS_1.MaxLength = 3
        Me._txtDCS_1.Name = "_txtDCS_1"
        Me._txtDCS_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDCS_1.Size = New System.Drawing.Size(40, 20)
        Me._txtDCS_1.TabIndex = 106
        Me._txtDCS_1.Tag = "9"
        Me._txtDCS_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtDCS_2.AcceptsReturn = True
        Me._txtDCS_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtDCS_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDCS_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDCS.SetIndex(Me._txtDCS_2, CType(2, Short))
        Me._txtDCS_2.Location = New System.Drawing.Point(241, 54)
        Me._txtDCS_2.MaxLength = 3
        Me._txtDCS_2.Name = "_txtDCS_2"
        Me._txtDCS_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDCS_2.Size = New System.Drawing.Size(40, 20)
        Me._txtDCS_2.TabIndex = 206
        Me._txtDCS_2.Tag = "9"
        Me._txtDCS_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtDCS_3.AcceptsReturn = True
        Me._txtDCS_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtDCS_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDCS_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDCS.SetIndex(Me._txtDCS_3, CType(3, Short))
        Me._txtDCS_3.Location = New System.Drawing.Point(241, 72)
        Me._txtDCS_3.MaxLength = 3
        Me._txtDCS_3.Name = "_txtDCS_3"
        Me._txtDCS_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDCS_3.Size = New System.Drawing.Size(40, 20)
        Me._txtDCS_3.TabIndex = 306
        Me._txtDCS_3.Tag = "9"
        Me._txtDCS_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtDCS_4.AcceptsReturn = True
        Me._txtDCS_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtDCS_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDCS_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDCS.SetIndex(Me._txtDCS_4, CType(4, Short))
        Me._txtDCS_4.Location = New System.Drawing.Point(241, 90)
        Me._txtDCS_4.MaxLength = 3
        Me._txtDCS_4.Name = "_txtDCS_4"
        Me._txtDCS_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDCS_4.Size = New System.Drawing.Size(40, 20)
        Me._txtDCS_4.TabIndex = 406
        Me._txtDCS_4.Tag = "9"
        Me._txtDCS_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtDCS_5.AcceptsReturn = True
        Me._txtDCS_5.BackColor = System.Drawing.SystemColors.Window
        Me._txtDCS_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDCS_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDCS.SetIndex(Me._txtDCS_5, CType(5, Short))
        Me._txtDCS_5.Location = New System.Drawing.Point(241, 108)
        Me._txtDCS_5.MaxLength = 3
        Me._txtDCS_5.Name = "_txtDCS_5"
        Me._txtDCS_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDCS_5.Size = New System.Drawing.Size(40, 20)
        Me._txtDCS_5.TabIndex = 506
        Me._txtDCS_5.Tag = "9"
        Me._txtDCS_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtDCS_6.AcceptsReturn = True
        Me._txtDCS_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtDCS_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDCS_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDCS.SetIndex(Me._txtDCS_6, CType(6, Short))
        Me._txtDCS_6.Location = New System.Drawing.Point(241, 126)
        Me._txtDCS_6.MaxLength = 3
        Me._txtDCS_6.Name = "_txtDCS_6"
        Me._txtDCS_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDCS_6.Size = New System.Drawing.Size(40, 20)
        Me._txtDCS_6.TabIndex = 606
        Me._txtDCS_6.Tag = "9"
        Me._txtDCS_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtDCS_7.AcceptsReturn = True
        Me._txtDCS_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtDCS_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDCS_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDCS.SetIndex(Me._txtDCS_7, CType(7, Short))
        Me._txtDCS_7.Location = New System.Drawing.Point(241, 144)
        Me._txtDCS_7.MaxLength = 3
        Me._txtDCS_7.Name = "_txtDCS_7"
        Me._txtDCS_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDCS_7.Size = New System.Drawing.Size(40, 20)
        Me._txtDCS_7.TabIndex = 706
        Me._txtDCS_7.Tag = "9"
        Me._txtDCS_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtDCS_8.AcceptsReturn = True
        Me._txtDCS_8.BackColor = System.Drawing.SystemColors.Window
        Me._txtDCS_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDCS_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDCS.SetIndex(Me._txtDCS_8, CType(8, Short))
        Me._txtDCS_8.Location = New System.Drawing.Point(241, 162)
        Me._txtDCS_8.MaxLength = 3
        Me._txtDCS_8.Name = "_txtDCS_8"
        Me._txtDCS_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDCS_8.Size = New System.Drawing.Size(40, 20)
        Me._txtDCS_8.TabIndex = 806
        Me._txtDCS_8.Tag = "9"
        Me._txtDCS_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtDCS_9.AcceptsReturn = True
        Me._txtDCS_9.BackColor = System.Drawing.SystemColors.Window
        Me._txtDCS_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDCS_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDCS.SetIndex(Me._txtDCS_9, CType(9, Short))
        Me._txtDCS_9.Location = New System.Drawing.Point(241, 180)
        Me._txtDCS_9.MaxLength = 3
        Me._txtDCS_9.Name = "_txtDCS_9"
        Me._txtDCS_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDCS_9.Size = New System.Drawing.Size(40, 20)
        Me._txtDCS_9.TabIndex = 906
        Me._txtDCS_9.Tag = "9"
        Me._txtDCS_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtDCS_10.AcceptsReturn = True
        Me._txtDCS_10.BackColor = System.Drawing.SystemColors.Window
        Me._txtDCS_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDCS_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDCS.SetIndex(Me._txtDCS_10, CType(10, Short))
        Me._txtDCS_10.Location = New System.Drawing.Point(241, 198)
        Me._txtDCS_10.MaxLength = 3
        Me._txtDCS_10.Name = "_txtDCS_10"
        Me._txtDCS_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDCS_10.Size = New System.Drawing.Size(40, 20)
        Me._txtDCS_10.TabIndex = 1006
        Me._txtDCS_10.Tag = "9"
        Me._txtDCS_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtDCS_11.AcceptsReturn = True
        Me._txtDCS_11.BackColor = System.Drawing.SystemColors.Window
        Me._txtDCS_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDCS_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDCS.SetIndex(Me._txtDCS_11, CType(11, Short))
        Me._txtDCS_11.Location = New System.Drawing.Point(241, 216)
        Me._txtDCS_11.MaxLength = 3
        Me._txtDCS_11.Name = "_txtDCS_11"
        Me._txtDCS_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDCS_11.Size = New System.Drawing.Size(40, 20)
        Me._txtDCS_11.TabIndex = 1106
        Me._txtDCS_11.Tag = "9"
        Me._txtDCS_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtDCS_12.AcceptsReturn = True
        Me._txtDCS_12.BackColor = System.Drawing.SystemColors.Window
        Me._txtDCS_12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDCS_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDCS.SetIndex(Me._txtDCS_12, CType(12, Short))
        Me._txtDCS_12.Location = New System.Drawing.Point(241, 234)
        Me._txtDCS_12.MaxLength = 3
        Me._txtDCS_12.Name = "_txtDCS_12"
        Me._txtDCS_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDCS_12.Size = New System.Drawing.Size(40, 20)
        Me._txtDCS_12.TabIndex = 1206
        Me._txtDCS_12.Tag = "9"
        Me._txtDCS_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtDCS_13.AcceptsReturn = True
        Me._txtDCS_13.BackColor = System.Drawing.SystemColors.Window
        Me._txtDCS_13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDCS_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDCS.SetIndex(Me._txtDCS_13, CType(13, Short))
        Me._txtDCS_13.Location = New System.Drawing.Point(241, 252)
        Me._txtDCS_13.MaxLength = 3
        Me._txtDCS_13.Name = "_txtDCS_13"
        Me._txtDCS_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDCS_13.Size = New System.Drawing.Size(40, 20)
        Me._txtDCS_13.TabIndex = 1306
        Me._txtDCS_13.Tag = "9"
        Me._txtDCS_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtDCS_14.AcceptsReturn = True
        Me._txtDCS_14.BackColor = System.Drawing.SystemColors.Window
        Me._txtDCS_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDCS_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDCS.SetIndex(Me._txtDCS_14, CType(14, Short))
        Me._txtDCS_14.Location = New System.Drawing.Point(241, 270)
        Me._txtDCS_14.MaxLength = 3
        Me._txtDCS_14.Name = "_txtDCS_14"
        Me._txtDCS_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDCS_14.Size = New System.Drawing.Size(40, 20)
        Me._txtDCS_14.TabIndex = 1406
        Me._txtDCS_14.Tag = "9"
        Me._txtDCS_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtDCS_15.AcceptsReturn = True
        Me._txtDCS_15.BackColor = System.Drawing.SystemColors.Window
        Me._txtDCS_15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtDCS_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDCS.SetIndex(Me._txtDCS_15, CType(15, Short))
        Me._txtDCS_15.Location = New System.Drawing.Point(241, 288)
        Me._txtDCS_15.MaxLength = 3
        Me._txtDCS_15.Name = "_txtDCS_15"
        Me._txtDCS_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtDCS_15.Size = New System.Drawing.Size(40, 20)
        Me._txtDCS_15.TabIndex = 1506
        Me._txtDCS_15.Tag = "9"
        Me._txtDCS_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDigiAna.SetIndex(Me._txtDigiAna_0, CType(0, Short))
        Me._txtDigiAna_0.Location = New System.Drawing.Point(423, 18)
        Me._txtDigiAna_0.Name = "_txtDigiAna_0"
        Me._txtDigiAna_0.Size = New System.Drawing.Size(40, 20)
        Me._txtDigiAna_0.TabIndex = 11
        Me._txtDigiAna_0.Tag = "14"
        Me._txtDigiAna_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDigiAna.SetIndex(Me._txtDigiAna_1, CType(1, Short))
        Me._txtDigiAna_1.Location = New System.Drawing.Point(423, 36)
        Me._txtDigiAna_1.Name = "_txtDigiAna_1"
        Me._txtDigiAna_1.Size = New System.Drawing.Size(40, 20)
        Me._txtDigiAna_1.TabIndex = 111
        Me._txtDigiAna_1.Tag = "14"
        Me._txtDigiAna_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDigiAna.SetIndex(Me._txtDigiAna_2, CType(2, Short))
        Me._txtDigiAna_2.Location = New System.Drawing.Point(423, 54)
        Me._txtDigiAna_2.Name = "_txtDigiAna_2"
        Me._txtDigiAna_2.Size = New System.Drawing.Size(40, 20)
        Me._txtDigiAna_2.TabIndex = 211
        Me._txtDigiAna_2.Tag = "14"
        Me._txtDigiAna_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDigiAna.SetIndex(Me._txtDigiAna_3, CType(3, Short))
        Me._txtDigiAna_3.Location = New System.Drawing.Point(423, 72)
        Me._txtDigiAna_3.Name = "_txtDigiAna_3"
        Me._txtDigiAna_3.Size = New System.Drawing.Size(40, 20)
        Me._txtDigiAna_3.TabIndex = 311
        Me._txtDigiAna_3.Tag = "14"
        Me._txtDigiAna_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDigiAna.SetIndex(Me._txtDigiAna_4, CType(4, Short))
        Me._txtDigiAna_4.Location = New System.Drawing.Point(423, 90)
        Me._txtDigiAna_4.Name = "_txtDigiAna_4"
        Me._txtDigiAna_4.Size = New System.Drawing.Size(40, 20)
        Me._txtDigiAna_4.TabIndex = 411
        Me._txtDigiAna_4.Tag = "14"
        Me._txtDigiAna_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDigiAna.SetIndex(Me._txtDigiAna_5, CType(5, Short))
        Me._txtDigiAna_5.Location = New System.Drawing.Point(423, 108)
        Me._txtDigiAna_5.Name = "_txtDigiAna_5"
        Me._txtDigiAna_5.Size = New System.Drawing.Size(40, 20)
        Me._txtDigiAna_5.TabIndex = 511
        Me._txtDigiAna_5.Tag = "14"
        Me._txtDigiAna_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDigiAna.SetIndex(Me._txtDigiAna_6, CType(6, Short))
        Me._txtDigiAna_6.Location = New System.Drawing.Point(423, 126)
        Me._txtDigiAna_6.Name = "_txtDigiAna_6"
        Me._txtDigiAna_6.Size = New System.Drawing.Size(40, 20)
        Me._txtDigiAna_6.TabIndex = 611
        Me._txtDigiAna_6.Tag = "14"
        Me._txtDigiAna_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDigiAna.SetIndex(Me._txtDigiAna_7, CType(7, Short))
        Me._txtDigiAna_7.Location = New System.Drawing.Point(423, 144)
        Me._txtDigiAna_7.Name = "_txtDigiAna_7"
        Me._txtDigiAna_7.Size = New System.Drawing.Size(40, 20)
        Me._txtDigiAna_7.TabIndex = 711
        Me._txtDigiAna_7.Tag = "14"
        Me._txtDigiAna_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDigiAna.SetIndex(Me._txtDigiAna_8, CType(8, Short))
        Me._txtDigiAna_8.Location = New System.Drawing.Point(423, 162)
        Me._txtDigiAna_8.Name = "_txtDigiAna_8"
        Me._txtDigiAna_8.Size = New System.Drawing.Size(40, 20)
        Me._txtDigiAna_8.TabIndex = 811
        Me._txtDigiAna_8.Tag = "14"
        Me._txtDigiAna_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDigiAna.SetIndex(Me._txtDigiAna_9, CType(9, Short))
        Me._txtDigiAna_9.Location = New System.Drawing.Point(423, 180)
        Me._txtDigiAna_9.Name = "_txtDigiAna_9"
        Me._txtDigiAna_9.Size = New System.Drawing.Size(40, 20)
        Me._txtDigiAna_9.TabIndex = 911
        Me._txtDigiAna_9.Tag = "14"
        Me._txtDigiAna_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDigiAna.SetIndex(Me._txtDigiAna_10, CType(10, Short))
        Me._txtDigiAna_10.Location = New System.Drawing.Point(423, 198)
        Me._txtDigiAna_10.Name = "_txtDigiAna_10"
        Me._txtDigiAna_10.Size = New System.Drawing.Size(40, 20)
        Me._txtDigiAna_10.TabIndex = 1011
        Me._txtDigiAna_10.Tag = "14"
        Me._txtDigiAna_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDigiAna.SetIndex(Me._txtDigiAna_11, CType(11, Short))
        Me._txtDigiAna_11.Location = New System.Drawing.Point(423, 216)
        Me._txtDigiAna_11.Name = "_txtDigiAna_11"
        Me._txtDigiAna_11.Size = New System.Drawing.Size(40, 20)
        Me._txtDigiAna_11.TabIndex = 1111
        Me._txtDigiAna_11.Tag = "14"
        Me._txtDigiAna_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDigiAna.SetIndex(Me._txtDigiAna_12, CType(12, Short))
        Me._txtDigiAna_12.Location = New System.Drawing.Point(423, 234)
        Me._txtDigiAna_12.Name = "_txtDigiAna_12"
        Me._txtDigiAna_12.Size = New System.Drawing.Size(40, 20)
        Me._txtDigiAna_12.TabIndex = 1211
        Me._txtDigiAna_12.Tag = "14"
        Me._txtDigiAna_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDigiAna.SetIndex(Me._txtDigiAna_13, CType(13, Short))
        Me._txtDigiAna_13.Location = New System.Drawing.Point(423, 252)
        Me._txtDigiAna_13.Name = "_txtDigiAna_13"
        Me._txtDigiAna_13.Size = New System.Drawing.Size(40, 20)
        Me._txtDigiAna_13.TabIndex = 1311
        Me._txtDigiAna_13.Tag = "14"
        Me._txtDigiAna_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDigiAna.SetIndex(Me._txtDigiAna_14, CType(14, Short))
        Me._txtDigiAna_14.Location = New System.Drawing.Point(423, 270)
        Me._txtDigiAna_14.Name = "_txtDigiAna_14"
        Me._txtDigiAna_14.Size = New System.Drawing.Size(40, 20)
        Me._txtDigiAna_14.TabIndex = 1411
        Me._txtDigiAna_14.Tag = "14"
        Me._txtDigiAna_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDigiAna.SetIndex(Me._txtDigiAna_15, CType(15, Short))
        Me._txtDigiAna_15.Location = New System.Drawing.Point(423, 288)
        Me._txtDigiAna_15.Name = "_txtDigiAna_15"
        Me._txtDigiAna_15.Size = New System.Drawing.Size(40, 20)
        Me._txtDigiAna_15.TabIndex = 1511
        Me._txtDigiAna_15.Tag = "14"
        Me._txtDigiAna_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtFrequency_0.AcceptsReturn = True
        Me._txtFrequency_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtFrequency_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtFrequency_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtFrequency_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtFrequency.SetIndex(Me._txtFrequency_0, CType(0, Short))
        Me._txtFrequency_0.Location = New System.Drawing.Point(176, 66)
        Me._txtFrequency_0.MaxLength = 9
        Me._txtFrequency_0.Name = "_txtFrequency_0"
        Me._txtFrequency_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtFrequency_0.Size = New System.Drawing.Size(61, 20)
        Me._txtFrequency_0.TabIndex = 2
        Me._txtFrequency_0.Tag = "2"
        Me._txtFrequency_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._txtFrequency_1.AcceptsReturn = True
        Me._txtFrequency_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtFrequency_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtFrequency_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtFrequency_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtFrequency.SetIndex(Me._txtFrequency_1, CType(1, Short))
        Me._txtFrequency_1.Location = New System.Drawing.Point(176, 84)
        Me._txtFrequency_1.MaxLength = 9
        Me._txtFrequency_1.Name = "_txtFrequency_1"
        Me._txtFrequency_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtFrequency_1.Size = New System.Drawing.Size(61, 20)
        Me._txtFrequency_1.TabIndex = 12
        Me._txtFrequency_1.Tag = "2"
        Me._txtFrequency_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._txtFrequency_2.AcceptsReturn = True
        Me._txtFrequency_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtFrequency_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtFrequency_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtFrequency_2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtFrequency.SetIndex(Me._txtFrequency_2, CType(2, Short))
        Me._txtFrequency_2.Location = New System.Drawing.Point(176, 102)
        Me._txtFrequency_2.MaxLength = 9
        Me._txtFrequency_2.Name = "_txtFrequency_2"
        Me._txtFrequency_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtFrequency_2.Size = New System.Drawing.Size(61, 20)
        Me._txtFrequency_2.TabIndex = 22
        Me._txtFrequency_2.Tag = "2"
        Me._txtFrequency_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._txtFrequency_3.AcceptsReturn = True
        Me._txtFrequency_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtFrequency_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtFrequency_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtFrequency_3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtFrequency.SetIndex(Me._txtFrequency_3, CType(3, Short))
        Me._txtFrequency_3.Location = New System.Drawing.Point(176, 120)
        Me._txtFrequency_3.MaxLength = 9
        Me._txtFrequency_3.Name = "_txtFrequency_3"
        Me._txtFrequency_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtFrequency_3.Size = New System.Drawing.Size(61, 20)
        Me._txtFrequency_3.TabIndex = 32
        Me._txtFrequency_3.Tag = "2"
        Me._txtFrequency_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._txtFrequency_4.AcceptsReturn = True
        Me._txtFrequency_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtFrequency_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtFrequency_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtFrequency_4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtFrequency.SetIndex(Me._txtFrequency_4, CType(4, Short))
        Me._txtFrequency_4.Location = New System.Drawing.Point(176, 138)
        Me._txtFrequency_4.MaxLength = 9
        Me._txtFrequency_4.Name = "_txtFrequency_4"
        Me._txtFrequency_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtFrequency_4.Size = New System.Drawing.Size(61, 20)
        Me._txtFrequency_4.TabIndex = 42
        Me._txtFrequency_4.Tag = "2"
        Me._txtFrequency_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._txtFrequency_5.AcceptsReturn = True
        Me._txtFrequency_5.BackColor = System.Drawing.SystemColors.Window
        Me._txtFrequency_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtFrequency_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtFrequency_5.ImeMode = System.Windows.Forms.ImeMode.Disable
    End Sub
End Class
