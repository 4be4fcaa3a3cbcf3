' Builds the channel-parameter form and fills it from the shared memory-map bytes. The constructor
' first registers the form as the default instance, then snapshots gbytMemoryMap around
' InitializeComponent so designer-time events cannot change it. Next it applies position, colour
' and resource text, and branches on gstrRadioSelect into one of three radio modes. Each mode
' picks a model record, sets the IF labels and tooltips, reads the channel parameters and redraws
' the current channel through vscChanPara_Change. It ends by sizing the horizontal scroll range to
' the font and clearing the state flags.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmChannel
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Fixed-size tables with VB upper bounds, so they hold 105 strings, 56 strings and 53 bytes.
	''' </summary>
	Private mstrFixedDCS(104) As String
	Private mstrFixedCTC(55) As String
	Private mbytCTCTxInnerCode(52) As Byte
#Region "Windows Form Designer generated code "
	''' <summary>
	''' Steps are order-dependent: the snapshot must come before InitializeComponent, and the model
	''' and channel reads need the restored map.
	''' </summary>
	Public Sub New()
		MyBase.New()
		' Only the first form created becomes the default instance, and only while
		' m_InitializingDefInstance is set or when this form's type declares the assembly entry
		' point.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' Any exception from the entry-point lookup is swallowed, so the form then just is
				' not the default instance.
				Try 
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		
		' Copies gbytMemoryMap element by element so the buffer can be put back after
		' InitializeComponent.
		Dim intLoopCount As Short
		Dim bytTempMemoryMap() As Byte
		ReDim bytTempMemoryMap(gbytMemoryMap.Length - 1)
		
		For intLoopCount = 0 To gbytMemoryMap.Length - 1
			bytTempMemoryMap(intLoopCount) = gbytMemoryMap(intLoopCount)
		Next 
		
		' Stays True only while the designer controls are built, so event handlers raised during
		' that phase can tell they are not user edits.
		mblnInitializing = True
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		mblnInitializing = False
		' Swaps in the pre-initialization copy, throwing away any map writes made by events fired
		' inside InitializeComponent.
		gbytMemoryMap = bytTempMemoryMap
		
		'Add any initialization after the InitializeComponent() call
		
		gfrmChannel = Me
		'The frmChanNalPara position
		Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(gfrmMainMenu.Top) + 100)
		' Offsets the form 100 twips down and 350 twips right of the main menu, working in twips
		' and converting back to pixels.
		Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(gfrmMainMenu.Left) + 350)
		'show in the taskbar or not
		ShowInTaskbar = False
		'caption
		Text = "FR9000 Programmer" & "-" & Text
		labTitle.Text = VB6.LoadResString(1060)
		
		'Set the form backcolor and control backcolor
		BackColor = System.Drawing.ColorTranslator.FromOle(Val(gstrColorCode))
		
		' Val returns 0 for a non-numeric gstrColorCode, and OLE colour 0 gives black for the form
		' and these controls.
		fraAction.BackColor = System.Drawing.ColorTranslator.FromOle(Val(gstrColorCode))
		For intLoopCount = 0 To 4
			LabFuncMenu.Item(intLoopCount).BackColor = System.Drawing.ColorTranslator.FromOle(Val(gstrColorCode))
		Next 
		
		'Set the form Language
		'Add following code to deal with the global variable changes for Multi-language
		gblnResult = blnChanLabChange(1000) 'the init set and 1000 is just the avalable value
		' Applied after the language set-up so the label colours match the form's colour code.
		gblnResult = blnChanLabColor(gstrColorCode)
		
		mintShowMaxLine = 15
		' Puts the scroll bar on the current channel before any mode branch reads parameters.
		vscChanPara.Value = gintChannelNo
		
		' Only "0", "1" and "2" are handled. Any other value skips model labels, parameter reading
		' and the channel redraw.
		Select Case gstrRadioSelect
			Case "0" 'Radio BS Mode
				' BS mode picks its model record with memory-map byte 97; the other two modes use
				' byte 1016 on their own tables.
				gblnResult = blnChanIniSet(gtypRM71BS(gbytMemoryMap(97)).MODEL_IF)
				
				'Set the form Lable information
				Labinfo.Item(0).Text = gtypRM71BS(gbytMemoryMap(97)).MODEL_NAME & "  " & gtypRM71BS(gbytMemoryMap(97)).MODEL_RANGE
				' Two-decimal signed format: an IF of 45.1 shows as "+ 45.10", and -10.7 shows as
				' "- 10.70".
				Labinfo.Item(1).Text = "IF : [ " & VB6.Format(gtypRM71BS(gbytMemoryMap(97)).MODEL_IF, "+ ##0.00;- ##0.00") & " ]"
				' Runs only in BS mode, before the channel parameters are read.
				SetCTCTxInnerCode()
				'Read the channel parameter
				gblnResult = blnGetChanPara()
				' Calls the scroll handler directly so the rows for gintChannelNo are drawn once
				' the parameters are loaded.
				vscChanPara_Change(gintChannelNo)

				' In the first NAC column, even rows allow the full 0-4095 range and odd rows also
				' exclude 3966 and 3967. These are tooltips only, with no input check here.
				ToolTip1.SetToolTip(_txtNAC_0, "Valid Data : 0 - 4095")
				ToolTip1.SetToolTip(_txtNAC_1, "Valid Data : 0 - 4095, not 3966 or 3967")
				ToolTip1.SetToolTip(_txtNAC_2, "Valid Data : 0 - 4095")
				ToolTip1.SetToolTip(_txtNAC_3, "Valid Data : 0 - 4095, not 3966 or 3967")
				ToolTip1.SetToolTip(_txtNAC_4, "Valid Data : 0 - 4095")
				ToolTip1.SetToolTip(_txtNAC_5, "Valid Data : 0 - 4095, not 3966 or 3967")
				ToolTip1.SetToolTip(_txtNAC_6, "Valid Data : 0 - 4095")
				ToolTip1.SetToolTip(_txtNAC_7, "Valid Data : 0 - 4095, not 3966 or 3967")
				ToolTip1.SetToolTip(_txtNAC_8, "Valid Data : 0 - 4095")
				ToolTip1.SetToolTip(_txtNAC_9, "Valid Data : 0 - 4095, not 3966 or 3967")
				ToolTip1.SetToolTip(_txtNAC_10, "Valid Data : 0 - 4095")
				ToolTip1.SetToolTip(_txtNAC_11, "Valid Data : 0 - 4095, not 3966 or 3967")
				ToolTip1.SetToolTip(_txtNAC_12, "Valid Data : 0 - 4095")
				ToolTip1.SetToolTip(_txtNAC_13, "Valid Data : 0 - 4095, not 3966 or 3967")
				ToolTip1.SetToolTip(_txtNAC_14, "Valid Data : 0 - 4095")
				ToolTip1.SetToolTip(_txtNAC_15, "Valid Data : 0 - 4095, not 3966 or 3967")
				
				' Every row of the second NAC column carries the excluded values.
				ToolTip1.SetToolTip(_txtNAC2_0, "Valid Data : 0 - 4095, not 3966 or 3967")
				ToolTip1.SetToolTip(_txtNAC2_1, "Valid Data : 0 - 4095, not 3966 or 3967")
				ToolTip1.SetToolTip(_txtNAC2_2, "Valid Data : 0 - 4095, not 3966 or 3967")
				ToolTip1.SetToolTip(_txtNAC2_3, "Valid Data : 0 - 4095, not 3966 or 3967")
				ToolTip1.SetToolTip(_txtNAC2_4, "Valid Data : 0 - 4095, not 3966 or 3967")
				ToolTip1.SetToolTip(_txtNAC2_5, "Valid Data : 0 - 4095, not 3966 or 3967")
				ToolTip1.SetToolTip(_txtNAC2_6, "Valid Data : 0 - 4095, not 3966 or 3967")
				ToolTip1.SetToolTip(_txtNAC2_7, "Valid Data : 0 - 4095, not 3966 or 3967")
				ToolTip1.SetToolTip(_txtNAC2_8, "Valid Data : 0 - 4095, not 3966 or 3967")
				ToolTip1.SetToolTip(_txtNAC2_9, "Valid Data : 0 - 4095, not 3966 or 3967")
				ToolTip1.SetToolTip(_txtNAC2_10, "Valid Data : 0 - 4095, not 3966 or 3967")
				ToolTip1.SetToolTip(_txtNAC2_11, "Valid Data : 0 - 4095, not 3966 or 3967")
				ToolTip1.SetToolTip(_txtNAC2_12, "Valid Data : 0 - 4095, not 3966 or 3967")
				ToolTip1.SetToolTip(_txtNAC2_13, "Valid Data : 0 - 4095, not 3966 or 3967")
				ToolTip1.SetToolTip(_txtNAC2_14, "Valid Data : 0 - 4095, not 3966 or 3967")
				ToolTip1.SetToolTip(_txtNAC2_15, "Valid Data : 0 - 4095, not 3966 or 3967")
				
				' Talk-group boxes start at 1, unlike the NAC boxes, which allow 0.
				ToolTip1.SetToolTip(_txtTGID_0, "Valid Data : 1 - 65535")
				ToolTip1.SetToolTip(_txtTGID_1, "Valid Data : 1 - 65535")
				ToolTip1.SetToolTip(_txtTGID_2, "Valid Data : 1 - 65535")
				ToolTip1.SetToolTip(_txtTGID_3, "Valid Data : 1 - 65535")
				ToolTip1.SetToolTip(_txtTGID_4, "Valid Data : 1 - 65535")
				ToolTip1.SetToolTip(_txtTGID_5, "Valid Data : 1 - 65535")
				ToolTip1.SetToolTip(_txtTGID_6, "Valid Data : 1 - 65535")
				ToolTip1.SetToolTip(_txtTGID_7, "Valid Data : 1 - 65535")
				ToolTip1.SetToolTip(_txtTGID_8, "Valid Data : 1 - 65535")
				ToolTip1.SetToolTip(_txtTGID_9, "Valid Data : 1 - 65535")
				ToolTip1.SetToolTip(_txtTGID_10, "Valid Data : 1 - 65535")
				ToolTip1.SetToolTip(_txtTGID_11, "Valid Data : 1 - 65535")
				ToolTip1.SetToolTip(_txtTGID_12, "Valid Data : 1 - 65535")
				ToolTip1.SetToolTip(_txtTGID_13, "Valid Data : 1 - 65535")
				ToolTip1.SetToolTip(_txtTGID_14, "Valid Data : 1 - 65535")
				ToolTip1.SetToolTip(_txtTGID_15, "Valid Data : 1 - 65535")
				
				' Key-ID boxes allow 0 through 16.
				ToolTip1.SetToolTip(_txtKEYID_0, "Valid Data : 0 - 16")
				ToolTip1.SetToolTip(_txtKEYID_1, "Valid Data : 0 - 16")
				ToolTip1.SetToolTip(_txtKEYID_2, "Valid Data : 0 - 16")
				ToolTip1.SetToolTip(_txtKEYID_3, "Valid Data : 0 - 16")
				ToolTip1.SetToolTip(_txtKEYID_4, "Valid Data : 0 - 16")
				ToolTip1.SetToolTip(_txtKEYID_5, "Valid Data : 0 - 16")
				ToolTip1.SetToolTip(_txtKEYID_6, "Valid Data : 0 - 16")
				ToolTip1.SetToolTip(_txtKEYID_7, "Valid Data : 0 - 16")
				ToolTip1.SetToolTip(_txtKEYID_8, "Valid Data : 0 - 16")
				ToolTip1.SetToolTip(_txtKEYID_9, "Valid Data : 0 - 16")
				ToolTip1.SetToolTip(_txtKEYID_10, "Valid Data : 0 - 16")
				ToolTip1.SetToolTip(_txtKEYID_11, "Valid Data : 0 - 16")
				ToolTip1.SetToolTip(_txtKEYID_12, "Valid Data : 0 - 16")
				ToolTip1.SetToolTip(_txtKEYID_13, "Valid Data : 0 - 16")
				ToolTip1.SetToolTip(_txtKEYID_14, "Valid Data : 0 - 16")
				ToolTip1.SetToolTip(_txtKEYID_15, "Valid Data : 0 - 16")
			' The IF value comes from gtypRM6Ken, indexed by memory-map byte 1016.
			Case "1" 'Conventional
				gblnResult = blnChanIniSet(gtypRM6Ken(gbytMemoryMap(1016)).MODEL_IF)
				'Set the form Lable information
				ToolTip1.SetToolTip(txtReference.Item(0), "2:5.00KHz   3:6.25KHz   4:10.00KHz   5:12.50KHz")
				ToolTip1.SetToolTip(txtReference.Item(1), "2:5.00KHz   3:6.25KHz   4:10.00KHz   5:12.50KHz")
				ToolTip1.SetToolTip(txtReference.Item(2), "2:5.00KHz   3:6.25KHz   4:10.00KHz   5:12.50KHz")
				ToolTip1.SetToolTip(txtReference.Item(3), "2:5.00KHz   3:6.25KHz   4:10.00KHz   5:12.50KHz")
				ToolTip1.SetToolTip(txtReference.Item(4), "2:5.00KHz   3:6.25KHz   4:10.00KHz   5:12.50KHz")
				ToolTip1.SetToolTip(txtReference.Item(5), "2:5.00KHz   3:6.25KHz   4:10.00KHz   5:12.50KHz")
				ToolTip1.SetToolTip(txtReference.Item(6), "2:5.00KHz   3:6.25KHz   4:10.00KHz   5:12.50KHz")
				ToolTip1.SetToolTip(txtReference.Item(7), "2:5.00KHz   3:6.25KHz   4:10.00KHz   5:12.50KHz")
				ToolTip1.SetToolTip(txtReference.Item(8), "2:5.00KHz   3:6.25KHz   4:10.00KHz   5:12.50KHz")
				ToolTip1.SetToolTip(txtReference.Item(9), "2:5.00KHz   3:6.25KHz   4:10.00KHz   5:12.50KHz")
				ToolTip1.SetToolTip(txtReference.Item(10), "2:5.00KHz   3:6.25KHz   4:10.00KHz   5:12.50KHz")
				ToolTip1.SetToolTip(txtReference.Item(11), "2:5.00KHz   3:6.25KHz   4:10.00KHz   5:12.50KHz")
				ToolTip1.SetToolTip(txtReference.Item(12), "2:5.00KHz   3:6.25KHz   4:10.00KHz   5:12.50KHz")
				ToolTip1.SetToolTip(txtReference.Item(13), "2:5.00KHz   3:6.25KHz   4:10.00KHz   5:12.50KHz")
				ToolTip1.SetToolTip(txtReference.Item(14), "2:5.00KHz   3:6.25KHz   4:10.00KHz   5:12.50KHz")
				ToolTip1.SetToolTip(txtReference.Item(15), "2:5.00KHz   3:6.25KHz   4:10.00KHz   5:12.50KHz")
				' Byte 1017 picks which model-name field is shown. Values other than 1 or 2 leave
				' label 0 with its designer text.
				Select Case gbytMemoryMap(1017)
					Case 1
						Labinfo.Item(0).Text = gtypRM6Ken(gbytMemoryMap(1016)).MODEL_NAME209 & "  " & gtypRM6Ken(gbytMemoryMap(1016)).MODEL_RANGE
					Case 2
						Labinfo.Item(0).Text = gtypRM6Ken(gbytMemoryMap(1016)).MODEL_NAME208 & "  " & gtypRM6Ken(gbytMemoryMap(1016)).MODEL_RANGE
				End Select
				' One decimal here, so an IF of 45.1 shows as "+ 45.1".
				Labinfo.Item(1).Text = "IF : [ " & VB6.Format(gtypRM6Ken(gbytMemoryMap(1016)).MODEL_IF, "+ ##0.0;- ##0.0") & " ]"
				
				gblnResult = blnGetChanPara()
				'Filter the channel number when the device is not in special version
				If (((gbytMemoryMap(801) And &H2) = &H2) And gintChannelNo > 100) Then
					gintChannelNo = 0
					vscChanPara.Value = 0
				End If
				vscChanPara_Change(gintChannelNo)
			Case "2" 'Trunk Mode
				' Trunk mode also uses byte 1016, but on the gtypRM51BS table.
				gblnResult = blnChanIniSet(gtypRM51BS(gbytMemoryMap(1016)).MODEL_IF)
				'Set the form Lable information
				Labinfo.Item(0).Text = gtypRM51BS(gbytMemoryMap(1016)).MODEL_NAME & "  " & gtypRM51BS(gbytMemoryMap(1016)).MODEL_RANGE
				Labinfo.Item(1).Text = "IF : [ " & VB6.Format(gtypRM51BS(gbytMemoryMap(1016)).MODEL_IF, "+ ##0.00;- ##0.00") & " ]"
				gblnResult = blnGetChanPara()
				vscChanPara_Change(gintChannelNo)
		End Select
		
		' Scales the range by font width over the constant: a ratio of 1 gives Maximum 674, and a
		' ratio of 2 gives 674 + 1344 = 2018.
		HScrollBar1.Maximum = 674 + (System.Windows.Forms.Form.GetAutoScaleSize(Me.Font).Width / 5.43789673 - 1) * 1344
		' The same ratio sets the scroll step, so a ratio of 1 gives 100 and a ratio of 2 gives
		' 200.
		mintDeltaScroll = 100 * (System.Windows.Forms.Form.GetAutoScaleSize(Me.Font).Width / 5.43789673)
		'Decide whether the overwrite is default or insert
		
		mblnOverWrite = True
		' Function-menu captions come from resource ids 1070 to 1074, in label order.
		For intLoopCount = 0 To 4 Step 1
			LabFuncMenu.Item(intLoopCount).Text = VB6.LoadResString(1070 + intLoopCount)
		Next 
		LabHelpMenu.Text = VB6.LoadResString(1075)
		CmdAction.Item(0).Text = VB6.LoadResString(1080)
		
		' Action and state flags are cleared at the end of construction, after every mode branch
		' has run.
		mblnActFlg = False
		mblnCtlEFlg = False
		
		mblnActive = False
		mblnCancelActivate = False
	End Sub
	
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Child components are released only on an explicit dispose; the finalizer path just calls
		' the base class.
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	''' <summary>
	''' WithEvents lets Handles clauses in the form's other partial files bind to these
	''' designer-created controls.
	''' </summary>
	Public WithEvents _CmdAction_0 As System.Windows.Forms.Button
	Public WithEvents _fraCTC_0 As System.Windows.Forms.GroupBox
	Public WithEvents _fraCTC_1 As System.Windows.Forms.GroupBox
	Public WithEvents _fraCTC_2 As System.Windows.Forms.GroupBox
	Public WithEvents _fraDCS_0 As System.Windows.Forms.GroupBox
	Public WithEvents _fraDCS_1 As System.Windows.Forms.GroupBox
	Public WithEvents _fraDCS_2 As System.Windows.Forms.GroupBox
	Public WithEvents _LabFuncMenu_0 As System.Windows.Forms.Label
	Public WithEvents _LabFuncMenu_1 As System.Windows.Forms.Label
	Public WithEvents _LabFuncMenu_2 As System.Windows.Forms.Label
	Public WithEvents _LabFuncMenu_3 As System.Windows.Forms.Label
	Public WithEvents _LabFuncMenu_4 As System.Windows.Forms.Label
	Public WithEvents _labChanParaKHz_0 As System.Windows.Forms.Label
	Public WithEvents _labChanParaKHz_1 As System.Windows.Forms.Label
	Public WithEvents _labChanParaKHz_2 As System.Windows.Forms.Label
	Public WithEvents _labChanParaKHz_3 As System.Windows.Forms.Label
	Public WithEvents _labChanParaKHz_4 As System.Windows.Forms.Label
	Public WithEvents _labChanParaKHz_5 As System.Windows.Forms.Label
	Public WithEvents _labChanParaKHz_6 As System.Windows.Forms.Label
	Public WithEvents _labChanParaKHz_7 As System.Windows.Forms.Label
	Public WithEvents _labChanParaKHz_8 As System.Windows.Forms.Label
	Public WithEvents _labChanParaKHz_9 As System.Windows.Forms.Label
	Public WithEvents _labChanParaKHz_10 As System.Windows.Forms.Label
	Public WithEvents _labChanParaKHz_11 As System.Windows.Forms.Label
	Public WithEvents _labChanParaKHz_12 As System.Windows.Forms.Label
	Public WithEvents _labChanParaKHz_13 As System.Windows.Forms.Label
	Public WithEvents _labChanParaKHz_14 As System.Windows.Forms.Label
	Public WithEvents _labChanParaKHz_15 As System.Windows.Forms.Label
	Public WithEvents _labChanParaMHz_0 As System.Windows.Forms.Label
	Public WithEvents _labChanParaMHz_1 As System.Windows.Forms.Label
	Public WithEvents _labChanParaMHz_2 As System.Windows.Forms.Label
	Public WithEvents _labChanParaMHz_3 As System.Windows.Forms.Label
	
#End Region 
End Class
