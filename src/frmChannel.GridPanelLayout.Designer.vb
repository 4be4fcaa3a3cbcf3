Partial Class frmChannel
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart11()
		Me._Label1_28.Name = "_Label1_28"
		Me._Label1_28.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_28.Size = New System.Drawing.Size(9, 15)
		Me._Label1_28.TabIndex = 474
		Me._Label1_28.Text = "6"
		Me._Label1_28.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.fraScan.BackColor = System.Drawing.Color.RoyalBlue
		Me.fraScan.Controls.Add(_optScan_0)
		Me.fraScan.Controls.Add(_optScan_1)
		Me.fraScan.Controls.Add(_Label1_16)
		Me.fraScan.Controls.Add(_Label1_17)
		Me.fraScan.ForeColor = System.Drawing.Color.White
		Me.fraScan.Location = New System.Drawing.Point(420, 92)
		Me.fraScan.Name = "fraScan"
		Me.fraScan.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraScan.Size = New System.Drawing.Size(80, 64)
		Me.fraScan.TabIndex = 266
		Me.fraScan.TabStop = False
		Me.fraScan.Text = "Scan"
		Me.fraScan.Visible = False
		Me.fraSH.BackColor = System.Drawing.Color.RoyalBlue
		Me.fraSH.Controls.Add(_optSH_0)
		Me.fraSH.Controls.Add(_optSH_1)
		Me.fraSH.Controls.Add(_Label1_7)
		Me.fraSH.Controls.Add(_Label1_20)
		Me.fraSH.ForeColor = System.Drawing.Color.White
		Me.fraSH.Location = New System.Drawing.Point(651, 92)
		Me.fraSH.Name = "fraSH"
		Me.fraSH.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraSH.Size = New System.Drawing.Size(80, 64)
		Me.fraSH.TabIndex = 254
		Me.fraSH.TabStop = False
		Me.fraSH.Text = "Clock Shift"
		Me.fraSH.Visible = False
		Me.fraSR.BackColor = System.Drawing.Color.RoyalBlue
		Me.fraSR.Controls.Add(_optSR_0)
		Me.fraSR.Controls.Add(_optSR_1)
		Me.fraSR.Controls.Add(_Label1_8)
		Me.fraSR.Controls.Add(_Label1_19)
		Me.fraSR.ForeColor = System.Drawing.Color.White
		Me.fraSR.Location = New System.Drawing.Point(686, 92)
		Me.fraSR.Name = "fraSR"
		Me.fraSR.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraSR.Size = New System.Drawing.Size(80, 64)
		Me.fraSR.TabIndex = 251
		Me.fraSR.TabStop = False
		Me.fraSR.Text = "Scrambler"
		Me.fraSR.Visible = False
		Me._Label1_19.BackColor = System.Drawing.Color.Transparent
		Me._Label1_19.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_19.Font = New System.Drawing.Font("Arial", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_19.ForeColor = System.Drawing.Color.White
		Me._Label1_19.Location = New System.Drawing.Point(11, 39)
		Me._Label1_19.Name = "_Label1_19"
		Me._Label1_19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_19.Size = New System.Drawing.Size(9, 14)
		Me._Label1_19.TabIndex = 468
		Me._Label1_19.Text = "2"
		Me._Label1_19.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.fraTxPower.BackColor = System.Drawing.Color.RoyalBlue
		Me.fraTxPower.Controls.Add(_optTxPower_0)
		Me.fraTxPower.Controls.Add(_optTxPower_1)
		Me.fraTxPower.Controls.Add(_Label1_11)
		Me.fraTxPower.Controls.Add(_Label1_12)
		Me.fraTxPower.ForeColor = System.Drawing.Color.White
		Me.fraTxPower.Location = New System.Drawing.Point(460, 92)
		Me.fraTxPower.Name = "fraTxPower"
		Me.fraTxPower.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraTxPower.Size = New System.Drawing.Size(80, 64)
		Me.fraTxPower.TabIndex = 263
		Me.fraTxPower.TabStop = False
		Me.fraTxPower.Text = "TX Power"
		Me.fraTxPower.Visible = False
		Me.FreqDel.Index = 2
		Me.FreqDel.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFreqDel})
		Me.FreqDel.Text = "Freq.Del"
		Me.mnuFreqDel.Index = 0
		Me.mnuFreqDel.Shortcut = CType((System.Windows.Forms.Shortcut.CtrlD), System.Windows.Forms.Shortcut)
		Me.mnuFreqDel.Text = "Freq.Del"
		Me.HScrollBar1.LargeChange = 100
		Me.HScrollBar1.Location = New System.Drawing.Point(337, 356)
		Me.HScrollBar1.Maximum = 839
		Me.HScrollBar1.Name = "HScrollBar1"
		Me.HScrollBar1.Size = New System.Drawing.Size(915, 13)
		Me.HScrollBar1.SmallChange = 10
		Me.HScrollBar1.TabIndex = 477
		Me.HScrollBar1.Visible = False
		Me.LabChannelRange.BackColor = System.Drawing.Color.FromARGB(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.LabChannelRange.Cursor = System.Windows.Forms.Cursors.Default
		Me.LabChannelRange.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabChannelRange.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LabChannelRange.Location = New System.Drawing.Point(180, 426)
		Me.LabChannelRange.Name = "LabChannelRange"
		Me.LabChannelRange.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LabChannelRange.Size = New System.Drawing.Size(109, 18)
		Me.LabChannelRange.TabIndex = 382
		Me.LabChannelRange.Visible = False
		Me._labChanParaEdit_24.BackColor = System.Drawing.Color.FromARGB(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._labChanParaEdit_24.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaEdit_24.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaEdit.SetIndex(_labChanParaEdit_24, CType(24, Short))
		Me._labChanParaEdit_24.Location = New System.Drawing.Point(8, 48)
		Me._labChanParaEdit_24.Name = "_labChanParaEdit_24"
		Me._labChanParaEdit_24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaEdit_24.Size = New System.Drawing.Size(29, 16)
		Me._labChanParaEdit_24.TabIndex = 501
		Me._labChanParaEdit_24.Text = "GRP"
		Me._labChanParaEdit_24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._labChanParaEdit_23.BackColor = System.Drawing.Color.FromARGB(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._labChanParaEdit_23.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaEdit_23.Font = New System.Drawing.Font("Arial", 8.4!)
		Me._labChanParaEdit_23.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaEdit.SetIndex(_labChanParaEdit_23, CType(26, Short))
		Me._labChanParaEdit_23.Location = New System.Drawing.Point(949, 375)
		Me._labChanParaEdit_23.Name = "_labChanParaEdit_23"
		Me._labChanParaEdit_23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaEdit_23.Size = New System.Drawing.Size(140, 16)
		Me._labChanParaEdit_23.TabIndex = 695
		Me._labChanParaEdit_23.Text = "LC ENC"
		Me._labChanParaEdit_23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._labChanParaEdit_23.Visible = False
		Me._labChanParaEdit_25.BackColor = System.Drawing.Color.Silver
		Me.labChanParaEdit.SetIndex(_labChanParaEdit_25, CType(25, Short))
		Me._labChanParaEdit_25.Location = New System.Drawing.Point(596, 0)
		Me._labChanParaEdit_25.Name = "_labChanParaEdit_25"
		Me._labChanParaEdit_25.Size = New System.Drawing.Size(52, 16)
		Me._labChanParaEdit_25.TabIndex = 686
		Me._labChanParaEdit_25.Text = "THRU"
		Me._labChanParaEdit_25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.LabHelpMenu.BackColor = System.Drawing.Color.Red
		Me.LabHelpMenu.Cursor = System.Windows.Forms.Cursors.Default
		Me.LabHelpMenu.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabHelpMenu.ForeColor = System.Drawing.Color.Yellow
		Me.LabHelpMenu.Location = New System.Drawing.Point(300, 427)
		Me.LabHelpMenu.Name = "LabHelpMenu"
		Me.LabHelpMenu.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LabHelpMenu.Size = New System.Drawing.Size(157, 19)
		Me.LabHelpMenu.TabIndex = 383
		Me.LabHelpMenu.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.LabHelpMenu.Visible = False
		Me.labTitle.BackColor = System.Drawing.Color.Transparent
		Me.labTitle.Cursor = System.Windows.Forms.Cursors.Default
		Me.labTitle.Font = New System.Drawing.Font("Arial", 15.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.labTitle.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labTitle.Location = New System.Drawing.Point(357, 9)
		Me.labTitle.Name = "labTitle"
		Me.labTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.labTitle.Size = New System.Drawing.Size(253, 25)
		Me.labTitle.TabIndex = 214
		Me.labTitle.Text = "Channel Parameter Edit"
		Me.labTitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.labTitle.Visible = False
		Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.EditHelp, Me.AutoSet, Me.FreqDel, Me.mnuHelp})
		Me.mnuHelp.Index = 3
		Me.mnuHelp.Text = "Help(&H)"
		Me.Panel1.Controls.Add(Me.Panel2)
		Me.Panel1.Location = New System.Drawing.Point(339, 48)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(910, 306)
		Me.Panel1.TabIndex = 1000
		Me.Panel1.TabStop = True
		Me.Panel2.Controls.Add(Me._labChanParaEdit_21)
		Me.Panel2.Controls.Add(Me._txtCTCSS2_0)
		Me.Panel2.Controls.Add(Me._txtCTCSS2_1)
		Me.Panel2.Controls.Add(Me._txtCTCSS2_2)
		Me.Panel2.Controls.Add(Me._txtCTCSS2_3)
		Me.Panel2.Controls.Add(Me._txtCTCSS2_4)
		Me.Panel2.Controls.Add(Me._txtCTCSS2_5)
		Me.Panel2.Controls.Add(Me._txtCTCSS2_6)
		Me.Panel2.Controls.Add(Me._txtCTCSS2_7)
		Me.Panel2.Controls.Add(Me._txtCTCSS2_8)
		Me.Panel2.Controls.Add(Me._txtCTCSS2_9)
		Me.Panel2.Controls.Add(Me._txtCTCSS2_10)
		Me.Panel2.Controls.Add(Me._txtCTCSS2_11)
		Me.Panel2.Controls.Add(Me._txtCTCSS2_12)
		Me.Panel2.Controls.Add(Me._txtCTCSS2_13)
		Me.Panel2.Controls.Add(Me._txtCTCSS2_14)
		Me.Panel2.Controls.Add(Me._txtCTCSS2_15)
		Me.Panel2.Controls.Add(Me._labChanParaEdit_22)
		Me.Panel2.Controls.Add(Me._txtNAC2_0)
		Me.Panel2.Controls.Add(Me._txtNAC2_1)
		Me.Panel2.Controls.Add(Me._txtNAC2_2)
		Me.Panel2.Controls.Add(Me._txtNAC2_3)
		Me.Panel2.Controls.Add(Me._txtNAC2_4)
		Me.Panel2.Controls.Add(Me._txtNAC2_5)
		Me.Panel2.Controls.Add(Me._txtNAC2_6)
		Me.Panel2.Controls.Add(Me._txtNAC2_7)
		Me.Panel2.Controls.Add(Me._txtNAC2_8)
		Me.Panel2.Controls.Add(Me._txtNAC2_9)
		Me.Panel2.Controls.Add(Me._txtNAC2_10)
		Me.Panel2.Controls.Add(Me._txtNAC2_11)
		Me.Panel2.Controls.Add(Me._txtNAC2_12)
		Me.Panel2.Controls.Add(Me._txtNAC2_13)
		Me.Panel2.Controls.Add(Me._txtNAC2_14)
		Me.Panel2.Controls.Add(Me._txtNAC2_15)
		Me.Panel2.Controls.Add(Me._txtEncryptionOnly_8)
		Me.Panel2.Controls.Add(Me._txtEncryptionOnly_9)
		Me.Panel2.Controls.Add(Me._txtEncryptionOnly_3)
		Me.Panel2.Controls.Add(Me._txtEncryptionOnly_10)
		Me.Panel2.Controls.Add(Me._txtEncryptionOnly_11)
		Me.Panel2.Controls.Add(Me._txtEncryptionOnly_12)
		Me.Panel2.Controls.Add(Me._txtEncryptionOnly_13)
		Me.Panel2.Controls.Add(Me._txtEncryptionOnly_14)
		Me.Panel2.Controls.Add(Me._txtEncryptionOnly_15)
		Me.Panel2.Controls.Add(Me._labChanParaEdit_26)
		Me.Panel2.Controls.Add(Me._txtEncryptionOnly_4)
		Me.Panel2.Controls.Add(Me._txtEncryptionOnly_1)
		Me.Panel2.Controls.Add(Me._txtEncryptionOnly_0)
		Me.Panel2.Controls.Add(Me._txtEncryptionOnly_2)
		Me.Panel2.Controls.Add(Me._txtEncryptionOnly_5)
		Me.Panel2.Controls.Add(Me._txtEncryptionOnly_6)
		Me.Panel2.Controls.Add(Me._txtEncryptionOnly_7)
		Me.Panel2.Controls.Add(Me._labChanParaEdit_12)
		Me.Panel2.Controls.Add(Me._txtThrough_13)
		Me.Panel2.Controls.Add(Me._txtThrough_12)
		Me.Panel2.Controls.Add(Me._txtThrough_11)
		Me.Panel2.Controls.Add(Me._txtThrough_10)
		Me.Panel2.Controls.Add(Me._txtThrough_15)
		Me.Panel2.Controls.Add(Me._txtThrough_14)
		Me.Panel2.Controls.Add(Me._txtThrough_7)
		Me.Panel2.Controls.Add(Me._txtThrough_5)
		Me.Panel2.Controls.Add(Me._txtThrough_9)
		Me.Panel2.Controls.Add(Me._txtThrough_8)
		Me.Panel2.Controls.Add(Me._txtThrough_3)
		Me.Panel2.Controls.Add(Me._txtThrough_2)
		Me.Panel2.Controls.Add(Me._txtThrough_6)
		Me.Panel2.Controls.Add(Me._txtThrough_4)
		Me.Panel2.Controls.Add(Me._txtThrough_1)
		Me.Panel2.Controls.Add(Me._txtThrough_0)
		Me.Panel2.Controls.Add(Me._labChanParaEdit_4)
		Me.Panel2.Controls.Add(Me._labChanParaEdit_5)
		Me.Panel2.Controls.Add(Me._labChanParaEdit_6)
		Me.Panel2.Controls.Add(Me._labChanParaEdit_7)
		Me.Panel2.Controls.Add(Me._labChanParaEdit_8)
		Me.Panel2.Controls.Add(Me._labChanParaEdit_9)
		Me.Panel2.Controls.Add(Me._labChanParaEdit_10)
		Me.Panel2.Controls.Add(Me._labChanParaEdit_11)
		Me.Panel2.Controls.Add(Me._labChanParaEdit_13)
		Me.Panel2.Controls.Add(Me._labChanParaEdit_15)
		Me.Panel2.Controls.Add(Me._labChanParaEdit_16)
		Me.Panel2.Controls.Add(Me._txtCTCSS_0)
		Me.Panel2.Controls.Add(Me._txtCTCSS_1)
		Me.Panel2.Controls.Add(Me._txtCTCSS_2)
		Me.Panel2.Controls.Add(Me._txtCTCSS_3)
		Me.Panel2.Controls.Add(Me._txtCTCSS_4)
		Me.Panel2.Controls.Add(Me._txtCTCSS_5)
		Me.Panel2.Controls.Add(Me._txtCTCSS_6)
		Me.Panel2.Controls.Add(Me._txtCTCSS_7)
		Me.Panel2.Controls.Add(Me._txtCTCSS_8)
		Me.Panel2.Controls.Add(Me._txtCTCSS_9)
		Me.Panel2.Controls.Add(Me._txtCTCSS_10)
		Me.Panel2.Controls.Add(Me._txtCTCSS_11)
		Me.Panel2.Controls.Add(Me._txtCTCSS_12)
		Me.Panel2.Controls.Add(Me._txtCTCSS_13)
		Me.Panel2.Controls.Add(Me._txtCTCSS_14)
		Me.Panel2.Controls.Add(Me._txtCTCSS_15)
		Me.Panel2.Controls.Add(Me._txtDCS_0)
		Me.Panel2.Controls.Add(Me._txtDCS_1)
		Me.Panel2.Controls.Add(Me._txtDCS_2)
		Me.Panel2.Controls.Add(Me._txtDCS_3)
		Me.Panel2.Controls.Add(Me._txtDCS_4)
		Me.Panel2.Controls.Add(Me._txtDCS_5)
		Me.Panel2.Controls.Add(Me._txtDCS_6)
		Me.Panel2.Controls.Add(Me._txtDCS_7)
		Me.Panel2.Controls.Add(Me._txtDCS_8)
		Me.Panel2.Controls.Add(Me._txtDCS_9)
		Me.Panel2.Controls.Add(Me._txtDCS_10)
		Me.Panel2.Controls.Add(Me._txtDCS_11)
		Me.Panel2.Controls.Add(Me._txtDCS_12)
		Me.Panel2.Controls.Add(Me._txtDCS_13)
		Me.Panel2.Controls.Add(Me._txtDCS_14)
		Me.Panel2.Controls.Add(Me._txtDCS_15)
		Me.Panel2.Controls.Add(Me._txtDigiAna_0)
		Me.Panel2.Controls.Add(Me._txtDigiAna_1)
		Me.Panel2.Controls.Add(Me._txtDigiAna_2)
		Me.Panel2.Controls.Add(Me._txtDigiAna_3)
		Me.Panel2.Controls.Add(Me._txtDigiAna_4)
		Me.Panel2.Controls.Add(Me._txtDigiAna_5)
		Me.Panel2.Controls.Add(Me._txtDigiAna_6)
		Me.Panel2.Controls.Add(Me._txtDigiAna_7)
		Me.Panel2.Controls.Add(Me._txtDigiAna_8)
		Me.Panel2.Controls.Add(Me._txtDigiAna_9)
		Me.Panel2.Controls.Add(Me._txtDigiAna_10)
		Me.Panel2.Controls.Add(Me._txtDigiAna_11)
		Me.Panel2.Controls.Add(Me._txtDigiAna_12)
		Me.Panel2.Controls.Add(Me._txtDigiAna_13)
		Me.Panel2.Controls.Add(Me._txtDigiAna_14)
		Me.Panel2.Controls.Add(Me._txtDigiAna_15)
		Me.Panel2.Controls.Add(Me._txtINV_0)
		Me.Panel2.Controls.Add(Me._txtINV_1)
		Me.Panel2.Controls.Add(Me._txtINV_2)
		Me.Panel2.Controls.Add(Me._txtINV_3)
		Me.Panel2.Controls.Add(Me._txtINV_4)
		Me.Panel2.Controls.Add(Me._txtINV_5)
		Me.Panel2.Controls.Add(Me._txtINV_6)
		Me.Panel2.Controls.Add(Me._txtINV_7)
		Me.Panel2.Controls.Add(Me._txtINV_8)
		Me.Panel2.Controls.Add(Me._txtINV_9)
		Me.Panel2.Controls.Add(Me._txtINV_10)
		Me.Panel2.Controls.Add(Me._txtINV_11)
		Me.Panel2.Controls.Add(Me._txtINV_12)
		Me.Panel2.Controls.Add(Me._txtINV_13)
		Me.Panel2.Controls.Add(Me._txtINV_14)
		Me.Panel2.Controls.Add(Me._txtINV_15)
		Me.Panel2.Controls.Add(Me._txtMode_0)
		Me.Panel2.Controls.Add(Me._txtMode_1)
		Me.Panel2.Controls.Add(Me._txtMode_2)
		Me.Panel2.Controls.Add(Me._txtMode_3)
		Me.Panel2.Controls.Add(Me._txtMode_4)
		Me.Panel2.Controls.Add(Me._txtMode_5)
		Me.Panel2.Controls.Add(Me._txtMode_6)
		Me.Panel2.Controls.Add(Me._txtMode_7)
		Me.Panel2.Controls.Add(Me._txtMode_8)
		Me.Panel2.Controls.Add(Me._txtMode_9)
		Me.Panel2.Controls.Add(Me._txtMode_10)
		Me.Panel2.Controls.Add(Me._txtMode_11)
		Me.Panel2.Controls.Add(Me._txtMode_12)
		Me.Panel2.Controls.Add(Me._txtMode_13)
		Me.Panel2.Controls.Add(Me._txtMode_14)
		Me.Panel2.Controls.Add(Me._txtMode_15)
		Me.Panel2.Controls.Add(Me._txtNAC_0)
		Me.Panel2.Controls.Add(Me._txtNAC_1)
		Me.Panel2.Controls.Add(Me._txtNAC_2)
		Me.Panel2.Controls.Add(Me._txtNAC_3)
		Me.Panel2.Controls.Add(Me._txtNAC_4)
		Me.Panel2.Controls.Add(Me._txtNAC_5)
		Me.Panel2.Controls.Add(Me._txtNAC_6)
		Me.Panel2.Controls.Add(Me._txtNAC_7)
		Me.Panel2.Controls.Add(Me._txtNAC_8)
		Me.Panel2.Controls.Add(Me._txtNAC_9)
		Me.Panel2.Controls.Add(Me._txtNAC_10)
		Me.Panel2.Controls.Add(Me._txtNAC_11)
		Me.Panel2.Controls.Add(Me._txtNAC_12)
		Me.Panel2.Controls.Add(Me._txtNAC_13)
		Me.Panel2.Controls.Add(Me._txtNAC_14)
		Me.Panel2.Controls.Add(Me._txtNAC_15)
		Me.Panel2.Controls.Add(Me._txtPMFM_0)
		Me.Panel2.Controls.Add(Me._txtPMFM_1)
		Me.Panel2.Controls.Add(Me._txtPMFM_2)
		Me.Panel2.Controls.Add(Me._txtPMFM_3)
		Me.Panel2.Controls.Add(Me._txtPMFM_4)
		Me.Panel2.Controls.Add(Me._txtPMFM_5)
		Me.Panel2.Controls.Add(Me._txtPMFM_6)
		Me.Panel2.Controls.Add(Me._txtPMFM_7)
		Me.Panel2.Controls.Add(Me._txtPMFM_8)
		Me.Panel2.Controls.Add(Me._txtPMFM_9)
		Me.Panel2.Controls.Add(Me._txtPMFM_10)
		Me.Panel2.Controls.Add(Me._txtPMFM_11)
		Me.Panel2.Controls.Add(Me._txtPMFM_12)
		Me.Panel2.Controls.Add(Me._txtPMFM_13)
		Me.Panel2.Controls.Add(Me._txtPMFM_14)
		Me.Panel2.Controls.Add(Me._txtPMFM_15)
		Me.Panel2.Controls.Add(Me._txtScan_0)
		Me.Panel2.Controls.Add(Me._txtScan_1)
		Me.Panel2.Controls.Add(Me._txtScan_2)
		Me.Panel2.Controls.Add(Me._txtScan_3)
		Me.Panel2.Controls.Add(Me._txtScan_4)
		Me.Panel2.Controls.Add(Me._txtScan_5)
		Me.Panel2.Controls.Add(Me._txtScan_6)
		Me.Panel2.Controls.Add(Me._txtScan_7)
		Me.Panel2.Controls.Add(Me._txtScan_8)
		Me.Panel2.Controls.Add(Me._txtScan_9)
		Me.Panel2.Controls.Add(Me._txtScan_10)
		Me.Panel2.Controls.Add(Me._txtScan_11)
		Me.Panel2.Controls.Add(Me._txtScan_12)
		Me.Panel2.Controls.Add(Me._txtScan_13)
		Me.Panel2.Controls.Add(Me._txtScan_14)
		Me.Panel2.Controls.Add(Me._txtScan_15)
		Me.Panel2.Controls.Add(Me._txtSH_0)
		Me.Panel2.Controls.Add(Me._txtSH_1)
		Me.Panel2.Controls.Add(Me._txtSH_2)
		Me.Panel2.Controls.Add(Me._txtSH_3)
		Me.Panel2.Controls.Add(Me._txtSH_4)
		Me.Panel2.Controls.Add(Me._txtSH_5)
		Me.Panel2.Controls.Add(Me._txtSH_6)
		Me.Panel2.Controls.Add(Me._txtSH_7)
		Me.Panel2.Controls.Add(Me._txtSH_8)
		Me.Panel2.Controls.Add(Me._txtSH_9)
		Me.Panel2.Controls.Add(Me._txtSH_10)
		Me.Panel2.Controls.Add(Me._txtSH_11)
		Me.Panel2.Controls.Add(Me._txtSH_12)
		Me.Panel2.Controls.Add(Me._txtSH_13)
		Me.Panel2.Controls.Add(Me._txtSH_14)
		Me.Panel2.Controls.Add(Me._txtSH_15)
		Me.Panel2.Controls.Add(Me._txtSR_0)
		Me.Panel2.Controls.Add(Me._txtSR_1)
		Me.Panel2.Controls.Add(Me._txtSR_2)
		Me.Panel2.Controls.Add(Me._txtSR_3)
		Me.Panel2.Controls.Add(Me._txtSR_4)
		Me.Panel2.Controls.Add(Me._txtSR_5)
		Me.Panel2.Controls.Add(Me._txtSR_6)
		Me.Panel2.Controls.Add(Me._txtSR_7)
		Me.Panel2.Controls.Add(Me._txtSR_8)
		Me.Panel2.Controls.Add(Me._txtSR_9)
		Me.Panel2.Controls.Add(Me._txtSR_10)
		Me.Panel2.Controls.Add(Me._txtSR_11)
		Me.Panel2.Controls.Add(Me._txtSR_12)
		Me.Panel2.Controls.Add(Me._txtSR_13)
		Me.Panel2.Controls.Add(Me._txtSR_14)
		Me.Panel2.Controls.Add(Me._txtSR_15)
		Me.Panel2.Controls.Add(Me._txtTxPower_0)
		Me.Panel2.Controls.Add(Me._txtTxPower_1)
		Me.Panel2.Controls.Add(Me._txtTxPower_2)
		Me.Panel2.Controls.Add(Me._txtTxPower_3)
		Me.Panel2.Controls.Add(Me._txtTxPower_4)
		Me.Panel2.Controls.Add(Me._txtTxPower_5)
		Me.Panel2.Controls.Add(Me._txtTxPower_6)
		Me.Panel2.Controls.Add(Me._txtTxPower_7)
		Me.Panel2.Controls.Add(Me._txtTxPower_8)
		Me.Panel2.Controls.Add(Me._txtTxPower_9)
		Me.Panel2.Controls.Add(Me._txtTxPower_10)
		Me.Panel2.Controls.Add(Me._txtTxPower_11)
		Me.Panel2.Controls.Add(Me._txtTxPower_12)
		Me.Panel2.Controls.Add(Me._txtTxPower_13)
		Me.Panel2.Controls.Add(Me._txtTxPower_14)
		Me.Panel2.Controls.Add(Me._txtTxPower_15)
		Me.Panel2.Controls.Add(Me._txtWideNarrow_0)
		Me.Panel2.Controls.Add(Me._txtWideNarrow_1)
		Me.Panel2.Controls.Add(Me._txtWideNarrow_2)
		Me.Panel2.Controls.Add(Me._txtWideNarrow_3)
		Me.Panel2.Controls.Add(Me._txtWideNarrow_4)
		Me.Panel2.Controls.Add(Me._txtWideNarrow_5)
		Me.Panel2.Controls.Add(Me._txtWideNarrow_6)
		Me.Panel2.Controls.Add(Me._txtWideNarrow_7)
		Me.Panel2.Controls.Add(Me._txtWideNarrow_8)
		Me.Panel2.Controls.Add(Me._txtWideNarrow_9)
		Me.Panel2.Controls.Add(Me._txtWideNarrow_10)
		Me.Panel2.Controls.Add(Me._txtWideNarrow_11)
		Me.Panel2.Controls.Add(Me._txtWideNarrow_12)
		Me.Panel2.Controls.Add(Me._txtWideNarrow_13)
		Me.Panel2.Controls.Add(Me._txtWideNarrow_14)
		Me.Panel2.Controls.Add(Me._txtWideNarrow_15)
		Me.Panel2.Controls.Add(Me._txtTGID_0)
		Me.Panel2.Controls.Add(Me._txtTGID_1)
		Me.Panel2.Controls.Add(Me._txtTGID_2)
		Me.Panel2.Controls.Add(Me._txtTGID_3)
		Me.Panel2.Controls.Add(Me._txtTGID_4)
		Me.Panel2.Controls.Add(Me._txtTGID_5)
		Me.Panel2.Controls.Add(Me._txtTGID_6)
		Me.Panel2.Controls.Add(Me._txtTGID_7)
		Me.Panel2.Controls.Add(Me._txtTGID_8)
		Me.Panel2.Controls.Add(Me._txtTGID_9)
		Me.Panel2.Controls.Add(Me._txtTGID_10)
		Me.Panel2.Controls.Add(Me._txtTGID_11)
		Me.Panel2.Controls.Add(Me._txtTGID_12)
		Me.Panel2.Controls.Add(Me._txtTGID_13)
		Me.Panel2.Controls.Add(Me._txtTGID_14)
		Me.Panel2.Controls.Add(Me._txtTGID_15)
		Me.Panel2.Controls.Add(Me._txtTGIDName_0)
		Me.Panel2.Controls.Add(Me._txtTGIDName_1)
		Me.Panel2.Controls.Add(Me._txtTGIDName_2)
		Me.Panel2.Controls.Add(Me._txtTGIDName_3)
		Me.Panel2.Controls.Add(Me._txtTGIDName_4)
		Me.Panel2.Controls.Add(Me._txtTGIDName_5)
		Me.Panel2.Controls.Add(Me._txtTGIDName_6)
		Me.Panel2.Controls.Add(Me._txtTGIDName_7)
		Me.Panel2.Controls.Add(Me._txtTGIDName_8)
		Me.Panel2.Controls.Add(Me._txtTGIDName_9)
		Me.Panel2.Controls.Add(Me._txtTGIDName_10)
		Me.Panel2.Controls.Add(Me._txtTGIDName_11)
		Me.Panel2.Controls.Add(Me._txtTGIDName_12)
		Me.Panel2.Controls.Add(Me._txtTGIDName_13)
		Me.Panel2.Controls.Add(Me._txtTGIDName_14)
		Me.Panel2.Controls.Add(Me._txtTGIDName_15)
		Me.Panel2.Controls.Add(Me._labChanParaEdit_17)
		Me.Panel2.Controls.Add(Me._labChanParaEdit_18)
		Me.Panel2.Controls.Add(Me._labChanParaEdit_25)
		Me.Panel2.Location = New System.Drawing.Point(0, 0)
		Me.Panel2.Name = "Panel2"
		Me.Panel2.Size = New System.Drawing.Size(910, 306)
		Me.Panel2.TabIndex = 1001
		Me.Panel2.TabStop = True
		Me._labChanParaEdit_21.BackColor = System.Drawing.Color.Transparent
		Me._labChanParaEdit_21.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaEdit_21.ForeColor = System.Drawing.SystemColors.ControlText
		Me._labChanParaEdit_21.Location = New System.Drawing.Point(198, 0)
		Me._labChanParaEdit_21.Name = "_labChanParaEdit_21"
		Me._labChanParaEdit_21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaEdit_21.Size = New System.Drawing.Size(50, 16)
		Me._labChanParaEdit_21.TabIndex = 2052
		Me._labChanParaEdit_21.Text = "CTCSS2"
		Me._labChanParaEdit_21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._txtCTCSS2_0.AcceptsReturn = True
		Me._txtCTCSS2_0.BackColor = System.Drawing.SystemColors.Window
		Me._txtCTCSS2_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtCTCSS2_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCTCSS2.SetIndex(_txtCTCSS2_0, CType(0, Short))
		Me._txtCTCSS2_0.Location = New System.Drawing.Point(201, 18)
		Me._txtCTCSS2_0.MaxLength = 5
		Me._txtCTCSS2_0.Name = "_txtCTCSS2_0"
		Me._txtCTCSS2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtCTCSS2_0.Size = New System.Drawing.Size(40, 20)
		Me._txtCTCSS2_0.TabIndex = 5
		Me._txtCTCSS2_0.Tag = "21"
		Me._txtCTCSS2_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me._txtCTCSS2_1.AcceptsReturn = True
		Me._txtCTCSS2_1.BackColor = System.Drawing.SystemColors.Window
		Me._txtCTCSS2_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtCTCSS2_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCTCSS2.SetIndex(_txtCTCSS2_1, CType(1, Short))
		Me._txtCTCSS2_1.Location = New System.Drawing.Point(201, 36)
		Me._txtCTCSS2_1.MaxLength = 5
		Me._txtCTCSS2_1.Name = "_txtCTCSS2_1"
		Me._txtCTCSS2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtCTCSS2_1.Size = New System.Drawing.Size(40, 20)
		Me._txtCTCSS2_1.TabIndex = 105
		Me._txtCTCSS2_1.Tag = "21"
		Me._txtCTCSS2_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me._txtCTCSS2_2.AcceptsReturn = True
		Me._txtCTCSS2_2.BackColor = System.Drawing.SystemColors.Window
		Me._txtCTCSS2_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtCTCSS2_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCTCSS2.SetIndex(_txtCTCSS2_2, CType(2, Short))
		Me._txtCTCSS2_2.Location = New System.Drawing.Point(201, 54)
		Me._txtCTCSS2_2.MaxLength = 5
		Me._txtCTCSS2_2.Name = "_txtCTCSS2_2"
		Me._txtCTCSS2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtCTCSS2_2.Size = New System.Drawing.Size(40, 20)
		Me._txtCTCSS2_2.TabIndex = 205
		Me._txtCTCSS2_2.Tag = "21"
		Me._txtCTCSS2_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me._txtCTCSS2_3.AcceptsReturn = True
		Me._txtCTCSS2_3.BackColor = System.Drawing.SystemColors.Window
		Me._txtCTCSS2_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtCTCSS2_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCTCSS2.SetIndex(_txtCTCSS2_3, CType(3, Short))
		Me._txtCTCSS2_3.Location = New System.Drawing.Point(201, 72)
		Me._txtCTCSS2_3.MaxLength = 5
		Me._txtCTCSS2_3.Name = "_txtCTCSS2_3"
		Me._txtCTCSS2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtCTCSS2_3.Size = New System.Drawing.Size(40, 20)
		Me._txtCTCSS2_3.TabIndex = 305
		Me._txtCTCSS2_3.Tag = "21"
		Me._txtCTCSS2_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me._txtCTCSS2_4.AcceptsReturn = True
		Me._txtCTCSS2_4.BackColor = System.Drawing.SystemColors.Window
		Me._txtCTCSS2_4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtCTCSS2_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCTCSS2.SetIndex(_txtCTCSS2_4, CType(4, Short))
		Me._txtCTCSS2_4.Location = New System.Drawing.Point(201, 90)
		Me._txtCTCSS2_4.MaxLength = 5
		Me._txtCTCSS2_4.Name = "_txtCTCSS2_4"
		Me._txtCTCSS2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtCTCSS2_4.Size = New System.Drawing.Size(40, 20)
		Me._txtCTCSS2_4.TabIndex = 405
		Me._txtCTCSS2_4.Tag = "21"
		Me._txtCTCSS2_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me._txtCTCSS2_5.AcceptsReturn = True
		Me._txtCTCSS2_5.BackColor = System.Drawing.SystemColors.Window
		Me._txtCTCSS2_5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtCTCSS2_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCTCSS2.SetIndex(_txtCTCSS2_5, CType(5, Short))
		Me._txtCTCSS2_5.Location = New System.Drawing.Point(201, 108)
		Me._txtCTCSS2_5.MaxLength = 5
		Me._txtCTCSS2_5.Name = "_txtCTCSS2_5"
		Me._txtCTCSS2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtCTCSS2_5.Size = New System.Drawing.Size(40, 20)
		Me._txtCTCSS2_5.TabIndex = 505
		Me._txtCTCSS2_5.Tag = "21"
		Me._txtCTCSS2_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me._txtCTCSS2_6.AcceptsReturn = True
		Me._txtCTCSS2_6.BackColor = System.Drawing.SystemColors.Window
		Me._txtCTCSS2_6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtCTCSS2_6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCTCSS2.SetIndex(_txtCTCSS2_6, CType(6, Short))
		Me._txtCTCSS2_6.Location = New System.Drawing.Point(201, 126)
		Me._txtCTCSS2_6.MaxLength = 5
		Me._txtCTCSS2_6.Name = "_txtCTCSS2_6"
		Me._txtCTCSS2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtCTCSS2_6.Size = New System.Drawing.Size(40, 20)
		Me._txtCTCSS2_6.TabIndex = 605
		Me._txtCTCSS2_6.Tag = "21"
		Me._txtCTCSS2_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me._txtCTCSS2_7.AcceptsReturn = True
		Me._txtCTCSS2_7.BackColor = System.Drawing.SystemColors.Window
		Me._txtCTCSS2_7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtCTCSS2_7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCTCSS2.SetIndex(_txtCTCSS2_7, CType(7, Short))
		Me._txtCTCSS2_7.Location = New System.Drawing.Point(201, 144)
		Me._txtCTCSS2_7.MaxLength = 5
		Me._txtCTCSS2_7.Name = "_txtCTCSS2_7"
		Me._txtCTCSS2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtCTCSS2_7.Size = New System.Drawing.Size(40, 20)
		Me._txtCTCSS2_7.TabIndex = 705
		Me._txtCTCSS2_7.Tag = "21"
		Me._txtCTCSS2_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me._txtCTCSS2_8.AcceptsReturn = True
		Me._txtCTCSS2_8.BackColor = System.Drawing.SystemColors.Window
		Me._txtCTCSS2_8.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtCTCSS2_8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCTCSS2.SetIndex(_txtCTCSS2_8, CType(8, Short))
		Me._txtCTCSS2_8.Location = New System.Drawing.Point(201, 162)
		Me._txtCTCSS2_8.MaxLength = 5
		Me._txtCTCSS2_8.Name = "_txtCTCSS2_8"
		Me._txtCTCSS2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtCTCSS2_8.Size = New System.Drawing.Size(40, 20)
		Me._txtCTCSS2_8.TabIndex = 805
		Me._txtCTCSS2_8.Tag = "21"
		Me._txtCTCSS2_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me._txtCTCSS2_9.AcceptsReturn = True
		Me._txtCTCSS2_9.BackColor = System.Drawing.SystemColors.Window
		Me._txtCTCSS2_9.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtCTCSS2_9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCTCSS2.SetIndex(_txtCTCSS2_9, CType(9, Short))
		Me._txtCTCSS2_9.Location = New System.Drawing.Point(201, 180)
		Me._txtCTCSS2_9.MaxLength = 5
		Me._txtCTCSS2_9.Name = "_txtCTCSS2_9"
		Me._txtCTCSS2_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtCTCSS2_9.Size = New System.Drawing.Size(40, 20)
		Me._txtCTCSS2_9.TabIndex = 905
		Me._txtCTCSS2_9.Tag = "21"
		Me._txtCTCSS2_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me._txtCTCSS2_10.AcceptsReturn = True
		Me._txtCTCSS2_10.BackColor = System.Drawing.SystemColors.Window
		Me._txtCTCSS2_10.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtCTCSS2_10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCTCSS2.SetIndex(_txtCTCSS2_10, CType(10, Short))
		Me._txtCTCSS2_10.Location = New System.Drawing.Point(201, 198)
		Me._txtCTCSS2_10.MaxLength = 5
		Me._txtCTCSS2_10.Name = "_txtCTCSS2_10"
		Me._txtCTCSS2_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtCTCSS2_10.Size = New System.Drawing.Size(40, 20)
		Me._txtCTCSS2_10.TabIndex = 1005
		Me._txtCTCSS2_10.Tag = "21"
		Me._txtCTCSS2_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me._txtCTCSS2_11.AcceptsReturn = True
		Me._txtCTCSS2_11.BackColor = System.Drawing.SystemColors.Window
		Me._txtCTCSS2_11.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtCTCSS2_11.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCTCSS2.SetIndex(_txtCTCSS2_11, CType(11, Short))
		Me._txtCTCSS2_11.Location = New System.Drawing.Point(201, 216)
		Me._txtCTCSS2_11.MaxLength = 5
		Me._txtCTCSS2_11.Name = "_txtCTCSS2_11"
		Me._txtCTCSS2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtCTCSS2_11.Size = New System.Drawing.Size(40, 20)
		Me._txtCTCSS2_11.TabIndex = 1105
		Me._txtCTCSS2_11.Tag = "21"
		Me._txtCTCSS2_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me._txtCTCSS2_12.AcceptsReturn = True
		Me._txtCTCSS2_12.BackColor = System.Drawing.SystemColors.Window
		Me._txtCTCSS2_12.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtCTCSS2_12.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCTCSS2.SetIndex(_txtCTCSS2_12, CType(12, Short))
		Me._txtCTCSS2_12.Location = New System.Drawing.Point(201, 234)
		Me._txtCTCSS2_12.MaxLength = 5
		Me._txtCTCSS2_12.Name = "_txtCTCSS2_12"
		Me._txtCTCSS2_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtCTCSS2_12.Size = New System.Drawing.Size(40, 20)
		Me._txtCTCSS2_12.TabIndex = 1205
		Me._txtCTCSS2_12.Tag = "21"
		Me._txtCTCSS2_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me._txtCTCSS2_13.AcceptsReturn = True
		Me._txtCTCSS2_13.BackColor = System.Drawing.SystemColors.Window
		Me._txtCTCSS2_13.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtCTCSS2_13.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCTCSS2.SetIndex(_txtCTCSS2_13, CType(13, Short))
		Me._txtCTCSS2_13.Location = New System.Drawing.Point(201, 252)
		Me._txtCTCSS2_13.MaxLength = 5
		Me._txtCTCSS2_13.Name = "_txtCTCSS2_13"
		Me._txtCTCSS2_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtCTCSS2_13.Size = New System.Drawing.Size(40, 20)
		Me._txtCTCSS2_13.TabIndex = 1305
		Me._txtCTCSS2_13.Tag = "21"
		Me._txtCTCSS2_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me._txtCTCSS2_14.AcceptsReturn = True
		Me._txtCTCSS2_14.BackColor = System.Drawing.SystemColors.Window
		Me._txtCTCSS2_14.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtCTCSS2_14.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCTCSS2.SetIndex(_txtCTCSS2_14, CType(14, Short))
		Me._txtCTCSS2_14.Location = New System.Drawing.Point(201, 270)
		Me._txtCTCSS2_14.MaxLength = 5
		Me._txtCTCSS2_14.Name = "_txtCTCSS2_14"
		Me._txtCTCSS2_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtCTCSS2_14.Size = New System.Drawing.Size(40, 20)
		Me._txtCTCSS2_14.TabIndex = 1405
		Me._txtCTCSS2_14.Tag = "21"
		Me._txtCTCSS2_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me._txtCTCSS2_15.AcceptsReturn = True
		Me._txtCTCSS2_15.BackColor = System.Drawing.SystemColors.Window
		Me._txtCTCSS2_15.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtCTCSS2_15.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCTCSS2.SetIndex(_txtCTCSS2_15, CType(15, Short))
		Me._txtCTCSS2_15.Location = New System.Drawing.Point(201, 288)
		Me._txtCTCSS2_15.MaxLength = 5
		Me._txtCTCSS2_15.Name = "_txtCTCSS2_15"
		Me._txtCTCSS2_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtCTCSS2_15.Size = New System.Drawing.Size(40, 20)
		Me._txtCTCSS2_15.TabIndex = 1505
		Me._txtCTCSS2_15.Tag = "21"
		Me._txtCTCSS2_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me._labChanParaEdit_22.BackColor = System.Drawing.Color.Transparent
		Me._labChanParaEdit_22.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaEdit_22.Font = New System.Drawing.Font("Arial", 8.4!)
		Me._labChanParaEdit_22.ForeColor = System.Drawing.SystemColors.ControlText
		Me._labChanParaEdit_22.Location = New System.Drawing.Point(528, 0)
		Me._labChanParaEdit_22.Name = "_labChanParaEdit_22"
		Me._labChanParaEdit_22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaEdit_22.Size = New System.Drawing.Size(68, 16)
		Me._labChanParaEdit_22.TabIndex = 2035
		Me._labChanParaEdit_22.Text = "NAC2"
		Me._labChanParaEdit_22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.txtNAC2.SetIndex(_txtNAC2_0, CType(0, Short))
		Me._txtNAC2_0.Location = New System.Drawing.Point(529, 18)
		Me._txtNAC2_0.MaxLength = 4
		Me._txtNAC2_0.Name = "_txtNAC2_0"
		Me._txtNAC2_0.Size = New System.Drawing.Size(66, 20)
		Me._txtNAC2_0.TabIndex = 13
		Me._txtNAC2_0.Tag = "22"
		Me._txtNAC2_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtNAC2.SetIndex(_txtNAC2_1, CType(1, Short))
		Me._txtNAC2_1.Location = New System.Drawing.Point(529, 36)
		Me._txtNAC2_1.MaxLength = 4
		Me._txtNAC2_1.Name = "_txtNAC2_1"
		Me._txtNAC2_1.Size = New System.Drawing.Size(66, 20)
		Me._txtNAC2_1.TabIndex = 113
		Me._txtNAC2_1.Tag = "22"
		Me._txtNAC2_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtNAC2.SetIndex(_txtNAC2_2, CType(2, Short))
		Me._txtNAC2_2.Location = New System.Drawing.Point(529, 54)
		Me._txtNAC2_2.MaxLength = 4
		Me._txtNAC2_2.Name = "_txtNAC2_2"
		Me._txtNAC2_2.Size = New System.Drawing.Size(66, 20)
		Me._txtNAC2_2.TabIndex = 213
		Me._txtNAC2_2.Tag = "22"
		Me._txtNAC2_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtNAC2.SetIndex(_txtNAC2_3, CType(3, Short))
		Me._txtNAC2_3.Location = New System.Drawing.Point(529, 72)
		Me._txtNAC2_3.MaxLength = 4
		Me._txtNAC2_3.Name = "_txtNAC2_3"
		Me._txtNAC2_3.Size = New System.Drawing.Size(66, 20)
		Me._txtNAC2_3.TabIndex = 313
		Me._txtNAC2_3.Tag = "22"
		Me._txtNAC2_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtNAC2.SetIndex(_txtNAC2_4, CType(4, Short))
		Me._txtNAC2_4.Location = New System.Drawing.Point(529, 90)
		Me._txtNAC2_4.MaxLength = 4
		Me._txtNAC2_4.Name = "_txtNAC2_4"
		Me._txtNAC2_4.Size = New System.Drawing.Size(66, 20)
		Me._txtNAC2_4.TabIndex = 413
		Me._txtNAC2_4.Tag = "22"
		Me._txtNAC2_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtNAC2.SetIndex(_txtNAC2_5, CType(5, Short))
		Me._txtNAC2_5.Location = New System.Drawing.Point(529, 108)
		Me._txtNAC2_5.MaxLength = 4
		Me._txtNAC2_5.Name = "_txtNAC2_5"
		Me._txtNAC2_5.Size = New System.Drawing.Size(66, 20)
		Me._txtNAC2_5.TabIndex = 513
		Me._txtNAC2_5.Tag = "22"
		Me._txtNAC2_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtNAC2.SetIndex(_txtNAC2_6, CType(6, Short))
		Me._txtNAC2_6.Location = New System.Drawing.Point(529, 126)
		Me._txtNAC2_6.MaxLength = 4
		Me._txtNAC2_6.Name = "_txtNAC2_6"
		Me._txtNAC2_6.Size = New System.Drawing.Size(66, 20)
		Me._txtNAC2_6.TabIndex = 613
		Me._txtNAC2_6.Tag = "22"
		Me._txtNAC2_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtNAC2.SetIndex(_txtNAC2_7, CType(7, Short))
		Me._txtNAC2_7.Location = New System.Drawing.Point(529, 144)
		Me._txtNAC2_7.MaxLength = 4
		Me._txtNAC2_7.Name = "_txtNAC2_7"
		Me._txtNAC2_7.Size = New System.Drawing.Size(66, 20)
		Me._txtNAC2_7.TabIndex = 713
		Me._txtNAC2_7.Tag = "22"
		Me._txtNAC2_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtNAC2.SetIndex(_txtNAC2_8, CType(8, Short))
		Me._txtNAC2_8.Location = New System.Drawing.Point(529, 162)
		Me._txtNAC2_8.MaxLength = 4
		Me._txtNAC2_8.Name = "_txtNAC2_8"
		Me._txtNAC2_8.Size = New System.Drawing.Size(66, 20)
		Me._txtNAC2_8.TabIndex = 813
		Me._txtNAC2_8.Tag = "22"
		Me._txtNAC2_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtNAC2.SetIndex(_txtNAC2_9, CType(9, Short))
		Me._txtNAC2_9.Location = New System.Drawing.Point(529, 180)
		Me._txtNAC2_9.MaxLength = 4
		Me._txtNAC2_9.Name = "_txtNAC2_9"
		Me._txtNAC2_9.Size = New System.Drawing.Size(66, 20)
		Me._txtNAC2_9.TabIndex = 913
		Me._txtNAC2_9.Tag = "22"
		Me._txtNAC2_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtNAC2.SetIndex(_txtNAC2_10, CType(10, Short))
		Me._txtNAC2_10.Location = New System.Drawing.Point(529, 198)
		Me._txtNAC2_10.MaxLength = 4
		Me._txtNAC2_10.Name = "_txtNAC2_10"
		Me._txtNAC2_10.Size = New System.Drawing.Size(66, 20)
		Me._txtNAC2_10.TabIndex = 1013
		Me._txtNAC2_10.Tag = "22"
		Me._txtNAC2_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtNAC2.SetIndex(_txtNAC2_11, CType(11, Short))
		Me._txtNAC2_11.Location = New System.Drawing.Point(529, 216)
		Me._txtNAC2_11.MaxLength = 4
		Me._txtNAC2_11.Name = "_txtNAC2_11"
		Me._txtNAC2_11.Size = New System.Drawing.Size(66, 20)
		Me._txtNAC2_11.TabIndex = 1113
		Me._txtNAC2_11.Tag = "22"
		Me._txtNAC2_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtNAC2.SetIndex(_txtNAC2_12, CType(12, Short))
	End Sub
#End Region 
End Class
