Partial Class frmChannel
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart13()
        Me._optIMBEEncryption_1.TabIndex = 264
        Me._optIMBEEncryption_1.TabStop = True
        Me._optIMBEEncryption_1.Text = "ON"
        Me._optIMBEEncryption_1.UseVisualStyleBackColor = False
        Me._lblIMBEEncryption_0.BackColor = System.Drawing.Color.Transparent
        Me._lblIMBEEncryption_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblIMBEEncryption_0.ForeColor = System.Drawing.Color.White
        Me._lblIMBEEncryption_0.Location = New System.Drawing.Point(11, 19)
        Me._lblIMBEEncryption_0.Name = "_lblIMBEEncryption_0"
        Me._lblIMBEEncryption_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblIMBEEncryption_0.Size = New System.Drawing.Size(9, 14)
        Me._lblIMBEEncryption_0.TabIndex = 460
        Me._lblIMBEEncryption_0.Text = "1"
        Me._lblIMBEEncryption_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._lblIMBEEncryption_2.BackColor = System.Drawing.Color.Transparent
        Me._lblIMBEEncryption_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblIMBEEncryption_2.ForeColor = System.Drawing.Color.White
        Me._lblIMBEEncryption_2.Location = New System.Drawing.Point(11, 39)
        Me._lblIMBEEncryption_2.Name = "_lblIMBEEncryption_2"
        Me._lblIMBEEncryption_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblIMBEEncryption_2.Size = New System.Drawing.Size(9, 14)
        Me._lblIMBEEncryption_2.TabIndex = 461
        Me._lblIMBEEncryption_2.Text = "2"
        Me._lblIMBEEncryption_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.fraLSDEncryption.BackColor = System.Drawing.Color.RoyalBlue
        Me.fraLSDEncryption.Controls.Add(Me._optLSDEncryption_0)
        Me.fraLSDEncryption.Controls.Add(Me._optLSDEncryption_1)
        Me.fraLSDEncryption.Controls.Add(Me._lblLSDEncryption_0)
        Me.fraLSDEncryption.Controls.Add(Me._lblLSDEncryption_1)
        Me.fraLSDEncryption.ForeColor = System.Drawing.Color.White
        Me.fraLSDEncryption.Location = New System.Drawing.Point(626, 385)
        Me.fraLSDEncryption.Name = "fraLSDEncryption"
        Me.fraLSDEncryption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraLSDEncryption.Size = New System.Drawing.Size(108, 64)
        Me.fraLSDEncryption.TabIndex = 499
        Me.fraLSDEncryption.TabStop = False
        Me.fraLSDEncryption.Text = "LSD Encryption"
        Me.fraLSDEncryption.Visible = False
        Me._optLSDEncryption_0.BackColor = System.Drawing.Color.Transparent
        Me._optLSDEncryption_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optLSDEncryption_0.ForeColor = System.Drawing.Color.White
        Me.optLSDEncryption.SetIndex(Me._optLSDEncryption_0, CType(0, Short))
        Me._optLSDEncryption_0.Location = New System.Drawing.Point(23, 19)
        Me._optLSDEncryption_0.Name = "_optLSDEncryption_0"
        Me._optLSDEncryption_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optLSDEncryption_0.Size = New System.Drawing.Size(50, 15)
        Me._optLSDEncryption_0.TabIndex = 265
        Me._optLSDEncryption_0.TabStop = True
        Me._optLSDEncryption_0.Text = "OFF"
        Me._optLSDEncryption_0.UseVisualStyleBackColor = False
        Me._optLSDEncryption_1.BackColor = System.Drawing.Color.Transparent
        Me._optLSDEncryption_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optLSDEncryption_1.ForeColor = System.Drawing.Color.White
        Me.optLSDEncryption.SetIndex(Me._optLSDEncryption_1, CType(1, Short))
        Me._optLSDEncryption_1.Location = New System.Drawing.Point(23, 39)
        Me._optLSDEncryption_1.Name = "_optLSDEncryption_1"
        Me._optLSDEncryption_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optLSDEncryption_1.Size = New System.Drawing.Size(50, 15)
        Me._optLSDEncryption_1.TabIndex = 264
        Me._optLSDEncryption_1.TabStop = True
        Me._optLSDEncryption_1.Text = "ON"
        Me._optLSDEncryption_1.UseVisualStyleBackColor = False
        Me._lblLSDEncryption_0.BackColor = System.Drawing.Color.Transparent
        Me._lblLSDEncryption_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblLSDEncryption_0.ForeColor = System.Drawing.Color.White
        Me._lblLSDEncryption_0.Location = New System.Drawing.Point(11, 19)
        Me._lblLSDEncryption_0.Name = "_lblLSDEncryption_0"
        Me._lblLSDEncryption_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblLSDEncryption_0.Size = New System.Drawing.Size(9, 14)
        Me._lblLSDEncryption_0.TabIndex = 460
        Me._lblLSDEncryption_0.Text = "1"
        Me._lblLSDEncryption_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._lblLSDEncryption_1.BackColor = System.Drawing.Color.Transparent
        Me._lblLSDEncryption_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblLSDEncryption_1.ForeColor = System.Drawing.Color.White
        Me._lblLSDEncryption_1.Location = New System.Drawing.Point(11, 39)
        Me._lblLSDEncryption_1.Name = "_lblLSDEncryption_1"
        Me._lblLSDEncryption_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblLSDEncryption_1.Size = New System.Drawing.Size(9, 14)
        Me._lblLSDEncryption_1.TabIndex = 461
        Me._lblLSDEncryption_1.Text = "2"
        Me._lblLSDEncryption_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.fraLCEncryption.BackColor = System.Drawing.Color.RoyalBlue
        Me.fraLCEncryption.Controls.Add(Me._optLCEncryption_0)
        Me.fraLCEncryption.Controls.Add(Me._optLCEncryption_1)
        Me.fraLCEncryption.Controls.Add(Me._lblLCEncryption_0)
        Me.fraLCEncryption.Controls.Add(Me._lblLCEncryption_1)
        Me.fraLCEncryption.ForeColor = System.Drawing.Color.White
        Me.fraLCEncryption.Location = New System.Drawing.Point(754, 385)
        Me.fraLCEncryption.Name = "fraLCEncryption"
        Me.fraLCEncryption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraLCEncryption.Size = New System.Drawing.Size(108, 64)
        Me.fraLCEncryption.TabIndex = 500
        Me.fraLCEncryption.TabStop = False
        Me.fraLCEncryption.Text = "LC Encryption"
        Me.fraLCEncryption.Visible = False
        Me._optLCEncryption_0.BackColor = System.Drawing.Color.Transparent
        Me._optLCEncryption_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optLCEncryption_0.ForeColor = System.Drawing.Color.White
        Me.optLCEncryption.SetIndex(Me._optLCEncryption_0, CType(0, Short))
        Me._optLCEncryption_0.Location = New System.Drawing.Point(23, 19)
        Me._optLCEncryption_0.Name = "_optLCEncryption_0"
        Me._optLCEncryption_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optLCEncryption_0.Size = New System.Drawing.Size(50, 15)
        Me._optLCEncryption_0.TabIndex = 265
        Me._optLCEncryption_0.TabStop = True
        Me._optLCEncryption_0.Text = "OFF"
        Me._optLCEncryption_0.UseVisualStyleBackColor = False
        Me._optLCEncryption_1.BackColor = System.Drawing.Color.Transparent
        Me._optLCEncryption_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optLCEncryption_1.ForeColor = System.Drawing.Color.White
        Me.optLCEncryption.SetIndex(Me._optLCEncryption_1, CType(1, Short))
        Me._optLCEncryption_1.Location = New System.Drawing.Point(23, 39)
        Me._optLCEncryption_1.Name = "_optLCEncryption_1"
        Me._optLCEncryption_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optLCEncryption_1.Size = New System.Drawing.Size(50, 15)
        Me._optLCEncryption_1.TabIndex = 264
        Me._optLCEncryption_1.TabStop = True
        Me._optLCEncryption_1.Text = "ON"
        Me._optLCEncryption_1.UseVisualStyleBackColor = False
        Me._lblLCEncryption_0.BackColor = System.Drawing.Color.Transparent
        Me._lblLCEncryption_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblLCEncryption_0.ForeColor = System.Drawing.Color.White
        Me._lblLCEncryption_0.Location = New System.Drawing.Point(11, 19)
        Me._lblLCEncryption_0.Name = "_lblLCEncryption_0"
        Me._lblLCEncryption_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblLCEncryption_0.Size = New System.Drawing.Size(9, 14)
        Me._lblLCEncryption_0.TabIndex = 460
        Me._lblLCEncryption_0.Text = "1"
        Me._lblLCEncryption_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._lblLCEncryption_1.BackColor = System.Drawing.Color.Transparent
        Me._lblLCEncryption_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblLCEncryption_1.ForeColor = System.Drawing.Color.White
        Me._lblLCEncryption_1.Location = New System.Drawing.Point(11, 39)
        Me._lblLCEncryption_1.Name = "_lblLCEncryption_1"
        Me._lblLCEncryption_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblLCEncryption_1.Size = New System.Drawing.Size(9, 14)
        Me._lblLCEncryption_1.TabIndex = 461
        Me._lblLCEncryption_1.Text = "2"
        Me._lblLCEncryption_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._optEncryption_0.BackColor = System.Drawing.Color.Transparent
        Me._optEncryption_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optEncryption_0.ForeColor = System.Drawing.Color.White
        Me.optEncryption.SetIndex(Me._optEncryption_0, CType(0, Short))
        Me._optEncryption_0.Location = New System.Drawing.Point(23, 19)
        Me._optEncryption_0.Name = "_optEncryption_0"
        Me._optEncryption_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optEncryption_0.Size = New System.Drawing.Size(109, 15)
        Me._optEncryption_0.TabIndex = 261
        Me._optEncryption_0.TabStop = True
        Me._optEncryption_0.Text = "OFF"
        Me._optEncryption_0.UseVisualStyleBackColor = False
        Me._optEncryption_1.BackColor = System.Drawing.Color.Transparent
        Me._optEncryption_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optEncryption_1.ForeColor = System.Drawing.Color.White
        Me.optEncryption.SetIndex(Me._optEncryption_1, CType(1, Short))
        Me._optEncryption_1.Location = New System.Drawing.Point(23, 39)
        Me._optEncryption_1.Name = "_optEncryption_1"
        Me._optEncryption_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optEncryption_1.Size = New System.Drawing.Size(109, 15)
        Me._optEncryption_1.TabIndex = 262
        Me._optEncryption_1.TabStop = True
        Me._optEncryption_1.Text = "ON"
        Me._optEncryption_1.UseVisualStyleBackColor = False
        Me._lblGroup_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblGroup_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGroup.SetIndex(Me._lblGroup_0, CType(0, Short))
        Me._lblGroup_0.Location = New System.Drawing.Point(9, 66)
        Me._lblGroup_0.Name = "_lblGroup_0"
        Me._lblGroup_0.Size = New System.Drawing.Size(27, 18)
        Me._lblGroup_0.TabIndex = 502
        Me._lblGroup_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._lblGroup_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblGroup_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGroup.SetIndex(Me._lblGroup_1, CType(1, Short))
        Me._lblGroup_1.Location = New System.Drawing.Point(9, 84)
        Me._lblGroup_1.Name = "_lblGroup_1"
        Me._lblGroup_1.Size = New System.Drawing.Size(27, 18)
        Me._lblGroup_1.TabIndex = 503
        Me._lblGroup_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._lblGroup_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblGroup_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGroup.SetIndex(Me._lblGroup_2, CType(2, Short))
        Me._lblGroup_2.Location = New System.Drawing.Point(9, 102)
        Me._lblGroup_2.Name = "_lblGroup_2"
        Me._lblGroup_2.Size = New System.Drawing.Size(27, 18)
        Me._lblGroup_2.TabIndex = 504
        Me._lblGroup_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._lblGroup_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblGroup_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGroup.SetIndex(Me._lblGroup_3, CType(3, Short))
        Me._lblGroup_3.Location = New System.Drawing.Point(9, 120)
        Me._lblGroup_3.Name = "_lblGroup_3"
        Me._lblGroup_3.Size = New System.Drawing.Size(27, 18)
        Me._lblGroup_3.TabIndex = 505
        Me._lblGroup_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._lblGroup_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblGroup_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGroup.SetIndex(Me._lblGroup_4, CType(4, Short))
        Me._lblGroup_4.Location = New System.Drawing.Point(9, 138)
        Me._lblGroup_4.Name = "_lblGroup_4"
        Me._lblGroup_4.Size = New System.Drawing.Size(27, 18)
        Me._lblGroup_4.TabIndex = 506
        Me._lblGroup_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._lblGroup_5.BackColor = System.Drawing.SystemColors.Control
        Me._lblGroup_5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGroup.SetIndex(Me._lblGroup_5, CType(5, Short))
        Me._lblGroup_5.Location = New System.Drawing.Point(9, 156)
        Me._lblGroup_5.Name = "_lblGroup_5"
        Me._lblGroup_5.Size = New System.Drawing.Size(27, 18)
        Me._lblGroup_5.TabIndex = 507
        Me._lblGroup_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._lblGroup_6.BackColor = System.Drawing.SystemColors.Control
        Me._lblGroup_6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGroup.SetIndex(Me._lblGroup_6, CType(6, Short))
        Me._lblGroup_6.Location = New System.Drawing.Point(9, 174)
        Me._lblGroup_6.Name = "_lblGroup_6"
        Me._lblGroup_6.Size = New System.Drawing.Size(27, 18)
        Me._lblGroup_6.TabIndex = 508
        Me._lblGroup_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._lblGroup_7.BackColor = System.Drawing.SystemColors.Control
        Me._lblGroup_7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGroup.SetIndex(Me._lblGroup_7, CType(7, Short))
        Me._lblGroup_7.Location = New System.Drawing.Point(9, 192)
        Me._lblGroup_7.Name = "_lblGroup_7"
        Me._lblGroup_7.Size = New System.Drawing.Size(27, 18)
        Me._lblGroup_7.TabIndex = 509
        Me._lblGroup_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._lblGroup_8.BackColor = System.Drawing.SystemColors.Control
        Me._lblGroup_8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGroup.SetIndex(Me._lblGroup_8, CType(8, Short))
        Me._lblGroup_8.Location = New System.Drawing.Point(9, 210)
        Me._lblGroup_8.Name = "_lblGroup_8"
        Me._lblGroup_8.Size = New System.Drawing.Size(27, 18)
        Me._lblGroup_8.TabIndex = 510
        Me._lblGroup_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._lblGroup_9.BackColor = System.Drawing.SystemColors.Control
        Me._lblGroup_9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGroup.SetIndex(Me._lblGroup_9, CType(9, Short))
        Me._lblGroup_9.Location = New System.Drawing.Point(9, 228)
        Me._lblGroup_9.Name = "_lblGroup_9"
        Me._lblGroup_9.Size = New System.Drawing.Size(27, 18)
        Me._lblGroup_9.TabIndex = 511
        Me._lblGroup_9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._lblGroup_10.BackColor = System.Drawing.SystemColors.Control
        Me._lblGroup_10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGroup.SetIndex(Me._lblGroup_10, CType(10, Short))
        Me._lblGroup_10.Location = New System.Drawing.Point(9, 246)
        Me._lblGroup_10.Name = "_lblGroup_10"
        Me._lblGroup_10.Size = New System.Drawing.Size(27, 18)
        Me._lblGroup_10.TabIndex = 512
        Me._lblGroup_10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._lblGroup_11.BackColor = System.Drawing.SystemColors.Control
        Me._lblGroup_11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGroup.SetIndex(Me._lblGroup_11, CType(11, Short))
        Me._lblGroup_11.Location = New System.Drawing.Point(9, 264)
        Me._lblGroup_11.Name = "_lblGroup_11"
        Me._lblGroup_11.Size = New System.Drawing.Size(27, 18)
        Me._lblGroup_11.TabIndex = 513
        Me._lblGroup_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._lblGroup_12.BackColor = System.Drawing.SystemColors.Control
        Me._lblGroup_12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGroup.SetIndex(Me._lblGroup_12, CType(12, Short))
        Me._lblGroup_12.Location = New System.Drawing.Point(9, 282)
        Me._lblGroup_12.Name = "_lblGroup_12"
        Me._lblGroup_12.Size = New System.Drawing.Size(27, 18)
        Me._lblGroup_12.TabIndex = 514
        Me._lblGroup_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._lblGroup_13.BackColor = System.Drawing.SystemColors.Control
        Me._lblGroup_13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGroup.SetIndex(Me._lblGroup_13, CType(13, Short))
        Me._lblGroup_13.Location = New System.Drawing.Point(9, 300)
        Me._lblGroup_13.Name = "_lblGroup_13"
        Me._lblGroup_13.Size = New System.Drawing.Size(27, 18)
        Me._lblGroup_13.TabIndex = 515
        Me._lblGroup_13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._lblGroup_14.BackColor = System.Drawing.SystemColors.Control
        Me._lblGroup_14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGroup.SetIndex(Me._lblGroup_14, CType(14, Short))
        Me._lblGroup_14.Location = New System.Drawing.Point(9, 318)
        Me._lblGroup_14.Name = "_lblGroup_14"
        Me._lblGroup_14.Size = New System.Drawing.Size(27, 18)
        Me._lblGroup_14.TabIndex = 516
        Me._lblGroup_14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._lblGroup_15.BackColor = System.Drawing.SystemColors.Control
        Me._lblGroup_15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGroup.SetIndex(Me._lblGroup_15, CType(15, Short))
        Me._lblGroup_15.Location = New System.Drawing.Point(9, 336)
        Me._lblGroup_15.Name = "_lblGroup_15"
        Me._lblGroup_15.Size = New System.Drawing.Size(27, 18)
        Me._lblGroup_15.TabIndex = 517
        Me._lblGroup_15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.fraEncryption.BackColor = System.Drawing.Color.RoyalBlue
        Me.fraEncryption.Controls.Add(Me._optEncryption_0)
        Me.fraEncryption.Controls.Add(Me._optEncryption_1)
        Me.fraEncryption.Controls.Add(Me._Label1_26)
        Me.fraEncryption.Controls.Add(Me._Label1_27)
        Me.fraEncryption.ForeColor = System.Drawing.Color.White
        Me.fraEncryption.Location = New System.Drawing.Point(749, 385)
        Me.fraEncryption.Name = "fraEncryption"
        Me.fraEncryption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraEncryption.Size = New System.Drawing.Size(140, 64)
        Me.fraEncryption.TabIndex = 2002
        Me.fraEncryption.TabStop = False
        Me.fraEncryption.Text = "Link Control Encryption"
        Me._Label1_26.BackColor = System.Drawing.Color.Transparent
        Me._Label1_26.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_26.ForeColor = System.Drawing.Color.White
        Me._Label1_26.Location = New System.Drawing.Point(11, 19)
        Me._Label1_26.Name = "_Label1_26"
        Me._Label1_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_26.Size = New System.Drawing.Size(9, 14)
        Me._Label1_26.TabIndex = 475
        Me._Label1_26.Text = "1"
        Me._Label1_26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label1_27.BackColor = System.Drawing.Color.Transparent
        Me._Label1_27.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_27.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_27.ForeColor = System.Drawing.Color.White
        Me._Label1_27.Location = New System.Drawing.Point(11, 39)
        Me._Label1_27.Name = "_Label1_27"
        Me._Label1_27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_27.Size = New System.Drawing.Size(9, 14)
        Me._Label1_27.TabIndex = 474
        Me._Label1_27.Text = "2"
        Me._Label1_27.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.HelpProvider1.HelpNamespace = System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "FR9000_HTMLHelp.chm")
        Me.fraEncryptionOnly.BackColor = System.Drawing.Color.RoyalBlue
        Me.fraEncryptionOnly.Controls.Add(Me._Label1_31)
        Me.fraEncryptionOnly.Controls.Add(Me._Label1_29)
        Me.fraEncryptionOnly.Controls.Add(Me._Label1_30)
        Me.fraEncryptionOnly.Controls.Add(Me._optEncryptionOnly_0)
        Me.fraEncryptionOnly.Controls.Add(Me._optEncryptionOnly_1)
        Me.fraEncryptionOnly.Controls.Add(Me._optEncryptionOnly_2)
        Me.fraEncryptionOnly.Controls.Add(Me.Label2)
        Me.fraEncryptionOnly.Controls.Add(Me.Label3)
        Me.fraEncryptionOnly.Controls.Add(Me.Label4)
        Me.fraEncryptionOnly.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraEncryptionOnly.ForeColor = System.Drawing.Color.White
        Me.fraEncryptionOnly.Location = New System.Drawing.Point(1150, 92)
        Me.fraEncryptionOnly.Name = "fraEncryptionOnly"
        Me.fraEncryptionOnly.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraEncryptionOnly.Size = New System.Drawing.Size(120, 84)
        Me.fraEncryptionOnly.TabIndex = 2021
        Me.fraEncryptionOnly.TabStop = False
        Me.fraEncryptionOnly.Text = "Encrypted Only"
        Me.fraEncryptionOnly.Visible = False
        Me._Label1_31.BackColor = System.Drawing.Color.Transparent
        Me._Label1_31.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_31.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_31.ForeColor = System.Drawing.Color.White
        Me._Label1_31.Location = New System.Drawing.Point(8, 60)
        Me._Label1_31.Name = "_Label1_31"
        Me._Label1_31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_31.Size = New System.Drawing.Size(9, 14)
        Me._Label1_31.TabIndex = 2005
        Me._Label1_31.Text = "3"
        Me._Label1_31.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label1_29.BackColor = System.Drawing.Color.Transparent
        Me._Label1_29.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_29.ForeColor = System.Drawing.Color.White
        Me._Label1_29.Location = New System.Drawing.Point(8, 20)
        Me._Label1_29.Name = "_Label1_29"
        Me._Label1_29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_29.Size = New System.Drawing.Size(9, 14)
        Me._Label1_29.TabIndex = 2004
        Me._Label1_29.Text = "1"
        Me._Label1_29.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label1_30.BackColor = System.Drawing.Color.Transparent
        Me._Label1_30.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_30.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_30.ForeColor = System.Drawing.Color.White
        Me._Label1_30.Location = New System.Drawing.Point(8, 40)
        Me._Label1_30.Name = "_Label1_30"
        Me._Label1_30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_30.Size = New System.Drawing.Size(9, 14)
        Me._Label1_30.TabIndex = 2003
        Me._Label1_30.Text = "2"
        Me._Label1_30.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._optEncryptionOnly_0.BackColor = System.Drawing.Color.Transparent
        Me._optEncryptionOnly_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optEncryptionOnly_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optEncryptionOnly_0.ForeColor = System.Drawing.Color.White
        Me.optEncryptionOnly.SetIndex(Me._optEncryptionOnly_0, CType(0, Short))
        Me._optEncryptionOnly_0.Location = New System.Drawing.Point(23, 20)
        Me._optEncryptionOnly_0.Name = "_optEncryptionOnly_0"
        Me._optEncryptionOnly_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optEncryptionOnly_0.Size = New System.Drawing.Size(100, 18)
        Me._optEncryptionOnly_0.TabIndex = 277
        Me._optEncryptionOnly_0.TabStop = True
        Me._optEncryptionOnly_0.Text = "OFF"
        Me._optEncryptionOnly_0.UseVisualStyleBackColor = False
        Me._optEncryptionOnly_1.BackColor = System.Drawing.Color.Transparent
        Me._optEncryptionOnly_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optEncryptionOnly_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optEncryptionOnly_1.ForeColor = System.Drawing.Color.White
        Me.optEncryptionOnly.SetIndex(Me._optEncryptionOnly_1, CType(1, Short))
        Me._optEncryptionOnly_1.Location = New System.Drawing.Point(23, 40)
        Me._optEncryptionOnly_1.Name = "_optEncryptionOnly_1"
        Me._optEncryptionOnly_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optEncryptionOnly_1.Size = New System.Drawing.Size(100, 18)
        Me._optEncryptionOnly_1.TabIndex = 276
        Me._optEncryptionOnly_1.TabStop = True
        Me._optEncryptionOnly_1.Text = "ON (w/o Beep)"
        Me._optEncryptionOnly_1.UseVisualStyleBackColor = False
        Me._optEncryptionOnly_2.BackColor = System.Drawing.Color.Transparent
        Me._optEncryptionOnly_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optEncryptionOnly_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optEncryptionOnly_2.ForeColor = System.Drawing.Color.White
        Me.optEncryptionOnly.SetIndex(Me._optEncryptionOnly_2, CType(2, Short))
        Me._optEncryptionOnly_2.Location = New System.Drawing.Point(23, 60)
        Me._optEncryptionOnly_2.Name = "_optEncryptionOnly_2"
        Me._optEncryptionOnly_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optEncryptionOnly_2.Size = New System.Drawing.Size(100, 18)
        Me._optEncryptionOnly_2.TabIndex = 459
        Me._optEncryptionOnly_2.TabStop = True
        Me._optEncryptionOnly_2.Text = "ON (w/ Beep)"
        Me._optEncryptionOnly_2.UseVisualStyleBackColor = False
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(11, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(9, 14)
        Me.Label2.TabIndex = 453
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(11, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(9, 14)
        Me.Label3.TabIndex = 458
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(11, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(8, 14)
        Me.Label4.TabIndex = 460
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1271, 457)
        Me.ControlBox = False
        Me.Controls.Add(Me.fraEncryptionOnly)
        Me.Controls.Add(Me.fraThrough)
        Me.Controls.Add(Me.fraDigiAna)
        Me.Controls.Add(Me.fraPMFM)
        Me.Controls.Add(Me.fraSR)
        Me.Controls.Add(Me.fraSH)
        Me.Controls.Add(Me.fraINV)
        Me.Controls.Add(Me._fraDCS_0)
        Me.Controls.Add(Me._fraCTC_0)
        Me.Controls.Add(Me.fraTxPower)
        Me.Controls.Add(Me.fraScan)
        Me.Controls.Add(Me.fraMode)
        Me.Controls.Add(Me.vscChanPara)
        Me.Controls.Add(Me._fraCTC_2)
        Me.Controls.Add(Me.fraWNSelect)
        Me.Controls.Add(Me.fraReference)
        Me.Controls.Add(Me._fraCTC_1)
        Me.Controls.Add(Me.fraHelp)
        Me.Controls.Add(Me.fraIMBEEncryption)
        Me.Controls.Add(Me._fraDCS_2)
        Me.Controls.Add(Me._fraDCS_1)
        Me.Controls.Add(Me.fraLCEncryption)
        Me.Controls.Add(Me.fraLSDEncryption)
        Me.Controls.Add(Me._labChanParaEdit_0)
        Me.Controls.Add(Me._labChanParaEdit_1)
        Me.Controls.Add(Me._labChanParaEdit_2)
        Me.Controls.Add(Me._labChanParaEdit_3)
        Me.Controls.Add(Me._labChanParaKHz_0)
        Me.Controls.Add(Me._labChanParaKHz_1)
        Me.Controls.Add(Me._labChanParaKHz_2)
        Me.Controls.Add(Me._labChanParaKHz_3)
        Me.Controls.Add(Me._labChanParaKHz_4)
        Me.Controls.Add(Me._labChanParaKHz_5)
        Me.Controls.Add(Me._labChanParaKHz_6)
        Me.Controls.Add(Me._labChanParaKHz_7)
        Me.Controls.Add(Me._labChanParaKHz_8)
        Me.Controls.Add(Me._labChanParaKHz_9)
        Me.Controls.Add(Me._labChanParaKHz_10)
        Me.Controls.Add(Me._labChanParaKHz_11)
        Me.Controls.Add(Me._labChanParaKHz_12)
        Me.Controls.Add(Me._labChanParaKHz_13)
        Me.Controls.Add(Me._labChanParaKHz_14)
        Me.Controls.Add(Me._labChanParaKHz_15)
        Me.Controls.Add(Me._labChanParaMHz_0)
        Me.Controls.Add(Me._labChanParaMHz_1)
        Me.Controls.Add(Me._labChanParaMHz_2)
        Me.Controls.Add(Me._labChanParaMHz_3)
        Me.Controls.Add(Me._labChanParaMHz_4)
        Me.Controls.Add(Me._labChanParaMHz_5)
        Me.Controls.Add(Me._labChanParaMHz_6)
        Me.Controls.Add(Me._labChanParaMHz_7)
        Me.Controls.Add(Me._labChanParaMHz_8)
        Me.Controls.Add(Me._labChanParaMHz_9)
        Me.Controls.Add(Me._labChanParaMHz_10)
        Me.Controls.Add(Me._labChanParaMHz_11)
        Me.Controls.Add(Me._labChanParaMHz_12)
        Me.Controls.Add(Me._labChanParaMHz_13)
        Me.Controls.Add(Me._labChanParaMHz_14)
        Me.Controls.Add(Me._labChanParaMHz_15)
        Me.Controls.Add(Me._labChanParaNo_0)
        Me.Controls.Add(Me._labChanParaNo_1)
        Me.Controls.Add(Me._labChanParaNo_2)
        Me.Controls.Add(Me._labChanParaNo_3)
        Me.Controls.Add(Me._labChanParaNo_4)
        Me.Controls.Add(Me._labChanParaNo_5)
        Me.Controls.Add(Me._labChanParaNo_6)
        Me.Controls.Add(Me._labChanParaNo_7)
        Me.Controls.Add(Me._labChanParaNo_8)
        Me.Controls.Add(Me._labChanParaNo_9)
        Me.Controls.Add(Me._labChanParaNo_10)
        Me.Controls.Add(Me._labChanParaNo_11)
        Me.Controls.Add(Me._labChanParaNo_12)
        Me.Controls.Add(Me._labChanParaNo_13)
        Me.Controls.Add(Me._labChanParaNo_14)
        Me.Controls.Add(Me._labChanParaNo_15)
        Me.Controls.Add(Me._labChanParaTxRx_0)
        Me.Controls.Add(Me._labChanParaTxRx_1)
        Me.Controls.Add(Me._labChanParaTxRx_2)
        Me.Controls.Add(Me._labChanParaTxRx_3)
        Me.Controls.Add(Me._labChanParaTxRx_4)
        Me.Controls.Add(Me._labChanParaTxRx_5)
        Me.Controls.Add(Me._labChanParaTxRx_6)
        Me.Controls.Add(Me._labChanParaTxRx_7)
        Me.Controls.Add(Me._labChanParaTxRx_8)
        Me.Controls.Add(Me._labChanParaTxRx_9)
        Me.Controls.Add(Me._labChanParaTxRx_10)
        Me.Controls.Add(Me._labChanParaTxRx_11)
        Me.Controls.Add(Me._labChanParaTxRx_12)
        Me.Controls.Add(Me._labChanParaTxRx_13)
        Me.Controls.Add(Me._labChanParaTxRx_14)
        Me.Controls.Add(Me._labChanParaTxRx_15)
        Me.Controls.Add(Me._LabFuncMenu_0)
        Me.Controls.Add(Me._LabFuncMenu_1)
        Me.Controls.Add(Me._LabFuncMenu_2)
        Me.Controls.Add(Me._LabFuncMenu_3)
        Me.Controls.Add(Me._LabFuncMenu_4)
        Me.Controls.Add(Me._Labinfo_0)
        Me.Controls.Add(Me._Labinfo_1)
        Me.Controls.Add(Me._txtFrequency_0)
        Me.Controls.Add(Me._txtFrequency_1)
        Me.Controls.Add(Me._txtFrequency_2)
        Me.Controls.Add(Me._txtFrequency_3)
        Me.Controls.Add(Me._txtFrequency_4)
        Me.Controls.Add(Me._txtFrequency_5)
        Me.Controls.Add(Me._txtFrequency_6)
        Me.Controls.Add(Me._txtFrequency_7)
        Me.Controls.Add(Me._txtFrequency_8)
        Me.Controls.Add(Me._txtFrequency_9)
        Me.Controls.Add(Me._txtFrequency_10)
        Me.Controls.Add(Me._txtFrequency_11)
        Me.Controls.Add(Me._txtFrequency_12)
        Me.Controls.Add(Me._txtFrequency_13)
        Me.Controls.Add(Me._txtFrequency_14)
        Me.Controls.Add(Me._txtFrequency_15)
        Me.Controls.Add(Me._txtPrescaler_0)
        Me.Controls.Add(Me._txtPrescaler_1)
        Me.Controls.Add(Me._txtPrescaler_2)
        Me.Controls.Add(Me._txtPrescaler_3)
        Me.Controls.Add(Me._txtPrescaler_4)
        Me.Controls.Add(Me._txtPrescaler_5)
        Me.Controls.Add(Me._txtPrescaler_6)
        Me.Controls.Add(Me._txtPrescaler_7)
        Me.Controls.Add(Me._txtPrescaler_8)
        Me.Controls.Add(Me._txtPrescaler_9)
        Me.Controls.Add(Me._txtPrescaler_10)
        Me.Controls.Add(Me._txtPrescaler_11)
        Me.Controls.Add(Me._txtPrescaler_12)
        Me.Controls.Add(Me._txtPrescaler_13)
        Me.Controls.Add(Me._txtPrescaler_14)
        Me.Controls.Add(Me._txtPrescaler_15)
        Me.Controls.Add(Me._txtReference_0)
        Me.Controls.Add(Me._txtReference_1)
        Me.Controls.Add(Me._txtReference_2)
        Me.Controls.Add(Me._txtReference_3)

    End Sub

End Class
