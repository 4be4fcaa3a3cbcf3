Partial Friend Class frmAutoSet
    Inherits System.Windows.Forms.Form
#Region "Windows 窗体设计器生成的代码 "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        'NOTE: The following procedure is required by the Windows Form Designer
        'Do not modify it using the code editor.
        Me._txtPrescaler_1.Size = New System.Drawing.Size(37, 18)
        Me._txtPrescaler_1.TabIndex = 10
        Me._txtPrescaler_1.TabStop = False
        Me._txtPrescaler_1.Tag = "0"
        Me._txtPrescaler_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtPrescaler_1.Visible = False
        Me._txtReference_0.AcceptsReturn = True
        Me._txtReference_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtReference_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReference_0.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReference_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReference.SetIndex(Me._txtReference_0, CType(0, Short))
        Me._txtReference_0.Location = New System.Drawing.Point(234, 66)
        Me._txtReference_0.MaxLength = 5
        Me._txtReference_0.Name = "_txtReference_0"
        Me._txtReference_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReference_0.Size = New System.Drawing.Size(40, 18)
        Me._txtReference_0.TabIndex = 1
        Me._txtReference_0.Tag = "1"
        Me._txtReference_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTip1.SetToolTip(Me._txtReference_0, "1:2.50KHz  2:5.00KHz   3:6.25KHz   4:10.00KHz   5:12.50KHz")
        Me._txtReference_1.AcceptsReturn = True
        Me._txtReference_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtReference_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReference_1.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReference_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReference.SetIndex(Me._txtReference_1, CType(1, Short))
        Me._txtReference_1.Location = New System.Drawing.Point(234, 84)
        Me._txtReference_1.MaxLength = 5
        Me._txtReference_1.Name = "_txtReference_1"
        Me._txtReference_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReference_1.Size = New System.Drawing.Size(40, 18)
        Me._txtReference_1.TabIndex = 11
        Me._txtReference_1.Tag = "1"
        Me._txtReference_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTip1.SetToolTip(Me._txtReference_1, "1:2.50KHz  2:5.00KHz   3:6.25KHz   4:10.00KHz   5:12.50KHz")
        Me._txtScan_0.AcceptsReturn = True
        Me._txtScan_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtScan_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtScan_0.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtScan_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtScan.SetIndex(Me._txtScan_0, CType(0, Short))
        Me._txtScan_0.Location = New System.Drawing.Point(80, 18)
        Me._txtScan_0.MaxLength = 3
        Me._txtScan_0.Name = "_txtScan_0"
        Me._txtScan_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtScan_0.Size = New System.Drawing.Size(40, 18)
        Me._txtScan_0.TabIndex = 202
        Me._txtScan_0.Tag = "6"
        Me._txtScan_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ToolTip1.SetToolTip(Me._txtScan_0, "1:ON   2:OFF")
        Me._txtScan_1.AcceptsReturn = True
        Me._txtScan_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtScan_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtScan_1.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtScan_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtScan.SetIndex(Me._txtScan_1, CType(1, Short))
        Me._txtScan_1.Location = New System.Drawing.Point(80, 36)
        Me._txtScan_1.MaxLength = 3
        Me._txtScan_1.Name = "_txtScan_1"
        Me._txtScan_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtScan_1.Size = New System.Drawing.Size(40, 18)
        Me._txtScan_1.TabIndex = 222
        Me._txtScan_1.Tag = "6"
        Me._txtScan_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ToolTip1.SetToolTip(Me._txtScan_1, "1:ON   2:OFF")
        Me._txtSH_0.AcceptsReturn = True
        Me._txtSH_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtSH_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSH_0.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtSH_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSH.SetIndex(Me._txtSH_0, CType(0, Short))
        Me._txtSH_0.Location = New System.Drawing.Point(313, 18)
        Me._txtSH_0.MaxLength = 1
        Me._txtSH_0.Name = "_txtSH_0"
        Me._txtSH_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSH_0.Size = New System.Drawing.Size(33, 18)
        Me._txtSH_0.TabIndex = 207
        Me._txtSH_0.Tag = "11"
        Me._txtSH_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ToolTip1.SetToolTip(Me._txtSH_0, "1:ON   2:OFF")
        Me._txtSH_1.AcceptsReturn = True
        Me._txtSH_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtSH_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSH_1.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtSH_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSH.SetIndex(Me._txtSH_1, CType(1, Short))
        Me._txtSH_1.Location = New System.Drawing.Point(313, 36)
        Me._txtSH_1.MaxLength = 1
        Me._txtSH_1.Name = "_txtSH_1"
        Me._txtSH_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSH_1.Size = New System.Drawing.Size(33, 18)
        Me._txtSH_1.TabIndex = 227
        Me._txtSH_1.Tag = "11"
        Me._txtSH_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ToolTip1.SetToolTip(Me._txtSH_1, "1:ON   2:OFF")
        Me._txtSR_0.AcceptsReturn = True
        Me._txtSR_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtSR_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSR_0.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtSR_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSR.SetIndex(Me._txtSR_0, CType(0, Short))
        Me._txtSR_0.Location = New System.Drawing.Point(346, 18)
        Me._txtSR_0.MaxLength = 1
        Me._txtSR_0.Name = "_txtSR_0"
        Me._txtSR_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSR_0.Size = New System.Drawing.Size(33, 18)
        Me._txtSR_0.TabIndex = 208
        Me._txtSR_0.Tag = "12"
        Me._txtSR_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ToolTip1.SetToolTip(Me._txtSR_0, "1:ON   2:OFF")
        Me._txtSR_1.AcceptsReturn = True
        Me._txtSR_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtSR_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSR_1.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtSR_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSR.SetIndex(Me._txtSR_1, CType(1, Short))
        Me._txtSR_1.Location = New System.Drawing.Point(346, 36)
        Me._txtSR_1.MaxLength = 1
        Me._txtSR_1.Name = "_txtSR_1"
        Me._txtSR_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSR_1.Size = New System.Drawing.Size(33, 18)
        Me._txtSR_1.TabIndex = 228
        Me._txtSR_1.Tag = "12"
        Me._txtSR_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ToolTip1.SetToolTip(Me._txtSR_1, "1:ON   2:OFF")
        Me.txtTGID.SetIndex(Me._txtTGID_0, CType(0, Short))
        Me._txtTGID_0.Location = New System.Drawing.Point(647, 18)
        Me._txtTGID_0.MaxLength = 5
        Me._txtTGID_0.Name = "_txtTGID_0"
        Me._txtTGID_0.Size = New System.Drawing.Size(78, 18)
        Me._txtTGID_0.TabIndex = 213
        Me._txtTGID_0.Tag = "17"
        Me._txtTGID_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTGID.SetIndex(Me._txtTGID_1, CType(1, Short))
        Me._txtTGID_1.Location = New System.Drawing.Point(647, 36)
        Me._txtTGID_1.MaxLength = 5
        Me._txtTGID_1.Name = "_txtTGID_1"
        Me._txtTGID_1.Size = New System.Drawing.Size(78, 18)
        Me._txtTGID_1.TabIndex = 233
        Me._txtTGID_1.Tag = "17"
        Me._txtTGID_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._txtTGIDName_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTGIDName_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTGIDName.SetIndex(Me._txtTGIDName_0, CType(0, Short))
        Me._txtTGIDName_0.Location = New System.Drawing.Point(725, 18)
        Me._txtTGIDName_0.MaxLength = 8
        Me._txtTGIDName_0.Name = "_txtTGIDName_0"
        Me._txtTGIDName_0.Size = New System.Drawing.Size(94, 18)
        Me._txtTGIDName_0.TabIndex = 214
        Me._txtTGIDName_0.Tag = "18"
        Me._txtTGIDName_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTGIDName_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTGIDName.SetIndex(Me._txtTGIDName_1, CType(1, Short))
        Me._txtTGIDName_1.Location = New System.Drawing.Point(725, 36)
        Me._txtTGIDName_1.MaxLength = 8
        Me._txtTGIDName_1.Name = "_txtTGIDName_1"
        Me._txtTGIDName_1.Size = New System.Drawing.Size(94, 18)
        Me._txtTGIDName_1.TabIndex = 234
        Me._txtTGIDName_1.Tag = "18"
        Me._txtTxPower_0.AcceptsReturn = True
        Me._txtTxPower_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtTxPower_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTxPower_0.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTxPower_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTxPower.SetIndex(Me._txtTxPower_0, CType(0, Short))
        Me._txtTxPower_0.Location = New System.Drawing.Point(120, 18)
        Me._txtTxPower_0.MaxLength = 5
        Me._txtTxPower_0.Name = "_txtTxPower_0"
        Me._txtTxPower_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTxPower_0.Size = New System.Drawing.Size(40, 18)
        Me._txtTxPower_0.TabIndex = 203
        Me._txtTxPower_0.Tag = "7"
        Me._txtTxPower_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ToolTip1.SetToolTip(Me._txtTxPower_0, "1:High   2:Low")
        Me._txtTxPower_1.AcceptsReturn = True
        Me._txtTxPower_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtTxPower_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTxPower_1.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtTxPower_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTxPower.SetIndex(Me._txtTxPower_1, CType(1, Short))
        Me._txtTxPower_1.Location = New System.Drawing.Point(120, 36)
        Me._txtTxPower_1.MaxLength = 5
        Me._txtTxPower_1.Name = "_txtTxPower_1"
        Me._txtTxPower_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTxPower_1.Size = New System.Drawing.Size(40, 18)
        Me._txtTxPower_1.TabIndex = 223
        Me._txtTxPower_1.Tag = "7"
        Me._txtTxPower_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ToolTip1.SetToolTip(Me._txtTxPower_1, "1:High   2:Low")
        Me._txtWideNarrow_0.AcceptsReturn = True
        Me._txtWideNarrow_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtWideNarrow_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtWideNarrow_0.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtWideNarrow_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWideNarrow.SetIndex(Me._txtWideNarrow_0, CType(0, Short))
        Me._txtWideNarrow_0.Location = New System.Drawing.Point(0, 18)
        Me._txtWideNarrow_0.MaxLength = 3
        Me._txtWideNarrow_0.Name = "_txtWideNarrow_0"
        Me._txtWideNarrow_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtWideNarrow_0.Size = New System.Drawing.Size(40, 18)
        Me._txtWideNarrow_0.TabIndex = 200
        Me._txtWideNarrow_0.Tag = "4"
        Me._txtWideNarrow_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ToolTip1.SetToolTip(Me._txtWideNarrow_0, "1:Wide   2:Narrow   3:4KHz")
        Me._txtWideNarrow_1.AcceptsReturn = True
        Me._txtWideNarrow_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtWideNarrow_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtWideNarrow_1.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtWideNarrow_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWideNarrow.SetIndex(Me._txtWideNarrow_1, CType(1, Short))
        Me._txtWideNarrow_1.Location = New System.Drawing.Point(0, 36)
        Me._txtWideNarrow_1.MaxLength = 3
        Me._txtWideNarrow_1.Name = "_txtWideNarrow_1"
        Me._txtWideNarrow_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtWideNarrow_1.Size = New System.Drawing.Size(40, 18)
        Me._txtWideNarrow_1.TabIndex = 220
        Me._txtWideNarrow_1.Tag = "4"
        Me._txtWideNarrow_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ToolTip1.SetToolTip(Me._txtWideNarrow_1, "1:Wide   2:Narrow   3:4KHz")
        Me.fraAction.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fraAction.Controls.Add(Me._CmdAction_1)
        Me.fraAction.Controls.Add(Me._CmdAction_0)
        Me.fraAction.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraAction.Location = New System.Drawing.Point(432, 126)
        Me.fraAction.Name = "fraAction"
        Me.fraAction.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraAction.Size = New System.Drawing.Size(175, 61)
        Me.fraAction.TabIndex = 600
        Me.fraAction.TabStop = False
        Me.fraAction.Text = "Action"
        Me.fraINV.BackColor = System.Drawing.Color.RoyalBlue
        Me.fraINV.Controls.Add(Me._optINV_1)
        Me.fraINV.Controls.Add(Me._optINV_0)
        Me.fraINV.Controls.Add(Me._Label1_17)
        Me.fraINV.Controls.Add(Me._Label1_16)
        Me.fraINV.Font = New System.Drawing.Font("Arial", 8.4!)
        Me.fraINV.ForeColor = System.Drawing.Color.White
        Me.fraINV.Location = New System.Drawing.Point(580, 125)
        Me.fraINV.Name = "fraINV"
        Me.fraINV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraINV.Size = New System.Drawing.Size(80, 64)
        Me.fraINV.TabIndex = 44
        Me.fraINV.TabStop = False
        Me.fraINV.Text = "DCS Invert"
        Me.fraINV.Visible = False
        Me.fraMode.BackColor = System.Drawing.Color.RoyalBlue
        Me.fraMode.Controls.Add(Me._optMode_0)
        Me.fraMode.Controls.Add(Me._optMode_3)
        Me.fraMode.Controls.Add(Me._optMode_2)
        Me.fraMode.Controls.Add(Me._optMode_1)
        Me.fraMode.Controls.Add(Me._Label1_15)
        Me.fraMode.Controls.Add(Me._Label1_14)
        Me.fraMode.Controls.Add(Me._Label1_13)
        Me.fraMode.Controls.Add(Me._Label1_12)
        Me.fraMode.Font = New System.Drawing.Font("Arial", 8.4!)
        Me.fraMode.ForeColor = System.Drawing.Color.White
        Me.fraMode.Location = New System.Drawing.Point(340, 125)
        Me.fraMode.Name = "fraMode"
        Me.fraMode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraMode.Size = New System.Drawing.Size(118, 103)
        Me.fraMode.TabIndex = 47
        Me.fraMode.TabStop = False
        Me.fraMode.Text = "Mode"
        Me.fraMode.Visible = False
        Me.fraPMFM.BackColor = System.Drawing.Color.RoyalBlue
        Me.fraPMFM.Controls.Add(Me._optPMFM_0)
        Me.fraPMFM.Controls.Add(Me._optPMFM_1)
        Me.fraPMFM.Controls.Add(Me._Label1_25)
        Me.fraPMFM.Controls.Add(Me._Label1_24)
        Me.fraPMFM.Font = New System.Drawing.Font("Arial", 8.4!)
        Me.fraPMFM.ForeColor = System.Drawing.Color.White
        Me.fraPMFM.Location = New System.Drawing.Point(680, 125)
        Me.fraPMFM.Name = "fraPMFM"
        Me.fraPMFM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraPMFM.Size = New System.Drawing.Size(80, 64)
        Me.fraPMFM.TabIndex = 67
        Me.fraPMFM.TabStop = False
        Me.fraPMFM.Text = "Audio"
        Me.fraPMFM.Visible = False
        Me.fraReference.BackColor = System.Drawing.Color.RoyalBlue
        Me.fraReference.Controls.Add(Me._Label1_28)
        Me.fraReference.Controls.Add(Me._optReference_0)
        Me.fraReference.Controls.Add(Me._optReference_1)
        Me.fraReference.Controls.Add(Me._optReference_2)
        Me.fraReference.Controls.Add(Me._optReference_3)
        Me.fraReference.Controls.Add(Me._optReference_4)
        Me.fraReference.Controls.Add(Me._optReference_5)
        Me.fraReference.Controls.Add(Me._Label1_23)
        Me.fraReference.Controls.Add(Me._Label1_3)
        Me.fraReference.Controls.Add(Me._Label1_2)
        Me.fraReference.Controls.Add(Me._Label1_1)
        Me.fraReference.Controls.Add(Me._Label1_8)
        Me.fraReference.Font = New System.Drawing.Font("Arial", 8.4!)
        Me.fraReference.ForeColor = System.Drawing.Color.White
        Me.fraReference.Location = New System.Drawing.Point(230, 125)
        Me.fraReference.Name = "fraReference"
        Me.fraReference.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraReference.Size = New System.Drawing.Size(112, 131)
        Me.fraReference.TabIndex = 62
        Me.fraReference.TabStop = False
        Me.fraReference.Text = "Reference"
        Me.fraReference.Visible = False
        Me._Label1_28.BackColor = System.Drawing.Color.Transparent
        Me._Label1_28.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_28.Font = New System.Drawing.Font("Arial", 8.4!)
        Me._Label1_28.ForeColor = System.Drawing.Color.White
        Me._Label1_28.Location = New System.Drawing.Point(11, 112)
        Me._Label1_28.Name = "_Label1_28"
        Me._Label1_28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_28.Size = New System.Drawing.Size(9, 14)
        Me._Label1_28.TabIndex = 116
        Me._Label1_28.Text = "6"
        Me._Label1_28.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.fraScan.BackColor = System.Drawing.Color.RoyalBlue
        Me.fraScan.Controls.Add(Me._optScan_0)
        Me.fraScan.Controls.Add(Me._optScan_1)
        Me.fraScan.Controls.Add(Me._Label1_11)
        Me.fraScan.Controls.Add(Me._Label1_10)
        Me.fraScan.Font = New System.Drawing.Font("Arial", 8.4!)
        Me.fraScan.ForeColor = System.Drawing.Color.White
        Me.fraScan.Location = New System.Drawing.Point(380, 125)
        Me.fraScan.Name = "fraScan"
        Me.fraScan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraScan.Size = New System.Drawing.Size(80, 64)
        Me.fraScan.TabIndex = 52
        Me.fraScan.TabStop = False
        Me.fraScan.Text = "Scan"
        Me.fraScan.Visible = False
        Me.fraSH.BackColor = System.Drawing.Color.RoyalBlue
        Me.fraSH.Controls.Add(Me._optSH_1)
        Me.fraSH.Controls.Add(Me._optSH_0)
        Me.fraSH.Controls.Add(Me._Label1_19)
        Me.fraSH.Controls.Add(Me._Label1_18)
        Me.fraSH.Font = New System.Drawing.Font("Arial", 8.4!)
        Me.fraSH.ForeColor = System.Drawing.Color.White
        Me.fraSH.Location = New System.Drawing.Point(615, 125)
        Me.fraSH.Name = "fraSH"
        Me.fraSH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraSH.Size = New System.Drawing.Size(80, 64)
        Me.fraSH.TabIndex = 41
        Me.fraSH.TabStop = False
        Me.fraSH.Text = "Clock Shift"
        Me.fraSH.Visible = False
        Me.fraSR.BackColor = System.Drawing.Color.RoyalBlue
        Me.fraSR.Controls.Add(Me._optSR_1)
        Me.fraSR.Controls.Add(Me._optSR_0)
        Me.fraSR.Controls.Add(Me._Label1_21)
        Me.fraSR.Controls.Add(Me._Label1_20)
        Me.fraSR.Font = New System.Drawing.Font("Arial", 8.4!)
        Me.fraSR.ForeColor = System.Drawing.Color.White
        Me.fraSR.Location = New System.Drawing.Point(650, 125)
        Me.fraSR.Name = "fraSR"
        Me.fraSR.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraSR.Size = New System.Drawing.Size(80, 64)
        Me.fraSR.TabIndex = 38
        Me.fraSR.TabStop = False
        Me.fraSR.Text = "Scrambler"
        Me.fraSR.Visible = False
        Me.fraTxPower.BackColor = System.Drawing.Color.RoyalBlue
        Me.fraTxPower.Controls.Add(Me._optTxPower_1)
        Me.fraTxPower.Controls.Add(Me._optTxPower_0)
        Me.fraTxPower.Controls.Add(Me._Label1_5)
        Me.fraTxPower.Controls.Add(Me._Label1_4)
        Me.fraTxPower.Font = New System.Drawing.Font("Arial", 8.4!)
        Me.fraTxPower.ForeColor = System.Drawing.Color.White
        Me.fraTxPower.Location = New System.Drawing.Point(420, 125)
        Me.fraTxPower.Name = "fraTxPower"
        Me.fraTxPower.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraTxPower.Size = New System.Drawing.Size(80, 64)
        Me.fraTxPower.TabIndex = 59
        Me.fraTxPower.TabStop = False
        Me.fraTxPower.Text = "TX Power"
        Me.fraTxPower.Visible = False
        Me.fraWNSelect.BackColor = System.Drawing.Color.RoyalBlue
        Me.fraWNSelect.Controls.Add(Me._optWideNarrow_2)
        Me.fraWNSelect.Controls.Add(Me._optWideNarrow_1)
        Me.fraWNSelect.Controls.Add(Me._optWideNarrow_0)
        Me.fraWNSelect.Controls.Add(Me._Label1_9)
        Me.fraWNSelect.Controls.Add(Me._Label1_7)
        Me.fraWNSelect.Controls.Add(Me._Label1_6)
        Me.fraWNSelect.Font = New System.Drawing.Font("Arial", 8.4!)
        Me.fraWNSelect.ForeColor = System.Drawing.Color.White
        Me.fraWNSelect.Location = New System.Drawing.Point(300, 125)
        Me.fraWNSelect.Name = "fraWNSelect"
        Me.fraWNSelect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraWNSelect.Size = New System.Drawing.Size(109, 82)
        Me.fraWNSelect.TabIndex = 55
        Me.fraWNSelect.TabStop = False
        Me.fraWNSelect.Text = "Bandwidth"
        Me.fraWNSelect.Visible = False
        Me.HScrollBar1.LargeChange = 100
        Me.HScrollBar1.Location = New System.Drawing.Point(302, 106)
        Me.HScrollBar1.Maximum = 799
        Me.HScrollBar1.Name = "HScrollBar1"
        Me.HScrollBar1.Size = New System.Drawing.Size(936, 13)
        Me.HScrollBar1.SmallChange = 10
        Me.HScrollBar1.TabIndex = 485
        Me.HScrollBar1.Visible = False
        Me._labChanParaEdit_24.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._labChanParaEdit_24.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChanParaEdit_24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChanParaEdit_24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChanParaEdit.SetIndex(Me._labChanParaEdit_24, CType(24, Short))
        Me._labChanParaEdit_24.Location = New System.Drawing.Point(595, 0)
        Me._labChanParaEdit_24.Name = "_labChanParaEdit_24"
        Me._labChanParaEdit_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChanParaEdit_24.Size = New System.Drawing.Size(52, 16)
        Me._labChanParaEdit_24.TabIndex = 829
        Me._labChanParaEdit_24.Text = "THRU"
        Me._labChanParaEdit_24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._labChanParaEdit_25.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._labChanParaEdit_25.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChanParaEdit_25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChanParaEdit_25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labChanParaEdit.SetIndex(Me._labChanParaEdit_25, CType(25, Short))
        Me._labChanParaEdit_25.Location = New System.Drawing.Point(1020, 207)
        Me._labChanParaEdit_25.Name = "_labChanParaEdit_25"
        Me._labChanParaEdit_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChanParaEdit_25.Size = New System.Drawing.Size(140, 16)
        Me._labChanParaEdit_25.TabIndex = 826
        Me._labChanParaEdit_25.Text = "IMBE/LSD/LC"
        Me._labChanParaEdit_25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._labChanParaEdit_25.Visible = False
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(233, 156)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(50, 18)
        Me.Label2.TabIndex = 34
        Me.Label2.Text = "End No."
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(21, 133)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(50, 18)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "Value"
        Me.labTitle.BackColor = System.Drawing.Color.Transparent
        Me.labTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.labTitle.Font = New System.Drawing.Font("Arial", 15.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTitle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labTitle.Location = New System.Drawing.Point(80, 8)
        Me.labTitle.Name = "labTitle"
        Me.labTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.labTitle.Size = New System.Drawing.Size(470, 25)
        Me.labTitle.TabIndex = 32
        Me.labTitle.Text = "Auto Channel Edit in Specified Range"
        Me.labTitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.labTitle.Visible = False
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHelp})
        Me.mnuHelp.Index = 0
        Me.mnuHelp.Text = "Help(&H)"
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(302, 48)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(936, 55)
        Me.Panel1.TabIndex = 1000
        Me.Panel2.Controls.Add(Me._txtCTCSS2_0)
        Me.Panel2.Controls.Add(Me._txtCTCSS2_1)
        Me.Panel2.Controls.Add(Me._labChanParaEdit_21)
        Me.Panel2.Controls.Add(Me._labChanParaEdit_22)
        Me.Panel2.Controls.Add(Me._txtNAC2_0)
        Me.Panel2.Controls.Add(Me._txtNAC2_1)
        Me.Panel2.Controls.Add(Me._txtEncryptionOnly_1)
        Me.Panel2.Controls.Add(Me._labChanParaEdit_26)
        Me.Panel2.Controls.Add(Me._txtThrough_1)
        Me.Panel2.Controls.Add(Me._txtThrough_0)
        Me.Panel2.Controls.Add(Me._labChanParaEdit_24)
        Me.Panel2.Controls.Add(Me._labChanParaEdit_15)
        Me.Panel2.Controls.Add(Me._labChanParaEdit_16)
        Me.Panel2.Controls.Add(Me._labChanParaEdit_17)
        Me.Panel2.Controls.Add(Me._labChanParaEdit_18)
        Me.Panel2.Controls.Add(Me._txtDigiAna_0)
        Me.Panel2.Controls.Add(Me._txtDigiAna_1)
        Me.Panel2.Controls.Add(Me._txtNAC_0)
        Me.Panel2.Controls.Add(Me._txtNAC_1)
        Me.Panel2.Controls.Add(Me._txtTGID_0)
        Me.Panel2.Controls.Add(Me._txtTGID_1)
        Me.Panel2.Controls.Add(Me._txtTGIDName_0)
        Me.Panel2.Controls.Add(Me._txtTGIDName_1)
        Me.Panel2.Controls.Add(Me._txtPMFM_0)
        Me.Panel2.Controls.Add(Me._txtSR_0)
        Me.Panel2.Controls.Add(Me._txtSH_0)
        Me.Panel2.Controls.Add(Me._txtINV_0)
        Me.Panel2.Controls.Add(Me._txtDCS_0)
        Me.Panel2.Controls.Add(Me._txtCTCSS_0)
        Me.Panel2.Controls.Add(Me._txtTxPower_0)
        Me.Panel2.Controls.Add(Me._txtScan_0)
        Me.Panel2.Controls.Add(Me._txtMode_0)
        Me.Panel2.Controls.Add(Me._txtWideNarrow_1)
        Me.Panel2.Controls.Add(Me._txtWideNarrow_0)
        Me.Panel2.Controls.Add(Me._txtMode_1)
        Me.Panel2.Controls.Add(Me._txtDCS_1)
        Me.Panel2.Controls.Add(Me._txtINV_1)
        Me.Panel2.Controls.Add(Me._txtSH_1)
        Me.Panel2.Controls.Add(Me._txtSR_1)
        Me.Panel2.Controls.Add(Me._txtPMFM_1)
        Me.Panel2.Controls.Add(Me._txtCTCSS_1)
        Me.Panel2.Controls.Add(Me._txtTxPower_1)
        Me.Panel2.Controls.Add(Me._txtScan_1)
        Me.Panel2.Controls.Add(Me._labChanParaEdit_4)
        Me.Panel2.Controls.Add(Me._labChanParaEdit_5)
        Me.Panel2.Controls.Add(Me._labChanParaEdit_6)
        Me.Panel2.Controls.Add(Me._labChanParaEdit_7)
        Me.Panel2.Controls.Add(Me._labChanParaEdit_8)
        Me.Panel2.Controls.Add(Me._labChanParaEdit_10)
        Me.Panel2.Controls.Add(Me._labChanParaEdit_11)
        Me.Panel2.Controls.Add(Me._labChanParaEdit_12)
        Me.Panel2.Controls.Add(Me._labChanParaEdit_13)
        Me.Panel2.Controls.Add(Me._labChanParaEdit_9)
        Me.Panel2.Controls.Add(Me._txtEncryptionOnly_0)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(936, 55)
        Me.Panel2.TabIndex = 1001
        Me._txtCTCSS2_0.AcceptsReturn = True
        Me._txtCTCSS2_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtCTCSS2_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCTCSS2_0.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCTCSS2_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCTCSS2.SetIndex(Me._txtCTCSS2_0, CType(0, Short))
        Me._txtCTCSS2_0.Location = New System.Drawing.Point(200, 18)
        Me._txtCTCSS2_0.MaxLength = 5
        Me._txtCTCSS2_0.Name = "_txtCTCSS2_0"
        Me._txtCTCSS2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCTCSS2_0.Size = New System.Drawing.Size(40, 18)
        Me._txtCTCSS2_0.TabIndex = 1009
        Me._txtCTCSS2_0.Tag = "21"
        Me._txtCTCSS2_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtCTCSS2_1.AcceptsReturn = True
        Me._txtCTCSS2_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtCTCSS2_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCTCSS2_1.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCTCSS2_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCTCSS2.SetIndex(Me._txtCTCSS2_1, CType(1, Short))
        Me._txtCTCSS2_1.Location = New System.Drawing.Point(200, 36)
        Me._txtCTCSS2_1.MaxLength = 5
        Me._txtCTCSS2_1.Name = "_txtCTCSS2_1"
        Me._txtCTCSS2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCTCSS2_1.Size = New System.Drawing.Size(40, 18)
        Me._txtCTCSS2_1.TabIndex = 1010
        Me._txtCTCSS2_1.Tag = "21"
        Me._txtCTCSS2_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._labChanParaEdit_21.BackColor = System.Drawing.Color.Transparent
        Me._labChanParaEdit_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChanParaEdit_21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChanParaEdit_21.ForeColor = System.Drawing.SystemColors.ControlText
        Me._labChanParaEdit_21.Location = New System.Drawing.Point(198, 0)
        Me._labChanParaEdit_21.Name = "_labChanParaEdit_21"
        Me._labChanParaEdit_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChanParaEdit_21.Size = New System.Drawing.Size(49, 16)
        Me._labChanParaEdit_21.TabIndex = 1008
        Me._labChanParaEdit_21.Text = "CTCSS2"
        Me._labChanParaEdit_21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._labChanParaEdit_22.BackColor = System.Drawing.Color.Transparent
        Me._labChanParaEdit_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChanParaEdit_22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChanParaEdit_22.ForeColor = System.Drawing.SystemColors.ControlText
        Me._labChanParaEdit_22.Location = New System.Drawing.Point(527, 0)
        Me._labChanParaEdit_22.Name = "_labChanParaEdit_22"
        Me._labChanParaEdit_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChanParaEdit_22.Size = New System.Drawing.Size(68, 16)
        Me._labChanParaEdit_22.TabIndex = 1007
        Me._labChanParaEdit_22.Text = "NAC2"
        Me._labChanParaEdit_22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtNAC2.SetIndex(Me._txtNAC2_0, CType(0, Short))
        Me._txtNAC2_0.Location = New System.Drawing.Point(527, 18)
        Me._txtNAC2_0.MaxLength = 4
        Me._txtNAC2_0.Name = "_txtNAC2_0"
        Me._txtNAC2_0.Size = New System.Drawing.Size(68, 18)
        Me._txtNAC2_0.TabIndex = 1005
        Me._txtNAC2_0.Tag = "22"
        Me._txtNAC2_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNAC2.SetIndex(Me._txtNAC2_1, CType(1, Short))
        Me._txtNAC2_1.Location = New System.Drawing.Point(527, 36)
        Me._txtNAC2_1.MaxLength = 4
        Me._txtNAC2_1.Name = "_txtNAC2_1"
        Me._txtNAC2_1.Size = New System.Drawing.Size(68, 18)
        Me._txtNAC2_1.TabIndex = 1006
        Me._txtNAC2_1.Tag = "22"
        Me._txtNAC2_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtEncryptionOnly.SetIndex(Me._txtEncryptionOnly_1, CType(1, Short))
        Me._txtEncryptionOnly_1.Location = New System.Drawing.Point(819, 36)
        Me._txtEncryptionOnly_1.Name = "_txtEncryptionOnly_1"
        Me._txtEncryptionOnly_1.Size = New System.Drawing.Size(115, 18)
        Me._txtEncryptionOnly_1.TabIndex = 238
        Me._txtEncryptionOnly_1.Tag = "20"
        Me._txtEncryptionOnly_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._labChanParaEdit_26.BackColor = System.Drawing.Color.Transparent
        Me._labChanParaEdit_26.Cursor = System.Windows.Forms.Cursors.Default
        Me._labChanParaEdit_26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._labChanParaEdit_26.ForeColor = System.Drawing.SystemColors.ControlText
        Me._labChanParaEdit_26.Location = New System.Drawing.Point(819, 0)
        Me._labChanParaEdit_26.Name = "_labChanParaEdit_26"
        Me._labChanParaEdit_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._labChanParaEdit_26.Size = New System.Drawing.Size(115, 16)
        Me._labChanParaEdit_26.TabIndex = 1004
        Me._labChanParaEdit_26.Text = "ENC ONLY"
        Me._labChanParaEdit_26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtThrough.SetIndex(Me._txtThrough_1, CType(1, Short))
        Me._txtThrough_1.Location = New System.Drawing.Point(595, 36)
        Me._txtThrough_1.MaxLength = 3
        Me._txtThrough_1.Name = "_txtThrough_1"
        Me._txtThrough_1.Size = New System.Drawing.Size(52, 18)
        Me._txtThrough_1.TabIndex = 232
        Me._txtThrough_1.Tag = "16"
        Me._txtThrough_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtThrough.SetIndex(Me._txtThrough_0, CType(0, Short))
        Me._txtThrough_0.Location = New System.Drawing.Point(595, 18)
        Me._txtThrough_0.MaxLength = 3
        Me._txtThrough_0.Name = "_txtThrough_0"
        Me._txtThrough_0.Size = New System.Drawing.Size(52, 18)
        Me._txtThrough_0.TabIndex = 212
        Me._txtThrough_0.Tag = "16"
        Me._txtThrough_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtEncryptionOnly.SetIndex(Me._txtEncryptionOnly_0, CType(0, Short))
        Me._txtEncryptionOnly_0.Location = New System.Drawing.Point(819, 18)
        Me._txtEncryptionOnly_0.Name = "_txtEncryptionOnly_0"
        Me._txtEncryptionOnly_0.Size = New System.Drawing.Size(115, 18)
        Me._txtEncryptionOnly_0.TabIndex = 218
        Me._txtEncryptionOnly_0.Tag = "20"
        Me._txtEncryptionOnly_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtEncryption.SetIndex(Me._txtEncryption_1, CType(1, Short))
        Me._txtEncryption_1.Location = New System.Drawing.Point(1020, 242)
        Me._txtEncryption_1.Name = "_txtEncryption_1"
        Me._txtEncryption_1.Size = New System.Drawing.Size(140, 18)
        Me._txtEncryption_1.TabIndex = 237
        Me._txtEncryption_1.Tag = "19"
        Me._txtEncryption_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtEncryption_1.Visible = False
        Me.txtEncryption.SetIndex(Me._txtEncryption_0, CType(0, Short))
        Me._txtEncryption_0.Location = New System.Drawing.Point(1020, 225)
        Me._txtEncryption_0.Name = "_txtEncryption_0"
        Me._txtEncryption_0.Size = New System.Drawing.Size(140, 18)
        Me._txtEncryption_0.TabIndex = 217
        Me._txtEncryption_0.Tag = "19"
        Me._txtEncryption_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtEncryption_0.Visible = False
        Me.txtEndNo.AcceptsReturn = True
        Me.txtEndNo.BackColor = System.Drawing.SystemColors.Window
        Me.txtEndNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEndNo.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEndNo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtEndNo.Location = New System.Drawing.Point(283, 156)
        Me.txtEndNo.MaxLength = 3
        Me.txtEndNo.Name = "txtEndNo"
        Me.txtEndNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEndNo.Size = New System.Drawing.Size(61, 18)
        Me.txtEndNo.TabIndex = 503
        Me.txtEndNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtStartNo.AcceptsReturn = True
        Me.txtStartNo.BackColor = System.Drawing.SystemColors.Window
        Me.txtStartNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStartNo.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStartNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStartNo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtStartNo.Location = New System.Drawing.Point(283, 132)
        Me.txtStartNo.MaxLength = 3
        Me.txtStartNo.Name = "txtStartNo"
        Me.txtStartNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStartNo.Size = New System.Drawing.Size(61, 18)
        Me.txtStartNo.TabIndex = 502
        Me.txtStartNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValue.AcceptsReturn = True
        Me.txtValue.BackColor = System.Drawing.SystemColors.Window
        Me.txtValue.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtValue.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValue.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtValue.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtValue.Location = New System.Drawing.Point(103, 132)
        Me.txtValue.MaxLength = 8
        Me.txtValue.Name = "txtValue"
        Me.txtValue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtValue.Size = New System.Drawing.Size(61, 20)
        Me.txtValue.TabIndex = 501
        Me.txtValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.updSign.BackColor = System.Drawing.Color.White
        Me.updSign.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.updSign.Items.Add("+")
        Me.updSign.Items.Add("-")
        Me.updSign.Location = New System.Drawing.Point(71, 132)
        Me.updSign.Name = "updSign"
        Me.updSign.ReadOnly = True
        Me.updSign.Size = New System.Drawing.Size(32, 20)
        Me.updSign.TabIndex = 500
        Me.updSign.Text = "+"
        Me.updSign.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.fraDigiAna.BackColor = System.Drawing.Color.RoyalBlue
        Me.fraDigiAna.Controls.Add(Me._optDigiAna_2)
        Me.fraDigiAna.Controls.Add(Me._lblDigiAna_2)
        Me.fraDigiAna.Controls.Add(Me._optDigiAna_0)
        Me.fraDigiAna.Controls.Add(Me._optDigiAna_1)
        Me.fraDigiAna.Controls.Add(Me._lblDigiAna_0)
        Me.fraDigiAna.Controls.Add(Me._lblDigiAna_1)
        Me.fraDigiAna.ForeColor = System.Drawing.Color.White
        Me.fraDigiAna.Location = New System.Drawing.Point(720, 125)
        Me.fraDigiAna.Name = "fraDigiAna"
        Me.fraDigiAna.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraDigiAna.Size = New System.Drawing.Size(96, 84)
        Me.fraDigiAna.TabIndex = 497
        Me.fraDigiAna.TabStop = False
        Me.fraDigiAna.Text = "Analog/Digital"
        Me.fraDigiAna.Visible = False
        Me._optDigiAna_2.BackColor = System.Drawing.Color.Transparent
        Me._optDigiAna_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optDigiAna_2.ForeColor = System.Drawing.Color.White
        Me.optDigiAna.SetIndex(Me._optDigiAna_2, CType(2, Short))
        Me._optDigiAna_2.Location = New System.Drawing.Point(22, 56)
        Me._optDigiAna_2.Name = "_optDigiAna_2"
        Me._optDigiAna_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optDigiAna_2.Size = New System.Drawing.Size(66, 24)
        Me._optDigiAna_2.TabIndex = 459
        Me._optDigiAna_2.TabStop = True
        Me._optDigiAna_2.Text = "Mixed"
        Me._optDigiAna_2.UseVisualStyleBackColor = False
        Me._lblDigiAna_2.BackColor = System.Drawing.Color.Transparent
        Me._lblDigiAna_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDigiAna_2.ForeColor = System.Drawing.Color.White
        Me._lblDigiAna_2.Location = New System.Drawing.Point(8, 62)
        Me._lblDigiAna_2.Name = "_lblDigiAna_2"
        Me._lblDigiAna_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDigiAna_2.Size = New System.Drawing.Size(8, 16)
        Me._lblDigiAna_2.TabIndex = 460
        Me._lblDigiAna_2.Text = "3"
        Me._lblDigiAna_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._optDigiAna_0.BackColor = System.Drawing.Color.Transparent
        Me._optDigiAna_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optDigiAna_0.ForeColor = System.Drawing.Color.White
        Me.optDigiAna.SetIndex(Me._optDigiAna_0, CType(0, Short))
        Me._optDigiAna_0.Location = New System.Drawing.Point(22, 17)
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
        Me.optDigiAna.SetIndex(Me._optDigiAna_1, CType(1, Short))
        Me._optDigiAna_1.Location = New System.Drawing.Point(22, 38)
        Me._optDigiAna_1.Name = "_optDigiAna_1"
        Me._optDigiAna_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optDigiAna_1.Size = New System.Drawing.Size(64, 16)
        Me._optDigiAna_1.TabIndex = 276
        Me._optDigiAna_1.TabStop = True
        Me._optDigiAna_1.Text = " Digital"
        Me._optDigiAna_1.UseVisualStyleBackColor = False
        Me._lblDigiAna_0.BackColor = System.Drawing.Color.Transparent
        Me._lblDigiAna_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDigiAna_0.ForeColor = System.Drawing.Color.White
        Me._lblDigiAna_0.Location = New System.Drawing.Point(8, 16)
        Me._lblDigiAna_0.Name = "_lblDigiAna_0"
        Me._lblDigiAna_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDigiAna_0.Size = New System.Drawing.Size(9, 14)
        Me._lblDigiAna_0.TabIndex = 453
        Me._lblDigiAna_0.Text = "1"
        Me._lblDigiAna_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._lblDigiAna_1.BackColor = System.Drawing.Color.Transparent
        Me._lblDigiAna_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDigiAna_1.ForeColor = System.Drawing.Color.White
        Me._lblDigiAna_1.Location = New System.Drawing.Point(8, 39)
        Me._lblDigiAna_1.Name = "_lblDigiAna_1"
        Me._lblDigiAna_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDigiAna_1.Size = New System.Drawing.Size(9, 14)
        Me._lblDigiAna_1.TabIndex = 458
        Me._lblDigiAna_1.Text = "2"
        Me._lblDigiAna_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.fraALGID.BackColor = System.Drawing.Color.RoyalBlue
        Me.fraALGID.Controls.Add(Me._optALGID_2)
        Me.fraALGID.Controls.Add(Me._lblALGID_2)
        Me.fraALGID.Controls.Add(Me._optALGID_0)
        Me.fraALGID.Controls.Add(Me._optALGID_1)
        Me.fraALGID.Controls.Add(Me._lblALGID_0)
        Me.fraALGID.Controls.Add(Me._lblALGID_1)
        Me.fraALGID.ForeColor = System.Drawing.Color.White
        Me.fraALGID.Location = New System.Drawing.Point(222, 109)
        Me.fraALGID.Name = "fraALGID"
        Me.fraALGID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraALGID.Size = New System.Drawing.Size(122, 90)
        Me.fraALGID.TabIndex = 498
        Me.fraALGID.TabStop = False
        Me.fraALGID.Text = "Algorithm ID"
        Me.fraALGID.Visible = False
        Me._optALGID_2.BackColor = System.Drawing.Color.Transparent
        Me._optALGID_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optALGID_2.Font = New System.Drawing.Font("Arial", 8.4!)
        Me._optALGID_2.ForeColor = System.Drawing.Color.White
        Me.optALGID.SetIndex(Me._optALGID_2, CType(2, Short))
        Me._optALGID_2.Location = New System.Drawing.Point(23, 61)
        Me._optALGID_2.Name = "_optALGID_2"
        Me._optALGID_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optALGID_2.Size = New System.Drawing.Size(90, 15)
        Me._optALGID_2.TabIndex = 468
        Me._optALGID_2.TabStop = True
        Me._optALGID_2.Text = "AES"
        Me._optALGID_2.UseVisualStyleBackColor = False
        Me._lblALGID_2.BackColor = System.Drawing.Color.Transparent
        Me._lblALGID_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblALGID_2.ForeColor = System.Drawing.Color.White
    End Sub
#End Region
End Class
