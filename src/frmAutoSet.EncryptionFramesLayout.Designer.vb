Partial Friend Class frmAutoSet
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAutoSet))
		Me._lblALGID_2.Location = New System.Drawing.Point(11, 61)
		Me._lblALGID_2.Name = "_lblALGID_2"
		Me._lblALGID_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblALGID_2.Size = New System.Drawing.Size(9, 14)
		Me._lblALGID_2.TabIndex = 469
		Me._lblALGID_2.Text = "3"
		Me._lblALGID_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._optALGID_0.BackColor = System.Drawing.Color.Transparent
		Me._optALGID_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._optALGID_0.Font = New System.Drawing.Font("Arial", 8.4!)
		Me._optALGID_0.ForeColor = System.Drawing.Color.White
		Me.optALGID.SetIndex(Me._optALGID_0, CType(0, Short))
		Me._optALGID_0.Location = New System.Drawing.Point(23, 16)
		Me._optALGID_0.Name = "_optALGID_0"
		Me._optALGID_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optALGID_0.Size = New System.Drawing.Size(90, 21)
		Me._optALGID_0.TabIndex = 259
		Me._optALGID_0.TabStop = True
		Me._optALGID_0.Text = "Unencryption"
		Me._optALGID_0.UseVisualStyleBackColor = False
		Me._optALGID_1.BackColor = System.Drawing.Color.Transparent
		Me._optALGID_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optALGID_1.Font = New System.Drawing.Font("Arial", 8.4!)
		Me._optALGID_1.ForeColor = System.Drawing.Color.White
		Me.optALGID.SetIndex(Me._optALGID_1, CType(1, Short))
		Me._optALGID_1.Location = New System.Drawing.Point(23, 39)
		Me._optALGID_1.Name = "_optALGID_1"
		Me._optALGID_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optALGID_1.Size = New System.Drawing.Size(90, 15)
		Me._optALGID_1.TabIndex = 258
		Me._optALGID_1.TabStop = True
		Me._optALGID_1.Text = "DES"
		Me._optALGID_1.UseVisualStyleBackColor = False
		Me._lblALGID_0.BackColor = System.Drawing.Color.Transparent
		Me._lblALGID_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblALGID_0.ForeColor = System.Drawing.Color.White
		Me._lblALGID_0.Location = New System.Drawing.Point(11, 19)
		Me._lblALGID_0.Name = "_lblALGID_0"
		Me._lblALGID_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblALGID_0.Size = New System.Drawing.Size(9, 14)
		Me._lblALGID_0.TabIndex = 455
		Me._lblALGID_0.Text = "1"
		Me._lblALGID_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._lblALGID_1.BackColor = System.Drawing.Color.Transparent
		Me._lblALGID_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblALGID_1.ForeColor = System.Drawing.Color.White
		Me._lblALGID_1.Location = New System.Drawing.Point(11, 39)
		Me._lblALGID_1.Name = "_lblALGID_1"
		Me._lblALGID_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblALGID_1.Size = New System.Drawing.Size(9, 14)
		Me._lblALGID_1.TabIndex = 467
		Me._lblALGID_1.Text = "2"
		Me._lblALGID_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._optIMBEEncryption_0.BackColor = System.Drawing.Color.Transparent
		Me._optIMBEEncryption_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._optIMBEEncryption_0.ForeColor = System.Drawing.Color.White
		Me.optIMBEEncryption.SetIndex(Me._optIMBEEncryption_0, CType(0, Short))
		Me._optIMBEEncryption_0.Location = New System.Drawing.Point(23, 19)
		Me._optIMBEEncryption_0.Name = "_optIMBEEncryption_0"
		Me._optIMBEEncryption_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optIMBEEncryption_0.Size = New System.Drawing.Size(50, 15)
		Me._optIMBEEncryption_0.TabIndex = 265
		Me._optIMBEEncryption_0.TabStop = True
		Me._optIMBEEncryption_0.Text = "OFF"
		Me._optIMBEEncryption_0.UseVisualStyleBackColor = False
		Me._optIMBEEncryption_1.BackColor = System.Drawing.Color.Transparent
		Me._optIMBEEncryption_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optIMBEEncryption_1.ForeColor = System.Drawing.Color.White
		Me.optIMBEEncryption.SetIndex(Me._optIMBEEncryption_1, CType(1, Short))
		Me._optIMBEEncryption_1.Location = New System.Drawing.Point(23, 39)
		Me._optIMBEEncryption_1.Name = "_optIMBEEncryption_1"
		Me._optIMBEEncryption_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optIMBEEncryption_1.Size = New System.Drawing.Size(50, 15)
		Me._optIMBEEncryption_1.TabIndex = 264
		Me._optIMBEEncryption_1.TabStop = True
		Me._optIMBEEncryption_1.Text = "ON"
		Me._optIMBEEncryption_1.UseVisualStyleBackColor = False
		Me.fraIMBEEncryption.BackColor = System.Drawing.Color.RoyalBlue
		Me.fraIMBEEncryption.Controls.Add(Me._optIMBEEncryption_0)
		Me.fraIMBEEncryption.Controls.Add(Me._optIMBEEncryption_1)
		Me.fraIMBEEncryption.Controls.Add(Me._lblIMBEEncryption_0)
		Me.fraIMBEEncryption.Controls.Add(Me._lblIMBEEncryption_2)
		Me.fraIMBEEncryption.ForeColor = System.Drawing.Color.White
		Me.fraIMBEEncryption.Location = New System.Drawing.Point(240, 155)
		Me.fraIMBEEncryption.Name = "fraIMBEEncryption"
		Me.fraIMBEEncryption.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraIMBEEncryption.Size = New System.Drawing.Size(108, 64)
		Me.fraIMBEEncryption.TabIndex = 499
		Me.fraIMBEEncryption.TabStop = False
		Me.fraIMBEEncryption.Text = "IMBE Encryption"
		Me.fraIMBEEncryption.Visible = False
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
		Me.fraLSDEncryption.Location = New System.Drawing.Point(213, 151)
		Me.fraLSDEncryption.Name = "fraLSDEncryption"
		Me.fraLSDEncryption.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraLSDEncryption.Size = New System.Drawing.Size(108, 64)
		Me.fraLSDEncryption.TabIndex = 500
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
		Me.fraLCEncryption.BackColor = System.Drawing.Color.RoyalBlue
		Me.fraLCEncryption.Controls.Add(Me._optLCEncryption_0)
		Me.fraLCEncryption.Controls.Add(Me._optLCEncryption_1)
		Me.fraLCEncryption.Controls.Add(Me._lblLCEncryption_0)
		Me.fraLCEncryption.Controls.Add(Me._lblLCEncryption_1)
		Me.fraLCEncryption.ForeColor = System.Drawing.Color.White
		Me.fraLCEncryption.Location = New System.Drawing.Point(218, 117)
		Me.fraLCEncryption.Name = "fraLCEncryption"
		Me.fraLCEncryption.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraLCEncryption.Size = New System.Drawing.Size(108, 64)
		Me.fraLCEncryption.TabIndex = 501
		Me.fraLCEncryption.TabStop = False
		Me.fraLCEncryption.Text = "LC Encryption"
		Me.fraLCEncryption.Visible = False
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
		Me.fraThrough.BackColor = System.Drawing.Color.RoyalBlue
		Me.fraThrough.Controls.Add(Me._optThrough_1)
		Me.fraThrough.Controls.Add(Me._optThrough_0)
		Me.fraThrough.Controls.Add(Me.Label4)
		Me.fraThrough.Controls.Add(Me.Label5)
		Me.fraThrough.ForeColor = System.Drawing.Color.White
		Me.fraThrough.Location = New System.Drawing.Point(900, 125)
		Me.fraThrough.Name = "fraThrough"
		Me.fraThrough.Size = New System.Drawing.Size(80, 68)
		Me.fraThrough.TabIndex = 2002
		Me.fraThrough.TabStop = False
		Me.fraThrough.Text = "Through"
		Me.fraThrough.Visible = False
		Me._optThrough_1.BackColor = System.Drawing.Color.Transparent
		Me.optThrough.SetIndex(Me._optThrough_1, CType(1, Short))
		Me._optThrough_1.Location = New System.Drawing.Point(23, 39)
		Me._optThrough_1.Name = "_optThrough_1"
		Me._optThrough_1.Size = New System.Drawing.Size(45, 18)
		Me._optThrough_1.TabIndex = 3
		Me._optThrough_1.Text = "OFF"
		Me._optThrough_1.UseVisualStyleBackColor = False
		Me._optThrough_0.BackColor = System.Drawing.Color.Transparent
		Me.optThrough.SetIndex(Me._optThrough_0, CType(0, Short))
		Me._optThrough_0.Location = New System.Drawing.Point(23, 21)
		Me._optThrough_0.Name = "_optThrough_0"
		Me._optThrough_0.Size = New System.Drawing.Size(44, 14)
		Me._optThrough_0.TabIndex = 2
		Me._optThrough_0.Text = "ON"
		Me._optThrough_0.UseVisualStyleBackColor = False
		Me.Label4.BackColor = System.Drawing.Color.Transparent
		Me.Label4.Location = New System.Drawing.Point(10, 41)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(8, 12)
		Me.Label4.TabIndex = 1
		Me.Label4.Text = "2"
		Me.Label5.BackColor = System.Drawing.Color.Transparent
		Me.Label5.Location = New System.Drawing.Point(10, 20)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(8, 12)
		Me.Label5.TabIndex = 0
		Me.Label5.Text = "1"
		Me.fraEncryption.BackColor = System.Drawing.Color.RoyalBlue
		Me.fraEncryption.Controls.Add(Me._optEncryption_0)
		Me.fraEncryption.Controls.Add(Me._optEncryption_1)
		Me.fraEncryption.Controls.Add(Me._Label1_26)
		Me.fraEncryption.Controls.Add(Me._Label1_27)
		Me.fraEncryption.ForeColor = System.Drawing.Color.White
		Me.fraEncryption.Location = New System.Drawing.Point(795, 125)
		Me.fraEncryption.Name = "fraEncryption"
		Me.fraEncryption.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraEncryption.Size = New System.Drawing.Size(200, 64)
		Me.fraEncryption.TabIndex = 2003
		Me.fraEncryption.TabStop = False
		Me.fraEncryption.Text = "Encrypted Fields"
		Me._optEncryption_0.BackColor = System.Drawing.Color.Transparent
		Me._optEncryption_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._optEncryption_0.ForeColor = System.Drawing.Color.White
		Me.optEncryption.SetIndex(Me._optEncryption_0, CType(0, Short))
		Me._optEncryption_0.Location = New System.Drawing.Point(23, 19)
		Me._optEncryption_0.Name = "_optEncryption_0"
		Me._optEncryption_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optEncryption_0.Size = New System.Drawing.Size(169, 15)
		Me._optEncryption_0.TabIndex = 261
		Me._optEncryption_0.TabStop = True
		Me._optEncryption_0.Text = "IMBE-ON LSD-ON LC-OFF"
		Me._optEncryption_0.UseVisualStyleBackColor = False
		Me._optEncryption_1.BackColor = System.Drawing.Color.Transparent
		Me._optEncryption_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optEncryption_1.ForeColor = System.Drawing.Color.White
		Me.optEncryption.SetIndex(Me._optEncryption_1, CType(1, Short))
		Me._optEncryption_1.Location = New System.Drawing.Point(23, 39)
		Me._optEncryption_1.Name = "_optEncryption_1"
		Me._optEncryption_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optEncryption_1.Size = New System.Drawing.Size(169, 15)
		Me._optEncryption_1.TabIndex = 262
		Me._optEncryption_1.TabStop = True
		Me._optEncryption_1.Text = "IMBE-ON LSD-ON LC-ON"
		Me._optEncryption_1.UseVisualStyleBackColor = False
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
		Me.fraEncryptionOnly.Controls.Add(Me._optEncryptionOnly_2)
		Me.fraEncryptionOnly.Controls.Add(Me._lblEncryptionOnly_2)
		Me.fraEncryptionOnly.Controls.Add(Me._optEncryptionOnly_0)
		Me.fraEncryptionOnly.Controls.Add(Me._optEncryptionOnly_1)
		Me.fraEncryptionOnly.Controls.Add(Me._lblEncryptionOnly_0)
		Me.fraEncryptionOnly.Controls.Add(Me._lblEncryptionOnly_1)
		Me.fraEncryptionOnly.ForeColor = System.Drawing.Color.White
		Me.fraEncryptionOnly.Location = New System.Drawing.Point(1120, 125)
		Me.fraEncryptionOnly.Name = "fraEncryptionOnly"
		Me.fraEncryptionOnly.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraEncryptionOnly.Size = New System.Drawing.Size(127, 83)
		Me.fraEncryptionOnly.TabIndex = 2005
		Me.fraEncryptionOnly.TabStop = False
		Me.fraEncryptionOnly.Text = "Encrypted Only"
		Me._optEncryptionOnly_2.BackColor = System.Drawing.Color.RoyalBlue
		Me._optEncryptionOnly_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._optEncryptionOnly_2.ForeColor = System.Drawing.Color.White
		Me.optEncryptionOnly.SetIndex(Me._optEncryptionOnly_2, CType(2, Short))
		Me._optEncryptionOnly_2.Location = New System.Drawing.Point(23, 60)
		Me._optEncryptionOnly_2.Name = "_optEncryptionOnly_2"
		Me._optEncryptionOnly_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optEncryptionOnly_2.Size = New System.Drawing.Size(120, 18)
		Me._optEncryptionOnly_2.TabIndex = 263
		Me._optEncryptionOnly_2.TabStop = True
		Me._optEncryptionOnly_2.Text = "ON (w/ Beep)"
		Me._optEncryptionOnly_2.UseVisualStyleBackColor = False
		Me._lblEncryptionOnly_2.BackColor = System.Drawing.Color.Transparent
		Me._lblEncryptionOnly_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEncryptionOnly_2.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEncryptionOnly_2.ForeColor = System.Drawing.Color.White
		Me._lblEncryptionOnly_2.Location = New System.Drawing.Point(11, 60)
		Me._lblEncryptionOnly_2.Name = "_lblEncryptionOnly_2"
		Me._lblEncryptionOnly_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEncryptionOnly_2.Size = New System.Drawing.Size(9, 14)
		Me._lblEncryptionOnly_2.TabIndex = 477
		Me._lblEncryptionOnly_2.Text = "3"
		Me._lblEncryptionOnly_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._optEncryptionOnly_0.BackColor = System.Drawing.Color.RoyalBlue
		Me._optEncryptionOnly_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._optEncryptionOnly_0.ForeColor = System.Drawing.Color.White
		Me.optEncryptionOnly.SetIndex(Me._optEncryptionOnly_0, CType(0, Short))
		Me._optEncryptionOnly_0.Location = New System.Drawing.Point(23, 20)
		Me._optEncryptionOnly_0.Name = "_optEncryptionOnly_0"
		Me._optEncryptionOnly_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optEncryptionOnly_0.Size = New System.Drawing.Size(57, 18)
		Me._optEncryptionOnly_0.TabIndex = 261
		Me._optEncryptionOnly_0.TabStop = True
		Me._optEncryptionOnly_0.Text = "OFF"
		Me._optEncryptionOnly_0.UseVisualStyleBackColor = False
		Me._optEncryptionOnly_1.BackColor = System.Drawing.Color.RoyalBlue
		Me._optEncryptionOnly_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optEncryptionOnly_1.ForeColor = System.Drawing.Color.White
		Me.optEncryptionOnly.SetIndex(Me._optEncryptionOnly_1, CType(1, Short))
		Me._optEncryptionOnly_1.Location = New System.Drawing.Point(23, 40)
		Me._optEncryptionOnly_1.Name = "_optEncryptionOnly_1"
		Me._optEncryptionOnly_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optEncryptionOnly_1.Size = New System.Drawing.Size(121, 18)
		Me._optEncryptionOnly_1.TabIndex = 262
		Me._optEncryptionOnly_1.TabStop = True
		Me._optEncryptionOnly_1.Text = "ON (w/o Beep)"
		Me._optEncryptionOnly_1.UseVisualStyleBackColor = False
		Me._lblEncryptionOnly_0.BackColor = System.Drawing.Color.Transparent
		Me._lblEncryptionOnly_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEncryptionOnly_0.ForeColor = System.Drawing.Color.White
		Me._lblEncryptionOnly_0.Location = New System.Drawing.Point(11, 20)
		Me._lblEncryptionOnly_0.Name = "_lblEncryptionOnly_0"
		Me._lblEncryptionOnly_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEncryptionOnly_0.Size = New System.Drawing.Size(9, 14)
		Me._lblEncryptionOnly_0.TabIndex = 475
		Me._lblEncryptionOnly_0.Text = "1"
		Me._lblEncryptionOnly_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._lblEncryptionOnly_1.BackColor = System.Drawing.Color.Transparent
		Me._lblEncryptionOnly_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEncryptionOnly_1.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEncryptionOnly_1.ForeColor = System.Drawing.Color.White
		Me._lblEncryptionOnly_1.Location = New System.Drawing.Point(11, 40)
		Me._lblEncryptionOnly_1.Name = "_lblEncryptionOnly_1"
		Me._lblEncryptionOnly_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEncryptionOnly_1.Size = New System.Drawing.Size(9, 14)
		Me._lblEncryptionOnly_1.TabIndex = 474
		Me._lblEncryptionOnly_1.Text = "2"
		Me._lblEncryptionOnly_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.AutoScroll = True
		Me.BackColor = System.Drawing.Color.FromARGB(CType(192, Byte), CType(255, Byte), CType(255, Byte))
		Me.ClientSize = New System.Drawing.Size(1264, 264)
		Me.ControlBox = False
		Me.Controls.Add(Me.fraEncryptionOnly)
		Me.Controls.Add(Me.fraThrough)
		Me.Controls.Add(Me.fraDigiAna)
		Me.Controls.Add(Me.fraTxPower)
		Me.Controls.Add(Me.fraSH)
		Me.Controls.Add(Me.fraScan)
		Me.Controls.Add(Me.fraPMFM)
		Me.Controls.Add(Me.fraLSDEncryption)
		Me.Controls.Add(Me.fraLCEncryption)
		Me.Controls.Add(Me.fraINV)
		Me.Controls.Add(Me.fraIMBEEncryption)
		Me.Controls.Add(Me.fraReference)
		Me.Controls.Add(Me.fraWNSelect)
		Me.Controls.Add(Me.fraSR)
		Me.Controls.Add(Me.fraMode)
		Me.Controls.Add(Me.HScrollBar1)
		Me.Controls.Add(Me._labChanParaEdit_14)
		Me.Controls.Add(Me.updSign)
		Me.Controls.Add(Me._txtReference_1)
		Me.Controls.Add(Me._txtReference_0)
		Me.Controls.Add(Me._txtPrescaler_1)
		Me.Controls.Add(Me._txtPrescaler_0)
		Me.Controls.Add(Me._txtFrequency_0)
		Me.Controls.Add(Me.txtValue)
		Me.Controls.Add(Me._txtFrequency_1)
		Me.Controls.Add(Me.txtStartNo)
		Me.Controls.Add(Me.txtEndNo)
		Me.Controls.Add(Me._txtName_0)
		Me.Controls.Add(Me._txtName_1)
		Me.Controls.Add(Me._txtALGID_0)
		Me.Controls.Add(Me._txtKEYID_0)
		Me.Controls.Add(Me._txtALGID_1)
		Me.Controls.Add(Me._txtKEYID_1)
		Me.Controls.Add(Me._txtEncryption_1)
		Me.Controls.Add(Me._txtEncryption_0)
		Me.Controls.Add(Me.fraAction)
		Me.Controls.Add(Me._Label1_22)
		Me.Controls.Add(Me._labChanParaMHz_0)
		Me.Controls.Add(Me._labChanParaEdit_0)
		Me.Controls.Add(Me._labChanParaEdit_1)
		Me.Controls.Add(Me._labChanParaTxRx_0)
		Me.Controls.Add(Me._labChanParaTxRx_1)
		Me.Controls.Add(Me._labChanParaEdit_2)
		Me.Controls.Add(Me._labChanParaKHz_0)
		Me.Controls.Add(Me._labChanParaEdit_3)
		Me.Controls.Add(Me._labChanParaKHz_1)
		Me.Controls.Add(Me._labChanParaMHz_1)
		Me.Controls.Add(Me._labChanParaNo_1)
		Me.Controls.Add(Me._labChanParaNo_0)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me._Label1_0)
		Me.Controls.Add(Me.labTitle)
		Me.Controls.Add(Me.Panel1)
		Me.Controls.Add(Me.fraALGID)
		Me.Controls.Add(Me._labChanParaEdit_19)
		Me.Controls.Add(Me._labChanParaEdit_20)
		Me.Controls.Add(Me._labChanParaEdit_25)
		Me.Controls.Add(Me.fraEncryption)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.4!)
		Me.HelpProvider1.SetHelpKeyword(Me, "AutoSet Menu")
		Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.KeywordIndex)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(11, 48)
		Me.MaximizeBox = False
		Me.Menu = Me.MainMenu1
		Me.MinimizeBox = False
		Me.Name = "frmAutoSet"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.HelpProvider1.SetShowHelp(Me, True)
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "AutoSet"
		CType(Me.CmdAction, System.ComponentModel.ISupportInitialize).EndInit()
		Me.fraAction.ResumeLayout(False)
		Me.fraINV.ResumeLayout(False)
		Me.fraMode.ResumeLayout(False)
		Me.fraPMFM.ResumeLayout(False)
		Me.fraReference.ResumeLayout(False)
		Me.fraScan.ResumeLayout(False)
		Me.fraSH.ResumeLayout(False)
		Me.fraSR.ResumeLayout(False)
		Me.fraTxPower.ResumeLayout(False)
		Me.fraWNSelect.ResumeLayout(False)
		CType(Me.labChanParaEdit, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.labChanParaKHz, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.labChanParaMHz, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.labChanParaNo, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.labChanParaTxRx, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.optINV, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.optMode, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.optPMFM, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.optReference, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.optScan, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.optSH, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.optSR, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.optTxPower, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.optWideNarrow, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Panel1.ResumeLayout(False)
		Me.Panel2.ResumeLayout(False)
		CType(Me.txtThrough, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtCTCSS, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtCTCSS2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtDCS, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtFrequency, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtINV, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtMode, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtPMFM, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtPrescaler, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtReference, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtScan, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtSH, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtSR, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtTxPower, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtWideNarrow, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtALGID, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtDigiAna, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtIMBEEncryption, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtKEYID, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtLCEncryption, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtEncryption, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtLSDEncryption, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtNAC, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtNAC2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtName, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtTGID, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtTGIDName, System.ComponentModel.ISupportInitialize).EndInit()
		Me.fraDigiAna.ResumeLayout(False)
		CType(Me.optDigiAna, System.ComponentModel.ISupportInitialize).EndInit()
		Me.fraALGID.ResumeLayout(False)
		CType(Me.optALGID, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.optIMBEEncryption, System.ComponentModel.ISupportInitialize).EndInit()
		Me.fraIMBEEncryption.ResumeLayout(False)
		Me.fraLSDEncryption.ResumeLayout(False)
		CType(Me.optLSDEncryption, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.optLCEncryption, System.ComponentModel.ISupportInitialize).EndInit()
		Me.fraLCEncryption.ResumeLayout(False)
		Me.fraThrough.ResumeLayout(False)
		CType(Me.optThrough, System.ComponentModel.ISupportInitialize).EndInit()
		Me.fraEncryption.ResumeLayout(False)
		CType(Me.optEncryption, System.ComponentModel.ISupportInitialize).EndInit()
		Me.fraEncryptionOnly.ResumeLayout(False)
		CType(Me.txtEncryptionOnly, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.optEncryptionOnly, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
