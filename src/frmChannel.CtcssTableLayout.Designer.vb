Partial Friend Class frmChannel
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
		Me._CmdAction_0.Size = New System.Drawing.Size(58, 25)
		Me._CmdAction_0.TabIndex = 0
		Me._CmdAction_0.Text = "Exit"
		Me.ToolTip1.SetToolTip(Me._CmdAction_0, "Close this menu")
		Me._CmdAction_0.UseVisualStyleBackColor = False
		Me._fraCTC_0.BackColor = System.Drawing.Color.RoyalBlue
		Me._fraCTC_0.Controls.Add(lblClone)
		Me._fraCTC_0.Controls.Add(_lblCTC_0)
		Me._fraCTC_0.Controls.Add(_lblCTC_4)
		Me._fraCTC_0.Controls.Add(_lblCTC_34)
		Me._fraCTC_0.Controls.Add(_lblCTC_1)
		Me._fraCTC_0.Controls.Add(_lblCTC_2)
		Me._fraCTC_0.Controls.Add(_lblCTC_5)
		Me._fraCTC_0.Controls.Add(_lblCTC_6)
		Me._fraCTC_0.Controls.Add(_lblCTC_7)
		Me._fraCTC_0.Controls.Add(_lblCTC_8)
		Me._fraCTC_0.Controls.Add(_lblCTC_9)
		Me._fraCTC_0.Controls.Add(_lblCTC_10)
		Me._fraCTC_0.Controls.Add(_lblCTC_11)
		Me._fraCTC_0.Controls.Add(_lblCTC_12)
		Me._fraCTC_0.Controls.Add(_lblCTC_3)
		Me._fraCTC_0.ForeColor = System.Drawing.Color.White
		Me.fraCTC.SetIndex(_fraCTC_0, CType(0, Short))
		Me._fraCTC_0.Location = New System.Drawing.Point(579, 92)
		Me._fraCTC_0.Name = "_fraCTC_0"
		Me._fraCTC_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._fraCTC_0.Size = New System.Drawing.Size(260, 240)
		Me._fraCTC_0.TabIndex = 229
		Me._fraCTC_0.TabStop = False
		Me._fraCTC_0.Text = "CTCSS  Frequency"
		Me._fraCTC_0.Visible = False
		Me.lblClone.BackColor = System.Drawing.Color.Transparent
		Me.lblClone.CausesValidation = False
		Me.lblClone.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblClone.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblClone.ForeColor = System.Drawing.Color.White
		Me.lblClone.Location = New System.Drawing.Point(195, 186)
		Me.lblClone.Name = "lblClone"
		Me.lblClone.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblClone.Size = New System.Drawing.Size(50, 16)
		Me.lblClone.TabIndex = 385
		Me.lblClone.Text = " CLONE"
		Me._lblCTC_0.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_0.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_0, CType(0, Short))
		Me._lblCTC_0.Location = New System.Drawing.Point(12, 18)
		Me._lblCTC_0.Name = "_lblCTC_0"
		Me._lblCTC_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_0.Size = New System.Drawing.Size(242, 16)
		Me._lblCTC_0.TabIndex = 245
		Me._lblCTC_0.Text = "  62(  62.5)  100(100.0)  156(156.7)  196(196.6)"
		Me._lblCTC_4.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_4.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_4, CType(4, Short))
		Me._lblCTC_4.Location = New System.Drawing.Point(12, 74)
		Me._lblCTC_4.Name = "_lblCTC_4"
		Me._lblCTC_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_4.Size = New System.Drawing.Size(242, 16)
		Me._lblCTC_4.TabIndex = 241
		Me._lblCTC_4.Text = "  74(  74.4)  114(114.8)  167(167.9)  210(210.7)"
		Me._lblCTC_34.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_34.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_34.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_34.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_34, CType(34, Short))
		Me._lblCTC_34.Location = New System.Drawing.Point(34, 213)
		Me._lblCTC_34.Name = "_lblCTC_34"
		Me._lblCTC_34.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_34.Size = New System.Drawing.Size(185, 16)
		Me._lblCTC_34.TabIndex = mGROUP_DATA
		Me._lblCTC_34.Text = "= Press Any Key To Close ="
		Me._lblCTC_34.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._lblCTC_1.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_1.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_1, CType(1, Short))
		Me._lblCTC_1.Location = New System.Drawing.Point(12, 32)
		Me._lblCTC_1.Name = "_lblCTC_1"
		Me._lblCTC_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_1.Size = New System.Drawing.Size(242, 16)
		Me._lblCTC_1.TabIndex = 244
		Me._lblCTC_1.Text = "  67(  67.0)  103(103.5)  159(159.8)  199(199.5)"
		Me._lblCTC_2.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_2.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_2, CType(2, Short))
		Me._lblCTC_2.Location = New System.Drawing.Point(12, 46)
		Me._lblCTC_2.Name = "_lblCTC_2"
		Me._lblCTC_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_2.Size = New System.Drawing.Size(242, 16)
		Me._lblCTC_2.TabIndex = 243
		Me._lblCTC_2.Text = "  69(  69.3)  107(107.2)  162(162.2)  203(203.5)"
		Me._lblCTC_5.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_5.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_5, CType(5, Short))
		Me._lblCTC_5.Location = New System.Drawing.Point(12, 88)
		Me._lblCTC_5.Name = "_lblCTC_5"
		Me._lblCTC_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_5.Size = New System.Drawing.Size(242, 16)
		Me._lblCTC_5.TabIndex = 240
		Me._lblCTC_5.Text = "  77(  77.0)  118(118.8)  171(171.3)  218(218.1)"
		Me._lblCTC_6.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_6.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_6, CType(6, Short))
		Me._lblCTC_6.Location = New System.Drawing.Point(12, 102)
		Me._lblCTC_6.Name = "_lblCTC_6"
		Me._lblCTC_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_6.Size = New System.Drawing.Size(242, 16)
		Me._lblCTC_6.TabIndex = 239
		Me._lblCTC_6.Text = "  79(  79.7)  123(123.0)  173(173.8)  225(225.7)"
		Me._lblCTC_7.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_7.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_7, CType(7, Short))
		Me._lblCTC_7.Location = New System.Drawing.Point(12, 116)
		Me._lblCTC_7.Name = "_lblCTC_7"
		Me._lblCTC_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_7.Size = New System.Drawing.Size(242, 16)
		Me._lblCTC_7.TabIndex = 238
		Me._lblCTC_7.Text = "  82(  82.5)  127(127.3)  177(177.3)  229(229.1)"
		Me._lblCTC_8.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_8.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_8, CType(8, Short))
		Me._lblCTC_8.Location = New System.Drawing.Point(12, 130)
		Me._lblCTC_8.Name = "_lblCTC_8"
		Me._lblCTC_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_8.Size = New System.Drawing.Size(242, 16)
		Me._lblCTC_8.TabIndex = 237
		Me._lblCTC_8.Text = "  85(  85.4)  131(131.8)  179(179.9)  233(233.6)"
		Me._lblCTC_9.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_9.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_9, CType(9, Short))
		Me._lblCTC_9.Location = New System.Drawing.Point(12, 144)
		Me._lblCTC_9.Name = "_lblCTC_9"
		Me._lblCTC_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_9.Size = New System.Drawing.Size(242, 16)
		Me._lblCTC_9.TabIndex = 236
		Me._lblCTC_9.Text = "  88(  88.5)  136(136.5)  183(183.5)  241(241.8)"
		Me._lblCTC_10.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_10.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_10, CType(10, Short))
		Me._lblCTC_10.Location = New System.Drawing.Point(12, 158)
		Me._lblCTC_10.Name = "_lblCTC_10"
		Me._lblCTC_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_10.Size = New System.Drawing.Size(242, 16)
		Me._lblCTC_10.TabIndex = 235
		Me._lblCTC_10.Text = "  91(  91.5)  141(141.3)  186(186.2)  250(250.3)"
		Me._lblCTC_11.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_11.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_11, CType(11, Short))
		Me._lblCTC_11.Location = New System.Drawing.Point(12, 172)
		Me._lblCTC_11.Name = "_lblCTC_11"
		Me._lblCTC_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_11.Size = New System.Drawing.Size(242, 16)
		Me._lblCTC_11.TabIndex = 234
		Me._lblCTC_11.Text = "  94(  94.8)  146(146.2)  189(189.9)  254(254.1)"
		Me._lblCTC_12.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_12.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_12, CType(12, Short))
		Me._lblCTC_12.Location = New System.Drawing.Point(12, 186)
		Me._lblCTC_12.Name = "_lblCTC_12"
		Me._lblCTC_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_12.Size = New System.Drawing.Size(181, 16)
		Me._lblCTC_12.TabIndex = 233
		Me._lblCTC_12.Text = "  97(  97.4)  151(151.4)  192(192.8)"
		Me._lblCTC_3.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_3.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_3, CType(3, Short))
		Me._lblCTC_3.Location = New System.Drawing.Point(12, 60)
		Me._lblCTC_3.Name = "_lblCTC_3"
		Me._lblCTC_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_3.Size = New System.Drawing.Size(242, 16)
		Me._lblCTC_3.TabIndex = 242
		Me._lblCTC_3.Text = "  71(  71.9)  110(110.9)  165(165.5)  206(206.5)"
		Me._fraCTC_1.BackColor = System.Drawing.Color.RoyalBlue
		Me._fraCTC_1.Controls.Add(_lblCTC_45)
		Me._fraCTC_1.Controls.Add(_lblCTC_43)
		Me._fraCTC_1.Controls.Add(_lblCTC_44)
		Me._fraCTC_1.Controls.Add(_lblCTC_58)
		Me._fraCTC_1.Controls.Add(_lblCTC_56)
		Me._fraCTC_1.Controls.Add(_lblCTC_53)
		Me._fraCTC_1.Controls.Add(_lblCTC_51)
		Me._fraCTC_1.Controls.Add(_lblCTC_50)
		Me._fraCTC_1.Controls.Add(_lblCTC_48)
		Me._fraCTC_1.Controls.Add(_lblCTC_46)
		Me._fraCTC_1.Controls.Add(_lblCTC_47)
		Me._fraCTC_1.Controls.Add(_lblCTC_57)
		Me._fraCTC_1.Controls.Add(_lblCTC_55)
		Me._fraCTC_1.Controls.Add(_lblCTC_54)
		Me._fraCTC_1.Controls.Add(_lblCTC_52)
		Me._fraCTC_1.Controls.Add(_lblCTC_49)
		Me._fraCTC_1.Controls.Add(_lblCTC_59)
		Me._fraCTC_1.ForeColor = System.Drawing.Color.White
		Me.fraCTC.SetIndex(_fraCTC_1, CType(1, Short))
		Me._fraCTC_1.Location = New System.Drawing.Point(194, 459)
		Me._fraCTC_1.Name = "_fraCTC_1"
		Me._fraCTC_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._fraCTC_1.Size = New System.Drawing.Size(276, 277)
		Me._fraCTC_1.TabIndex = 386
		Me._fraCTC_1.TabStop = False
		Me._fraCTC_1.Text = "CTC/Hz  Code"
		Me._fraCTC_1.Visible = False
		Me._lblCTC_45.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_45.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_45.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_45.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_45, CType(45, Short))
		Me._lblCTC_45.Location = New System.Drawing.Point(12, 32)
		Me._lblCTC_45.Name = "_lblCTC_45"
		Me._lblCTC_45.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_45.Size = New System.Drawing.Size(256, 16)
		Me._lblCTC_45.TabIndex = 389
		Me._lblCTC_45.Text = "L71(L71.9)  100(100.0)  165(165.5)  225(225.7)"
		Me._lblCTC_43.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_43.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_43.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_43.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_43, CType(43, Short))
		Me._lblCTC_43.Location = New System.Drawing.Point(19, 256)
		Me._lblCTC_43.Name = "_lblCTC_43"
		Me._lblCTC_43.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_43.Size = New System.Drawing.Size(237, 16)
		Me._lblCTC_43.TabIndex = 387
		Me._lblCTC_43.Text = "= Press Any Key ! ="
		Me._lblCTC_43.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._lblCTC_44.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_44.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_44.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_44.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_44, CType(44, Short))
		Me._lblCTC_44.Location = New System.Drawing.Point(12, 18)
		Me._lblCTC_44.Name = "_lblCTC_44"
		Me._lblCTC_44.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_44.Size = New System.Drawing.Size(256, 16)
		Me._lblCTC_44.TabIndex = 388
		Me._lblCTC_44.Text = "L67(L67.0)    97(  97.4)  162(162.2)  218(218.1)"
		Me._lblCTC_58.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_58.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_58.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_58.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_58, CType(58, Short))
		Me._lblCTC_58.Location = New System.Drawing.Point(12, 214)
		Me._lblCTC_58.Name = "_lblCTC_58"
		Me._lblCTC_58.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_58.Size = New System.Drawing.Size(256, 16)
		Me._lblCTC_58.TabIndex = 402
		Me._lblCTC_58.Text = "  91(  91.5)  156(156.7)  206(206.5)"
		Me._lblCTC_56.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_56.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_56.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_56.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_56, CType(56, Short))
		Me._lblCTC_56.Location = New System.Drawing.Point(12, 186)
		Me._lblCTC_56.Name = "_lblCTC_56"
		Me._lblCTC_56.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_56.Size = New System.Drawing.Size(256, 16)
		Me._lblCTC_56.TabIndex = 400
		Me._lblCTC_56.Text = "  85(  85.4)  146(146.2)  199(199.5)"
		Me._lblCTC_53.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_53.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_53.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_53.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_53, CType(53, Short))
		Me._lblCTC_53.Location = New System.Drawing.Point(12, 144)
		Me._lblCTC_53.Name = "_lblCTC_53"
		Me._lblCTC_53.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_53.Size = New System.Drawing.Size(256, 16)
		Me._lblCTC_53.TabIndex = 397
		Me._lblCTC_53.Text = "  77(  77.0)  131(131.8)  189(189.9)"
		Me._lblCTC_51.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_51.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_51.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_51.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_51, CType(51, Short))
		Me._lblCTC_51.Location = New System.Drawing.Point(12, 116)
		Me._lblCTC_51.Name = "_lblCTC_51"
		Me._lblCTC_51.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_51.Size = New System.Drawing.Size(256, 16)
		Me._lblCTC_51.TabIndex = 395
		Me._lblCTC_51.Text = "  71(  71.9)  123(123.0)  183(183.5)"
		Me._lblCTC_50.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_50.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_50.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_50.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_50, CType(50, Short))
		Me._lblCTC_50.Location = New System.Drawing.Point(12, 102)
		Me._lblCTC_50.Name = "_lblCTC_50"
		Me._lblCTC_50.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_50.Size = New System.Drawing.Size(256, 16)
		Me._lblCTC_50.TabIndex = 394
		Me._lblCTC_50.Text = "  69(  69.4)  118(118.8)  179(179.9)  254(254.1)"
		Me._lblCTC_48.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_48.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_48.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_48.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_48, CType(48, Short))
		Me._lblCTC_48.Location = New System.Drawing.Point(12, 74)
		Me._lblCTC_48.Name = "_lblCTC_48"
		Me._lblCTC_48.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_48.Size = New System.Drawing.Size(256, 16)
		Me._lblCTC_48.TabIndex = 392
		Me._lblCTC_48.Text = "L88(L88.5)  110(110.9)  173(173.8)  241(241.8)"
		Me._lblCTC_46.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_46.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_46.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_46.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_46, CType(46, Short))
		Me._lblCTC_46.Location = New System.Drawing.Point(12, 46)
		Me._lblCTC_46.Name = "_lblCTC_46"
		Me._lblCTC_46.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_46.Size = New System.Drawing.Size(256, 16)
		Me._lblCTC_46.TabIndex = 390
		Me._lblCTC_46.Text = "L77(L77.0)  103(103.5)  167(167.9)  229(229.1)"
		Me._lblCTC_47.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_47.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_47.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_47.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_47, CType(47, Short))
		Me._lblCTC_47.Location = New System.Drawing.Point(12, 60)
		Me._lblCTC_47.Name = "_lblCTC_47"
		Me._lblCTC_47.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_47.Size = New System.Drawing.Size(256, 16)
		Me._lblCTC_47.TabIndex = 391
		Me._lblCTC_47.Text = "L82(L82.5)  107(107.2)  171(171.3)  233(233.6)"
		Me._lblCTC_57.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_57.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_57.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_57.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_57, CType(57, Short))
		Me._lblCTC_57.Location = New System.Drawing.Point(12, 200)
		Me._lblCTC_57.Name = "_lblCTC_57"
		Me._lblCTC_57.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_57.Size = New System.Drawing.Size(256, 16)
		Me._lblCTC_57.TabIndex = 401
		Me._lblCTC_57.Text = "  88(  88.5)  151(151.4)  203(203.5)"
		Me._lblCTC_55.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_55.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_55.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_55.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_55, CType(55, Short))
		Me._lblCTC_55.Location = New System.Drawing.Point(12, 172)
		Me._lblCTC_55.Name = "_lblCTC_55"
		Me._lblCTC_55.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_55.Size = New System.Drawing.Size(256, 16)
		Me._lblCTC_55.TabIndex = 399
		Me._lblCTC_55.Text = "  82(  82.5)  141(141.3)  196(196.6)"
		Me._lblCTC_54.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_54.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_54.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_54.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_54, CType(54, Short))
		Me._lblCTC_54.Location = New System.Drawing.Point(12, 158)
		Me._lblCTC_54.Name = "_lblCTC_54"
		Me._lblCTC_54.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_54.Size = New System.Drawing.Size(256, 16)
		Me._lblCTC_54.TabIndex = 398
		Me._lblCTC_54.Text = "  79(  79.7)  136(136.5)  192(192.8)"
		Me._lblCTC_52.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_52.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_52.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_52.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_52, CType(52, Short))
		Me._lblCTC_52.Location = New System.Drawing.Point(12, 130)
		Me._lblCTC_52.Name = "_lblCTC_52"
		Me._lblCTC_52.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_52.Size = New System.Drawing.Size(256, 16)
		Me._lblCTC_52.TabIndex = 396
		Me._lblCTC_52.Text = "  74(  74.4)  127(127.3)  186(186.2)"
		Me._lblCTC_49.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_49.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_49.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_49.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_49, CType(49, Short))
		Me._lblCTC_49.Location = New System.Drawing.Point(12, 88)
		Me._lblCTC_49.Name = "_lblCTC_49"
		Me._lblCTC_49.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_49.Size = New System.Drawing.Size(256, 16)
		Me._lblCTC_49.TabIndex = 393
		Me._lblCTC_49.Text = "  67(  67.0)  114(114.8)  177(177.3)  250(250.3)"
		Me._lblCTC_59.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_59.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_59.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_59.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_59, CType(59, Short))
		Me._lblCTC_59.Location = New System.Drawing.Point(12, 228)
		Me._lblCTC_59.Name = "_lblCTC_59"
		Me._lblCTC_59.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_59.Size = New System.Drawing.Size(256, 16)
		Me._lblCTC_59.TabIndex = 403
		Me._lblCTC_59.Text = "  94(  94.8)  159(159.8)  210(210.7) NON(Delete)"
		Me._fraCTC_2.BackColor = System.Drawing.Color.RoyalBlue
		Me._fraCTC_2.Controls.Add(_lblCTC_71)
		Me._fraCTC_2.Controls.Add(_lblCTC_60)
		Me._fraCTC_2.Controls.Add(_lblCTC_74)
		Me._fraCTC_2.Controls.Add(_lblCTC_76)
		Me._fraCTC_2.Controls.Add(_lblCTC_75)
		Me._fraCTC_2.Controls.Add(_lblCTC_73)
		Me._fraCTC_2.Controls.Add(_lblCTC_72)
		Me._fraCTC_2.Controls.Add(_lblCTC_70)
		Me._fraCTC_2.Controls.Add(_lblCTC_69)
		Me._fraCTC_2.Controls.Add(_lblCTC_68)
		Me._fraCTC_2.Controls.Add(_lblCTC_67)
		Me._fraCTC_2.Controls.Add(_lblCTC_65)
		Me._fraCTC_2.Controls.Add(_lblCTC_64)
		Me._fraCTC_2.Controls.Add(_lblCTC_63)
		Me._fraCTC_2.Controls.Add(_lblCTC_62)
		Me._fraCTC_2.Controls.Add(_lblCTC_66)
		Me._fraCTC_2.Controls.Add(_lblCTC_61)
		Me._fraCTC_2.ForeColor = System.Drawing.Color.White
		Me.fraCTC.SetIndex(_fraCTC_2, CType(2, Short))
		Me._fraCTC_2.Location = New System.Drawing.Point(488, 463)
		Me._fraCTC_2.Name = "_fraCTC_2"
		Me._fraCTC_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._fraCTC_2.Size = New System.Drawing.Size(277, 277)
		Me._fraCTC_2.TabIndex = 404
		Me._fraCTC_2.TabStop = False
		Me._fraCTC_2.Text = "CTC/Hz  Code"
		Me._fraCTC_2.Visible = False
		Me._lblCTC_71.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_71.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_71.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_71.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_71, CType(71, Short))
		Me._lblCTC_71.Location = New System.Drawing.Point(12, 158)
		Me._lblCTC_71.Name = "_lblCTC_71"
		Me._lblCTC_71.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_71.Size = New System.Drawing.Size(256, 16)
		Me._lblCTC_71.TabIndex = 415
		Me._lblCTC_71.Text = "  79(  79.7)  136(136.5)  192(192.8)"
		Me._lblCTC_60.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_60.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_60.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_60.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_60, CType(60, Short))
		Me._lblCTC_60.Location = New System.Drawing.Point(19, 256)
		Me._lblCTC_60.Name = "_lblCTC_60"
		Me._lblCTC_60.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_60.Size = New System.Drawing.Size(237, 16)
		Me._lblCTC_60.TabIndex = 471
		Me._lblCTC_60.Text = "= Press Any Key ! ="
		Me._lblCTC_60.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._lblCTC_74.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_74.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_74.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_74.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_74, CType(74, Short))
		Me._lblCTC_74.Location = New System.Drawing.Point(12, 200)
		Me._lblCTC_74.Name = "_lblCTC_74"
		Me._lblCTC_74.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_74.Size = New System.Drawing.Size(256, 16)
		Me._lblCTC_74.TabIndex = 418
		Me._lblCTC_74.Text = "  88(  88.5)  151(151.4)  203(203.5)"
		Me._lblCTC_76.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_76.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_76.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_76.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_76, CType(76, Short))
		Me._lblCTC_76.Location = New System.Drawing.Point(12, 228)
		Me._lblCTC_76.Name = "_lblCTC_76"
		Me._lblCTC_76.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_76.Size = New System.Drawing.Size(256, 16)
		Me._lblCTC_76.TabIndex = 420
		Me._lblCTC_76.Text = "  94(  94.8)  159(159.8)  210(210.7) NON(Delete)"
		Me._lblCTC_75.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_75.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_75.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_75.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_75, CType(75, Short))
		Me._lblCTC_75.Location = New System.Drawing.Point(12, 214)
		Me._lblCTC_75.Name = "_lblCTC_75"
		Me._lblCTC_75.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_75.Size = New System.Drawing.Size(256, 16)
		Me._lblCTC_75.TabIndex = 419
		Me._lblCTC_75.Text = "  91(  91.5)  156(156.7)  206(206.5)"
		Me._lblCTC_73.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_73.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_73.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_73.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_73, CType(73, Short))
		Me._lblCTC_73.Location = New System.Drawing.Point(12, 186)
		Me._lblCTC_73.Name = "_lblCTC_73"
		Me._lblCTC_73.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_73.Size = New System.Drawing.Size(256, 16)
		Me._lblCTC_73.TabIndex = 417
		Me._lblCTC_73.Text = "  85(  85.4)  146(146.2)  199(199.5)"
		Me._lblCTC_72.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_72.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_72.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_72.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_72, CType(72, Short))
		Me._lblCTC_72.Location = New System.Drawing.Point(12, 172)
		Me._lblCTC_72.Name = "_lblCTC_72"
		Me._lblCTC_72.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_72.Size = New System.Drawing.Size(256, 16)
		Me._lblCTC_72.TabIndex = 416
		Me._lblCTC_72.Text = "  82(  82.5)  141(141.3)  196(196.6)"
		Me._lblCTC_70.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_70.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_70.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_70.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_70, CType(70, Short))
		Me._lblCTC_70.Location = New System.Drawing.Point(12, 144)
		Me._lblCTC_70.Name = "_lblCTC_70"
		Me._lblCTC_70.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_70.Size = New System.Drawing.Size(256, 16)
		Me._lblCTC_70.TabIndex = 414
		Me._lblCTC_70.Text = "  77(  77.0)  131(131.8)  189(189.9)"
		Me._lblCTC_69.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_69.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_69.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_69.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_69, CType(69, Short))
		Me._lblCTC_69.Location = New System.Drawing.Point(12, 130)
		Me._lblCTC_69.Name = "_lblCTC_69"
		Me._lblCTC_69.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_69.Size = New System.Drawing.Size(256, 16)
		Me._lblCTC_69.TabIndex = 413
		Me._lblCTC_69.Text = "  74(  74.4)  127(127.3)  186(186.2)"
		Me._lblCTC_68.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_68.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_68.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_68.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_68, CType(68, Short))
		Me._lblCTC_68.Location = New System.Drawing.Point(12, 116)
		Me._lblCTC_68.Name = "_lblCTC_68"
		Me._lblCTC_68.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_68.Size = New System.Drawing.Size(256, 16)
		Me._lblCTC_68.TabIndex = 412
		Me._lblCTC_68.Text = "  71(  71.9)  123(123.0)  183(183.5)"
		Me._lblCTC_67.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_67.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_67.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_67.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_67, CType(67, Short))
		Me._lblCTC_67.Location = New System.Drawing.Point(12, 102)
		Me._lblCTC_67.Name = "_lblCTC_67"
		Me._lblCTC_67.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_67.Size = New System.Drawing.Size(256, 16)
		Me._lblCTC_67.TabIndex = 411
		Me._lblCTC_67.Text = "  69(  69.3)  118(118.8)  179(179.9)  254(254.1)"
		Me._lblCTC_65.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_65.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_65.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_65.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_65, CType(65, Short))
		Me._lblCTC_65.Location = New System.Drawing.Point(12, 74)
		Me._lblCTC_65.Name = "_lblCTC_65"
		Me._lblCTC_65.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_65.Size = New System.Drawing.Size(256, 16)
		Me._lblCTC_65.TabIndex = 409
		Me._lblCTC_65.Text = "L88(L88.5)  110(110.9)  173(173.8)  241(241.8)"
		Me._lblCTC_64.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_64.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_64.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_64.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_64, CType(64, Short))
		Me._lblCTC_64.Location = New System.Drawing.Point(12, 60)
		Me._lblCTC_64.Name = "_lblCTC_64"
		Me._lblCTC_64.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_64.Size = New System.Drawing.Size(256, 16)
		Me._lblCTC_64.TabIndex = 408
		Me._lblCTC_64.Text = "L82(L82.5)  107(107.2)  171(171.3)  233(233.6)"
		Me._lblCTC_63.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_63.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_63.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_63.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_63, CType(63, Short))
		Me._lblCTC_63.Location = New System.Drawing.Point(12, 46)
		Me._lblCTC_63.Name = "_lblCTC_63"
		Me._lblCTC_63.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_63.Size = New System.Drawing.Size(256, 16)
		Me._lblCTC_63.TabIndex = 407
		Me._lblCTC_63.Text = "L77(L77.0)  103(103.5)  167(167.9)  229(229.1)"
		Me._lblCTC_62.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_62.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_62.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_62.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_62, CType(62, Short))
		Me._lblCTC_62.Location = New System.Drawing.Point(12, 32)
		Me._lblCTC_62.Name = "_lblCTC_62"
		Me._lblCTC_62.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_62.Size = New System.Drawing.Size(256, 16)
		Me._lblCTC_62.TabIndex = 406
		Me._lblCTC_62.Text = "L71(L71.9)  100(100.0)  165(165.5)  225(225.7)"
		Me._lblCTC_66.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_66.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_66.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_66.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_66, CType(66, Short))
		Me._lblCTC_66.Location = New System.Drawing.Point(12, 88)
		Me._lblCTC_66.Name = "_lblCTC_66"
		Me._lblCTC_66.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_66.Size = New System.Drawing.Size(256, 16)
		Me._lblCTC_66.TabIndex = 410
		Me._lblCTC_66.Text = "  67(  67.0)  114(114.8)  177(177.3)  250(250.3)"
		Me._lblCTC_61.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_61.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_61.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_61.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_61, CType(61, Short))
		Me._lblCTC_61.Location = New System.Drawing.Point(12, 18)
		Me._lblCTC_61.Name = "_lblCTC_61"
		Me._lblCTC_61.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_61.Size = New System.Drawing.Size(256, 16)
		Me._lblCTC_61.TabIndex = 405
		Me._lblCTC_61.Text = "L67(L67.0)    97(  97.4)  162(162.2)  218(218.1)"
		Me.fraHelp.BackColor = System.Drawing.Color.RoyalBlue
		Me.fraHelp.Controls.Add(_lblCTC_16)
		Me.fraHelp.Controls.Add(_lblCTC_17)
		Me.fraHelp.Controls.Add(_lblCTC_18)
		Me.fraHelp.Controls.Add(_lblCTC_19)
		Me.fraHelp.Controls.Add(_lblCTC_20)
		Me.fraHelp.Controls.Add(_lblCTC_21)
		Me.fraHelp.Controls.Add(_lblCTC_22)
		Me.fraHelp.Controls.Add(_lblCTC_23)
		Me.fraHelp.Controls.Add(_lblCTC_26)
		Me.fraHelp.Controls.Add(_lblCTC_27)
		Me.fraHelp.Controls.Add(_lblCTC_28)
		Me.fraHelp.Controls.Add(_lblCTC_29)
		Me.fraHelp.Controls.Add(_lblCTC_30)
		Me.fraHelp.Controls.Add(_lblCTC_31)
		Me.fraHelp.Controls.Add(_lblCTC_32)
		Me.fraHelp.Controls.Add(_lblCTC_33)
		Me.fraHelp.Controls.Add(_lblCTC_38)
		Me.fraHelp.Controls.Add(_lblCTC_39)
		Me.fraHelp.Controls.Add(_lblCTC_40)
		Me.fraHelp.Controls.Add(_lblCTC_41)
		Me.fraHelp.Controls.Add(_lblCTC_42)
		Me.fraHelp.Controls.Add(Image1)
		Me.fraHelp.Controls.Add(Image3)
		Me.fraHelp.Controls.Add(Line1)
		Me.fraHelp.ForeColor = System.Drawing.Color.White
		Me.fraHelp.Location = New System.Drawing.Point(86, 100)
		Me.fraHelp.Name = "fraHelp"
		Me.fraHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraHelp.Size = New System.Drawing.Size(260, 241)
		Me.fraHelp.TabIndex = 357
		Me.fraHelp.TabStop = False
		Me.fraHelp.Text = "Edit Help"
		Me.fraHelp.Visible = False
		Me._lblCTC_16.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_16.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_16.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_16.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_16, CType(16, Short))
		Me._lblCTC_16.Location = New System.Drawing.Point(80, 17)
		Me._lblCTC_16.Name = "_lblCTC_16"
		Me._lblCTC_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_16.Size = New System.Drawing.Size(160, 16)
		Me._lblCTC_16.TabIndex = 358
		Me._lblCTC_16.Text = ":       - Function -"
		Me._lblCTC_17.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_17.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_17.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_17.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_17, CType(17, Short))
		Me._lblCTC_17.Location = New System.Drawing.Point(12, 44)
		Me._lblCTC_17.Name = "_lblCTC_17"
		Me._lblCTC_17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_17.Size = New System.Drawing.Size(60, 16)
		Me._lblCTC_17.TabIndex = 369
		Me._lblCTC_17.Text = "F3"
		Me._lblCTC_18.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_18.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_18.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_18.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_18, CType(18, Short))
		Me._lblCTC_18.Location = New System.Drawing.Point(80, 45)
		Me._lblCTC_18.Name = "_lblCTC_18"
		Me._lblCTC_18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_18.Size = New System.Drawing.Size(160, 16)
		Me._lblCTC_18.TabIndex = 359
		Me._lblCTC_18.Text = ": Special Channel Set"
		Me._lblCTC_19.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_19.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_19.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_19.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_19, CType(19, Short))
		Me._lblCTC_19.Location = New System.Drawing.Point(80, 62)
		Me._lblCTC_19.Name = "_lblCTC_19"
		Me._lblCTC_19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_19.Size = New System.Drawing.Size(160, 16)
		Me._lblCTC_19.TabIndex = 360
		Me._lblCTC_19.Text = ": Select Channel No."
		Me._lblCTC_20.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_20.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_20.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_20.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_20, CType(20, Short))
		Me._lblCTC_20.Location = New System.Drawing.Point(80, 78)
		Me._lblCTC_20.Name = "_lblCTC_20"
		Me._lblCTC_20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_20.Size = New System.Drawing.Size(160, 16)
		Me._lblCTC_20.TabIndex = 361
		Me._lblCTC_21.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_21.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_21.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_21.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_21, CType(21, Short))
		Me._lblCTC_21.Location = New System.Drawing.Point(80, 94)
		Me._lblCTC_21.Name = "_lblCTC_21"
		Me._lblCTC_21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_21.Size = New System.Drawing.Size(160, 16)
		Me._lblCTC_21.TabIndex = 362
		Me._lblCTC_21.Text = ": Delete Channel Data"
		Me._lblCTC_22.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_22.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_22.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_22.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_22, CType(22, Short))
		Me._lblCTC_22.Location = New System.Drawing.Point(80, 111)
		Me._lblCTC_22.Name = "_lblCTC_22"
		Me._lblCTC_22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_22.Size = New System.Drawing.Size(160, 16)
		Me._lblCTC_22.TabIndex = 363
		Me._lblCTC_22.Text = ": Cursor Up"
		Me._lblCTC_23.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_23.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_23.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_23.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_23, CType(23, Short))
		Me._lblCTC_23.Location = New System.Drawing.Point(80, 127)
		Me._lblCTC_23.Name = "_lblCTC_23"
		Me._lblCTC_23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_23.Size = New System.Drawing.Size(160, 16)
		Me._lblCTC_23.TabIndex = 364
		Me._lblCTC_23.Text = ": Cursor Down"
		Me._lblCTC_26.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_26.Cursor = System.Windows.Forms.Cursors.Default
	End Sub
#End Region
End Class
