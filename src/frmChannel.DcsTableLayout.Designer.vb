Partial Friend Class frmChannel
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChannel))
		'
		'_lblCTC_26
		'
		Me._lblCTC_26.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_26.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_26, CType(26, Short))
		Me._lblCTC_26.Location = New System.Drawing.Point(80, 144)
		Me._lblCTC_26.Name = "_lblCTC_26"
		Me._lblCTC_26.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_26.Size = New System.Drawing.Size(160, 16)
		Me._lblCTC_26.TabIndex = 365
		Me._lblCTC_26.Text = ": Page Up"
		'
		'_lblCTC_27
		'
		Me._lblCTC_27.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_27.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_27.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_27.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_27, CType(27, Short))
		Me._lblCTC_27.Location = New System.Drawing.Point(80, 160)
		Me._lblCTC_27.Name = "_lblCTC_27"
		Me._lblCTC_27.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_27.Size = New System.Drawing.Size(160, 16)
		Me._lblCTC_27.TabIndex = 366
		Me._lblCTC_27.Text = ": Page Down"
		'
		'_lblCTC_28
		'
		Me._lblCTC_28.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_28.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_28.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_28.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_28, CType(28, Short))
		Me._lblCTC_28.Location = New System.Drawing.Point(80, 176)
		Me._lblCTC_28.Name = "_lblCTC_28"
		Me._lblCTC_28.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_28.Size = New System.Drawing.Size(160, 16)
		Me._lblCTC_28.TabIndex = 367
		Me._lblCTC_28.Text = ": Top of Page"
		'
		'_lblCTC_29
		'
		Me._lblCTC_29.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_29.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_29.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_29.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_29, CType(29, Short))
		Me._lblCTC_29.Location = New System.Drawing.Point(80, 192)
		Me._lblCTC_29.Name = "_lblCTC_29"
		Me._lblCTC_29.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_29.Size = New System.Drawing.Size(160, 16)
		Me._lblCTC_29.TabIndex = 368
		Me._lblCTC_29.Text = ": End of Page"
		'
		'_lblCTC_30
		'
		Me._lblCTC_30.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_30.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_30.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_30.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_30, CType(30, Short))
		Me._lblCTC_30.Location = New System.Drawing.Point(12, 61)
		Me._lblCTC_30.Name = "_lblCTC_30"
		Me._lblCTC_30.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_30.Size = New System.Drawing.Size(60, 16)
		Me._lblCTC_30.TabIndex = 370
		Me._lblCTC_30.Text = "F11"
		'
		'_lblCTC_31
		'
		Me._lblCTC_31.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_31.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_31.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_31.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_31, CType(31, Short))
		Me._lblCTC_31.Location = New System.Drawing.Point(12, 219)
		Me._lblCTC_31.Name = "_lblCTC_31"
		Me._lblCTC_31.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_31.Size = New System.Drawing.Size(237, 16)
		Me._lblCTC_31.TabIndex = 379
		Me._lblCTC_31.Text = "= Press Any Key ! ="
		Me._lblCTC_31.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblCTC_32
		'
		Me._lblCTC_32.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_32.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_32.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_32.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_32, CType(32, Short))
		Me._lblCTC_32.Location = New System.Drawing.Point(12, 77)
		Me._lblCTC_32.Name = "_lblCTC_32"
		Me._lblCTC_32.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_32.Size = New System.Drawing.Size(60, 16)
		Me._lblCTC_32.TabIndex = 371
		'
		'_lblCTC_33
		'
		Me._lblCTC_33.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_33.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_33.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_33.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_33, CType(33, Short))
		Me._lblCTC_33.Location = New System.Drawing.Point(12, 93)
		Me._lblCTC_33.Name = "_lblCTC_33"
		Me._lblCTC_33.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_33.Size = New System.Drawing.Size(60, 16)
		Me._lblCTC_33.TabIndex = 372
		Me._lblCTC_33.Text = "Ctrl+D"
		'
		'_lblCTC_38
		'
		Me._lblCTC_38.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_38.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_38.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_38.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_38, CType(38, Short))
		Me._lblCTC_38.Location = New System.Drawing.Point(12, 143)
		Me._lblCTC_38.Name = "_lblCTC_38"
		Me._lblCTC_38.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_38.Size = New System.Drawing.Size(60, 16)
		Me._lblCTC_38.TabIndex = 373
		Me._lblCTC_38.Text = "PageUP"
		'
		'_lblCTC_39
		'
		Me._lblCTC_39.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_39.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_39.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_39.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_39, CType(39, Short))
		Me._lblCTC_39.Location = New System.Drawing.Point(12, 159)
		Me._lblCTC_39.Name = "_lblCTC_39"
		Me._lblCTC_39.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_39.Size = New System.Drawing.Size(60, 16)
		Me._lblCTC_39.TabIndex = 374
		Me._lblCTC_39.Text = "PageDW"
		'
		'_lblCTC_40
		'
		Me._lblCTC_40.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_40.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_40.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_40.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_40, CType(40, Short))
		Me._lblCTC_40.Location = New System.Drawing.Point(12, 176)
		Me._lblCTC_40.Name = "_lblCTC_40"
		Me._lblCTC_40.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_40.Size = New System.Drawing.Size(60, 16)
		Me._lblCTC_40.TabIndex = 375
		Me._lblCTC_40.Text = "Home"
		'
		'_lblCTC_41
		'
		Me._lblCTC_41.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_41.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_41.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_41.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_41, CType(41, Short))
		Me._lblCTC_41.Location = New System.Drawing.Point(12, 192)
		Me._lblCTC_41.Name = "_lblCTC_41"
		Me._lblCTC_41.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_41.Size = New System.Drawing.Size(60, 16)
		Me._lblCTC_41.TabIndex = 376
		Me._lblCTC_41.Text = "End"
		'
		'_lblCTC_42
		'
		Me._lblCTC_42.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_42.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_42.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_42.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_42, CType(42, Short))
		Me._lblCTC_42.Location = New System.Drawing.Point(16, 16)
		Me._lblCTC_42.Name = "_lblCTC_42"
		Me._lblCTC_42.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_42.Size = New System.Drawing.Size(60, 16)
		Me._lblCTC_42.TabIndex = 377
		Me._lblCTC_42.Text = "[KEY]"
		Me._lblCTC_42.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Image1
		'
		Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
		Me.Image1.Location = New System.Drawing.Point(22, 113)
		Me.Image1.Name = "Image1"
		Me.Image1.Size = New System.Drawing.Size(12, 13)
		Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Image1.TabIndex = 381
		Me.Image1.TabStop = False
		'
		'Image3
		'
		Me.Image3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image3.Image = CType(resources.GetObject("Image3.Image"), System.Drawing.Image)
		Me.Image3.Location = New System.Drawing.Point(22, 128)
		Me.Image3.Name = "Image3"
		Me.Image3.Size = New System.Drawing.Size(12, 13)
		Me.Image3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Image3.TabIndex = 380
		Me.Image3.TabStop = False
		'
		'Line1
		'
		Me.Line1.BackColor = System.Drawing.Color.White
		Me.Line1.Location = New System.Drawing.Point(13, 38)
		Me.Line1.Name = "Line1"
		Me.Line1.Size = New System.Drawing.Size(236, 1)
		Me.Line1.TabIndex = 382
		'
		'_fraDCS_0
		'
		Me._fraDCS_0.BackColor = System.Drawing.Color.RoyalBlue
		Me._fraDCS_0.Controls.Add(_lblCTC_35)
		Me._fraDCS_0.Controls.Add(_lblDCS_0)
		Me._fraDCS_0.Controls.Add(_lblDCS_1)
		Me._fraDCS_0.Controls.Add(_lblDCS_2)
		Me._fraDCS_0.Controls.Add(_lblDCS_3)
		Me._fraDCS_0.Controls.Add(_lblDCS_4)
		Me._fraDCS_0.Controls.Add(_lblDCS_5)
		Me._fraDCS_0.Controls.Add(_lblDCS_6)
		Me._fraDCS_0.Controls.Add(_lblDCS_7)
		Me._fraDCS_0.Controls.Add(_lblDCS_8)
		Me._fraDCS_0.Controls.Add(_lblDCS_9)
		Me._fraDCS_0.Controls.Add(_lblDCS_10)
		Me._fraDCS_0.Controls.Add(_lblDCS_11)
		Me._fraDCS_0.ForeColor = System.Drawing.Color.White
		Me.fraDCS.SetIndex(_fraDCS_0, CType(0, Short))
		Me._fraDCS_0.Location = New System.Drawing.Point(620, 92)
		Me._fraDCS_0.Name = "_fraDCS_0"
		Me._fraDCS_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._fraDCS_0.Size = New System.Drawing.Size(225, 221)
		Me._fraDCS_0.TabIndex = 216
		Me._fraDCS_0.TabStop = False
		Me._fraDCS_0.Text = "DCS  Code"
		Me._fraDCS_0.Visible = False
		'
		'_lblCTC_35
		'
		Me._lblCTC_35.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_35.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_35.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_35.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_35, CType(35, Short))
		Me._lblCTC_35.Location = New System.Drawing.Point(19, 200)
		Me._lblCTC_35.Name = "_lblCTC_35"
		Me._lblCTC_35.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_35.Size = New System.Drawing.Size(180, 16)
		Me._lblCTC_35.TabIndex = 385
		Me._lblCTC_35.Text = "= Press Any Key ! ="
		Me._lblCTC_35.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblDCS_0
		'
		Me._lblDCS_0.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_0.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_0, CType(0, Short))
		Me._lblDCS_0.Location = New System.Drawing.Point(12, 18)
		Me._lblDCS_0.Name = "_lblDCS_0"
		Me._lblDCS_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_0.Size = New System.Drawing.Size(203, 16)
		Me._lblDCS_0.TabIndex = 228
		Me._lblDCS_0.Text = "023   073   156   261   365   503   654"
		'
		'_lblDCS_1
		'
		Me._lblDCS_1.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_1.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_1, CType(1, Short))
		Me._lblDCS_1.Location = New System.Drawing.Point(12, 32)
		Me._lblDCS_1.Name = "_lblDCS_1"
		Me._lblDCS_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_1.Size = New System.Drawing.Size(203, 16)
		Me._lblDCS_1.TabIndex = 227
		Me._lblDCS_1.Text = "025   074   162   263   371   506   662"
		'
		'_lblDCS_2
		'
		Me._lblDCS_2.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_2.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_2, CType(2, Short))
		Me._lblDCS_2.Location = New System.Drawing.Point(12, 46)
		Me._lblDCS_2.Name = "_lblDCS_2"
		Me._lblDCS_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_2.Size = New System.Drawing.Size(203, 16)
		Me._lblDCS_2.TabIndex = 226
		Me._lblDCS_2.Text = "026   114   165   265   411   516   664"
		'
		'_lblDCS_3
		'
		Me._lblDCS_3.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_3.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_3, CType(3, Short))
		Me._lblDCS_3.Location = New System.Drawing.Point(12, 60)
		Me._lblDCS_3.Name = "_lblDCS_3"
		Me._lblDCS_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_3.Size = New System.Drawing.Size(203, 16)
		Me._lblDCS_3.TabIndex = 225
		Me._lblDCS_3.Text = "031   115   172   271   412   532   703"
		'
		'_lblDCS_4
		'
		Me._lblDCS_4.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_4.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_4, CType(4, Short))
		Me._lblDCS_4.Location = New System.Drawing.Point(12, 74)
		Me._lblDCS_4.Name = "_lblDCS_4"
		Me._lblDCS_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_4.Size = New System.Drawing.Size(203, 16)
		Me._lblDCS_4.TabIndex = 224
		Me._lblDCS_4.Text = "032   116   174   306   413   546   712"
		'
		'_lblDCS_5
		'
		Me._lblDCS_5.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_5.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_5, CType(5, Short))
		Me._lblDCS_5.Location = New System.Drawing.Point(12, 88)
		Me._lblDCS_5.Name = "_lblDCS_5"
		Me._lblDCS_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_5.Size = New System.Drawing.Size(203, 16)
		Me._lblDCS_5.TabIndex = 223
		Me._lblDCS_5.Text = "043   125   205   311   423   565   723"
		'
		'_lblDCS_6
		'
		Me._lblDCS_6.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_6.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_6, CType(6, Short))
		Me._lblDCS_6.Location = New System.Drawing.Point(12, 102)
		Me._lblDCS_6.Name = "_lblDCS_6"
		Me._lblDCS_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_6.Size = New System.Drawing.Size(203, 16)
		Me._lblDCS_6.TabIndex = 222
		Me._lblDCS_6.Text = "047   131   223   315   431   606   731"
		'
		'_lblDCS_7
		'
		Me._lblDCS_7.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_7.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_7, CType(7, Short))
		Me._lblDCS_7.Location = New System.Drawing.Point(12, 116)
		Me._lblDCS_7.Name = "_lblDCS_7"
		Me._lblDCS_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_7.Size = New System.Drawing.Size(203, 16)
		Me._lblDCS_7.TabIndex = 221
		Me._lblDCS_7.Text = "051   132   226   331   432   612   732"
		'
		'_lblDCS_8
		'
		Me._lblDCS_8.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_8.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_8, CType(8, Short))
		Me._lblDCS_8.Location = New System.Drawing.Point(12, 130)
		Me._lblDCS_8.Name = "_lblDCS_8"
		Me._lblDCS_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_8.Size = New System.Drawing.Size(203, 16)
		Me._lblDCS_8.TabIndex = 220
		Me._lblDCS_8.Text = "054   134   243   343   445   624   734"
		'
		'_lblDCS_9
		'
		Me._lblDCS_9.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_9.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_9, CType(9, Short))
		Me._lblDCS_9.Location = New System.Drawing.Point(12, 144)
		Me._lblDCS_9.Name = "_lblDCS_9"
		Me._lblDCS_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_9.Size = New System.Drawing.Size(203, 16)
		Me._lblDCS_9.TabIndex = 219
		Me._lblDCS_9.Text = "065   143   244   346   464   627   743"
		'
		'_lblDCS_10
		'
		Me._lblDCS_10.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_10.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_10, CType(10, Short))
		Me._lblDCS_10.Location = New System.Drawing.Point(12, 158)
		Me._lblDCS_10.Name = "_lblDCS_10"
		Me._lblDCS_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_10.Size = New System.Drawing.Size(203, 16)
		Me._lblDCS_10.TabIndex = 218
		Me._lblDCS_10.Text = "071   152   245   351   465   631   754"
		'
		'_lblDCS_11
		'
		Me._lblDCS_11.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_11.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_11, CType(11, Short))
		Me._lblDCS_11.Location = New System.Drawing.Point(12, 172)
		Me._lblDCS_11.Name = "_lblDCS_11"
		Me._lblDCS_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_11.Size = New System.Drawing.Size(203, 16)
		Me._lblDCS_11.TabIndex = 217
		Me._lblDCS_11.Text = "072   155   251   364   466   632   NON"
		'
		'_fraDCS_1
		'
		Me._fraDCS_1.BackColor = System.Drawing.Color.RoyalBlue
		Me._fraDCS_1.Controls.Add(_lblDSC_24)
		Me._fraDCS_1.Controls.Add(_lblDCS_23)
		Me._fraDCS_1.Controls.Add(_lblDCS_22)
		Me._fraDCS_1.Controls.Add(_lblDCS_21)
		Me._fraDCS_1.Controls.Add(_lblDCS_20)
		Me._fraDCS_1.Controls.Add(_lblDCS_19)
		Me._fraDCS_1.Controls.Add(_lblDCS_18)
		Me._fraDCS_1.Controls.Add(_lblDCS_17)
		Me._fraDCS_1.Controls.Add(_lblDCS_16)
		Me._fraDCS_1.Controls.Add(_lblDCS_15)
		Me._fraDCS_1.Controls.Add(_lblDCS_14)
		Me._fraDCS_1.Controls.Add(_lblDCS_13)
		Me._fraDCS_1.Controls.Add(_lblDCS_12)
		Me._fraDCS_1.Controls.Add(_lblCTC_77)
		Me._fraDCS_1.ForeColor = System.Drawing.Color.White
		Me.fraDCS.SetIndex(_fraDCS_1, CType(1, Short))
		Me._fraDCS_1.Location = New System.Drawing.Point(278, 459)
		Me._fraDCS_1.Name = "_fraDCS_1"
		Me._fraDCS_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._fraDCS_1.Size = New System.Drawing.Size(277, 221)
		Me._fraDCS_1.TabIndex = 421
		Me._fraDCS_1.TabStop = False
		Me._fraDCS_1.Text = "DCS  Code"
		Me._fraDCS_1.Visible = False
		'
		'_lblDSC_24
		'
		Me._lblDSC_24.Location = New System.Drawing.Point(229, 172)
		Me._lblDSC_24.Name = "_lblDSC_24"
		Me._lblDSC_24.Size = New System.Drawing.Size(32, 16)
		Me._lblDSC_24.TabIndex = 435
		Me._lblDSC_24.Text = "NON"
		'
		'_lblDCS_23
		'
		Me._lblDCS_23.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_23.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_23.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_23, CType(23, Short))
		Me._lblDCS_23.Location = New System.Drawing.Point(12, 172)
		Me._lblDCS_23.Name = "_lblDCS_23"
		Me._lblDCS_23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_23.Size = New System.Drawing.Size(256, 16)
		Me._lblDCS_23.TabIndex = 434
		Me._lblDCS_23.Text = "065   134   223   265   351   446   526   664"
		'
		'_lblDCS_22
		'
		Me._lblDCS_22.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_22.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_22.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_22, CType(22, Short))
		Me._lblDCS_22.Location = New System.Drawing.Point(12, 158)
		Me._lblDCS_22.Name = "_lblDCS_22"
		Me._lblDCS_22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_22.Size = New System.Drawing.Size(256, 16)
		Me._lblDCS_22.TabIndex = 433
		Me._lblDCS_22.Text = "054   132   212   263   346   445   523   662"
		'
		'_lblDCS_21
		'
		Me._lblDCS_21.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_21.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_21.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_21, CType(21, Short))
		Me._lblDCS_21.Location = New System.Drawing.Point(12, 144)
		Me._lblDCS_21.Name = "_lblDCS_21"
		Me._lblDCS_21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_21.Size = New System.Drawing.Size(256, 16)
		Me._lblDCS_21.TabIndex = 432
		Me._lblDCS_21.Text = "053   131   205   261   343   432   516   654"
		'
		'_lblDCS_20
		'
		Me._lblDCS_20.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_20.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_20.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_20, CType(20, Short))
		Me._lblDCS_20.Location = New System.Drawing.Point(12, 130)
		Me._lblDCS_20.Name = "_lblDCS_20"
		Me._lblDCS_20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_20.Size = New System.Drawing.Size(256, 16)
		Me._lblDCS_20.TabIndex = 431
		Me._lblDCS_20.Text = "051   125   174   255   332   431   506   632"
		'
		'_lblDCS_19
		'
		Me._lblDCS_19.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_19.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_19.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_19, CType(19, Short))
		Me._lblDCS_19.Location = New System.Drawing.Point(12, 116)
		Me._lblDCS_19.Name = "_lblDCS_19"
		Me._lblDCS_19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_19.Size = New System.Drawing.Size(256, 16)
		Me._lblDCS_19.TabIndex = 430
		Me._lblDCS_19.Text = "047   122   172   252   331   423   503   631   754"
		'
		'_lblDCS_18
		'
		Me._lblDCS_18.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_18.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_18.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_18, CType(18, Short))
		Me._lblDCS_18.Location = New System.Drawing.Point(12, 102)
		Me._lblDCS_18.Name = "_lblDCS_18"
		Me._lblDCS_18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_18.Size = New System.Drawing.Size(256, 16)
		Me._lblDCS_18.TabIndex = 429
		Me._lblDCS_18.Text = "043   116   165   251   325   413   466   627   743"
		'
		'_lblDCS_17
		'
		Me._lblDCS_17.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_17.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_17.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_17, CType(17, Short))
		Me._lblDCS_17.Location = New System.Drawing.Point(12, 88)
		Me._lblDCS_17.Name = "_lblDCS_17"
		Me._lblDCS_17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_17.Size = New System.Drawing.Size(256, 16)
		Me._lblDCS_17.TabIndex = 428
		Me._lblDCS_17.Text = "036   115   162   246   315   412   465   624   734"
		'
		'_lblDCS_16
		'
		Me._lblDCS_16.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_16.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_16.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_16, CType(16, Short))
		Me._lblDCS_16.Location = New System.Drawing.Point(12, 74)
		Me._lblDCS_16.Name = "_lblDCS_16"
		Me._lblDCS_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_16.Size = New System.Drawing.Size(256, 16)
		Me._lblDCS_16.TabIndex = 427
		Me._lblDCS_16.Text = "032   114   156   245   311   411   464   612   732"
		'
		'_lblDCS_15
		'
		Me._lblDCS_15.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_15.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_15.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_15, CType(15, Short))
		Me._lblDCS_15.Location = New System.Drawing.Point(12, 60)
		Me._lblDCS_15.Name = "_lblDCS_15"
		Me._lblDCS_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_15.Size = New System.Drawing.Size(256, 16)
		Me._lblDCS_15.TabIndex = 426
		Me._lblDCS_15.Text = "031   074   155   244   306   371   462   606   731"
		'
		'_lblDCS_14
		'
		Me._lblDCS_14.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_14.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_14.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_14, CType(14, Short))
		Me._lblDCS_14.Location = New System.Drawing.Point(12, 46)
		Me._lblDCS_14.Name = "_lblDCS_14"
		Me._lblDCS_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_14.Size = New System.Drawing.Size(256, 16)
		Me._lblDCS_14.TabIndex = 425
		Me._lblDCS_14.Text = "026   073   152   243   274   365   455   565   723"
		'
		'_lblDCS_13
		'
		Me._lblDCS_13.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_13.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_13, CType(13, Short))
		Me._lblDCS_13.Location = New System.Drawing.Point(12, 32)
		Me._lblDCS_13.Name = "_lblDCS_13"
		Me._lblDCS_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_13.Size = New System.Drawing.Size(256, 16)
		Me._lblDCS_13.TabIndex = 424
		Me._lblDCS_13.Text = "025   072   145   226   271   364   454   546   712"
		'
		'_lblDCS_12
		'
		Me._lblDCS_12.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_12.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_12, CType(12, Short))
		Me._lblDCS_12.Location = New System.Drawing.Point(12, 18)
		Me._lblDCS_12.Name = "_lblDCS_12"
		Me._lblDCS_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_12.Size = New System.Drawing.Size(256, 16)
		Me._lblDCS_12.TabIndex = 423
		Me._lblDCS_12.Text = "023   071   143   225   266   356   452   532   703"
		'
		'_lblCTC_77
		'
		Me._lblCTC_77.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_77.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_77.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_77.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_77, CType(77, Short))
		Me._lblCTC_77.Location = New System.Drawing.Point(19, 200)
		Me._lblCTC_77.Name = "_lblCTC_77"
		Me._lblCTC_77.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_77.Size = New System.Drawing.Size(237, 16)
		Me._lblCTC_77.TabIndex = 422
		Me._lblCTC_77.Text = "= Press Any Key ! ="
		Me._lblCTC_77.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_fraDCS_2
		'
		Me._fraDCS_2.BackColor = System.Drawing.Color.RoyalBlue
		Me._fraDCS_2.Controls.Add(_lblDCS_36)
		Me._fraDCS_2.Controls.Add(_lblDCS_35)
		Me._fraDCS_2.Controls.Add(_lblDCS_34)
		Me._fraDCS_2.Controls.Add(_lblDCS_31)
		Me._fraDCS_2.Controls.Add(_lblDCS_30)
		Me._fraDCS_2.Controls.Add(_lblDCS_29)
		Me._fraDCS_2.Controls.Add(_lblDCS_28)
		Me._fraDCS_2.Controls.Add(_lblDCS_27)
		Me._fraDCS_2.Controls.Add(_lblDCS_26)
		Me._fraDCS_2.Controls.Add(_lblCTC_78)
		Me._fraDCS_2.Controls.Add(_lblDCS_32)
		Me._fraDCS_2.Controls.Add(_lblDCS_33)
		Me._fraDCS_2.Controls.Add(_lblDCS_25)
		Me._fraDCS_2.Controls.Add(_lblDCS_24)
		Me._fraDCS_2.ForeColor = System.Drawing.Color.White
		Me.fraDCS.SetIndex(_fraDCS_2, CType(2, Short))
		Me._fraDCS_2.Location = New System.Drawing.Point(458, 462)
		Me._fraDCS_2.Name = "_fraDCS_2"
		Me._fraDCS_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._fraDCS_2.Size = New System.Drawing.Size(277, 221)
		Me._fraDCS_2.TabIndex = 435
		Me._fraDCS_2.TabStop = False
		Me._fraDCS_2.Text = "DCS  Code"
		Me._fraDCS_2.Visible = False
		'
		'_lblDCS_36
		'
		Me._lblDCS_36.Location = New System.Drawing.Point(229, 172)
		Me._lblDCS_36.Name = "_lblDCS_36"
		Me._lblDCS_36.Size = New System.Drawing.Size(32, 16)
		Me._lblDCS_36.TabIndex = 449
		Me._lblDCS_36.Text = "NON"
		'
		'_lblDCS_35
		'
		Me._lblDCS_35.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_35.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_35.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_35.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_35, CType(35, Short))
		Me._lblDCS_35.Location = New System.Drawing.Point(12, 172)
		Me._lblDCS_35.Name = "_lblDCS_35"
		Me._lblDCS_35.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_35.Size = New System.Drawing.Size(256, 16)
		Me._lblDCS_35.TabIndex = 448
		Me._lblDCS_35.Text = "065   134   223   265   351   446   526   664"
		'
		'_lblDCS_34
		'
		Me._lblDCS_34.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_34.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_34.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_34.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_34, CType(34, Short))
		Me._lblDCS_34.Location = New System.Drawing.Point(12, 158)
		Me._lblDCS_34.Name = "_lblDCS_34"
		Me._lblDCS_34.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_34.Size = New System.Drawing.Size(256, 16)
		Me._lblDCS_34.TabIndex = 447
		Me._lblDCS_34.Text = "054   132   212   263   346   445   523   662"
		'
		'_lblDCS_31
		'
		Me._lblDCS_31.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_31.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_31.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_31.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_31, CType(31, Short))
		Me._lblDCS_31.Location = New System.Drawing.Point(12, 116)
		Me._lblDCS_31.Name = "_lblDCS_31"
		Me._lblDCS_31.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_31.Size = New System.Drawing.Size(256, 16)
		Me._lblDCS_31.TabIndex = 444
		Me._lblDCS_31.Text = "047   122   172   252   331   423   503   631   754"
		'
		'_lblDCS_30
		'
		Me._lblDCS_30.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_30.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_30.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_30, CType(30, Short))
		Me._lblDCS_30.Location = New System.Drawing.Point(12, 102)
		Me._lblDCS_30.Name = "_lblDCS_30"
		Me._lblDCS_30.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_30.Size = New System.Drawing.Size(256, 16)
		Me._lblDCS_30.TabIndex = 443
		Me._lblDCS_30.Text = "043   116   165   251   325   413   466   627   743"
		'
		'_lblDCS_29
		'
		Me._lblDCS_29.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_29.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_29.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_29, CType(29, Short))
		Me._lblDCS_29.Location = New System.Drawing.Point(12, 88)
		Me._lblDCS_29.Name = "_lblDCS_29"
		Me._lblDCS_29.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_29.Size = New System.Drawing.Size(256, 16)
		Me._lblDCS_29.TabIndex = 442
		Me._lblDCS_29.Text = "036   115   162   246   315   412   465   624   734"
		'
		'_lblDCS_28
		'
		Me._lblDCS_28.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_28.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_28.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_28, CType(28, Short))
		Me._lblDCS_28.Location = New System.Drawing.Point(12, 74)
		Me._lblDCS_28.Name = "_lblDCS_28"
		Me._lblDCS_28.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_28.Size = New System.Drawing.Size(256, 16)
		Me._lblDCS_28.TabIndex = 441
		Me._lblDCS_28.Text = "032   114   156   245   311   411   464   612   732"
		'
		'_lblDCS_27
		'
		Me._lblDCS_27.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_27.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_27.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_27, CType(27, Short))
		Me._lblDCS_27.Location = New System.Drawing.Point(12, 60)
		Me._lblDCS_27.Name = "_lblDCS_27"
		Me._lblDCS_27.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_27.Size = New System.Drawing.Size(256, 16)
		Me._lblDCS_27.TabIndex = 440
		Me._lblDCS_27.Text = "031   074   155   244   306   371   462   606   731"
		'
		'_lblDCS_26
		'
		Me._lblDCS_26.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_26.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_26.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_26, CType(26, Short))
		Me._lblDCS_26.Location = New System.Drawing.Point(12, 46)
		Me._lblDCS_26.Name = "_lblDCS_26"
		Me._lblDCS_26.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_26.Size = New System.Drawing.Size(256, 16)
		Me._lblDCS_26.TabIndex = 439
		Me._lblDCS_26.Text = "026   073   152   243   274   365   455   565   723"
		'
		'_lblCTC_78
		'
		Me._lblCTC_78.BackColor = System.Drawing.Color.Transparent
		Me._lblCTC_78.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblCTC_78.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblCTC_78.ForeColor = System.Drawing.Color.White
		Me.lblCTC.SetIndex(_lblCTC_78, CType(78, Short))
		Me._lblCTC_78.Location = New System.Drawing.Point(19, 200)
		Me._lblCTC_78.Name = "_lblCTC_78"
		Me._lblCTC_78.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblCTC_78.Size = New System.Drawing.Size(237, 16)
		Me._lblCTC_78.TabIndex = 436
		Me._lblCTC_78.Text = "= Press Any Key ! ="
		Me._lblCTC_78.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblDCS_32
		'
		Me._lblDCS_32.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_32.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_32.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_32.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_32, CType(32, Short))
		Me._lblDCS_32.Location = New System.Drawing.Point(12, 130)
		Me._lblDCS_32.Name = "_lblDCS_32"
		Me._lblDCS_32.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_32.Size = New System.Drawing.Size(256, 16)
		Me._lblDCS_32.TabIndex = 445
		Me._lblDCS_32.Text = "051   125   174   255   332   431   506   632"
		'
		'_lblDCS_33
		'
		Me._lblDCS_33.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_33.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_33.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_33.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_33, CType(33, Short))
		Me._lblDCS_33.Location = New System.Drawing.Point(12, 144)
		Me._lblDCS_33.Name = "_lblDCS_33"
		Me._lblDCS_33.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_33.Size = New System.Drawing.Size(256, 16)
		Me._lblDCS_33.TabIndex = 446
		Me._lblDCS_33.Text = "053   131   205   261   343   432   516   654"
		'
		'_lblDCS_25
		'
		Me._lblDCS_25.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_25.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_25.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_25, CType(25, Short))
		Me._lblDCS_25.Location = New System.Drawing.Point(12, 32)
		Me._lblDCS_25.Name = "_lblDCS_25"
		Me._lblDCS_25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_25.Size = New System.Drawing.Size(256, 16)
		Me._lblDCS_25.TabIndex = 438
		Me._lblDCS_25.Text = "025   072   145   226   271   364   454   546   712"
		'
		'_lblDCS_24
		'
		Me._lblDCS_24.BackColor = System.Drawing.Color.Transparent
		Me._lblDCS_24.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDCS_24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDCS_24.ForeColor = System.Drawing.Color.White
		Me.lblDCS.SetIndex(_lblDCS_24, CType(24, Short))
		Me._lblDCS_24.Location = New System.Drawing.Point(12, 18)
		Me._lblDCS_24.Name = "_lblDCS_24"
		Me._lblDCS_24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDCS_24.Size = New System.Drawing.Size(256, 16)
		Me._lblDCS_24.TabIndex = 437
		Me._lblDCS_24.Text = "023   071   143   225   266   356   452   532   703"
		'
		'_labChanParaEdit_0
		'
		Me._labChanParaEdit_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._labChanParaEdit_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaEdit_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaEdit.SetIndex(_labChanParaEdit_0, CType(0, Short))
		Me._labChanParaEdit_0.Location = New System.Drawing.Point(37, 48)
		Me._labChanParaEdit_0.Name = "_labChanParaEdit_0"
		Me._labChanParaEdit_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaEdit_0.Size = New System.Drawing.Size(53, 16)
		Me._labChanParaEdit_0.TabIndex = 332
		Me._labChanParaEdit_0.Text = "CH NO"
		Me._labChanParaEdit_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_labChanParaEdit_1
		'
		Me._labChanParaEdit_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._labChanParaEdit_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaEdit_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaEdit.SetIndex(_labChanParaEdit_1, CType(1, Short))
		Me._labChanParaEdit_1.Location = New System.Drawing.Point(911, 375)
		Me._labChanParaEdit_1.Name = "_labChanParaEdit_1"
		Me._labChanParaEdit_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaEdit_1.Size = New System.Drawing.Size(40, 16)
		Me._labChanParaEdit_1.TabIndex = 331
		Me._labChanParaEdit_1.Text = "PRE"
		Me._labChanParaEdit_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._labChanParaEdit_1.Visible = False
		'
		'_labChanParaEdit_2
		'
		Me._labChanParaEdit_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._labChanParaEdit_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaEdit_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaEdit.SetIndex(_labChanParaEdit_2, CType(2, Short))
		Me._labChanParaEdit_2.Location = New System.Drawing.Point(269, 48)
		Me._labChanParaEdit_2.Name = "_labChanParaEdit_2"
		Me._labChanParaEdit_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaEdit_2.Size = New System.Drawing.Size(70, 16)
		Me._labChanParaEdit_2.TabIndex = 310
		Me._labChanParaEdit_2.Text = "REF FREQ"
		Me._labChanParaEdit_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_labChanParaEdit_3
		'
		Me._labChanParaEdit_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._labChanParaEdit_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaEdit_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaEdit.SetIndex(_labChanParaEdit_3, CType(3, Short))
		Me._labChanParaEdit_3.Location = New System.Drawing.Point(178, 48)
		Me._labChanParaEdit_3.Name = "_labChanParaEdit_3"
		Me._labChanParaEdit_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaEdit_3.Size = New System.Drawing.Size(91, 16)
		Me._labChanParaEdit_3.TabIndex = 308
		Me._labChanParaEdit_3.Text = "FREQ"
		Me._labChanParaEdit_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_labChanParaEdit_4
		'
		Me._labChanParaEdit_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._labChanParaEdit_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaEdit_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaEdit.SetIndex(_labChanParaEdit_4, CType(4, Short))
		Me._labChanParaEdit_4.Location = New System.Drawing.Point(0, 0)
		Me._labChanParaEdit_4.Name = "_labChanParaEdit_4"
		Me._labChanParaEdit_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaEdit_4.Size = New System.Drawing.Size(42, 16)
		Me._labChanParaEdit_4.TabIndex = 546
		Me._labChanParaEdit_4.Text = "W/N"
		Me._labChanParaEdit_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_labChanParaEdit_5
		'
		Me._labChanParaEdit_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._labChanParaEdit_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaEdit_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaEdit.SetIndex(_labChanParaEdit_5, CType(5, Short))
		Me._labChanParaEdit_5.Location = New System.Drawing.Point(42, 0)
		Me._labChanParaEdit_5.Name = "_labChanParaEdit_5"
		Me._labChanParaEdit_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaEdit_5.Size = New System.Drawing.Size(39, 16)
		Me._labChanParaEdit_5.TabIndex = 545
		Me._labChanParaEdit_5.Text = "MODE"
		Me._labChanParaEdit_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_labChanParaEdit_6
		'
		Me._labChanParaEdit_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
	End Sub
#End Region 
End Class
