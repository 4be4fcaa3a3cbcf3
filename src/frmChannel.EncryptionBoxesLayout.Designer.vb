Partial Friend Class frmChannel
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart12()
        Me._txtNAC2_12.Location = New System.Drawing.Point(529, 234)
        Me._txtNAC2_12.MaxLength = 4
        Me._txtNAC2_12.Name = "_txtNAC2_12"
        Me._txtNAC2_12.Size = New System.Drawing.Size(66, 20)
        Me._txtNAC2_12.TabIndex = 1213
        Me._txtNAC2_12.Tag = "22"
        Me._txtNAC2_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNAC2.SetIndex(_txtNAC2_13, CType(13, Short))
        Me._txtNAC2_13.Location = New System.Drawing.Point(529, 252)
        Me._txtNAC2_13.MaxLength = 4
        Me._txtNAC2_13.Name = "_txtNAC2_13"
        Me._txtNAC2_13.Size = New System.Drawing.Size(66, 20)
        Me._txtNAC2_13.TabIndex = 1313
        Me._txtNAC2_13.Tag = "22"
        Me._txtNAC2_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNAC2.SetIndex(_txtNAC2_14, CType(14, Short))
        Me._txtNAC2_14.Location = New System.Drawing.Point(529, 270)
        Me._txtNAC2_14.MaxLength = 4
        Me._txtNAC2_14.Name = "_txtNAC2_14"
        Me._txtNAC2_14.Size = New System.Drawing.Size(66, 20)
        Me._txtNAC2_14.TabIndex = 1413
        Me._txtNAC2_14.Tag = "22"
        Me._txtNAC2_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNAC2.SetIndex(_txtNAC2_15, CType(15, Short))
        Me._txtNAC2_15.Location = New System.Drawing.Point(529, 288)
        Me._txtNAC2_15.MaxLength = 4
        Me._txtNAC2_15.Name = "_txtNAC2_15"
        Me._txtNAC2_15.Size = New System.Drawing.Size(66, 20)
        Me._txtNAC2_15.TabIndex = 1513
        Me._txtNAC2_15.Tag = "22"
        Me._txtNAC2_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._txtEncryptionOnly_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtEncryptionOnly_8.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.txtEncryptionOnly.SetIndex(_txtEncryptionOnly_8, CType(8, Short))
        Me._txtEncryptionOnly_8.Location = New System.Drawing.Point(819, 162)
        Me._txtEncryptionOnly_8.MaxLength = 8
        Me._txtEncryptionOnly_8.Name = "_txtEncryptionOnly_8"
        Me._txtEncryptionOnly_8.Size = New System.Drawing.Size(91, 20)
        Me._txtEncryptionOnly_8.TabIndex = 817
        Me._txtEncryptionOnly_8.Tag = "20"
        Me._txtEncryptionOnly_9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtEncryptionOnly_9.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.txtEncryptionOnly.SetIndex(_txtEncryptionOnly_9, CType(9, Short))
        Me._txtEncryptionOnly_9.Location = New System.Drawing.Point(819, 180)
        Me._txtEncryptionOnly_9.MaxLength = 8
        Me._txtEncryptionOnly_9.Name = "_txtEncryptionOnly_9"
        Me._txtEncryptionOnly_9.Size = New System.Drawing.Size(91, 20)
        Me._txtEncryptionOnly_9.TabIndex = 917
        Me._txtEncryptionOnly_9.Tag = "20"
        Me._txtEncryptionOnly_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtEncryptionOnly_3.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.txtEncryptionOnly.SetIndex(_txtEncryptionOnly_3, CType(3, Short))
        Me._txtEncryptionOnly_3.Location = New System.Drawing.Point(819, 72)
        Me._txtEncryptionOnly_3.MaxLength = 8
        Me._txtEncryptionOnly_3.Name = "_txtEncryptionOnly_3"
        Me._txtEncryptionOnly_3.Size = New System.Drawing.Size(91, 20)
        Me._txtEncryptionOnly_3.TabIndex = 317
        Me._txtEncryptionOnly_3.Tag = "20"
        Me._txtEncryptionOnly_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtEncryptionOnly_10.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.txtEncryptionOnly.SetIndex(_txtEncryptionOnly_10, CType(10, Short))
        Me._txtEncryptionOnly_10.Location = New System.Drawing.Point(819, 198)
        Me._txtEncryptionOnly_10.MaxLength = 8
        Me._txtEncryptionOnly_10.Name = "_txtEncryptionOnly_10"
        Me._txtEncryptionOnly_10.Size = New System.Drawing.Size(91, 20)
        Me._txtEncryptionOnly_10.TabIndex = 1017
        Me._txtEncryptionOnly_10.Tag = "20"
        Me._txtEncryptionOnly_11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtEncryptionOnly_11.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.txtEncryptionOnly.SetIndex(_txtEncryptionOnly_11, CType(11, Short))
        Me._txtEncryptionOnly_11.Location = New System.Drawing.Point(819, 216)
        Me._txtEncryptionOnly_11.MaxLength = 8
        Me._txtEncryptionOnly_11.Name = "_txtEncryptionOnly_11"
        Me._txtEncryptionOnly_11.Size = New System.Drawing.Size(91, 20)
        Me._txtEncryptionOnly_11.TabIndex = 1117
        Me._txtEncryptionOnly_11.Tag = "20"
        Me._txtEncryptionOnly_12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtEncryptionOnly_12.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.txtEncryptionOnly.SetIndex(_txtEncryptionOnly_12, CType(12, Short))
        Me._txtEncryptionOnly_12.Location = New System.Drawing.Point(819, 234)
        Me._txtEncryptionOnly_12.MaxLength = 8
        Me._txtEncryptionOnly_12.Name = "_txtEncryptionOnly_12"
        Me._txtEncryptionOnly_12.Size = New System.Drawing.Size(91, 20)
        Me._txtEncryptionOnly_12.TabIndex = 1217
        Me._txtEncryptionOnly_12.Tag = "20"
        Me._txtEncryptionOnly_13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtEncryptionOnly_13.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.txtEncryptionOnly.SetIndex(_txtEncryptionOnly_13, CType(13, Short))
        Me._txtEncryptionOnly_13.Location = New System.Drawing.Point(819, 252)
        Me._txtEncryptionOnly_13.MaxLength = 8
        Me._txtEncryptionOnly_13.Name = "_txtEncryptionOnly_13"
        Me._txtEncryptionOnly_13.Size = New System.Drawing.Size(91, 20)
        Me._txtEncryptionOnly_13.TabIndex = 1317
        Me._txtEncryptionOnly_13.Tag = "20"
        Me._txtEncryptionOnly_14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtEncryptionOnly_14.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.txtEncryptionOnly.SetIndex(_txtEncryptionOnly_14, CType(14, Short))
        Me._txtEncryptionOnly_14.Location = New System.Drawing.Point(819, 270)
        Me._txtEncryptionOnly_14.MaxLength = 8
        Me._txtEncryptionOnly_14.Name = "_txtEncryptionOnly_14"
        Me._txtEncryptionOnly_14.Size = New System.Drawing.Size(91, 20)
        Me._txtEncryptionOnly_14.TabIndex = 1417
        Me._txtEncryptionOnly_14.Tag = "20"
        Me._txtEncryptionOnly_15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtEncryptionOnly_15.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.txtEncryptionOnly.SetIndex(_txtEncryptionOnly_15, CType(15, Short))
        Me._txtEncryptionOnly_15.Location = New System.Drawing.Point(819, 288)
        Me._txtEncryptionOnly_15.MaxLength = 8
        Me._txtEncryptionOnly_15.Name = "_txtEncryptionOnly_15"
        Me._txtEncryptionOnly_15.Size = New System.Drawing.Size(91, 20)
        Me._txtEncryptionOnly_15.TabIndex = 1517
        Me._txtEncryptionOnly_15.Tag = "20"
        Me._labChanParaEdit_26.BackColor = System.Drawing.Color.Transparent
        Me._labChanParaEdit_26.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChanParaEdit_26.Font = New System.Drawing.Font("Arial", 8.4!)
        Me._labChanParaEdit_26.ForeColor = System.Drawing.SystemColors.ControlText
        Me._labChanParaEdit_26.Location = New System.Drawing.Point(817, 0)
        Me._labChanParaEdit_26.Name = "_labChanParaEdit_26"
        Me._labChanParaEdit_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChanParaEdit_26.Size = New System.Drawing.Size(91, 16)
        Me._labChanParaEdit_26.TabIndex = 2027
        Me._labChanParaEdit_26.Text = "ENC ONLY"
        Me._labChanParaEdit_26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._txtEncryptionOnly_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtEncryptionOnly_4.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.txtEncryptionOnly.SetIndex(_txtEncryptionOnly_4, CType(4, Short))
        Me._txtEncryptionOnly_4.Location = New System.Drawing.Point(819, 90)
        Me._txtEncryptionOnly_4.MaxLength = 8
        Me._txtEncryptionOnly_4.Name = "_txtEncryptionOnly_4"
        Me._txtEncryptionOnly_4.Size = New System.Drawing.Size(91, 20)
        Me._txtEncryptionOnly_4.TabIndex = 417
        Me._txtEncryptionOnly_4.Tag = "20"
        Me._txtEncryptionOnly_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtEncryptionOnly_1.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.txtEncryptionOnly.SetIndex(_txtEncryptionOnly_1, CType(1, Short))
        Me._txtEncryptionOnly_1.Location = New System.Drawing.Point(819, 36)
        Me._txtEncryptionOnly_1.MaxLength = 8
        Me._txtEncryptionOnly_1.Name = "_txtEncryptionOnly_1"
        Me._txtEncryptionOnly_1.Size = New System.Drawing.Size(91, 20)
        Me._txtEncryptionOnly_1.TabIndex = 117
        Me._txtEncryptionOnly_1.Tag = "20"
        Me._txtEncryptionOnly_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtEncryptionOnly_0.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.txtEncryptionOnly.SetIndex(_txtEncryptionOnly_0, CType(0, Short))
        Me._txtEncryptionOnly_0.Location = New System.Drawing.Point(819, 18)
        Me._txtEncryptionOnly_0.MaxLength = 8
        Me._txtEncryptionOnly_0.Name = "_txtEncryptionOnly_0"
        Me._txtEncryptionOnly_0.Size = New System.Drawing.Size(91, 20)
        Me._txtEncryptionOnly_0.TabIndex = 17
        Me._txtEncryptionOnly_0.Tag = "20"
        Me._txtEncryptionOnly_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtEncryptionOnly_2.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.txtEncryptionOnly.SetIndex(_txtEncryptionOnly_2, CType(2, Short))
        Me._txtEncryptionOnly_2.Location = New System.Drawing.Point(819, 54)
        Me._txtEncryptionOnly_2.MaxLength = 8
        Me._txtEncryptionOnly_2.Name = "_txtEncryptionOnly_2"
        Me._txtEncryptionOnly_2.Size = New System.Drawing.Size(91, 20)
        Me._txtEncryptionOnly_2.TabIndex = 217
        Me._txtEncryptionOnly_2.Tag = "20"
        Me._txtEncryptionOnly_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtEncryptionOnly_5.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.txtEncryptionOnly.SetIndex(_txtEncryptionOnly_5, CType(5, Short))
        Me._txtEncryptionOnly_5.Location = New System.Drawing.Point(819, 108)
        Me._txtEncryptionOnly_5.MaxLength = 8
        Me._txtEncryptionOnly_5.Name = "_txtEncryptionOnly_5"
        Me._txtEncryptionOnly_5.Size = New System.Drawing.Size(91, 20)
        Me._txtEncryptionOnly_5.TabIndex = 517
        Me._txtEncryptionOnly_5.Tag = "20"
        Me._txtEncryptionOnly_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtEncryptionOnly_6.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.txtEncryptionOnly.SetIndex(_txtEncryptionOnly_6, CType(6, Short))
        Me._txtEncryptionOnly_6.Location = New System.Drawing.Point(819, 126)
        Me._txtEncryptionOnly_6.MaxLength = 8
        Me._txtEncryptionOnly_6.Name = "_txtEncryptionOnly_6"
        Me._txtEncryptionOnly_6.Size = New System.Drawing.Size(91, 20)
        Me._txtEncryptionOnly_6.TabIndex = 617
        Me._txtEncryptionOnly_6.Tag = "20"
        Me._txtEncryptionOnly_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtEncryptionOnly_7.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.txtEncryptionOnly.SetIndex(_txtEncryptionOnly_7, CType(7, Short))
        Me._txtEncryptionOnly_7.Location = New System.Drawing.Point(819, 144)
        Me._txtEncryptionOnly_7.MaxLength = 8
        Me._txtEncryptionOnly_7.Name = "_txtEncryptionOnly_7"
        Me._txtEncryptionOnly_7.Size = New System.Drawing.Size(91, 20)
        Me._txtEncryptionOnly_7.TabIndex = 717
        Me._txtEncryptionOnly_7.Tag = "20"
        Me.txtThrough.SetIndex(_txtThrough_13, CType(13, Short))
        Me._txtThrough_13.Location = New System.Drawing.Point(595, 252)
        Me._txtThrough_13.MaxLength = 3
        Me._txtThrough_13.Name = "_txtThrough_13"
        Me._txtThrough_13.Size = New System.Drawing.Size(52, 20)
        Me._txtThrough_13.TabIndex = 1314
        Me._txtThrough_13.Tag = "16"
        Me._txtThrough_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtThrough.SetIndex(_txtThrough_12, CType(12, Short))
        Me._txtThrough_12.Location = New System.Drawing.Point(595, 234)
        Me._txtThrough_12.MaxLength = 3
        Me._txtThrough_12.Name = "_txtThrough_12"
        Me._txtThrough_12.Size = New System.Drawing.Size(52, 20)
        Me._txtThrough_12.TabIndex = 1214
        Me._txtThrough_12.Tag = "16"
        Me._txtThrough_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtThrough.SetIndex(_txtThrough_11, CType(11, Short))
        Me._txtThrough_11.Location = New System.Drawing.Point(595, 216)
        Me._txtThrough_11.MaxLength = 3
        Me._txtThrough_11.Name = "_txtThrough_11"
        Me._txtThrough_11.Size = New System.Drawing.Size(52, 20)
        Me._txtThrough_11.TabIndex = 1114
        Me._txtThrough_11.Tag = "16"
        Me._txtThrough_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtThrough.SetIndex(_txtThrough_10, CType(10, Short))
        Me._txtThrough_10.Location = New System.Drawing.Point(595, 198)
        Me._txtThrough_10.MaxLength = 3
        Me._txtThrough_10.Name = "_txtThrough_10"
        Me._txtThrough_10.Size = New System.Drawing.Size(52, 20)
        Me._txtThrough_10.TabIndex = 1014
        Me._txtThrough_10.Tag = "16"
        Me._txtThrough_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtThrough.SetIndex(_txtThrough_15, CType(15, Short))
        Me._txtThrough_15.Location = New System.Drawing.Point(595, 288)
        Me._txtThrough_15.MaxLength = 3
        Me._txtThrough_15.Name = "_txtThrough_15"
        Me._txtThrough_15.Size = New System.Drawing.Size(52, 20)
        Me._txtThrough_15.TabIndex = 1514
        Me._txtThrough_15.Tag = "16"
        Me._txtThrough_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtThrough.SetIndex(_txtThrough_14, CType(14, Short))
        Me._txtThrough_14.Location = New System.Drawing.Point(595, 270)
        Me._txtThrough_14.MaxLength = 3
        Me._txtThrough_14.Name = "_txtThrough_14"
        Me._txtThrough_14.Size = New System.Drawing.Size(52, 20)
        Me._txtThrough_14.TabIndex = 1414
        Me._txtThrough_14.Tag = "16"
        Me._txtThrough_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtThrough.SetIndex(_txtThrough_7, CType(7, Short))
        Me._txtThrough_7.Location = New System.Drawing.Point(595, 144)
        Me._txtThrough_7.MaxLength = 3
        Me._txtThrough_7.Name = "_txtThrough_7"
        Me._txtThrough_7.Size = New System.Drawing.Size(52, 20)
        Me._txtThrough_7.TabIndex = 714
        Me._txtThrough_7.Tag = "16"
        Me._txtThrough_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtThrough.SetIndex(_txtThrough_5, CType(5, Short))
        Me._txtThrough_5.Location = New System.Drawing.Point(595, 108)
        Me._txtThrough_5.MaxLength = 3
        Me._txtThrough_5.Name = "_txtThrough_5"
        Me._txtThrough_5.Size = New System.Drawing.Size(52, 20)
        Me._txtThrough_5.TabIndex = 514
        Me._txtThrough_5.Tag = "16"
        Me._txtThrough_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtThrough.SetIndex(_txtThrough_9, CType(9, Short))
        Me._txtThrough_9.Location = New System.Drawing.Point(595, 180)
        Me._txtThrough_9.MaxLength = 3
        Me._txtThrough_9.Name = "_txtThrough_9"
        Me._txtThrough_9.Size = New System.Drawing.Size(52, 20)
        Me._txtThrough_9.TabIndex = 914
        Me._txtThrough_9.Tag = "16"
        Me._txtThrough_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtThrough.SetIndex(_txtThrough_8, CType(8, Short))
        Me._txtThrough_8.Location = New System.Drawing.Point(595, 162)
        Me._txtThrough_8.MaxLength = 3
        Me._txtThrough_8.Name = "_txtThrough_8"
        Me._txtThrough_8.Size = New System.Drawing.Size(52, 20)
        Me._txtThrough_8.TabIndex = 814
        Me._txtThrough_8.Tag = "16"
        Me._txtThrough_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtThrough.SetIndex(_txtThrough_3, CType(3, Short))
        Me._txtThrough_3.Location = New System.Drawing.Point(595, 72)
        Me._txtThrough_3.MaxLength = 3
        Me._txtThrough_3.Name = "_txtThrough_3"
        Me._txtThrough_3.Size = New System.Drawing.Size(52, 20)
        Me._txtThrough_3.TabIndex = 314
        Me._txtThrough_3.Tag = "16"
        Me._txtThrough_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtThrough.SetIndex(_txtThrough_2, CType(2, Short))
        Me._txtThrough_2.Location = New System.Drawing.Point(595, 54)
        Me._txtThrough_2.MaxLength = 3
        Me._txtThrough_2.Name = "_txtThrough_2"
        Me._txtThrough_2.Size = New System.Drawing.Size(52, 20)
        Me._txtThrough_2.TabIndex = 214
        Me._txtThrough_2.Tag = "16"
        Me._txtThrough_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtThrough.SetIndex(_txtThrough_6, CType(6, Short))
        Me._txtThrough_6.Location = New System.Drawing.Point(595, 126)
        Me._txtThrough_6.MaxLength = 3
        Me._txtThrough_6.Name = "_txtThrough_6"
        Me._txtThrough_6.Size = New System.Drawing.Size(52, 20)
        Me._txtThrough_6.TabIndex = 614
        Me._txtThrough_6.Tag = "16"
        Me._txtThrough_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtThrough.SetIndex(_txtThrough_4, CType(4, Short))
        Me._txtThrough_4.Location = New System.Drawing.Point(595, 90)
        Me._txtThrough_4.MaxLength = 3
        Me._txtThrough_4.Name = "_txtThrough_4"
        Me._txtThrough_4.Size = New System.Drawing.Size(52, 20)
        Me._txtThrough_4.TabIndex = 414
        Me._txtThrough_4.Tag = "16"
        Me._txtThrough_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtThrough.SetIndex(_txtThrough_1, CType(1, Short))
        Me._txtThrough_1.Location = New System.Drawing.Point(595, 36)
        Me._txtThrough_1.MaxLength = 3
        Me._txtThrough_1.Name = "_txtThrough_1"
        Me._txtThrough_1.Size = New System.Drawing.Size(52, 20)
        Me._txtThrough_1.TabIndex = 114
        Me._txtThrough_1.Tag = "16"
        Me._txtThrough_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtThrough.SetIndex(_txtThrough_0, CType(0, Short))
        Me._txtThrough_0.Location = New System.Drawing.Point(595, 18)
        Me._txtThrough_0.MaxLength = 3
        Me._txtThrough_0.Name = "_txtThrough_0"
        Me._txtThrough_0.Size = New System.Drawing.Size(52, 20)
        Me._txtThrough_0.TabIndex = 14
        Me._txtThrough_0.Tag = "16"
        Me._txtThrough_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.fraThrough.BackColor = System.Drawing.Color.RoyalBlue
        Me.fraThrough.Controls.Add(_optThrough_1)
        Me.fraThrough.Controls.Add(_optThrough_0)
        Me.fraThrough.Controls.Add(_Label1_25)
        Me.fraThrough.Controls.Add(_Label1_24)
        Me.fraThrough.ForeColor = System.Drawing.Color.White
        Me.fraThrough.Location = New System.Drawing.Point(934, 92)
        Me.fraThrough.Name = "fraThrough"
        Me.fraThrough.Size = New System.Drawing.Size(100, 68)
        Me.fraThrough.TabIndex = 2001
        Me.fraThrough.TabStop = False
        Me.fraThrough.Text = "NAC Pass-thru"
        Me.fraThrough.Visible = False
        Me._optThrough_1.BackColor = System.Drawing.Color.Transparent
        Me.optThrough.SetIndex(_optThrough_1, CType(1, Short))
        Me._optThrough_1.Location = New System.Drawing.Point(23, 39)
        Me._optThrough_1.Name = "_optThrough_1"
        Me._optThrough_1.Size = New System.Drawing.Size(45, 18)
        Me._optThrough_1.TabIndex = 3
        Me._optThrough_1.Text = "OFF"
        Me._optThrough_1.UseVisualStyleBackColor = False
        Me._optThrough_0.BackColor = System.Drawing.Color.Transparent
        Me.optThrough.SetIndex(_optThrough_0, CType(0, Short))
        Me._optThrough_0.Location = New System.Drawing.Point(23, 21)
        Me._optThrough_0.Name = "_optThrough_0"
        Me._optThrough_0.Size = New System.Drawing.Size(44, 14)
        Me._optThrough_0.TabIndex = 2
        Me._optThrough_0.Text = "ON"
        Me._optThrough_0.UseVisualStyleBackColor = False
        Me._Label1_25.BackColor = System.Drawing.Color.Transparent
        Me._Label1_25.Location = New System.Drawing.Point(10, 41)
        Me._Label1_25.Name = "_Label1_25"
        Me._Label1_25.Size = New System.Drawing.Size(8, 12)
        Me._Label1_25.TabIndex = 1
        Me._Label1_25.Text = "2"
        Me._Label1_24.BackColor = System.Drawing.Color.Transparent
        Me._Label1_24.Location = New System.Drawing.Point(10, 20)
        Me._Label1_24.Name = "_Label1_24"
        Me._Label1_24.Size = New System.Drawing.Size(8, 12)
        Me._Label1_24.TabIndex = 0
        Me._Label1_24.Text = "1"
        Me.fraDigiAna.BackColor = System.Drawing.Color.RoyalBlue
        Me.fraDigiAna.Controls.Add(_optDigiAna_0)
        Me.fraDigiAna.Controls.Add(_optDigiAna_1)
        Me.fraDigiAna.Controls.Add(_optDigiAna_2)
        Me.fraDigiAna.Controls.Add(_lblDigiAna_0)
        Me.fraDigiAna.Controls.Add(_lblDigiAna_1)
        Me.fraDigiAna.Controls.Add(_lblDigiAna_2)
        Me.fraDigiAna.ForeColor = System.Drawing.Color.White
        Me.fraDigiAna.Location = New System.Drawing.Point(762, 92)
        Me.fraDigiAna.Name = "fraDigiAna"
        Me.fraDigiAna.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraDigiAna.Size = New System.Drawing.Size(96, 84)
        Me.fraDigiAna.TabIndex = 496
        Me.fraDigiAna.TabStop = False
        Me.fraDigiAna.Text = "Analog/Digital"
        Me.fraDigiAna.Visible = False
        Me._optDigiAna_0.BackColor = System.Drawing.Color.Transparent
        Me._optDigiAna_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optDigiAna_0.ForeColor = System.Drawing.Color.White
        Me.optDigiAna.SetIndex(_optDigiAna_0, CType(0, Short))
        Me._optDigiAna_0.Location = New System.Drawing.Point(23, 20)
        Me._optDigiAna_0.Name = "_optDigiAna_0"
        Me._optDigiAna_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optDigiAna_0.Size = New System.Drawing.Size(64, 16)
        Me._optDigiAna_0.TabIndex = 277
        Me._optDigiAna_0.TabStop = True
        Me._optDigiAna_0.Text = " Analog"
        Me._optDigiAna_0.UseVisualStyleBackColor = False
        Me._optDigiAna_1.BackColor = System.Drawing.Color.Transparent
        Me._optDigiAna_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optDigiAna_1.ForeColor = System.Drawing.Color.White
        Me.optDigiAna.SetIndex(_optDigiAna_1, CType(1, Short))
        Me._optDigiAna_1.Location = New System.Drawing.Point(23, 40)
        Me._optDigiAna_1.Name = "_optDigiAna_1"
        Me._optDigiAna_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optDigiAna_1.Size = New System.Drawing.Size(64, 16)
        Me._optDigiAna_1.TabIndex = 276
        Me._optDigiAna_1.TabStop = True
        Me._optDigiAna_1.Text = " Digital"
        Me._optDigiAna_1.UseVisualStyleBackColor = False
        Me._optDigiAna_2.BackColor = System.Drawing.Color.Transparent
        Me._optDigiAna_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optDigiAna_2.ForeColor = System.Drawing.Color.White
        Me.optDigiAna.SetIndex(_optDigiAna_2, CType(2, Short))
        Me._optDigiAna_2.Location = New System.Drawing.Point(23, 60)
        Me._optDigiAna_2.Name = "_optDigiAna_2"
        Me._optDigiAna_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optDigiAna_2.Size = New System.Drawing.Size(64, 16)
        Me._optDigiAna_2.TabIndex = 459
        Me._optDigiAna_2.TabStop = True
        Me._optDigiAna_2.Text = " Mixed"
        Me._optDigiAna_2.UseVisualStyleBackColor = False
        Me._lblDigiAna_0.BackColor = System.Drawing.Color.Transparent
        Me._lblDigiAna_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDigiAna_0.ForeColor = System.Drawing.Color.White
        Me._lblDigiAna_0.Location = New System.Drawing.Point(11, 20)
        Me._lblDigiAna_0.Name = "_lblDigiAna_0"
        Me._lblDigiAna_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDigiAna_0.Size = New System.Drawing.Size(9, 14)
        Me._lblDigiAna_0.TabIndex = 453
        Me._lblDigiAna_0.Text = "1"
        Me._lblDigiAna_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._lblDigiAna_1.BackColor = System.Drawing.Color.Transparent
        Me._lblDigiAna_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDigiAna_1.ForeColor = System.Drawing.Color.White
        Me._lblDigiAna_1.Location = New System.Drawing.Point(11, 40)
        Me._lblDigiAna_1.Name = "_lblDigiAna_1"
        Me._lblDigiAna_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDigiAna_1.Size = New System.Drawing.Size(9, 14)
        Me._lblDigiAna_1.TabIndex = 458
        Me._lblDigiAna_1.Text = "2"
        Me._lblDigiAna_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._lblDigiAna_2.BackColor = System.Drawing.Color.Transparent
        Me._lblDigiAna_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDigiAna_2.ForeColor = System.Drawing.Color.White
        Me._lblDigiAna_2.Location = New System.Drawing.Point(11, 60)
        Me._lblDigiAna_2.Name = "_lblDigiAna_2"
        Me._lblDigiAna_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDigiAna_2.Size = New System.Drawing.Size(8, 14)
        Me._lblDigiAna_2.TabIndex = 460
        Me._lblDigiAna_2.Text = "3"
        Me._lblDigiAna_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._txtEncryption_15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtEncryption_15.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.txtEncryption.SetIndex(_txtEncryption_15, CType(15, Short))
        Me._txtEncryption_15.Location = New System.Drawing.Point(951, 665)
        Me._txtEncryption_15.Name = "_txtEncryption_15"
        Me._txtEncryption_15.Size = New System.Drawing.Size(140, 20)
        Me._txtEncryption_15.TabIndex = 1517
        Me._txtEncryption_15.Tag = "19"
        Me._txtEncryption_15.Visible = False
        Me._txtEncryption_14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtEncryption_14.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.txtEncryption.SetIndex(_txtEncryption_14, CType(14, Short))
        Me._txtEncryption_14.Location = New System.Drawing.Point(951, 647)
        Me._txtEncryption_14.Name = "_txtEncryption_14"
        Me._txtEncryption_14.Size = New System.Drawing.Size(140, 20)
        Me._txtEncryption_14.TabIndex = 1417
        Me._txtEncryption_14.Tag = "19"
        Me._txtEncryption_14.Visible = False
        Me._txtEncryption_13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtEncryption_13.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.txtEncryption.SetIndex(_txtEncryption_13, CType(13, Short))
        Me._txtEncryption_13.Location = New System.Drawing.Point(951, 629)
        Me._txtEncryption_13.Name = "_txtEncryption_13"
        Me._txtEncryption_13.Size = New System.Drawing.Size(140, 20)
        Me._txtEncryption_13.TabIndex = 1317
        Me._txtEncryption_13.Tag = "19"
        Me._txtEncryption_13.Visible = False
        Me._txtEncryption_12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtEncryption_12.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.txtEncryption.SetIndex(_txtEncryption_12, CType(12, Short))
        Me._txtEncryption_12.Location = New System.Drawing.Point(951, 611)
        Me._txtEncryption_12.Name = "_txtEncryption_12"
        Me._txtEncryption_12.Size = New System.Drawing.Size(140, 20)
        Me._txtEncryption_12.TabIndex = 1217
        Me._txtEncryption_12.Tag = "19"
        Me._txtEncryption_12.Visible = False
        Me._txtEncryption_11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtEncryption_11.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.txtEncryption.SetIndex(_txtEncryption_11, CType(11, Short))
        Me._txtEncryption_11.Location = New System.Drawing.Point(951, 593)
        Me._txtEncryption_11.Name = "_txtEncryption_11"
        Me._txtEncryption_11.Size = New System.Drawing.Size(140, 20)
        Me._txtEncryption_11.TabIndex = 1117
        Me._txtEncryption_11.Tag = "19"
        Me._txtEncryption_11.Visible = False
        Me._txtEncryption_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtEncryption_10.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.txtEncryption.SetIndex(_txtEncryption_10, CType(10, Short))
        Me._txtEncryption_10.Location = New System.Drawing.Point(951, 575)
        Me._txtEncryption_10.Name = "_txtEncryption_10"
        Me._txtEncryption_10.Size = New System.Drawing.Size(140, 20)
        Me._txtEncryption_10.TabIndex = 1017
        Me._txtEncryption_10.Tag = "19"
        Me._txtEncryption_10.Visible = False
        Me._txtEncryption_9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtEncryption_9.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.txtEncryption.SetIndex(_txtEncryption_9, CType(9, Short))
        Me._txtEncryption_9.Location = New System.Drawing.Point(951, 557)
        Me._txtEncryption_9.Name = "_txtEncryption_9"
        Me._txtEncryption_9.Size = New System.Drawing.Size(140, 20)
        Me._txtEncryption_9.TabIndex = 917
        Me._txtEncryption_9.Tag = "19"
        Me._txtEncryption_9.Visible = False
        Me._txtEncryption_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtEncryption_8.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.txtEncryption.SetIndex(_txtEncryption_8, CType(8, Short))
        Me._txtEncryption_8.Location = New System.Drawing.Point(951, 539)
        Me._txtEncryption_8.Name = "_txtEncryption_8"
        Me._txtEncryption_8.Size = New System.Drawing.Size(140, 20)
        Me._txtEncryption_8.TabIndex = 817
        Me._txtEncryption_8.Tag = "19"
        Me._txtEncryption_8.Visible = False
        Me._txtEncryption_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtEncryption_7.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.txtEncryption.SetIndex(_txtEncryption_7, CType(7, Short))
        Me._txtEncryption_7.Location = New System.Drawing.Point(951, 521)
        Me._txtEncryption_7.Name = "_txtEncryption_7"
        Me._txtEncryption_7.Size = New System.Drawing.Size(140, 20)
        Me._txtEncryption_7.TabIndex = 717
        Me._txtEncryption_7.Tag = "19"
        Me._txtEncryption_7.Visible = False
        Me._txtEncryption_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtEncryption_6.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.txtEncryption.SetIndex(_txtEncryption_6, CType(6, Short))
        Me._txtEncryption_6.Location = New System.Drawing.Point(951, 503)
        Me._txtEncryption_6.Name = "_txtEncryption_6"
        Me._txtEncryption_6.Size = New System.Drawing.Size(140, 20)
        Me._txtEncryption_6.TabIndex = 617
        Me._txtEncryption_6.Tag = "19"
        Me._txtEncryption_6.Visible = False
        Me._txtEncryption_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtEncryption_5.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.txtEncryption.SetIndex(_txtEncryption_5, CType(5, Short))
        Me._txtEncryption_5.Location = New System.Drawing.Point(951, 485)
        Me._txtEncryption_5.Name = "_txtEncryption_5"
        Me._txtEncryption_5.Size = New System.Drawing.Size(140, 20)
        Me._txtEncryption_5.TabIndex = 517
        Me._txtEncryption_5.Tag = "19"
        Me._txtEncryption_5.Visible = False
        Me._txtEncryption_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtEncryption_4.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.txtEncryption.SetIndex(_txtEncryption_4, CType(4, Short))
        Me._txtEncryption_4.Location = New System.Drawing.Point(951, 467)
        Me._txtEncryption_4.Name = "_txtEncryption_4"
        Me._txtEncryption_4.Size = New System.Drawing.Size(140, 20)
        Me._txtEncryption_4.TabIndex = 417
        Me._txtEncryption_4.Tag = "19"
        Me._txtEncryption_4.Visible = False
        Me._txtEncryption_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtEncryption_3.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.txtEncryption.SetIndex(_txtEncryption_3, CType(3, Short))
        Me._txtEncryption_3.Location = New System.Drawing.Point(951, 449)
        Me._txtEncryption_3.Name = "_txtEncryption_3"
        Me._txtEncryption_3.Size = New System.Drawing.Size(140, 20)
        Me._txtEncryption_3.TabIndex = 317
        Me._txtEncryption_3.Tag = "19"
        Me._txtEncryption_3.Visible = False
        Me._txtEncryption_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtEncryption_2.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.txtEncryption.SetIndex(_txtEncryption_2, CType(2, Short))
        Me._txtEncryption_2.Location = New System.Drawing.Point(951, 431)
        Me._txtEncryption_2.Name = "_txtEncryption_2"
        Me._txtEncryption_2.Size = New System.Drawing.Size(140, 20)
        Me._txtEncryption_2.TabIndex = 217
        Me._txtEncryption_2.Tag = "19"
        Me._txtEncryption_2.Visible = False
        Me._txtEncryption_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtEncryption_1.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.txtEncryption.SetIndex(_txtEncryption_1, CType(1, Short))
        Me._txtEncryption_1.Location = New System.Drawing.Point(951, 413)
        Me._txtEncryption_1.Name = "_txtEncryption_1"
        Me._txtEncryption_1.Size = New System.Drawing.Size(140, 20)
        Me._txtEncryption_1.TabIndex = 117
        Me._txtEncryption_1.Tag = "19"
        Me._txtEncryption_1.Visible = False
        Me._txtEncryption_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtEncryption_0.ImeMode = System.Windows.Forms.ImeMode.[NoControl]
        Me.txtEncryption.SetIndex(_txtEncryption_0, CType(0, Short))
        Me._txtEncryption_0.Location = New System.Drawing.Point(951, 395)
        Me._txtEncryption_0.Name = "_txtEncryption_0"
        Me._txtEncryption_0.Size = New System.Drawing.Size(140, 20)
        Me._txtEncryption_0.TabIndex = 17
        Me._txtEncryption_0.Tag = "19"
        Me._txtEncryption_0.Visible = False
        Me.picShadow.BackColor = System.Drawing.Color.Black
        Me.picShadow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picShadow.Cursor = System.Windows.Forms.Cursors.Default
        Me.picShadow.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picShadow.Location = New System.Drawing.Point(34, 94)
        Me.picShadow.Name = "picShadow"
        Me.picShadow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picShadow.Size = New System.Drawing.Size(260, 273)
        Me.picShadow.TabIndex = 378
        Me.picShadow.TabStop = False
        Me.picShadow.Visible = False
        Me.txtEndForcus.AcceptsReturn = True
        Me.txtEndForcus.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEndForcus.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEndForcus.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEndForcus.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEndForcus.Location = New System.Drawing.Point(-28, 33)
        Me.txtEndForcus.MaxLength = 0
        Me.txtEndForcus.Name = "txtEndForcus"
        Me.txtEndForcus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEndForcus.Size = New System.Drawing.Size(28, 13)
        Me.txtEndForcus.TabIndex = 470
        Me.txtEndForcus.TabStop = False
        Me.txtInputChannel.AcceptsReturn = True
        Me.txtInputChannel.BackColor = System.Drawing.SystemColors.Window
        Me.txtInputChannel.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInputChannel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInputChannel.Location = New System.Drawing.Point(134, 426)
        Me.txtInputChannel.MaxLength = 3
        Me.txtInputChannel.Name = "txtInputChannel"
        Me.txtInputChannel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInputChannel.Size = New System.Drawing.Size(40, 20)
        Me.txtInputChannel.TabIndex = 1900
        Me.txtInputChannel.TabStop = False
        Me.txtInputChannel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtInputChannel.Visible = False
        Me.vscChanPara.Cursor = System.Windows.Forms.Cursors.Default
        Me.vscChanPara.LargeChange = 4
        Me.vscChanPara.Location = New System.Drawing.Point(1251, 67)
        Me.vscChanPara.Maximum = 988
        Me.vscChanPara.Name = "vscChanPara"
        Me.vscChanPara.Size = New System.Drawing.Size(13, 287)
        Me.vscChanPara.SmallChange = 2
        Me.vscChanPara.TabIndex = 278
        Me.fraALGID.BackColor = System.Drawing.Color.RoyalBlue
        Me.fraALGID.Controls.Add(_optALGID_2)
        Me.fraALGID.Controls.Add(_lblALGID_2)
        Me.fraALGID.Controls.Add(_optALGID_0)
        Me.fraALGID.Controls.Add(_optALGID_1)
        Me.fraALGID.Controls.Add(_lblALGID_0)
        Me.fraALGID.Controls.Add(_lblALGID_1)
        Me.fraALGID.ForeColor = System.Drawing.Color.White
        Me.fraALGID.Location = New System.Drawing.Point(676, 385)
        Me.fraALGID.Name = "fraALGID"
        Me.fraALGID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraALGID.Size = New System.Drawing.Size(118, 89)
        Me.fraALGID.TabIndex = 497
        Me.fraALGID.TabStop = False
        Me.fraALGID.Text = "Algorithm ID"
        Me.fraALGID.Visible = False
        Me._optALGID_2.BackColor = System.Drawing.Color.Transparent
        Me._optALGID_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optALGID_2.Font = New System.Drawing.Font("Arial", 8.4!)
        Me._optALGID_2.ForeColor = System.Drawing.Color.White
        Me.optALGID.SetIndex(_optALGID_2, CType(2, Short))
        Me._optALGID_2.Location = New System.Drawing.Point(23, 62)
        Me._optALGID_2.Name = "_optALGID_2"
        Me._optALGID_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optALGID_2.Size = New System.Drawing.Size(48, 15)
        Me._optALGID_2.TabIndex = 468
        Me._optALGID_2.TabStop = True
        Me._optALGID_2.Text = "AES"
        Me._optALGID_2.UseVisualStyleBackColor = False
        Me._lblALGID_2.BackColor = System.Drawing.Color.Transparent
        Me._lblALGID_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblALGID_2.ForeColor = System.Drawing.Color.White
        Me._lblALGID_2.Location = New System.Drawing.Point(11, 63)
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
        Me.optALGID.SetIndex(_optALGID_0, CType(0, Short))
        Me._optALGID_0.Location = New System.Drawing.Point(23, 18)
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
        Me.optALGID.SetIndex(_optALGID_1, CType(1, Short))
        Me._optALGID_1.Location = New System.Drawing.Point(23, 42)
        Me._optALGID_1.Name = "_optALGID_1"
        Me._optALGID_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optALGID_1.Size = New System.Drawing.Size(48, 15)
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
        Me._lblALGID_1.Location = New System.Drawing.Point(11, 41)
        Me._lblALGID_1.Name = "_lblALGID_1"
        Me._lblALGID_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblALGID_1.Size = New System.Drawing.Size(9, 14)
        Me._lblALGID_1.TabIndex = 467
        Me._lblALGID_1.Text = "2"
        Me._lblALGID_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.fraIMBEEncryption.BackColor = System.Drawing.Color.RoyalBlue
        Me.fraIMBEEncryption.Controls.Add(_optIMBEEncryption_0)
        Me.fraIMBEEncryption.Controls.Add(_optIMBEEncryption_1)
        Me.fraIMBEEncryption.Controls.Add(_lblIMBEEncryption_0)
        Me.fraIMBEEncryption.Controls.Add(_lblIMBEEncryption_2)
        Me.fraIMBEEncryption.ForeColor = System.Drawing.Color.White
        Me.fraIMBEEncryption.Location = New System.Drawing.Point(768, 476)
        Me.fraIMBEEncryption.Name = "fraIMBEEncryption"
        Me.fraIMBEEncryption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraIMBEEncryption.Size = New System.Drawing.Size(108, 64)
        Me.fraIMBEEncryption.TabIndex = 498
        Me.fraIMBEEncryption.TabStop = False
        Me.fraIMBEEncryption.Text = "IMBE Encryption"
        Me.fraIMBEEncryption.Visible = False
        Me._optIMBEEncryption_0.BackColor = System.Drawing.Color.Transparent
        Me._optIMBEEncryption_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optIMBEEncryption_0.ForeColor = System.Drawing.Color.White
        Me.optIMBEEncryption.SetIndex(_optIMBEEncryption_0, CType(0, Short))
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
        Me.optIMBEEncryption.SetIndex(_optIMBEEncryption_1, CType(1, Short))
        Me._optIMBEEncryption_1.Location = New System.Drawing.Point(23, 39)
        Me._optIMBEEncryption_1.Name = "_optIMBEEncryption_1"
        Me._optIMBEEncryption_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optIMBEEncryption_1.Size = New System.Drawing.Size(50, 15)
    End Sub
#End Region
End Class
