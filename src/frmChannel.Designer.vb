Partial Class frmChannel
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
		Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
		Me._lblCTC_27 = New System.Windows.Forms.Label
		Me._lblCTC_28 = New System.Windows.Forms.Label
		Me._lblCTC_29 = New System.Windows.Forms.Label
		Me._lblCTC_30 = New System.Windows.Forms.Label
		Me._lblCTC_31 = New System.Windows.Forms.Label
		Me._lblCTC_32 = New System.Windows.Forms.Label
		Me._lblCTC_33 = New System.Windows.Forms.Label
		Me._lblCTC_34 = New System.Windows.Forms.Label
		Me._lblCTC_35 = New System.Windows.Forms.Label
		Me._lblCTC_38 = New System.Windows.Forms.Label
		Me._lblCTC_39 = New System.Windows.Forms.Label
		Me._lblCTC_40 = New System.Windows.Forms.Label
		Me._lblCTC_41 = New System.Windows.Forms.Label
		Me._lblCTC_42 = New System.Windows.Forms.Label
		Me._lblCTC_43 = New System.Windows.Forms.Label
		Me._lblCTC_44 = New System.Windows.Forms.Label
		Me._lblCTC_45 = New System.Windows.Forms.Label
		Me._lblCTC_46 = New System.Windows.Forms.Label
		Me._lblCTC_47 = New System.Windows.Forms.Label
		Me._lblCTC_48 = New System.Windows.Forms.Label
		Me._lblCTC_49 = New System.Windows.Forms.Label
		Me._lblCTC_50 = New System.Windows.Forms.Label
		Me._lblCTC_51 = New System.Windows.Forms.Label
		Me._lblCTC_52 = New System.Windows.Forms.Label
		Me._lblCTC_53 = New System.Windows.Forms.Label
		Me._lblCTC_54 = New System.Windows.Forms.Label
		Me._lblCTC_55 = New System.Windows.Forms.Label
		Me._lblCTC_56 = New System.Windows.Forms.Label
		Me._lblCTC_57 = New System.Windows.Forms.Label
		Me._lblCTC_58 = New System.Windows.Forms.Label
		Me._lblCTC_59 = New System.Windows.Forms.Label
		Me._lblCTC_60 = New System.Windows.Forms.Label
		Me._lblCTC_61 = New System.Windows.Forms.Label
		Me._lblCTC_62 = New System.Windows.Forms.Label
		Me._lblCTC_63 = New System.Windows.Forms.Label
		Me._lblCTC_64 = New System.Windows.Forms.Label
		Me._lblCTC_65 = New System.Windows.Forms.Label
		Me._lblCTC_66 = New System.Windows.Forms.Label
		Me._lblCTC_67 = New System.Windows.Forms.Label
		Me._lblCTC_68 = New System.Windows.Forms.Label
		Me._lblCTC_69 = New System.Windows.Forms.Label
		Me._lblCTC_70 = New System.Windows.Forms.Label
		Me._lblCTC_71 = New System.Windows.Forms.Label
		Me._lblCTC_72 = New System.Windows.Forms.Label
		Me._lblCTC_73 = New System.Windows.Forms.Label
		Me._lblCTC_74 = New System.Windows.Forms.Label
		Me._lblCTC_75 = New System.Windows.Forms.Label
		Me._lblCTC_76 = New System.Windows.Forms.Label
		Me._lblCTC_77 = New System.Windows.Forms.Label
		Me._lblCTC_78 = New System.Windows.Forms.Label
		Me._lblDCS_0 = New System.Windows.Forms.Label
		Me._lblDCS_1 = New System.Windows.Forms.Label
		Me._lblDCS_2 = New System.Windows.Forms.Label
		Me._lblDCS_3 = New System.Windows.Forms.Label
		Me._lblDCS_4 = New System.Windows.Forms.Label
		Me._lblDCS_5 = New System.Windows.Forms.Label
		Me._lblDCS_6 = New System.Windows.Forms.Label
		Me._lblDCS_7 = New System.Windows.Forms.Label
		Me._lblDCS_8 = New System.Windows.Forms.Label
		Me._lblDCS_9 = New System.Windows.Forms.Label
		Me._lblDCS_10 = New System.Windows.Forms.Label
		Me._lblDCS_11 = New System.Windows.Forms.Label
		Me._lblDCS_12 = New System.Windows.Forms.Label
		Me._lblDCS_13 = New System.Windows.Forms.Label
		Me._lblDCS_14 = New System.Windows.Forms.Label
		Me._lblDCS_15 = New System.Windows.Forms.Label
		Me._lblDCS_16 = New System.Windows.Forms.Label
		Me._lblDCS_17 = New System.Windows.Forms.Label
		Me._lblDCS_18 = New System.Windows.Forms.Label
		Me._lblDCS_19 = New System.Windows.Forms.Label
		Me._lblDCS_20 = New System.Windows.Forms.Label
		Me._lblDCS_21 = New System.Windows.Forms.Label
		Me._lblDCS_22 = New System.Windows.Forms.Label
		Me._lblDCS_23 = New System.Windows.Forms.Label
		Me._lblDCS_24 = New System.Windows.Forms.Label
		Me._lblDCS_25 = New System.Windows.Forms.Label
		Me._lblDCS_26 = New System.Windows.Forms.Label
		Me._lblDCS_27 = New System.Windows.Forms.Label
		Me._lblDCS_28 = New System.Windows.Forms.Label
		Me._lblDCS_29 = New System.Windows.Forms.Label
		Me._lblDCS_30 = New System.Windows.Forms.Label
		Me._lblDCS_31 = New System.Windows.Forms.Label
		Me._lblDCS_32 = New System.Windows.Forms.Label
		Me._lblDCS_33 = New System.Windows.Forms.Label
		Me._lblDCS_34 = New System.Windows.Forms.Label
		Me._lblDCS_35 = New System.Windows.Forms.Label
		Me._optINV_0 = New System.Windows.Forms.RadioButton
		Me._optINV_1 = New System.Windows.Forms.RadioButton
		Me._optPMFM_0 = New System.Windows.Forms.RadioButton
		Me._optPMFM_1 = New System.Windows.Forms.RadioButton
		Me._optReference_0 = New System.Windows.Forms.RadioButton
		Me._optReference_1 = New System.Windows.Forms.RadioButton
		Me._labChanParaMHz_4 = New System.Windows.Forms.Label
		Me._labChanParaMHz_5 = New System.Windows.Forms.Label
		Me._labChanParaMHz_6 = New System.Windows.Forms.Label
		Me._labChanParaMHz_7 = New System.Windows.Forms.Label
		Me._labChanParaMHz_8 = New System.Windows.Forms.Label
		Me._labChanParaMHz_9 = New System.Windows.Forms.Label
		Me._labChanParaMHz_10 = New System.Windows.Forms.Label
		Me._labChanParaMHz_11 = New System.Windows.Forms.Label
		Me._labChanParaMHz_12 = New System.Windows.Forms.Label
		Me._labChanParaMHz_13 = New System.Windows.Forms.Label
		Me._labChanParaMHz_14 = New System.Windows.Forms.Label
		Me._labChanParaMHz_15 = New System.Windows.Forms.Label
		Me._labChanParaNo_0 = New System.Windows.Forms.Label
		Me._labChanParaNo_1 = New System.Windows.Forms.Label
		Me._labChanParaNo_2 = New System.Windows.Forms.Label
		Me._labChanParaNo_3 = New System.Windows.Forms.Label
		Me._labChanParaNo_4 = New System.Windows.Forms.Label
		Me._labChanParaNo_5 = New System.Windows.Forms.Label
		Me._labChanParaNo_6 = New System.Windows.Forms.Label
		Me._labChanParaNo_7 = New System.Windows.Forms.Label
		Me._labChanParaNo_8 = New System.Windows.Forms.Label
		Me._labChanParaNo_9 = New System.Windows.Forms.Label
		Me._labChanParaNo_10 = New System.Windows.Forms.Label
		Me._labChanParaNo_11 = New System.Windows.Forms.Label
		Me._labChanParaNo_12 = New System.Windows.Forms.Label
		Me._labChanParaNo_13 = New System.Windows.Forms.Label
		Me._labChanParaNo_14 = New System.Windows.Forms.Label
		Me._labChanParaNo_15 = New System.Windows.Forms.Label
		Me._labChanParaTxRx_0 = New System.Windows.Forms.Label
		Me._labChanParaTxRx_1 = New System.Windows.Forms.Label
		Me._labChanParaTxRx_2 = New System.Windows.Forms.Label
		Me._labChanParaTxRx_3 = New System.Windows.Forms.Label
		Me._labChanParaTxRx_4 = New System.Windows.Forms.Label
		Me._labChanParaTxRx_5 = New System.Windows.Forms.Label
		Me._labChanParaTxRx_6 = New System.Windows.Forms.Label
		Me._labChanParaTxRx_7 = New System.Windows.Forms.Label
		Me._labChanParaTxRx_8 = New System.Windows.Forms.Label
		Me._labChanParaTxRx_9 = New System.Windows.Forms.Label
		Me._labChanParaTxRx_10 = New System.Windows.Forms.Label
		Me._labChanParaTxRx_11 = New System.Windows.Forms.Label
		Me._labChanParaTxRx_12 = New System.Windows.Forms.Label
		Me._labChanParaTxRx_13 = New System.Windows.Forms.Label
		Me._labChanParaTxRx_14 = New System.Windows.Forms.Label
		Me._labChanParaTxRx_15 = New System.Windows.Forms.Label
		Me._Label1_0 = New System.Windows.Forms.Label
		Me._Label1_1 = New System.Windows.Forms.Label
		Me._Label1_2 = New System.Windows.Forms.Label
		Me._Label1_3 = New System.Windows.Forms.Label
		Me._Label1_4 = New System.Windows.Forms.Label
		Me._Label1_5 = New System.Windows.Forms.Label
		Me._Label1_6 = New System.Windows.Forms.Label
		Me._Label1_7 = New System.Windows.Forms.Label
		Me._Label1_8 = New System.Windows.Forms.Label
		Me._Label1_9 = New System.Windows.Forms.Label
		Me._Label1_10 = New System.Windows.Forms.Label
		Me._Label1_11 = New System.Windows.Forms.Label
		Me._Label1_12 = New System.Windows.Forms.Label
		Me._Label1_13 = New System.Windows.Forms.Label
		Me._Label1_14 = New System.Windows.Forms.Label
		Me._Label1_15 = New System.Windows.Forms.Label
		Me._Label1_16 = New System.Windows.Forms.Label
		Me._Label1_17 = New System.Windows.Forms.Label
		Me._Label1_18 = New System.Windows.Forms.Label
		Me._Label1_20 = New System.Windows.Forms.Label
		Me._Label1_21 = New System.Windows.Forms.Label
		Me._Label1_22 = New System.Windows.Forms.Label
		Me._Labinfo_0 = New System.Windows.Forms.Label
		Me._Labinfo_1 = New System.Windows.Forms.Label
		Me._lblCTC_0 = New System.Windows.Forms.Label
		Me._lblCTC_1 = New System.Windows.Forms.Label
		Me._lblCTC_2 = New System.Windows.Forms.Label
		Me._lblCTC_3 = New System.Windows.Forms.Label
		Me._lblCTC_4 = New System.Windows.Forms.Label
		Me._lblCTC_5 = New System.Windows.Forms.Label
		Me._lblCTC_6 = New System.Windows.Forms.Label
		Me._lblCTC_7 = New System.Windows.Forms.Label
		Me._lblCTC_8 = New System.Windows.Forms.Label
		Me._lblCTC_9 = New System.Windows.Forms.Label
		Me._lblCTC_10 = New System.Windows.Forms.Label
		Me._lblCTC_11 = New System.Windows.Forms.Label
		Me._lblCTC_12 = New System.Windows.Forms.Label
		Me._lblCTC_16 = New System.Windows.Forms.Label
		Me._lblCTC_17 = New System.Windows.Forms.Label
		Me._lblCTC_18 = New System.Windows.Forms.Label
		Me._lblCTC_19 = New System.Windows.Forms.Label
		Me._lblCTC_20 = New System.Windows.Forms.Label
		Me._lblCTC_21 = New System.Windows.Forms.Label
		Me._lblCTC_22 = New System.Windows.Forms.Label
		Me._lblCTC_23 = New System.Windows.Forms.Label
		Me._lblCTC_26 = New System.Windows.Forms.Label
		Me._txtALGID_0 = New System.Windows.Forms.TextBox
		Me._txtALGID_1 = New System.Windows.Forms.TextBox
		Me._txtALGID_2 = New System.Windows.Forms.TextBox
		Me._txtALGID_3 = New System.Windows.Forms.TextBox
		Me._txtALGID_4 = New System.Windows.Forms.TextBox
		Me._txtALGID_5 = New System.Windows.Forms.TextBox
		Me._txtALGID_6 = New System.Windows.Forms.TextBox
		Me._txtALGID_7 = New System.Windows.Forms.TextBox
		Me._txtALGID_8 = New System.Windows.Forms.TextBox
		Me._txtALGID_9 = New System.Windows.Forms.TextBox
		Me._txtALGID_10 = New System.Windows.Forms.TextBox
		Me._txtALGID_11 = New System.Windows.Forms.TextBox
		Me._txtALGID_12 = New System.Windows.Forms.TextBox
		Me._txtALGID_13 = New System.Windows.Forms.TextBox
		Me._txtALGID_14 = New System.Windows.Forms.TextBox
		Me._txtALGID_15 = New System.Windows.Forms.TextBox
		Me._txtDigiAna_1 = New System.Windows.Forms.TextBox
		Me._txtDigiAna_2 = New System.Windows.Forms.TextBox
		Me._txtDigiAna_3 = New System.Windows.Forms.TextBox
		Me._txtDigiAna_4 = New System.Windows.Forms.TextBox
		Me._txtDigiAna_5 = New System.Windows.Forms.TextBox
		Me._txtDigiAna_6 = New System.Windows.Forms.TextBox
		Me._txtDigiAna_7 = New System.Windows.Forms.TextBox
		Me._txtDigiAna_8 = New System.Windows.Forms.TextBox
		Me._txtDigiAna_9 = New System.Windows.Forms.TextBox
		Me._txtDigiAna_10 = New System.Windows.Forms.TextBox
		Me._txtDigiAna_11 = New System.Windows.Forms.TextBox
		Me._txtDigiAna_12 = New System.Windows.Forms.TextBox
		Me._txtDigiAna_13 = New System.Windows.Forms.TextBox
		Me._txtDigiAna_14 = New System.Windows.Forms.TextBox
		Me._txtDigiAna_15 = New System.Windows.Forms.TextBox
		Me._txtKEYID_0 = New System.Windows.Forms.TextBox
		Me._txtKEYID_1 = New System.Windows.Forms.TextBox
		Me._txtKEYID_2 = New System.Windows.Forms.TextBox
		Me._txtKEYID_3 = New System.Windows.Forms.TextBox
		Me._txtKEYID_4 = New System.Windows.Forms.TextBox
		Me._txtKEYID_5 = New System.Windows.Forms.TextBox
		Me._txtKEYID_6 = New System.Windows.Forms.TextBox
		Me._txtKEYID_7 = New System.Windows.Forms.TextBox
		Me._txtKEYID_8 = New System.Windows.Forms.TextBox
		Me._txtKEYID_9 = New System.Windows.Forms.TextBox
		Me._txtKEYID_10 = New System.Windows.Forms.TextBox
		Me._txtKEYID_11 = New System.Windows.Forms.TextBox
		Me._txtKEYID_12 = New System.Windows.Forms.TextBox
		Me._txtKEYID_13 = New System.Windows.Forms.TextBox
		Me._txtKEYID_14 = New System.Windows.Forms.TextBox
		Me._txtKEYID_15 = New System.Windows.Forms.TextBox
		Me._txtNAC_0 = New System.Windows.Forms.TextBox
		Me._txtNAC_1 = New System.Windows.Forms.TextBox
		Me._txtNAC_2 = New System.Windows.Forms.TextBox
		Me._txtNAC_3 = New System.Windows.Forms.TextBox
		Me._txtNAC_4 = New System.Windows.Forms.TextBox
		Me._txtNAC_5 = New System.Windows.Forms.TextBox
		Me._txtNAC_6 = New System.Windows.Forms.TextBox
		Me._txtNAC_7 = New System.Windows.Forms.TextBox
		Me._txtNAC_8 = New System.Windows.Forms.TextBox
		Me._txtNAC_9 = New System.Windows.Forms.TextBox
		Me._txtNAC_10 = New System.Windows.Forms.TextBox
		Me._txtNAC_11 = New System.Windows.Forms.TextBox
		Me._txtNAC_12 = New System.Windows.Forms.TextBox
		Me._txtNAC_13 = New System.Windows.Forms.TextBox
		Me._txtNAC_14 = New System.Windows.Forms.TextBox
		Me.LabChannelRange = New System.Windows.Forms.Label
		Me.LabHelpMenu = New System.Windows.Forms.Label
		Me.labTitle = New System.Windows.Forms.Label
		Me.Line1 = New System.Windows.Forms.Label
		Me.mnuAutoSet = New System.Windows.Forms.MenuItem
		Me.mnuEditHelp = New System.Windows.Forms.MenuItem
		Me.mnuFreqDel = New System.Windows.Forms.MenuItem
		Me.mnuHelp = New System.Windows.Forms.MenuItem
		Me.picShadow = New System.Windows.Forms.PictureBox
		Me.txtEndForcus = New System.Windows.Forms.TextBox
		Me.txtInputChannel = New System.Windows.Forms.TextBox
		Me._CmdAction_0 = New System.Windows.Forms.Button
		Me._fraCTC_0 = New System.Windows.Forms.GroupBox
		Me._fraCTC_1 = New System.Windows.Forms.GroupBox
		Me._fraCTC_2 = New System.Windows.Forms.GroupBox
		Me._fraDCS_0 = New System.Windows.Forms.GroupBox
		Me._fraDCS_1 = New System.Windows.Forms.GroupBox
		Me._fraDCS_2 = New System.Windows.Forms.GroupBox
		Me._LabFuncMenu_0 = New System.Windows.Forms.Label
		Me._LabFuncMenu_1 = New System.Windows.Forms.Label
		Me._LabFuncMenu_2 = New System.Windows.Forms.Label
		Me._LabFuncMenu_3 = New System.Windows.Forms.Label
		Me._LabFuncMenu_4 = New System.Windows.Forms.Label
		Me._labChanParaKHz_0 = New System.Windows.Forms.Label
		Me._labChanParaKHz_1 = New System.Windows.Forms.Label
		Me._labChanParaKHz_2 = New System.Windows.Forms.Label
		Me._labChanParaKHz_3 = New System.Windows.Forms.Label
		Me._labChanParaKHz_4 = New System.Windows.Forms.Label
		Me._labChanParaKHz_5 = New System.Windows.Forms.Label
		Me._labChanParaKHz_6 = New System.Windows.Forms.Label
		Me._labChanParaKHz_7 = New System.Windows.Forms.Label
		Me._labChanParaKHz_8 = New System.Windows.Forms.Label
		Me._labChanParaKHz_9 = New System.Windows.Forms.Label
		Me._labChanParaKHz_10 = New System.Windows.Forms.Label
		Me._labChanParaKHz_11 = New System.Windows.Forms.Label
		Me._labChanParaKHz_12 = New System.Windows.Forms.Label
		Me._labChanParaKHz_13 = New System.Windows.Forms.Label
		Me._labChanParaKHz_14 = New System.Windows.Forms.Label
		Me._labChanParaKHz_15 = New System.Windows.Forms.Label
		Me._labChanParaMHz_0 = New System.Windows.Forms.Label
		Me._labChanParaMHz_1 = New System.Windows.Forms.Label
		Me._labChanParaMHz_2 = New System.Windows.Forms.Label
		Me._labChanParaMHz_3 = New System.Windows.Forms.Label
		Me._txtNAC_15 = New System.Windows.Forms.TextBox
		Me._txtName_0 = New System.Windows.Forms.TextBox
		Me._txtName_1 = New System.Windows.Forms.TextBox
		Me._txtName_2 = New System.Windows.Forms.TextBox
		Me._txtName_3 = New System.Windows.Forms.TextBox
		Me._txtName_4 = New System.Windows.Forms.TextBox
		Me._txtName_5 = New System.Windows.Forms.TextBox
		Me._txtName_6 = New System.Windows.Forms.TextBox
		Me._txtName_7 = New System.Windows.Forms.TextBox
		Me._txtName_8 = New System.Windows.Forms.TextBox
		Me._txtName_9 = New System.Windows.Forms.TextBox
		Me._txtName_10 = New System.Windows.Forms.TextBox
		Me._txtName_11 = New System.Windows.Forms.TextBox
		Me._txtName_12 = New System.Windows.Forms.TextBox
		Me._txtName_13 = New System.Windows.Forms.TextBox
		Me._txtName_14 = New System.Windows.Forms.TextBox
		Me._txtName_15 = New System.Windows.Forms.TextBox
		Me._txtPMFM_0 = New System.Windows.Forms.TextBox
		Me._txtPMFM_1 = New System.Windows.Forms.TextBox
		Me._txtPMFM_2 = New System.Windows.Forms.TextBox
		Me._txtPMFM_3 = New System.Windows.Forms.TextBox
		Me._txtPMFM_4 = New System.Windows.Forms.TextBox
		Me._txtPMFM_5 = New System.Windows.Forms.TextBox
		Me._txtPMFM_6 = New System.Windows.Forms.TextBox
		Me._txtPMFM_7 = New System.Windows.Forms.TextBox
		Me._txtPMFM_8 = New System.Windows.Forms.TextBox
		Me._txtPMFM_9 = New System.Windows.Forms.TextBox
		Me._txtPMFM_10 = New System.Windows.Forms.TextBox
		Me._txtPMFM_11 = New System.Windows.Forms.TextBox
		Me._txtPMFM_12 = New System.Windows.Forms.TextBox
		Me._txtPMFM_13 = New System.Windows.Forms.TextBox
		Me._txtPMFM_14 = New System.Windows.Forms.TextBox
		Me._txtPMFM_15 = New System.Windows.Forms.TextBox
		Me._txtScan_0 = New System.Windows.Forms.TextBox
		Me._txtScan_1 = New System.Windows.Forms.TextBox
		Me._txtScan_2 = New System.Windows.Forms.TextBox
		Me._txtScan_3 = New System.Windows.Forms.TextBox
		Me._txtScan_4 = New System.Windows.Forms.TextBox
		Me._txtScan_5 = New System.Windows.Forms.TextBox
		Me._txtScan_6 = New System.Windows.Forms.TextBox
		Me._txtScan_7 = New System.Windows.Forms.TextBox
		Me._txtScan_8 = New System.Windows.Forms.TextBox
		Me._txtScan_9 = New System.Windows.Forms.TextBox
		Me._txtScan_10 = New System.Windows.Forms.TextBox
		Me._txtScan_11 = New System.Windows.Forms.TextBox
		Me._txtScan_12 = New System.Windows.Forms.TextBox
		Me._txtScan_13 = New System.Windows.Forms.TextBox
		Me._txtScan_14 = New System.Windows.Forms.TextBox
		Me._txtScan_15 = New System.Windows.Forms.TextBox
		Me._txtSH_0 = New System.Windows.Forms.TextBox
		Me._txtSH_1 = New System.Windows.Forms.TextBox
		Me._txtSH_2 = New System.Windows.Forms.TextBox
		Me._txtSH_3 = New System.Windows.Forms.TextBox
		Me._txtSH_4 = New System.Windows.Forms.TextBox
		Me._txtSH_5 = New System.Windows.Forms.TextBox
		Me._txtSH_6 = New System.Windows.Forms.TextBox
		Me._txtSH_7 = New System.Windows.Forms.TextBox
		Me._txtSH_8 = New System.Windows.Forms.TextBox
		Me._txtSH_9 = New System.Windows.Forms.TextBox
		Me._txtSH_10 = New System.Windows.Forms.TextBox
		Me._txtSH_11 = New System.Windows.Forms.TextBox
		Me._txtSH_12 = New System.Windows.Forms.TextBox
		Me._txtSH_13 = New System.Windows.Forms.TextBox
		Me._txtSH_14 = New System.Windows.Forms.TextBox
		Me._txtSH_15 = New System.Windows.Forms.TextBox
		Me._txtSR_0 = New System.Windows.Forms.TextBox
		Me._txtSR_1 = New System.Windows.Forms.TextBox
		Me._txtSR_2 = New System.Windows.Forms.TextBox
		Me._txtSR_3 = New System.Windows.Forms.TextBox
		Me._txtSR_4 = New System.Windows.Forms.TextBox
		Me._txtSR_5 = New System.Windows.Forms.TextBox
		Me._txtSR_6 = New System.Windows.Forms.TextBox
		Me._txtSR_7 = New System.Windows.Forms.TextBox
		Me._txtSR_8 = New System.Windows.Forms.TextBox
		Me._txtSR_9 = New System.Windows.Forms.TextBox
		Me._txtSR_10 = New System.Windows.Forms.TextBox
		Me._txtSR_11 = New System.Windows.Forms.TextBox
		Me._txtSR_12 = New System.Windows.Forms.TextBox
		Me._txtSR_13 = New System.Windows.Forms.TextBox
		Me._txtSR_14 = New System.Windows.Forms.TextBox
		Me._txtSR_15 = New System.Windows.Forms.TextBox
		Me._txtTGID_0 = New System.Windows.Forms.TextBox
		Me._txtTGID_1 = New System.Windows.Forms.TextBox
		Me._txtTGID_2 = New System.Windows.Forms.TextBox
		Me._txtTGID_3 = New System.Windows.Forms.TextBox
		Me._txtTGID_4 = New System.Windows.Forms.TextBox
		Me._txtTGID_5 = New System.Windows.Forms.TextBox
		Me._txtTGID_6 = New System.Windows.Forms.TextBox
		Me._txtTGID_7 = New System.Windows.Forms.TextBox
		Me._txtTGID_8 = New System.Windows.Forms.TextBox
		Me._txtTGID_9 = New System.Windows.Forms.TextBox
		Me._optReference_2 = New System.Windows.Forms.RadioButton
		Me._optReference_3 = New System.Windows.Forms.RadioButton
		Me._optReference_4 = New System.Windows.Forms.RadioButton
		Me._optReference_5 = New System.Windows.Forms.RadioButton
		Me._optScan_0 = New System.Windows.Forms.RadioButton
		Me._optScan_1 = New System.Windows.Forms.RadioButton
		Me._optSH_0 = New System.Windows.Forms.RadioButton
		Me._optSH_1 = New System.Windows.Forms.RadioButton
		Me._optSR_0 = New System.Windows.Forms.RadioButton
		Me._optSR_1 = New System.Windows.Forms.RadioButton
		Me._optTxPower_0 = New System.Windows.Forms.RadioButton
		Me._optTxPower_1 = New System.Windows.Forms.RadioButton
		Me._optWideNarrow_0 = New System.Windows.Forms.RadioButton
		Me._optWideNarrow_1 = New System.Windows.Forms.RadioButton
		Me._optWideNarrow_2 = New System.Windows.Forms.RadioButton
		Me._optMode_0 = New System.Windows.Forms.RadioButton
		Me._optMode_1 = New System.Windows.Forms.RadioButton
		Me._optMode_2 = New System.Windows.Forms.RadioButton
		Me._optMode_3 = New System.Windows.Forms.RadioButton
		Me._txtFrequency_0 = New System.Windows.Forms.TextBox
		Me._txtFrequency_1 = New System.Windows.Forms.TextBox
		Me._txtFrequency_2 = New System.Windows.Forms.TextBox
		Me._txtFrequency_3 = New System.Windows.Forms.TextBox
		Me._txtFrequency_4 = New System.Windows.Forms.TextBox
		Me._txtFrequency_5 = New System.Windows.Forms.TextBox
		Me._txtFrequency_6 = New System.Windows.Forms.TextBox
		Me._txtFrequency_7 = New System.Windows.Forms.TextBox
		Me._txtFrequency_8 = New System.Windows.Forms.TextBox
		Me._txtFrequency_9 = New System.Windows.Forms.TextBox
		Me._txtFrequency_10 = New System.Windows.Forms.TextBox
		Me._txtFrequency_11 = New System.Windows.Forms.TextBox
		Me._txtFrequency_12 = New System.Windows.Forms.TextBox
		Me._txtFrequency_13 = New System.Windows.Forms.TextBox
		Me._txtFrequency_14 = New System.Windows.Forms.TextBox
		Me._txtFrequency_15 = New System.Windows.Forms.TextBox
		Me._txtPrescaler_0 = New System.Windows.Forms.TextBox
		Me._txtPrescaler_1 = New System.Windows.Forms.TextBox
		Me._txtPrescaler_2 = New System.Windows.Forms.TextBox
		Me._txtPrescaler_3 = New System.Windows.Forms.TextBox
		Me._txtPrescaler_4 = New System.Windows.Forms.TextBox
		Me._txtPrescaler_5 = New System.Windows.Forms.TextBox
		Me._txtPrescaler_6 = New System.Windows.Forms.TextBox
		Me._txtPrescaler_7 = New System.Windows.Forms.TextBox
		Me._txtPrescaler_8 = New System.Windows.Forms.TextBox
		Me._txtPrescaler_9 = New System.Windows.Forms.TextBox
		Me._txtPrescaler_10 = New System.Windows.Forms.TextBox
		Me._txtPrescaler_11 = New System.Windows.Forms.TextBox
		Me._txtPrescaler_12 = New System.Windows.Forms.TextBox
		Me._txtPrescaler_13 = New System.Windows.Forms.TextBox
		Me._txtPrescaler_14 = New System.Windows.Forms.TextBox
		Me._txtPrescaler_15 = New System.Windows.Forms.TextBox
		Me._txtReference_0 = New System.Windows.Forms.TextBox
		Me._txtReference_1 = New System.Windows.Forms.TextBox
		Me._txtReference_2 = New System.Windows.Forms.TextBox
		Me._txtReference_3 = New System.Windows.Forms.TextBox
		Me._txtReference_4 = New System.Windows.Forms.TextBox
		Me._txtReference_5 = New System.Windows.Forms.TextBox
		Me._txtReference_6 = New System.Windows.Forms.TextBox
		Me._txtReference_7 = New System.Windows.Forms.TextBox
		Me._txtReference_8 = New System.Windows.Forms.TextBox
		Me._txtReference_9 = New System.Windows.Forms.TextBox
		Me._txtReference_10 = New System.Windows.Forms.TextBox
		Me._txtReference_11 = New System.Windows.Forms.TextBox
		Me._txtReference_12 = New System.Windows.Forms.TextBox
		Me._txtReference_13 = New System.Windows.Forms.TextBox
		Me._txtReference_14 = New System.Windows.Forms.TextBox
		Me._txtReference_15 = New System.Windows.Forms.TextBox
		Me.AutoSet = New System.Windows.Forms.MenuItem
		Me.EditHelp = New System.Windows.Forms.MenuItem
		Me.fraAction = New System.Windows.Forms.GroupBox
		Me.fraHelp = New System.Windows.Forms.GroupBox
		Me.fraINV = New System.Windows.Forms.GroupBox
		Me.fraMode = New System.Windows.Forms.GroupBox
		Me.fraPMFM = New System.Windows.Forms.GroupBox
		Me.fraReference = New System.Windows.Forms.GroupBox
		Me.fraScan = New System.Windows.Forms.GroupBox
		Me.fraSH = New System.Windows.Forms.GroupBox
		Me.fraSR = New System.Windows.Forms.GroupBox
		Me.fraTxPower = New System.Windows.Forms.GroupBox
		Me.fraWNSelect = New System.Windows.Forms.GroupBox
		Me.FreqDel = New System.Windows.Forms.MenuItem
		Me.Image1 = New System.Windows.Forms.PictureBox
		Me.Image3 = New System.Windows.Forms.PictureBox
		Me._txtTGID_10 = New System.Windows.Forms.TextBox
		Me._txtTGID_11 = New System.Windows.Forms.TextBox
		Me._txtTGID_12 = New System.Windows.Forms.TextBox
		Me._txtTGID_13 = New System.Windows.Forms.TextBox
		Me._txtTGID_14 = New System.Windows.Forms.TextBox
		Me._txtTGID_15 = New System.Windows.Forms.TextBox
		Me._txtTGIDName_0 = New System.Windows.Forms.TextBox
		Me._txtTGIDName_1 = New System.Windows.Forms.TextBox
		Me._txtTGIDName_2 = New System.Windows.Forms.TextBox
		Me._txtTGIDName_3 = New System.Windows.Forms.TextBox
		Me._txtTGIDName_4 = New System.Windows.Forms.TextBox
		Me._txtTGIDName_5 = New System.Windows.Forms.TextBox
		Me._txtTGIDName_6 = New System.Windows.Forms.TextBox
		Me._txtTGIDName_7 = New System.Windows.Forms.TextBox
		Me._txtTGIDName_8 = New System.Windows.Forms.TextBox
		Me._txtTGIDName_9 = New System.Windows.Forms.TextBox
		Me._txtTGIDName_10 = New System.Windows.Forms.TextBox
		Me._txtTGIDName_11 = New System.Windows.Forms.TextBox
		Me._txtTGIDName_12 = New System.Windows.Forms.TextBox
		Me._txtTGIDName_13 = New System.Windows.Forms.TextBox
		Me._txtTGIDName_14 = New System.Windows.Forms.TextBox
		Me._txtTGIDName_15 = New System.Windows.Forms.TextBox
		Me._txtTxPower_0 = New System.Windows.Forms.TextBox
		Me._txtTxPower_1 = New System.Windows.Forms.TextBox
		Me._txtTxPower_2 = New System.Windows.Forms.TextBox
		Me._txtTxPower_3 = New System.Windows.Forms.TextBox
		Me._txtTxPower_4 = New System.Windows.Forms.TextBox
		Me._txtTxPower_5 = New System.Windows.Forms.TextBox
		Me._txtTxPower_6 = New System.Windows.Forms.TextBox
		Me._txtTxPower_7 = New System.Windows.Forms.TextBox
		Me._txtTxPower_8 = New System.Windows.Forms.TextBox
		Me._txtTxPower_9 = New System.Windows.Forms.TextBox
		Me._txtTxPower_10 = New System.Windows.Forms.TextBox
		Me._txtTxPower_11 = New System.Windows.Forms.TextBox
		Me._txtTxPower_12 = New System.Windows.Forms.TextBox
		Me._txtTxPower_13 = New System.Windows.Forms.TextBox
		Me._txtTxPower_14 = New System.Windows.Forms.TextBox
		Me._txtTxPower_15 = New System.Windows.Forms.TextBox
		Me._txtWideNarrow_0 = New System.Windows.Forms.TextBox
		Me._txtWideNarrow_1 = New System.Windows.Forms.TextBox
		Me._txtWideNarrow_2 = New System.Windows.Forms.TextBox
		Me._txtWideNarrow_3 = New System.Windows.Forms.TextBox
		Me._txtWideNarrow_4 = New System.Windows.Forms.TextBox
		Me._txtWideNarrow_5 = New System.Windows.Forms.TextBox
		Me._txtWideNarrow_6 = New System.Windows.Forms.TextBox
		Me._txtWideNarrow_7 = New System.Windows.Forms.TextBox
		Me._txtWideNarrow_8 = New System.Windows.Forms.TextBox
		Me._txtWideNarrow_9 = New System.Windows.Forms.TextBox
		Me._txtWideNarrow_10 = New System.Windows.Forms.TextBox
		Me._txtWideNarrow_11 = New System.Windows.Forms.TextBox
		Me._txtWideNarrow_12 = New System.Windows.Forms.TextBox
		Me._txtWideNarrow_13 = New System.Windows.Forms.TextBox
		Me._txtWideNarrow_14 = New System.Windows.Forms.TextBox
		Me._txtWideNarrow_15 = New System.Windows.Forms.TextBox
		Me.HScrollBar1 = New System.Windows.Forms.HScrollBar
		Me.Panel1 = New System.Windows.Forms.Panel
		Me.vscChanPara = New System.Windows.Forms.VScrollBar
		Me._labChanParaEdit_0 = New System.Windows.Forms.Label
		Me._labChanParaEdit_1 = New System.Windows.Forms.Label
		Me._labChanParaEdit_2 = New System.Windows.Forms.Label
		Me._labChanParaEdit_3 = New System.Windows.Forms.Label
		Me._labChanParaEdit_4 = New System.Windows.Forms.Label
		Me._labChanParaEdit_5 = New System.Windows.Forms.Label
		Me._labChanParaEdit_6 = New System.Windows.Forms.Label
		Me._labChanParaEdit_7 = New System.Windows.Forms.Label
		Me._labChanParaEdit_8 = New System.Windows.Forms.Label
		Me._labChanParaEdit_9 = New System.Windows.Forms.Label
		Me._labChanParaEdit_10 = New System.Windows.Forms.Label
		Me._labChanParaEdit_11 = New System.Windows.Forms.Label
		Me._labChanParaEdit_12 = New System.Windows.Forms.Label
		Me._labChanParaEdit_13 = New System.Windows.Forms.Label
		Me._labChanParaEdit_14 = New System.Windows.Forms.Label
		Me._labChanParaEdit_15 = New System.Windows.Forms.Label
		Me._labChanParaEdit_16 = New System.Windows.Forms.Label
		Me._labChanParaEdit_17 = New System.Windows.Forms.Label
		Me._labChanParaEdit_18 = New System.Windows.Forms.Label
		Me._labChanParaEdit_19 = New System.Windows.Forms.Label
		Me._labChanParaEdit_20 = New System.Windows.Forms.Label
		Me._txtCTCSS_0 = New System.Windows.Forms.TextBox
		Me._txtCTCSS_1 = New System.Windows.Forms.TextBox
		Me._txtCTCSS_2 = New System.Windows.Forms.TextBox
		Me._txtCTCSS_3 = New System.Windows.Forms.TextBox
		Me._txtCTCSS_4 = New System.Windows.Forms.TextBox
		Me._txtCTCSS_5 = New System.Windows.Forms.TextBox
		Me._txtCTCSS_6 = New System.Windows.Forms.TextBox
		Me._txtCTCSS_7 = New System.Windows.Forms.TextBox
		Me._txtCTCSS_8 = New System.Windows.Forms.TextBox
		Me._txtCTCSS_9 = New System.Windows.Forms.TextBox
		Me._txtCTCSS_10 = New System.Windows.Forms.TextBox
		Me._txtCTCSS_11 = New System.Windows.Forms.TextBox
		Me._txtCTCSS_12 = New System.Windows.Forms.TextBox
		Me._txtCTCSS_13 = New System.Windows.Forms.TextBox
		Me._txtCTCSS_14 = New System.Windows.Forms.TextBox
		Me._txtCTCSS_15 = New System.Windows.Forms.TextBox
		Me._txtDCS_0 = New System.Windows.Forms.TextBox
		Me._txtDCS_1 = New System.Windows.Forms.TextBox
		Me._txtDCS_2 = New System.Windows.Forms.TextBox
		Me._txtDCS_3 = New System.Windows.Forms.TextBox
		Me._txtDCS_4 = New System.Windows.Forms.TextBox
		Me.fraDigiAna = New System.Windows.Forms.GroupBox
		Me._optDigiAna_0 = New System.Windows.Forms.RadioButton
		Me._optDigiAna_1 = New System.Windows.Forms.RadioButton
		Me._lblDigiAna_0 = New System.Windows.Forms.Label
		Me._lblDigiAna_1 = New System.Windows.Forms.Label
		Me.fraALGID = New System.Windows.Forms.GroupBox
		Me._optALGID_0 = New System.Windows.Forms.RadioButton
		Me._optALGID_1 = New System.Windows.Forms.RadioButton
		Me._lblALGID_0 = New System.Windows.Forms.Label
		Me._lblALGID_1 = New System.Windows.Forms.Label
		Me.fraIMBEEncryption = New System.Windows.Forms.GroupBox
		Me._optIMBEEncryption_0 = New System.Windows.Forms.RadioButton
		Me._optIMBEEncryption_1 = New System.Windows.Forms.RadioButton
		Me._lblIMBEEncryption_0 = New System.Windows.Forms.Label
		Me._lblIMBEEncryption_2 = New System.Windows.Forms.Label
		Me.fraLSDEncryption = New System.Windows.Forms.GroupBox
		Me._optLSDEncryption_0 = New System.Windows.Forms.RadioButton
		Me._optLSDEncryption_1 = New System.Windows.Forms.RadioButton
		Me._lblLSDEncryption_0 = New System.Windows.Forms.Label
		Me._lblLSDEncryption_1 = New System.Windows.Forms.Label
		Me.fraLCEncryption = New System.Windows.Forms.GroupBox
		Me._optLCEncryption_0 = New System.Windows.Forms.RadioButton
		Me._optLCEncryption_1 = New System.Windows.Forms.RadioButton
		Me._lblLCEncryption_0 = New System.Windows.Forms.Label
		Me._lblLCEncryption_1 = New System.Windows.Forms.Label
		Me._labChanParaEdit_24 = New System.Windows.Forms.Label
		Me._lblGroup_0 = New System.Windows.Forms.Label
		Me._lblGroup_1 = New System.Windows.Forms.Label
		Me._lblGroup_2 = New System.Windows.Forms.Label
		Me._lblGroup_3 = New System.Windows.Forms.Label
		Me._lblGroup_4 = New System.Windows.Forms.Label
		Me._lblGroup_5 = New System.Windows.Forms.Label
		Me._lblGroup_6 = New System.Windows.Forms.Label
		Me._lblGroup_7 = New System.Windows.Forms.Label
		Me._lblGroup_8 = New System.Windows.Forms.Label
		Me._lblGroup_9 = New System.Windows.Forms.Label
		Me._lblGroup_10 = New System.Windows.Forms.Label
		Me._lblGroup_11 = New System.Windows.Forms.Label
		Me._lblGroup_12 = New System.Windows.Forms.Label
		Me._lblGroup_13 = New System.Windows.Forms.Label
		Me._lblGroup_14 = New System.Windows.Forms.Label
		Me._lblGroup_15 = New System.Windows.Forms.Label
		Me._lblDSC_24 = New System.Windows.Forms.Label
		Me._lblDCS_36 = New System.Windows.Forms.Label
		Me._txtDigiAna_0 = New System.Windows.Forms.TextBox
		Me.Panel2 = New System.Windows.Forms.Panel
		Me._txtThrough_0 = New System.Windows.Forms.TextBox
		Me._txtThrough_1 = New System.Windows.Forms.TextBox
		Me._txtThrough_2 = New System.Windows.Forms.TextBox
		Me._txtThrough_3 = New System.Windows.Forms.TextBox
		Me._txtThrough_4 = New System.Windows.Forms.TextBox
		Me._txtThrough_5 = New System.Windows.Forms.TextBox
		Me._txtThrough_6 = New System.Windows.Forms.TextBox
		Me._txtThrough_7 = New System.Windows.Forms.TextBox
		Me._txtThrough_8 = New System.Windows.Forms.TextBox
		Me._txtThrough_9 = New System.Windows.Forms.TextBox
		Me._txtThrough_10 = New System.Windows.Forms.TextBox
		Me._txtThrough_11 = New System.Windows.Forms.TextBox
		Me._txtThrough_12 = New System.Windows.Forms.TextBox
		Me._txtThrough_13 = New System.Windows.Forms.TextBox
		Me._txtDCS_5 = New System.Windows.Forms.TextBox
		Me._txtDCS_6 = New System.Windows.Forms.TextBox
		Me._txtDCS_7 = New System.Windows.Forms.TextBox
		Me._txtDCS_8 = New System.Windows.Forms.TextBox
		Me._txtDCS_9 = New System.Windows.Forms.TextBox
		Me._txtDCS_10 = New System.Windows.Forms.TextBox
		Me._txtDCS_11 = New System.Windows.Forms.TextBox
		Me._txtDCS_12 = New System.Windows.Forms.TextBox
		Me._txtDCS_13 = New System.Windows.Forms.TextBox
		Me._txtDCS_14 = New System.Windows.Forms.TextBox
		Me._txtDCS_15 = New System.Windows.Forms.TextBox
		Me._txtINV_0 = New System.Windows.Forms.TextBox
		Me._txtINV_1 = New System.Windows.Forms.TextBox
		Me._txtINV_2 = New System.Windows.Forms.TextBox
		Me._txtINV_3 = New System.Windows.Forms.TextBox
		Me._txtINV_4 = New System.Windows.Forms.TextBox
		Me._txtINV_5 = New System.Windows.Forms.TextBox
		Me._txtINV_6 = New System.Windows.Forms.TextBox
		Me._txtINV_7 = New System.Windows.Forms.TextBox
		Me._txtINV_8 = New System.Windows.Forms.TextBox
		Me._txtINV_9 = New System.Windows.Forms.TextBox
		Me._txtINV_10 = New System.Windows.Forms.TextBox
		Me._txtINV_11 = New System.Windows.Forms.TextBox
		Me._txtINV_12 = New System.Windows.Forms.TextBox
		Me._txtINV_13 = New System.Windows.Forms.TextBox
		Me._txtINV_14 = New System.Windows.Forms.TextBox
		Me._txtINV_15 = New System.Windows.Forms.TextBox
		Me._txtMode_0 = New System.Windows.Forms.TextBox
		Me._txtMode_1 = New System.Windows.Forms.TextBox
		Me._txtMode_2 = New System.Windows.Forms.TextBox
		Me._txtMode_3 = New System.Windows.Forms.TextBox
		Me._txtMode_4 = New System.Windows.Forms.TextBox
		Me._txtMode_5 = New System.Windows.Forms.TextBox
		Me._txtMode_6 = New System.Windows.Forms.TextBox
		Me._txtMode_7 = New System.Windows.Forms.TextBox
		Me._txtMode_8 = New System.Windows.Forms.TextBox
		Me._txtMode_9 = New System.Windows.Forms.TextBox
		Me._txtMode_10 = New System.Windows.Forms.TextBox
		Me._txtMode_11 = New System.Windows.Forms.TextBox
		Me._txtMode_12 = New System.Windows.Forms.TextBox
		Me._txtMode_13 = New System.Windows.Forms.TextBox
		Me._txtMode_14 = New System.Windows.Forms.TextBox
		Me._txtMode_15 = New System.Windows.Forms.TextBox
		Me._txtThrough_14 = New System.Windows.Forms.TextBox
		Me._txtThrough_15 = New System.Windows.Forms.TextBox
		Me._labChanParaEdit_25 = New System.Windows.Forms.Label
		Me._txtEncryption_0 = New System.Windows.Forms.TextBox
		Me._txtEncryption_1 = New System.Windows.Forms.TextBox
		Me._txtEncryption_3 = New System.Windows.Forms.TextBox
		Me._txtEncryption_2 = New System.Windows.Forms.TextBox
		Me._txtEncryption_7 = New System.Windows.Forms.TextBox
		Me._txtEncryption_6 = New System.Windows.Forms.TextBox
		Me._txtEncryption_5 = New System.Windows.Forms.TextBox
		Me._txtEncryption_4 = New System.Windows.Forms.TextBox
		Me._txtEncryption_11 = New System.Windows.Forms.TextBox
		Me._txtEncryption_10 = New System.Windows.Forms.TextBox
		Me._txtEncryption_9 = New System.Windows.Forms.TextBox
		Me._txtEncryption_8 = New System.Windows.Forms.TextBox
		Me._txtEncryption_15 = New System.Windows.Forms.TextBox
		Me._txtEncryption_14 = New System.Windows.Forms.TextBox
		Me._txtEncryption_13 = New System.Windows.Forms.TextBox
		Me._txtEncryption_12 = New System.Windows.Forms.TextBox
		Me.fraThrough = New System.Windows.Forms.GroupBox
		Me._Label1_24 = New System.Windows.Forms.Label
		Me._Label1_25 = New System.Windows.Forms.Label
		Me._optThrough_0 = New System.Windows.Forms.RadioButton
		Me._optThrough_1 = New System.Windows.Forms.RadioButton
		Me._Label1_23 = New System.Windows.Forms.Label
		Me._Label1_19 = New System.Windows.Forms.Label
		Me.fraEncryption = New System.Windows.Forms.GroupBox
		Me._optEncryption_0 = New System.Windows.Forms.RadioButton
		Me._optEncryption_1 = New System.Windows.Forms.RadioButton
		Me._Label1_26 = New System.Windows.Forms.Label
		Me._Label1_27 = New System.Windows.Forms.Label
		Me._optALGID_2 = New System.Windows.Forms.RadioButton
		Me._lblALGID_2 = New System.Windows.Forms.Label
		Me._optDigiAna_2 = New System.Windows.Forms.RadioButton
		Me._lblDigiAna_2 = New System.Windows.Forms.Label
		Me._Label1_28 = New System.Windows.Forms.Label
		Me._txtEncryptionOnly_0 = New System.Windows.Forms.TextBox
		Me._txtEncryptionOnly_1 = New System.Windows.Forms.TextBox
		Me._txtEncryptionOnly_2 = New System.Windows.Forms.TextBox
		Me._txtEncryptionOnly_3 = New System.Windows.Forms.TextBox
		Me._txtEncryptionOnly_4 = New System.Windows.Forms.TextBox
		Me._txtEncryptionOnly_5 = New System.Windows.Forms.TextBox
		Me._txtEncryptionOnly_6 = New System.Windows.Forms.TextBox
		Me._txtEncryptionOnly_7 = New System.Windows.Forms.TextBox
		Me._txtEncryptionOnly_8 = New System.Windows.Forms.TextBox
		Me._txtEncryptionOnly_9 = New System.Windows.Forms.TextBox
		Me._txtEncryptionOnly_10 = New System.Windows.Forms.TextBox
		Me._txtEncryptionOnly_11 = New System.Windows.Forms.TextBox
		Me._txtEncryptionOnly_12 = New System.Windows.Forms.TextBox
		Me._txtEncryptionOnly_13 = New System.Windows.Forms.TextBox
		Me._txtEncryptionOnly_14 = New System.Windows.Forms.TextBox
		Me._txtEncryptionOnly_15 = New System.Windows.Forms.TextBox
		Me.fraEncryptionOnly = New System.Windows.Forms.GroupBox
		Me._optEncryptionOnly_0 = New System.Windows.Forms.RadioButton
		Me._optEncryptionOnly_1 = New System.Windows.Forms.RadioButton
		Me._optEncryptionOnly_2 = New System.Windows.Forms.RadioButton
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me._Label1_31 = New System.Windows.Forms.Label
		Me._Label1_29 = New System.Windows.Forms.Label
		Me._Label1_30 = New System.Windows.Forms.Label
		Me._txtNAC2_0 = New System.Windows.Forms.TextBox
		Me._txtNAC2_1 = New System.Windows.Forms.TextBox
		Me._txtNAC2_2 = New System.Windows.Forms.TextBox
		Me._txtNAC2_3 = New System.Windows.Forms.TextBox
		Me._txtNAC2_4 = New System.Windows.Forms.TextBox
		Me._txtNAC2_5 = New System.Windows.Forms.TextBox
		Me._txtNAC2_6 = New System.Windows.Forms.TextBox
		Me._txtNAC2_7 = New System.Windows.Forms.TextBox
		Me._txtNAC2_8 = New System.Windows.Forms.TextBox
		Me._txtNAC2_9 = New System.Windows.Forms.TextBox
		Me._txtNAC2_10 = New System.Windows.Forms.TextBox
		Me._txtNAC2_11 = New System.Windows.Forms.TextBox
		Me._txtNAC2_12 = New System.Windows.Forms.TextBox
		Me._txtNAC2_13 = New System.Windows.Forms.TextBox
		Me._txtNAC2_14 = New System.Windows.Forms.TextBox
		Me._txtNAC2_15 = New System.Windows.Forms.TextBox
		Me._txtCTCSS2_0 = New System.Windows.Forms.TextBox
		Me._txtCTCSS2_1 = New System.Windows.Forms.TextBox
		Me._txtCTCSS2_2 = New System.Windows.Forms.TextBox
		Me._txtCTCSS2_3 = New System.Windows.Forms.TextBox
		Me._txtCTCSS2_4 = New System.Windows.Forms.TextBox
		Me._txtCTCSS2_5 = New System.Windows.Forms.TextBox
		Me._txtCTCSS2_6 = New System.Windows.Forms.TextBox
		Me._txtCTCSS2_7 = New System.Windows.Forms.TextBox
		Me._txtCTCSS2_8 = New System.Windows.Forms.TextBox
		Me._txtCTCSS2_9 = New System.Windows.Forms.TextBox
		Me._txtCTCSS2_10 = New System.Windows.Forms.TextBox
		Me._txtCTCSS2_11 = New System.Windows.Forms.TextBox
		Me._txtCTCSS2_12 = New System.Windows.Forms.TextBox
		Me._txtCTCSS2_13 = New System.Windows.Forms.TextBox
		Me._txtCTCSS2_14 = New System.Windows.Forms.TextBox
		Me._txtCTCSS2_15 = New System.Windows.Forms.TextBox
		Me._labChanParaEdit_23 = New System.Windows.Forms.Label
		Me._labChanParaEdit_22 = New System.Windows.Forms.Label
		Me._labChanParaEdit_21 = New System.Windows.Forms.Label
		Me._labChanParaEdit_26 = New System.Windows.Forms.Label
		Me.lblClone = New System.Windows.Forms.Label
		Me.labChanParaMHz = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.labChanParaNo = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.labChanParaTxRx = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.lblCTC = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.lblDCS = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.LabFuncMenu = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.Labinfo = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.optINV = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.optMode = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.optPMFM = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.optReference = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.optSH = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.optSR = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.optScan = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.optTxPower = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.optWideNarrow = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.txtCTCSS = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtCTCSS2 = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtDCS = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtFrequency = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtINV = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtMode = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtPMFM = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtPrescaler = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.CmdAction = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
		Me.fraCTC = New Microsoft.VisualBasic.Compatibility.VB6.GroupBoxArray(Me.components)
		Me.fraDCS = New Microsoft.VisualBasic.Compatibility.VB6.GroupBoxArray(Me.components)
		Me.labChanParaEdit = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.labChanParaKHz = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.txtALGID = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtDigiAna = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtKEYID = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtNAC = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtNAC2 = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtReference = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtSH = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtSR = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtScan = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtTxPower = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtWideNarrow = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtName = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtTGID = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtTGIDName = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.optDigiAna = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.optALGID = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.optIMBEEncryption = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.optLSDEncryption = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.optLCEncryption = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.optEncryption = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.lblGroup = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.txtThrough = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.optThrough = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.txtEncryption = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtEncryptionOnly = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.optEncryptionOnly = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me._fraCTC_0.SuspendLayout()
		Me._fraCTC_1.SuspendLayout()
		Me._fraCTC_2.SuspendLayout()
		Me.fraHelp.SuspendLayout()
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image3, System.ComponentModel.ISupportInitialize).BeginInit()
		Me._fraDCS_0.SuspendLayout()
		Me._fraDCS_1.SuspendLayout()
		Me._fraDCS_2.SuspendLayout()
		CType(Me.CmdAction, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.fraAction.SuspendLayout()
		CType(Me.fraCTC, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.fraDCS, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.fraINV.SuspendLayout()
		Me.fraMode.SuspendLayout()
		Me.fraWNSelect.SuspendLayout()
		Me.fraPMFM.SuspendLayout()
		Me.fraReference.SuspendLayout()
		Me.fraScan.SuspendLayout()
		Me.fraSH.SuspendLayout()
		Me.fraSR.SuspendLayout()
		Me.fraTxPower.SuspendLayout()
		CType(Me.labChanParaEdit, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.labChanParaKHz, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.labChanParaMHz, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.labChanParaNo, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.labChanParaTxRx, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LabFuncMenu, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Labinfo, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblCTC, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblDCS, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.optINV, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.optMode, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.optPMFM, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.optReference, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.optScan, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.optSH, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.optSR, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.optTxPower, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.optWideNarrow, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Panel1.SuspendLayout()
		Me.Panel2.SuspendLayout()
		Me.fraThrough.SuspendLayout()
		Me.fraDigiAna.SuspendLayout()
		CType(Me.picShadow, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtALGID, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtCTCSS, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtCTCSS2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtDCS, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtDigiAna, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtFrequency, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtINV, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtKEYID, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtEncryption, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtThrough, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtMode, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtNAC, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtNAC2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtName, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtPMFM, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtPrescaler, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtReference, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtScan, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtSH, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtSR, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtTGID, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtTGIDName, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtTxPower, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtWideNarrow, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.optDigiAna, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.fraALGID.SuspendLayout()
		CType(Me.optALGID, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.fraIMBEEncryption.SuspendLayout()
		CType(Me.optIMBEEncryption, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.fraLSDEncryption.SuspendLayout()
		CType(Me.optLSDEncryption, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.fraLCEncryption.SuspendLayout()
		CType(Me.optLCEncryption, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.optEncryption, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.optThrough, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.fraEncryption.SuspendLayout()
		Me.fraEncryptionOnly.SuspendLayout()
		CType(Me.txtEncryptionOnly, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.optEncryptionOnly, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'_CmdAction_0
		'
		Me._CmdAction_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me._CmdAction_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._CmdAction_0.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._CmdAction_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdAction.SetIndex(Me._CmdAction_0, CType(0, Short))
		Me._CmdAction_0.Location = New System.Drawing.Point(24, 21)
		Me._CmdAction_0.Name = "_CmdAction_0"
		Me._CmdAction_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		InitializeComponentPart2()
		InitializeComponentPart3()
		InitializeComponentPart4()
		InitializeComponentPart5()
		InitializeComponentPart6()
		InitializeComponentPart7()
		InitializeComponentPart8()
		InitializeComponentPart9()
		InitializeComponentPart10()
		InitializeComponentPart11()
		InitializeComponentPart12()
		InitializeComponentPart13()
		InitializeComponentPart14()
	End Sub
	Public WithEvents _lblCTC_27 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_28 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_29 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_30 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_31 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_32 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_33 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_34 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_35 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_38 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_39 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_40 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_41 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_42 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_43 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_44 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_45 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_46 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_47 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_48 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_49 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_50 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_51 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_52 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_53 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_54 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_55 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_56 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_57 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_58 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_59 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_60 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_61 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_62 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_63 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_64 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_65 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_66 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_67 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_68 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_69 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_70 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_71 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_72 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_73 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_74 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_75 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_76 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_77 As System.Windows.Forms.Label
	Public WithEvents _lblCTC_78 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_0 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_1 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_2 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_3 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_4 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_5 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_6 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_7 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_8 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_9 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_10 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_11 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_12 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_13 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_14 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_15 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_16 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_17 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_18 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_19 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_20 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_21 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_22 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_23 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_24 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_25 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_26 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_27 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_28 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_29 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_30 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_31 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_32 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_33 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_34 As System.Windows.Forms.Label
	Public WithEvents _lblDCS_35 As System.Windows.Forms.Label
	Public WithEvents _optINV_0 As System.Windows.Forms.RadioButton
	Public WithEvents _optINV_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optPMFM_0 As System.Windows.Forms.RadioButton
	Public WithEvents _optPMFM_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optReference_0 As System.Windows.Forms.RadioButton
	Public WithEvents _optReference_1 As System.Windows.Forms.RadioButton
#End Region 
End Class
