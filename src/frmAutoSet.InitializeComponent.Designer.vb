Partial Class frmAutoSet
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me._CmdAction_0 = New System.Windows.Forms.Button
		Me._CmdAction_1 = New System.Windows.Forms.Button
		Me._labChanParaEdit_0 = New System.Windows.Forms.Label
		Me._labChanParaEdit_1 = New System.Windows.Forms.Label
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
		Me._labChanParaEdit_2 = New System.Windows.Forms.Label
		Me._labChanParaEdit_20 = New System.Windows.Forms.Label
		Me._labChanParaEdit_3 = New System.Windows.Forms.Label
		Me._labChanParaEdit_4 = New System.Windows.Forms.Label
		Me._labChanParaEdit_5 = New System.Windows.Forms.Label
		Me._labChanParaEdit_6 = New System.Windows.Forms.Label
		Me._labChanParaEdit_7 = New System.Windows.Forms.Label
		Me._labChanParaEdit_8 = New System.Windows.Forms.Label
		Me._labChanParaEdit_9 = New System.Windows.Forms.Label
		Me._labChanParaKHz_0 = New System.Windows.Forms.Label
		Me._labChanParaKHz_1 = New System.Windows.Forms.Label
		Me._labChanParaMHz_0 = New System.Windows.Forms.Label
		Me._labChanParaMHz_1 = New System.Windows.Forms.Label
		Me._labChanParaNo_0 = New System.Windows.Forms.Label
		Me._labChanParaNo_1 = New System.Windows.Forms.Label
		Me._labChanParaTxRx_0 = New System.Windows.Forms.Label
		Me._labChanParaTxRx_1 = New System.Windows.Forms.Label
		Me._Label1_0 = New System.Windows.Forms.Label
		Me._Label1_1 = New System.Windows.Forms.Label
		Me._Label1_10 = New System.Windows.Forms.Label
		Me._Label1_11 = New System.Windows.Forms.Label
		Me._Label1_12 = New System.Windows.Forms.Label
		Me._Label1_13 = New System.Windows.Forms.Label
		Me._Label1_14 = New System.Windows.Forms.Label
		Me._Label1_15 = New System.Windows.Forms.Label
		Me._Label1_16 = New System.Windows.Forms.Label
		Me._Label1_17 = New System.Windows.Forms.Label
		Me._Label1_18 = New System.Windows.Forms.Label
		Me._Label1_19 = New System.Windows.Forms.Label
		Me._Label1_2 = New System.Windows.Forms.Label
		Me._Label1_20 = New System.Windows.Forms.Label
		Me._Label1_21 = New System.Windows.Forms.Label
		Me._Label1_22 = New System.Windows.Forms.Label
		Me._Label1_23 = New System.Windows.Forms.Label
		Me._Label1_24 = New System.Windows.Forms.Label
		Me._Label1_25 = New System.Windows.Forms.Label
		Me._Label1_3 = New System.Windows.Forms.Label
		Me._Label1_4 = New System.Windows.Forms.Label
		Me._Label1_5 = New System.Windows.Forms.Label
		Me._Label1_6 = New System.Windows.Forms.Label
		Me._Label1_7 = New System.Windows.Forms.Label
		Me._Label1_8 = New System.Windows.Forms.Label
		Me._Label1_9 = New System.Windows.Forms.Label
		Me._optINV_0 = New System.Windows.Forms.RadioButton
		Me._optINV_1 = New System.Windows.Forms.RadioButton
		Me._optMode_0 = New System.Windows.Forms.RadioButton
		Me._optMode_1 = New System.Windows.Forms.RadioButton
		Me._optMode_2 = New System.Windows.Forms.RadioButton
		Me._optMode_3 = New System.Windows.Forms.RadioButton
		Me._optPMFM_0 = New System.Windows.Forms.RadioButton
		Me._optPMFM_1 = New System.Windows.Forms.RadioButton
		Me._optReference_0 = New System.Windows.Forms.RadioButton
		Me._optReference_1 = New System.Windows.Forms.RadioButton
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
		Me._txtALGID_0 = New System.Windows.Forms.TextBox
		Me._txtALGID_1 = New System.Windows.Forms.TextBox
		Me._txtCTCSS_0 = New System.Windows.Forms.TextBox
		Me._txtCTCSS_1 = New System.Windows.Forms.TextBox
		Me._txtDCS_0 = New System.Windows.Forms.TextBox
		Me._txtDCS_1 = New System.Windows.Forms.TextBox
		Me._txtDigiAna_0 = New System.Windows.Forms.TextBox
		Me._txtDigiAna_1 = New System.Windows.Forms.TextBox
		Me._txtFrequency_0 = New System.Windows.Forms.TextBox
		Me._txtFrequency_1 = New System.Windows.Forms.TextBox
		Me._txtINV_0 = New System.Windows.Forms.TextBox
		Me._txtINV_1 = New System.Windows.Forms.TextBox
		Me._txtKEYID_0 = New System.Windows.Forms.TextBox
		Me._txtKEYID_1 = New System.Windows.Forms.TextBox
		Me._txtMode_0 = New System.Windows.Forms.TextBox
		Me._txtMode_1 = New System.Windows.Forms.TextBox
		Me._txtNAC_0 = New System.Windows.Forms.TextBox
		Me._txtNAC_1 = New System.Windows.Forms.TextBox
		Me._txtName_0 = New System.Windows.Forms.TextBox
		Me._txtName_1 = New System.Windows.Forms.TextBox
		Me._txtPMFM_0 = New System.Windows.Forms.TextBox
		Me._txtPMFM_1 = New System.Windows.Forms.TextBox
		Me._txtPrescaler_0 = New System.Windows.Forms.TextBox
		Me._txtPrescaler_1 = New System.Windows.Forms.TextBox
		Me._txtReference_0 = New System.Windows.Forms.TextBox
		Me._txtReference_1 = New System.Windows.Forms.TextBox
		Me._txtScan_0 = New System.Windows.Forms.TextBox
		Me._txtScan_1 = New System.Windows.Forms.TextBox
		Me._txtSH_0 = New System.Windows.Forms.TextBox
		Me._txtSH_1 = New System.Windows.Forms.TextBox
		Me._txtSR_0 = New System.Windows.Forms.TextBox
		Me._txtSR_1 = New System.Windows.Forms.TextBox
		Me._txtTGID_0 = New System.Windows.Forms.TextBox
		Me._txtTGID_1 = New System.Windows.Forms.TextBox
		Me._txtTGIDName_0 = New System.Windows.Forms.TextBox
		Me._txtTGIDName_1 = New System.Windows.Forms.TextBox
		Me._txtTxPower_0 = New System.Windows.Forms.TextBox
		Me._txtTxPower_1 = New System.Windows.Forms.TextBox
		Me._txtWideNarrow_0 = New System.Windows.Forms.TextBox
		Me._txtWideNarrow_1 = New System.Windows.Forms.TextBox
		Me.CmdAction = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
		Me.fraAction = New System.Windows.Forms.GroupBox
		Me.fraINV = New System.Windows.Forms.GroupBox
		Me.fraMode = New System.Windows.Forms.GroupBox
		Me.fraPMFM = New System.Windows.Forms.GroupBox
		Me.fraReference = New System.Windows.Forms.GroupBox
		Me._Label1_28 = New System.Windows.Forms.Label
		Me.fraScan = New System.Windows.Forms.GroupBox
		Me.fraSH = New System.Windows.Forms.GroupBox
		Me.fraSR = New System.Windows.Forms.GroupBox
		Me.fraTxPower = New System.Windows.Forms.GroupBox
		Me.fraWNSelect = New System.Windows.Forms.GroupBox
		Me.HScrollBar1 = New System.Windows.Forms.HScrollBar
		Me.labChanParaEdit = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me._labChanParaEdit_24 = New System.Windows.Forms.Label
		Me._labChanParaEdit_25 = New System.Windows.Forms.Label
		Me.labChanParaKHz = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.labChanParaMHz = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.labChanParaNo = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.labChanParaTxRx = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.labTitle = New System.Windows.Forms.Label
		Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
		Me.mnuHelp = New System.Windows.Forms.MenuItem
		Me.optINV = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.optMode = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.optPMFM = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.optReference = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.optScan = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.optSH = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.optSR = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.optTxPower = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.optWideNarrow = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.Panel1 = New System.Windows.Forms.Panel
		Me.Panel2 = New System.Windows.Forms.Panel
		Me._txtCTCSS2_0 = New System.Windows.Forms.TextBox
		Me._txtCTCSS2_1 = New System.Windows.Forms.TextBox
		Me._labChanParaEdit_21 = New System.Windows.Forms.Label
		Me._labChanParaEdit_22 = New System.Windows.Forms.Label
		Me._txtNAC2_0 = New System.Windows.Forms.TextBox
		Me._txtNAC2_1 = New System.Windows.Forms.TextBox
		Me._txtEncryptionOnly_1 = New System.Windows.Forms.TextBox
		Me._labChanParaEdit_26 = New System.Windows.Forms.Label
		Me._txtThrough_1 = New System.Windows.Forms.TextBox
		Me._txtThrough_0 = New System.Windows.Forms.TextBox
		Me._txtEncryptionOnly_0 = New System.Windows.Forms.TextBox
		Me._txtEncryption_1 = New System.Windows.Forms.TextBox
		Me._txtEncryption_0 = New System.Windows.Forms.TextBox
		Me.txtThrough = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.txtCTCSS = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtCTCSS2 = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtDCS = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtEndNo = New System.Windows.Forms.TextBox
		Me.txtFrequency = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtINV = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtMode = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtPMFM = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtPrescaler = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtReference = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtScan = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtSH = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtSR = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtStartNo = New System.Windows.Forms.TextBox
		Me.txtTxPower = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtValue = New System.Windows.Forms.TextBox
		Me.txtWideNarrow = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.updSign = New System.Windows.Forms.DomainUpDown
		Me.txtALGID = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtDigiAna = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtIMBEEncryption = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtKEYID = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtLCEncryption = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtEncryption = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtLSDEncryption = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtNAC = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtNAC2 = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtName = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtTGID = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtTGIDName = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.fraDigiAna = New System.Windows.Forms.GroupBox
		Me._optDigiAna_2 = New System.Windows.Forms.RadioButton
		Me._lblDigiAna_2 = New System.Windows.Forms.Label
		Me._optDigiAna_0 = New System.Windows.Forms.RadioButton
		Me._optDigiAna_1 = New System.Windows.Forms.RadioButton
		Me._lblDigiAna_0 = New System.Windows.Forms.Label
		Me._lblDigiAna_1 = New System.Windows.Forms.Label
		Me.optDigiAna = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.fraALGID = New System.Windows.Forms.GroupBox
		Me._optALGID_2 = New System.Windows.Forms.RadioButton
		Me._lblALGID_2 = New System.Windows.Forms.Label
		Me._optALGID_0 = New System.Windows.Forms.RadioButton
		Me._optALGID_1 = New System.Windows.Forms.RadioButton
		Me._lblALGID_0 = New System.Windows.Forms.Label
		Me._lblALGID_1 = New System.Windows.Forms.Label
		Me.optALGID = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.optIMBEEncryption = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me._optIMBEEncryption_0 = New System.Windows.Forms.RadioButton
		Me._optIMBEEncryption_1 = New System.Windows.Forms.RadioButton
		Me.fraIMBEEncryption = New System.Windows.Forms.GroupBox
		Me._lblIMBEEncryption_0 = New System.Windows.Forms.Label
		Me._lblIMBEEncryption_2 = New System.Windows.Forms.Label
		Me.fraLSDEncryption = New System.Windows.Forms.GroupBox
		Me._optLSDEncryption_0 = New System.Windows.Forms.RadioButton
		Me._optLSDEncryption_1 = New System.Windows.Forms.RadioButton
		Me._lblLSDEncryption_0 = New System.Windows.Forms.Label
		Me._lblLSDEncryption_1 = New System.Windows.Forms.Label
		Me.optLSDEncryption = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.optLCEncryption = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me._optLCEncryption_0 = New System.Windows.Forms.RadioButton
		Me._optLCEncryption_1 = New System.Windows.Forms.RadioButton
		Me.fraLCEncryption = New System.Windows.Forms.GroupBox
		Me._lblLCEncryption_0 = New System.Windows.Forms.Label
		Me._lblLCEncryption_1 = New System.Windows.Forms.Label
		Me.fraThrough = New System.Windows.Forms.GroupBox
		Me._optThrough_1 = New System.Windows.Forms.RadioButton
		Me._optThrough_0 = New System.Windows.Forms.RadioButton
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.optThrough = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.fraEncryption = New System.Windows.Forms.GroupBox
		Me._optEncryption_0 = New System.Windows.Forms.RadioButton
		Me._optEncryption_1 = New System.Windows.Forms.RadioButton
		Me._Label1_26 = New System.Windows.Forms.Label
		Me._Label1_27 = New System.Windows.Forms.Label
		Me.optEncryption = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
		Me.fraEncryptionOnly = New System.Windows.Forms.GroupBox
		Me._optEncryptionOnly_2 = New System.Windows.Forms.RadioButton
		Me._lblEncryptionOnly_2 = New System.Windows.Forms.Label
		Me._optEncryptionOnly_0 = New System.Windows.Forms.RadioButton
		Me._optEncryptionOnly_1 = New System.Windows.Forms.RadioButton
		Me._lblEncryptionOnly_0 = New System.Windows.Forms.Label
		Me._lblEncryptionOnly_1 = New System.Windows.Forms.Label
		Me.txtEncryptionOnly = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.optEncryptionOnly = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		CType(Me.CmdAction, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.fraAction.SuspendLayout()
		Me.fraINV.SuspendLayout()
		Me.fraMode.SuspendLayout()
		Me.fraPMFM.SuspendLayout()
		Me.fraReference.SuspendLayout()
		Me.fraScan.SuspendLayout()
		Me.fraSH.SuspendLayout()
		Me.fraSR.SuspendLayout()
		Me.fraTxPower.SuspendLayout()
		Me.fraWNSelect.SuspendLayout()
		CType(Me.labChanParaEdit, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.labChanParaKHz, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.labChanParaMHz, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.labChanParaNo, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.labChanParaTxRx, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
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
		CType(Me.txtThrough, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtCTCSS, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtCTCSS2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtDCS, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtFrequency, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtINV, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtMode, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtPMFM, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtPrescaler, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtReference, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtScan, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtSH, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtSR, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtTxPower, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtWideNarrow, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtALGID, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtDigiAna, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtIMBEEncryption, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtKEYID, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtLCEncryption, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtEncryption, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtLSDEncryption, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtNAC, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtNAC2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtName, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtTGID, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtTGIDName, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.fraDigiAna.SuspendLayout()
		CType(Me.optDigiAna, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.fraALGID.SuspendLayout()
		CType(Me.optALGID, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.optIMBEEncryption, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.fraIMBEEncryption.SuspendLayout()
		Me.fraLSDEncryption.SuspendLayout()
		CType(Me.optLSDEncryption, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.optLCEncryption, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.fraLCEncryption.SuspendLayout()
		Me.fraThrough.SuspendLayout()
		CType(Me.optThrough, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.fraEncryption.SuspendLayout()
		CType(Me.optEncryption, System.ComponentModel.ISupportInitialize).BeginInit()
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
		Me._CmdAction_0.Location = New System.Drawing.Point(99, 21)
		Me._CmdAction_0.Name = "_CmdAction_0"
		Me._CmdAction_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._CmdAction_0.Size = New System.Drawing.Size(58, 25)
		Me._CmdAction_0.TabIndex = 1
		Me._CmdAction_0.Text = "Exit"
		Me.ToolTip1.SetToolTip(Me._CmdAction_0, "Close this menu")
		Me._CmdAction_0.UseVisualStyleBackColor = False
		'
		'_CmdAction_1
		'
		Me._CmdAction_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me._CmdAction_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._CmdAction_1.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._CmdAction_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdAction.SetIndex(Me._CmdAction_1, CType(1, Short))
		Me._CmdAction_1.Location = New System.Drawing.Point(21, 20)
		Me._CmdAction_1.Name = "_CmdAction_1"
		Me._CmdAction_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._CmdAction_1.Size = New System.Drawing.Size(58, 25)
		Me._CmdAction_1.TabIndex = 0
		Me._CmdAction_1.Text = "Set"
		Me._CmdAction_1.UseVisualStyleBackColor = False
		'
		'_labChanParaEdit_0
		'
		Me._labChanParaEdit_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._labChanParaEdit_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaEdit_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._labChanParaEdit_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaEdit.SetIndex(Me._labChanParaEdit_0, CType(0, Short))
		Me._labChanParaEdit_0.Location = New System.Drawing.Point(9, 48)
		Me._labChanParaEdit_0.Name = "_labChanParaEdit_0"
		Me._labChanParaEdit_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaEdit_0.Size = New System.Drawing.Size(46, 16)
		Me._labChanParaEdit_0.TabIndex = 90
		Me._labChanParaEdit_0.Text = "CH NO"
		Me._labChanParaEdit_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_labChanParaEdit_1
		'
		Me._labChanParaEdit_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._labChanParaEdit_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaEdit_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._labChanParaEdit_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaEdit.SetIndex(Me._labChanParaEdit_1, CType(1, Short))
		Me._labChanParaEdit_1.Location = New System.Drawing.Point(649, 197)
		Me._labChanParaEdit_1.Name = "_labChanParaEdit_1"
		Me._labChanParaEdit_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaEdit_1.Size = New System.Drawing.Size(40, 16)
		Me._labChanParaEdit_1.TabIndex = 89
		Me._labChanParaEdit_1.Text = "Pres"
		Me._labChanParaEdit_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._labChanParaEdit_1.Visible = False
		'
		'_labChanParaEdit_10
		'
		Me._labChanParaEdit_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._labChanParaEdit_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaEdit_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._labChanParaEdit_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaEdit.SetIndex(Me._labChanParaEdit_10, CType(10, Short))
		Me._labChanParaEdit_10.Location = New System.Drawing.Point(240, 0)
		Me._labChanParaEdit_10.Name = "_labChanParaEdit_10"
		Me._labChanParaEdit_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaEdit_10.Size = New System.Drawing.Size(40, 16)
		Me._labChanParaEdit_10.TabIndex = 108
		Me._labChanParaEdit_10.Text = "DCS"
		Me._labChanParaEdit_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_labChanParaEdit_11
		'
		Me._labChanParaEdit_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._labChanParaEdit_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaEdit_11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._labChanParaEdit_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaEdit.SetIndex(Me._labChanParaEdit_11, CType(11, Short))
		Me._labChanParaEdit_11.Location = New System.Drawing.Point(280, 0)
		Me._labChanParaEdit_11.Name = "_labChanParaEdit_11"
		Me._labChanParaEdit_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaEdit_11.Size = New System.Drawing.Size(33, 16)
		Me._labChanParaEdit_11.TabIndex = 107
		Me._labChanParaEdit_11.Text = "INV"
		Me._labChanParaEdit_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_labChanParaEdit_12
		'
		Me._labChanParaEdit_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._labChanParaEdit_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaEdit_12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._labChanParaEdit_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaEdit.SetIndex(Me._labChanParaEdit_12, CType(12, Short))
		Me._labChanParaEdit_12.Location = New System.Drawing.Point(313, 0)
		Me._labChanParaEdit_12.Name = "_labChanParaEdit_12"
		Me._labChanParaEdit_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaEdit_12.Size = New System.Drawing.Size(34, 16)
		Me._labChanParaEdit_12.TabIndex = 106
		Me._labChanParaEdit_12.Text = "SHFT"
		Me._labChanParaEdit_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_labChanParaEdit_13
		'
		Me._labChanParaEdit_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._labChanParaEdit_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaEdit_13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._labChanParaEdit_13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaEdit.SetIndex(Me._labChanParaEdit_13, CType(13, Short))
		Me._labChanParaEdit_13.Location = New System.Drawing.Point(345, 0)
		Me._labChanParaEdit_13.Name = "_labChanParaEdit_13"
		Me._labChanParaEdit_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaEdit_13.Size = New System.Drawing.Size(34, 16)
		Me._labChanParaEdit_13.TabIndex = 105
		Me._labChanParaEdit_13.Text = "SCR"
		Me._labChanParaEdit_13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_labChanParaEdit_14
		'
		Me._labChanParaEdit_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._labChanParaEdit_14.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaEdit_14.Font = New System.Drawing.Font("Arial", 8.25!)
		Me._labChanParaEdit_14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaEdit.SetIndex(Me._labChanParaEdit_14, CType(14, Short))
		Me._labChanParaEdit_14.Location = New System.Drawing.Point(53, 48)
		Me._labChanParaEdit_14.Name = "_labChanParaEdit_14"
		Me._labChanParaEdit_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaEdit_14.Size = New System.Drawing.Size(89, 16)
		Me._labChanParaEdit_14.TabIndex = 482
		Me._labChanParaEdit_14.Text = "CH NAME"
		Me._labChanParaEdit_14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_labChanParaEdit_15
		'
		Me._labChanParaEdit_15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._labChanParaEdit_15.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaEdit_15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._labChanParaEdit_15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaEdit.SetIndex(Me._labChanParaEdit_15, CType(15, Short))
		Me._labChanParaEdit_15.Location = New System.Drawing.Point(418, 0)
		Me._labChanParaEdit_15.Name = "_labChanParaEdit_15"
		Me._labChanParaEdit_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaEdit_15.Size = New System.Drawing.Size(41, 16)
		Me._labChanParaEdit_15.TabIndex = 748
		Me._labChanParaEdit_15.Text = "AN/DG"
		Me._labChanParaEdit_15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_labChanParaEdit_16
		'
		Me._labChanParaEdit_16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._labChanParaEdit_16.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaEdit_16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._labChanParaEdit_16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaEdit.SetIndex(Me._labChanParaEdit_16, CType(16, Short))
		Me._labChanParaEdit_16.Location = New System.Drawing.Point(459, 0)
		Me._labChanParaEdit_16.Name = "_labChanParaEdit_16"
		Me._labChanParaEdit_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaEdit_16.Size = New System.Drawing.Size(68, 16)
		Me._labChanParaEdit_16.TabIndex = 750
		Me._labChanParaEdit_16.Text = "NAC"
		Me._labChanParaEdit_16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_labChanParaEdit_17
		'
		Me._labChanParaEdit_17.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._labChanParaEdit_17.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaEdit_17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._labChanParaEdit_17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaEdit.SetIndex(Me._labChanParaEdit_17, CType(17, Short))
		Me._labChanParaEdit_17.Location = New System.Drawing.Point(647, 0)
		Me._labChanParaEdit_17.Name = "_labChanParaEdit_17"
		Me._labChanParaEdit_17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaEdit_17.Size = New System.Drawing.Size(78, 16)
		Me._labChanParaEdit_17.TabIndex = 752
		Me._labChanParaEdit_17.Text = "TGID"
		Me._labChanParaEdit_17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_labChanParaEdit_18
		'
		Me._labChanParaEdit_18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._labChanParaEdit_18.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaEdit_18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._labChanParaEdit_18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaEdit.SetIndex(Me._labChanParaEdit_18, CType(18, Short))
		Me._labChanParaEdit_18.Location = New System.Drawing.Point(725, 0)
		Me._labChanParaEdit_18.Name = "_labChanParaEdit_18"
		Me._labChanParaEdit_18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaEdit_18.Size = New System.Drawing.Size(94, 16)
		Me._labChanParaEdit_18.TabIndex = 753
		Me._labChanParaEdit_18.Text = "TGID NAME"
		Me._labChanParaEdit_18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_labChanParaEdit_19
		'
		Me._labChanParaEdit_19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._labChanParaEdit_19.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaEdit_19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._labChanParaEdit_19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaEdit.SetIndex(Me._labChanParaEdit_19, CType(19, Short))
		Me._labChanParaEdit_19.Location = New System.Drawing.Point(694, 195)
		Me._labChanParaEdit_19.Name = "_labChanParaEdit_19"
		Me._labChanParaEdit_19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaEdit_19.Size = New System.Drawing.Size(79, 16)
		Me._labChanParaEdit_19.TabIndex = 823
		Me._labChanParaEdit_19.Text = "ALGID"
		Me._labChanParaEdit_19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._labChanParaEdit_19.Visible = False
		'
		'_labChanParaEdit_2
		'
		Me._labChanParaEdit_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._labChanParaEdit_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaEdit_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._labChanParaEdit_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaEdit.SetIndex(Me._labChanParaEdit_2, CType(2, Short))
		Me._labChanParaEdit_2.Location = New System.Drawing.Point(234, 48)
		Me._labChanParaEdit_2.Name = "_labChanParaEdit_2"
		Me._labChanParaEdit_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaEdit_2.Size = New System.Drawing.Size(68, 16)
		Me._labChanParaEdit_2.TabIndex = 86
		Me._labChanParaEdit_2.Text = "REF FREQ"
		Me._labChanParaEdit_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_labChanParaEdit_20
		'
		Me._labChanParaEdit_20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._labChanParaEdit_20.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaEdit_20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._labChanParaEdit_20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaEdit.SetIndex(Me._labChanParaEdit_20, CType(20, Short))
		Me._labChanParaEdit_20.Location = New System.Drawing.Point(773, 195)
		Me._labChanParaEdit_20.Name = "_labChanParaEdit_20"
		Me._labChanParaEdit_20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaEdit_20.Size = New System.Drawing.Size(41, 16)
		Me._labChanParaEdit_20.TabIndex = 825
		Me._labChanParaEdit_20.Text = "KEYID"
		Me._labChanParaEdit_20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._labChanParaEdit_20.Visible = False
		'
		'_labChanParaEdit_3
		'
		Me._labChanParaEdit_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._labChanParaEdit_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaEdit_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._labChanParaEdit_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaEdit.SetIndex(Me._labChanParaEdit_3, CType(3, Short))
		Me._labChanParaEdit_3.Location = New System.Drawing.Point(142, 48)
		Me._labChanParaEdit_3.Name = "_labChanParaEdit_3"
		Me._labChanParaEdit_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaEdit_3.Size = New System.Drawing.Size(92, 16)
		Me._labChanParaEdit_3.TabIndex = 84
		Me._labChanParaEdit_3.Text = "FREQUENCY"
		Me._labChanParaEdit_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_labChanParaEdit_4
		'
		Me._labChanParaEdit_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._labChanParaEdit_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaEdit_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._labChanParaEdit_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaEdit.SetIndex(Me._labChanParaEdit_4, CType(4, Short))
		Me._labChanParaEdit_4.Location = New System.Drawing.Point(0, 0)
		Me._labChanParaEdit_4.Name = "_labChanParaEdit_4"
		Me._labChanParaEdit_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaEdit_4.Size = New System.Drawing.Size(40, 16)
		Me._labChanParaEdit_4.TabIndex = 113
		Me._labChanParaEdit_4.Text = "W/N"
		Me._labChanParaEdit_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_labChanParaEdit_5
		'
		Me._labChanParaEdit_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._labChanParaEdit_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaEdit_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._labChanParaEdit_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaEdit.SetIndex(Me._labChanParaEdit_5, CType(5, Short))
		Me._labChanParaEdit_5.Location = New System.Drawing.Point(40, 0)
		Me._labChanParaEdit_5.Name = "_labChanParaEdit_5"
		Me._labChanParaEdit_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaEdit_5.Size = New System.Drawing.Size(40, 16)
		Me._labChanParaEdit_5.TabIndex = 112
		Me._labChanParaEdit_5.Text = "MODE"
		Me._labChanParaEdit_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_labChanParaEdit_6
		'
		Me._labChanParaEdit_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._labChanParaEdit_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaEdit_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._labChanParaEdit_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaEdit.SetIndex(Me._labChanParaEdit_6, CType(6, Short))
		Me._labChanParaEdit_6.Location = New System.Drawing.Point(80, 0)
		Me._labChanParaEdit_6.Name = "_labChanParaEdit_6"
		Me._labChanParaEdit_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaEdit_6.Size = New System.Drawing.Size(40, 16)
		Me._labChanParaEdit_6.TabIndex = 111
		Me._labChanParaEdit_6.Text = "SCAN"
		Me._labChanParaEdit_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_labChanParaEdit_7
		'
		Me._labChanParaEdit_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._labChanParaEdit_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaEdit_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._labChanParaEdit_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaEdit.SetIndex(Me._labChanParaEdit_7, CType(7, Short))
		Me._labChanParaEdit_7.Location = New System.Drawing.Point(120, 0)
		Me._labChanParaEdit_7.Name = "_labChanParaEdit_7"
		Me._labChanParaEdit_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaEdit_7.Size = New System.Drawing.Size(40, 16)
		Me._labChanParaEdit_7.TabIndex = 110
		Me._labChanParaEdit_7.Text = "PWR"
		Me._labChanParaEdit_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_labChanParaEdit_8
		'
		Me._labChanParaEdit_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._labChanParaEdit_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaEdit_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._labChanParaEdit_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaEdit.SetIndex(Me._labChanParaEdit_8, CType(8, Short))
		Me._labChanParaEdit_8.Location = New System.Drawing.Point(158, 0)
		Me._labChanParaEdit_8.Name = "_labChanParaEdit_8"
		Me._labChanParaEdit_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaEdit_8.Size = New System.Drawing.Size(43, 16)
		Me._labChanParaEdit_8.TabIndex = 109
		Me._labChanParaEdit_8.Text = "CTCSS"
		Me._labChanParaEdit_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_labChanParaEdit_9
		'
		Me._labChanParaEdit_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._labChanParaEdit_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaEdit_9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._labChanParaEdit_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaEdit.SetIndex(Me._labChanParaEdit_9, CType(9, Short))
		Me._labChanParaEdit_9.Location = New System.Drawing.Point(377, 0)
		Me._labChanParaEdit_9.Name = "_labChanParaEdit_9"
		Me._labChanParaEdit_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaEdit_9.Size = New System.Drawing.Size(41, 16)
		Me._labChanParaEdit_9.TabIndex = 104
		Me._labChanParaEdit_9.Text = "AUD"
		Me._labChanParaEdit_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_labChanParaKHz_0
		'
		Me._labChanParaKHz_0.BackColor = System.Drawing.SystemColors.Control
		Me._labChanParaKHz_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._labChanParaKHz_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaKHz_0.Font = New System.Drawing.Font("Arial", 7.5!)
		Me._labChanParaKHz_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaKHz.SetIndex(Me._labChanParaKHz_0, CType(0, Short))
		Me._labChanParaKHz_0.Location = New System.Drawing.Point(274, 66)
		Me._labChanParaKHz_0.Name = "_labChanParaKHz_0"
		Me._labChanParaKHz_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaKHz_0.Size = New System.Drawing.Size(28, 18)
		Me._labChanParaKHz_0.TabIndex = 85
		Me._labChanParaKHz_0.Text = "KHz"
		Me._labChanParaKHz_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_labChanParaKHz_1
		'
		Me._labChanParaKHz_1.BackColor = System.Drawing.SystemColors.Control
		Me._labChanParaKHz_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._labChanParaKHz_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaKHz_1.Font = New System.Drawing.Font("Arial", 7.5!)
		Me._labChanParaKHz_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaKHz.SetIndex(Me._labChanParaKHz_1, CType(1, Short))
		Me._labChanParaKHz_1.Location = New System.Drawing.Point(274, 84)
		Me._labChanParaKHz_1.Name = "_labChanParaKHz_1"
		Me._labChanParaKHz_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaKHz_1.Size = New System.Drawing.Size(28, 18)
		Me._labChanParaKHz_1.TabIndex = 76
		Me._labChanParaKHz_1.Text = "KHz"
		Me._labChanParaKHz_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_labChanParaMHz_0
		'
		Me._labChanParaMHz_0.BackColor = System.Drawing.SystemColors.Control
		Me._labChanParaMHz_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._labChanParaMHz_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaMHz_0.Font = New System.Drawing.Font("Arial", 7.5!)
		Me._labChanParaMHz_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaMHz.SetIndex(Me._labChanParaMHz_0, CType(0, Short))
		Me._labChanParaMHz_0.Location = New System.Drawing.Point(202, 66)
		Me._labChanParaMHz_0.Name = "_labChanParaMHz_0"
		Me._labChanParaMHz_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaMHz_0.Size = New System.Drawing.Size(32, 18)
		Me._labChanParaMHz_0.TabIndex = 91
		Me._labChanParaMHz_0.Text = "MHz"
		Me._labChanParaMHz_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_labChanParaMHz_1
		'
		Me._labChanParaMHz_1.BackColor = System.Drawing.SystemColors.Control
		Me._labChanParaMHz_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._labChanParaMHz_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaMHz_1.Font = New System.Drawing.Font("Arial", 7.5!)
		Me._labChanParaMHz_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaMHz.SetIndex(Me._labChanParaMHz_1, CType(1, Short))
		Me._labChanParaMHz_1.Location = New System.Drawing.Point(202, 84)
		Me._labChanParaMHz_1.Name = "_labChanParaMHz_1"
		Me._labChanParaMHz_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaMHz_1.Size = New System.Drawing.Size(32, 18)
		Me._labChanParaMHz_1.TabIndex = 75
		Me._labChanParaMHz_1.Text = "MHz"
		Me._labChanParaMHz_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_labChanParaNo_0
		'
		Me._labChanParaNo_0.BackColor = System.Drawing.SystemColors.Control
		Me._labChanParaNo_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._labChanParaNo_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaNo_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._labChanParaNo_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaNo.SetIndex(Me._labChanParaNo_0, CType(0, Short))
		Me._labChanParaNo_0.Location = New System.Drawing.Point(618, 216)
		Me._labChanParaNo_0.Name = "_labChanParaNo_0"
		Me._labChanParaNo_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaNo_0.Size = New System.Drawing.Size(23, 18)
		Me._labChanParaNo_0.TabIndex = 71
		Me._labChanParaNo_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._labChanParaNo_0.Visible = False
		'
		'_labChanParaNo_1
		'
		Me._labChanParaNo_1.BackColor = System.Drawing.SystemColors.Control
		Me._labChanParaNo_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._labChanParaNo_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaNo_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._labChanParaNo_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaNo.SetIndex(Me._labChanParaNo_1, CType(1, Short))
		Me._labChanParaNo_1.Location = New System.Drawing.Point(618, 234)
		Me._labChanParaNo_1.Name = "_labChanParaNo_1"
		Me._labChanParaNo_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaNo_1.Size = New System.Drawing.Size(23, 18)
		Me._labChanParaNo_1.TabIndex = 72
		Me._labChanParaNo_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._labChanParaNo_1.Visible = False
		'
		'_labChanParaTxRx_0
		'
		Me._labChanParaTxRx_0.BackColor = System.Drawing.SystemColors.Control
		Me._labChanParaTxRx_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._labChanParaTxRx_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaTxRx_0.Font = New System.Drawing.Font("Arial", 8.0!)
		Me._labChanParaTxRx_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaTxRx.SetIndex(Me._labChanParaTxRx_0, CType(0, Short))
		Me._labChanParaTxRx_0.Location = New System.Drawing.Point(9, 66)
		Me._labChanParaTxRx_0.Name = "_labChanParaTxRx_0"
		Me._labChanParaTxRx_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaTxRx_0.Size = New System.Drawing.Size(46, 18)
		Me._labChanParaTxRx_0.TabIndex = 88
		Me._labChanParaTxRx_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_labChanParaTxRx_1
		'
		Me._labChanParaTxRx_1.BackColor = System.Drawing.SystemColors.Control
		Me._labChanParaTxRx_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._labChanParaTxRx_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._labChanParaTxRx_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labChanParaTxRx.SetIndex(Me._labChanParaTxRx_1, CType(1, Short))
		Me._labChanParaTxRx_1.Location = New System.Drawing.Point(9, 84)
		Me._labChanParaTxRx_1.Name = "_labChanParaTxRx_1"
		Me._labChanParaTxRx_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._labChanParaTxRx_1.Size = New System.Drawing.Size(46, 18)
		Me._labChanParaTxRx_1.TabIndex = 87
		Me._labChanParaTxRx_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label1_0
		'
		Me._Label1_0.BackColor = System.Drawing.Color.Transparent
		Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_0, CType(0, Short))
		Me._Label1_0.Location = New System.Drawing.Point(233, 133)
		Me._Label1_0.Name = "_Label1_0"
		Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_0.Size = New System.Drawing.Size(58, 18)
		Me._Label1_0.TabIndex = 33
		Me._Label1_0.Text = "Start No."
		'
		'_Label1_1
		'
		Me._Label1_1.BackColor = System.Drawing.Color.Transparent
		Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_1.Font = New System.Drawing.Font("Arial", 8.4!)
		Me._Label1_1.ForeColor = System.Drawing.Color.White
		Me.Label1.SetIndex(Me._Label1_1, CType(1, Short))
		Me._Label1_1.Location = New System.Drawing.Point(11, 36)
		Me._Label1_1.Name = "_Label1_1"
		Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_1.Size = New System.Drawing.Size(9, 14)
		Me._Label1_1.TabIndex = 93
		Me._Label1_1.Text = "2"
		Me._Label1_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label1_10
		'
		Me._Label1_10.BackColor = System.Drawing.Color.Transparent
		Me._Label1_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_10.Font = New System.Drawing.Font("Arial", 8.4!)
		Me._Label1_10.ForeColor = System.Drawing.Color.White
		Me.Label1.SetIndex(Me._Label1_10, CType(10, Short))
		Me._Label1_10.Location = New System.Drawing.Point(11, 19)
		Me._Label1_10.Name = "_Label1_10"
		Me._Label1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_10.Size = New System.Drawing.Size(9, 14)
		Me._Label1_10.TabIndex = 101
		Me._Label1_10.Text = "1"
		Me._Label1_10.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label1_11
		'
		Me._Label1_11.BackColor = System.Drawing.Color.Transparent
		Me._Label1_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_11.Font = New System.Drawing.Font("Arial", 8.4!)
		Me._Label1_11.ForeColor = System.Drawing.Color.White
		Me.Label1.SetIndex(Me._Label1_11, CType(11, Short))
		Me._Label1_11.Location = New System.Drawing.Point(11, 39)
		Me._Label1_11.Name = "_Label1_11"
		Me._Label1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_11.Size = New System.Drawing.Size(9, 14)
		Me._Label1_11.TabIndex = 102
		Me._Label1_11.Text = "2"
		Me._Label1_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label1_12
		'
		Me._Label1_12.BackColor = System.Drawing.Color.Transparent
		Me._Label1_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_12.Font = New System.Drawing.Font("Arial", 8.4!)
		Me._Label1_12.ForeColor = System.Drawing.Color.White
		Me.Label1.SetIndex(Me._Label1_12, CType(12, Short))
		Me._Label1_12.Location = New System.Drawing.Point(11, 19)
		Me._Label1_12.Name = "_Label1_12"
		Me._Label1_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_12.Size = New System.Drawing.Size(9, 14)
		Me._Label1_12.TabIndex = 103
		Me._Label1_12.Text = "1"
		Me._Label1_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label1_13
		'
		Me._Label1_13.BackColor = System.Drawing.Color.Transparent
		Me._Label1_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_13.Font = New System.Drawing.Font("Arial", 8.4!)
		Me._Label1_13.ForeColor = System.Drawing.Color.White
		Me.Label1.SetIndex(Me._Label1_13, CType(13, Short))
		Me._Label1_13.Location = New System.Drawing.Point(11, 39)
		Me._Label1_13.Name = "_Label1_13"
		Me._Label1_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_13.Size = New System.Drawing.Size(9, 14)
		InitializeComponentPart2()
		InitializeComponentPart3()
		InitializeComponentPart4()
	End Sub
#End Region 
End Class
