' Edits the CWID settings of ten groups held in the shared byte image gbytMemoryMap, and acts only
' when gstrRadioSelect is 0. The constructor copies each group's bytes into the mtypCWID_RM71BS
' array, and the first Activated event shows group 0 in the controls. Each control's Leave or
' SelectedIndexChanged handler validates with InputDataCheck and stores the value into the array
' entry of the selected group. Closing the form writes the whole array back into gbytMemoryMap, so
' edits reach the byte image only on close. subSetIniData turns the array into display strings in
' gCWID_RM71BS for other code.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Public Class frmCWID
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Byte stride between groups in gbytMemoryMap; group g starts at 864 + 384*g, so group 2's
	''' channel bytes sit at 1632 and 1633 and its code starts at 1634.
	''' </summary>
	Private Const mGROUP_DATA As Integer = 384
	''' <summary>
	''' Zero-based index, 0 to 9, of the group shown in the controls; set from cboGroup.
	''' </summary>
	Private mintGroupSelect As Integer
	Private mblnActionFlg As Boolean
	''' <summary>
	''' True while the constructor sets cboGroup, so the SelectedIndexChanged handlers return at
	''' once instead of validating or reloading.
	''' </summary>
	Private mblnInitializing As Boolean
	''' <summary>
	''' Once True, later Activated events skip SetCondition, so returning to the form does not
	''' overwrite the controls with stored values.
	''' </summary>
	Private mblnCancelActivate As Boolean
	''' <summary>
	''' One group's settings kept as strings; channel and code hold text, hold-off holds a number,
	''' and interval, inhibit, tone and speed hold combo list indexes.
	''' </summary>
	Private Structure mCWID_
		Dim M_CWIDChannel As String
		Dim M_CWIDCode As String
		Dim M_CWIDInterval As String
		Dim M_CWIDInhibit As String
		Dim M_HoldOffTimer As String
		Dim M_ToneFrequency As String
		Dim M_CodeSpeed As String
	End Structure
	''' <summary>
	''' Ten entries, indexes 0 to 9, one per group.
	''' </summary>
	Private mtypCWID_RM71BS(9) As mCWID_
	
	Public Sub New()
		MyBase.New()
		InitializeComponent()
		mblnInitializing = False
		' Places the form 250 twips below and 550 twips right of the main menu's corner.
		Me.Top = CInt(VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(gfrmMainMenu.Top) + 250))
		Me.Left = CInt(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(gfrmMainMenu.Left) + 550))
		ShowInTaskbar = False
		Text = "FR9000 Programmer-" & Text
		BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))
		fraAction.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))
		ToolTip1.SetToolTip(txtCWIDCode, "Valid Data : A - Z, a -z, 0 - 9, /, [space]")
		ToolTip1.SetToolTip(txtHoldOffTimer, "Valid Data : 0 - 99sec")
		' Must run before a group is shown, because SetCondition reads the array this fills.
		Call ReadMemoryMap()
		mintGroupSelect = 0
		' The flag keeps cboGroup's handler from calling SetCondition now; the controls are filled
		' on the first Activated event instead.
		mblnInitializing = True
		cboGroup.SelectedIndex = mintGroupSelect
		mblnInitializing = False
		mblnCancelActivate = False
	End Sub
	
	Private Sub frmCWID_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
		If mblnCancelActivate = True Then
			Exit Sub
		End If
		' Loads group mintGroupSelect into the controls, only on the first activation.
		Call SetCondition()
		
		mblnCancelActivate = True
	End Sub
	
	Private Sub frmCWID_Closed(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Closed
		' Commits the array back to gbytMemoryMap on every close, whichever way the form was
		' closed.
		Call WriteMemoryMap()
	End Sub
	
	Private Sub CmdAction_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdAction.Click
		Dim Index As Short = CmdAction.GetIndex(eventSender)
		Dim strMsg As String
		Dim strWavFileName As String
		
		' Interval index 0 is the "None" choice named in the messages; any other interval needs
		' both a channel and a code, or the click is refused with a sound and a message and focus
		' moves to the empty box.
		If cboCWIDInterval.SelectedIndex <> 0 Then 
			If txtCWIDChannel.Text = "" Then
				If gintSoundOnOff Then
					strWavFileName = gstrMediaPath & gstrInformation
					glngPlaySoundA = sndPlaySound(strWavFileName, 2)
				End If
				strMsg = "CWID Channel is not filled!" & vbCrLf & _
				"Please fill up CWID Channel or select ""None"" for CWID Interval."
				gintResult = MsgBox(strMsg, vbInformation + vbOKOnly + vbApplicationModal + vbDefaultButton1, "CmdAction_Click")
				txtCWIDChannel.Focus()
				Exit Sub
			End If
			If txtCWIDCode.Text = "" Then
				If gintSoundOnOff Then
					strWavFileName = gstrMediaPath & gstrInformation
					glngPlaySoundA = sndPlaySound(strWavFileName, 2)
				End If
				strMsg = "CWID Code is not filled!" & vbCrLf & _
				"Please fill up CWID Code or select ""None"" for CWID Interval."
				gintResult = MsgBox(strMsg, vbInformation + vbOKOnly + vbApplicationModal + vbDefaultButton1, "CmdAction_Click")
				txtCWIDCode.Focus()
				Exit Sub
			End If
		End If
		
		' Button 1 closes the form, which raises Closed and writes the map; other buttons do
		' nothing once the checks pass.
		Select Case Index
			Case 1
				Me.Close()
			Case Else
		End Select
	End Sub
	
	Private Sub mnuHelp_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Popup
		' Opening the Help menu shows the help file straight away, as a click does.
		Call mnuHelp_Click(eventSender, eventArgs)
	End Sub

	Public Sub mnuHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Click
		' Keeps the Activated event that follows the help window from reloading the controls.
		mblnCancelActivate = True
		On Error GoTo mnuHelp_Click_Error

		Help.ShowHelp(Me, "FR9000_HTMLHelp.chm", HelpNavigator.KeywordIndex, "CWID Menu")

mnuHelp_Click_Exit:
		Exit Sub
		
' Any failure to open the help file is ignored.
mnuHelp_Click_Error: 
		GoTo mnuHelp_Click_Exit
	End Sub
	
	''' <summary>
	''' Validates the channel and hold-off boxes for the current group and returns True only if both
	''' pass; a failing box is cleared after a sound and a message. An empty hold-off box returns
	''' False with no message, so every caller reloads the stored values. Runtime errors also return
	''' False.
	''' </summary>
	Private Function InputDataCheck() As Boolean
		
		Dim intIndex As Short
		Dim strNumber As String
		Dim intStartNo, intEndNo As Integer
		Dim strMsg As String
		Dim strWavFileName As String
		
		On Error GoTo InputDataCheck_Error
		
		If gstrRadioSelect = 0 Then
			'ch1-50
			intStartNo = 1 + 50 * mintGroupSelect
			intEndNo = 50 + 50 * mintGroupSelect
		End If
		
		If txtCWIDChannel.Text <> "" Then
			
			' Check
			' Input data Check
			For intIndex = 1 To Len(txtCWIDChannel.Text)
				' Each character must be a digit; the first other one rejects the whole entry.
				strNumber = Mid(txtCWIDChannel.Text, intIndex, 1)
				Select Case strNumber
					Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
						GoTo Continue_1
					Case Else
						If gintSoundOnOff Then
							strWavFileName = gstrMediaPath & gstrInformation
							glngPlaySoundA = sndPlaySound(strWavFileName, 2)
						End If
						strMsg = VB6.LoadResString(10032) & vbCr & VB6.LoadResString(10033)
						gintResult = MsgBox(strMsg, vbInformation + vbOKOnly + vbApplicationModal + vbDefaultButton1, "InputDataCheck_CWIDChannel")
						txtCWIDChannel.Text = ""
						InputDataCheck = False
						Exit Function
				End Select
Continue_1: 
			Next intIndex
			' Range and record checks apply only when gstrRadioSelect is 0, the only case that
			' sets intStartNo and intEndNo.
			If gstrRadioSelect = 0 Then
				
				'PLLCH_1-100
				'PLLCh101-200
				If (Val(txtCWIDChannel.Text) < intStartNo) Or (intEndNo < Val(txtCWIDChannel.Text)) Then
					If gintSoundOnOff Then
						strWavFileName = gstrMediaPath & gstrInformation
						glngPlaySoundA = sndPlaySound(strWavFileName, 2)
					End If
					strMsg = VB6.LoadResString(10043)
					gintResult = MsgBox(strMsg, vbInformation + vbOKOnly + vbApplicationModal + vbDefaultButton1, "InputDataCheck_CWIDChannel")
					txtCWIDChannel.Text = ""
					InputDataCheck = False
					Exit Function
				End If
				
				' Channel n's record starts at 4616 + (n-1)*48; if its first two bytes are both
				' zero the channel is empty and cannot carry CWID. Channel 3 is checked at bytes
				' 4712 and 4713.
				If gbytMemoryMap(4616 + (Val(txtCWIDChannel.Text) - 1) * 48 + 0) = 0 And gbytMemoryMap(4616 + (Val(txtCWIDChannel.Text) - 1) * 48 + 1) = 0 Then
					If gintSoundOnOff Then
						strWavFileName = gstrMediaPath & gstrInformation
						glngPlaySoundA = sndPlaySound(strWavFileName, 2)
					End If
					strMsg = VB6.LoadResString(10038)
					gintResult = MsgBox(strMsg, vbInformation + vbOKOnly + vbApplicationModal + vbDefaultButton1, "InputDataCheck_CWIDChannel")
					txtCWIDChannel.Text = ""
					InputDataCheck = False
					Exit Function
				End If
			End If
		End If
		
		If txtHoldOffTimer.Text <> "" Then
			
			' Check
			' Input data Check
			For intIndex = 1 To Len(txtHoldOffTimer.Text)
				' Same digit-only rule as the channel box.
				strNumber = Mid(txtHoldOffTimer.Text, intIndex, 1)
				Select Case strNumber
					Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
						GoTo Continue_2
					Case Else
						If gintSoundOnOff Then
							strWavFileName = gstrMediaPath & gstrInformation
							glngPlaySoundA = sndPlaySound(strWavFileName, 2)
						End If
						strMsg = VB6.LoadResString(10032) & vbCr & VB6.LoadResString(10033)
						gintResult = MsgBox(strMsg, vbInformation + vbOKOnly + vbApplicationModal + vbDefaultButton1, "InputDataCheck_HoldOffTimer-1")
						txtHoldOffTimer.Text = ""
						InputDataCheck = False
						Exit Function
				End Select
' After the digit scan the value must lie from 0 to 255.
Continue_2: 
			Next intIndex
			'Hold off Timer Check
			If (((Val(txtHoldOffTimer.Text) < 0) Or (Val(txtHoldOffTimer.Text) > 255))) Then
				If gintSoundOnOff Then
					strWavFileName = gstrMediaPath & gstrInformation
					glngPlaySoundA = sndPlaySound(strWavFileName, 2)
				End If
				strMsg = VB6.LoadResString(10032)
				gintResult = MsgBox(strMsg, vbInformation + vbOKOnly + vbApplicationModal + vbDefaultButton1, "InputDataCheck_HoldOffTimer-2")
				txtHoldOffTimer.Text = ""
				InputDataCheck = False
				Exit Function
			End If
		Else
			' Returning False here makes every Leave or combo handler reload the group from the
			' array.
			InputDataCheck = False
			Exit Function
		End If
		
		InputDataCheck = True
		Exit Function
		
InputDataCheck_Error: 
		InputDataCheck = False
	End Function
	
	''' <summary>
	''' Fills all ten array entries from gbytMemoryMap; a channel that points at an empty channel
	''' record is dropped from both the array and the map.
	''' </summary>
	Private Sub ReadMemoryMap()
		Dim bytTemp As Short
		Dim bytCWIDCodeTemp As Short
		Dim intGroupIndex As Integer
		Dim bytCWIDCharacterTemp As Short
		
		If gstrRadioSelect = 0 Then
			'RM71BS
			For intGroupIndex = 0 To 9
				
				'CWID CH
				mtypCWID_RM71BS(intGroupIndex).M_CWIDChannel = ""
				If gbytMemoryMap(864 + mGROUP_DATA * intGroupIndex) <> 0 Or gbytMemoryMap(865 + mGROUP_DATA * intGroupIndex) <> 0 Then
					' The channel is stored high byte first in two bytes: 1 and 44 give 1*256 + 44
					' = 300.
					mtypCWID_RM71BS(intGroupIndex).M_CWIDChannel = gbytMemoryMap(864 + mGROUP_DATA * intGroupIndex) * 256 + gbytMemoryMap(865 + mGROUP_DATA * intGroupIndex)
				End If
				If mtypCWID_RM71BS(intGroupIndex).M_CWIDChannel <> "" Then
					bytTemp = (Val(mtypCWID_RM71BS(intGroupIndex).M_CWIDChannel) - 1) * 48
					bytTemp = 4616 + bytTemp
					' Same empty-record test as InputDataCheck; a match also zeroes the group's
					' channel bytes in the map.
					If gbytMemoryMap(bytTemp + 0) = 0 And gbytMemoryMap(bytTemp + 1) = 0 Then
						mtypCWID_RM71BS(intGroupIndex).M_CWIDChannel = ""
						gbytMemoryMap(864 + mGROUP_DATA * intGroupIndex) = 0
						gbytMemoryMap(865 + mGROUP_DATA * intGroupIndex) = 0
					End If
				End If
				
				'CWID Code
				mtypCWID_RM71BS(intGroupIndex).M_CWIDCode = ""
				bytCWIDCodeTemp = 866 + mGROUP_DATA * intGroupIndex
				' Reads up to 12 code characters from offset 866, stopping at the first &HFF
				' terminator; a full 12-character code has no terminator.
				For bytCWIDCharacterTemp = 0 To 11 'CWIDNGWord:12 (0-11)
					If gbytMemoryMap(bytCWIDCodeTemp + bytCWIDCharacterTemp) = &HFFs Then Exit For
					mtypCWID_RM71BS(intGroupIndex).M_CWIDCode = mtypCWID_RM71BS(intGroupIndex).M_CWIDCode & Chr(gbytMemoryMap(bytCWIDCodeTemp + bytCWIDCharacterTemp))
				Next bytCWIDCharacterTemp
				
				'CWID Interval
				mtypCWID_RM71BS(intGroupIndex).M_CWIDInterval = "0" 'default
				' Offsets 880 to 884 hold interval, inhibit, hold-off, code speed and tone
				' frequency, in that order.
				mtypCWID_RM71BS(intGroupIndex).M_CWIDInterval = gbytMemoryMap(880 + mGROUP_DATA * intGroupIndex)
				
				'CWID Inhibit
				mtypCWID_RM71BS(intGroupIndex).M_CWIDInhibit = "0" 'default
				mtypCWID_RM71BS(intGroupIndex).M_CWIDInhibit = gbytMemoryMap(881 + mGROUP_DATA * intGroupIndex)
				
				'Hold off Timer
				mtypCWID_RM71BS(intGroupIndex).M_HoldOffTimer = "0" 'default
				mtypCWID_RM71BS(intGroupIndex).M_HoldOffTimer = gbytMemoryMap(882 + mGROUP_DATA * intGroupIndex)
				
				'CWID Tone Frequency
				mtypCWID_RM71BS(intGroupIndex).M_ToneFrequency = "0" 'default
				mtypCWID_RM71BS(intGroupIndex).M_ToneFrequency = gbytMemoryMap(884 + mGROUP_DATA * intGroupIndex)
				
				'CWID Code Speed
				mtypCWID_RM71BS(intGroupIndex).M_CodeSpeed = "0" 'default
				mtypCWID_RM71BS(intGroupIndex).M_CodeSpeed = gbytMemoryMap(883 + mGROUP_DATA * intGroupIndex)
				
			Next intGroupIndex
		End If
		
	End Sub
	
	''' <summary>
	''' Writes all ten entries back into gbytMemoryMap at the same offsets ReadMemoryMap reads.
	''' </summary>
	Private Sub WriteMemoryMap()
		Dim bytSet As Boolean
		Dim bytTemp As Short
		Dim bytCWIDCodeTemp As Short
		Dim bytCWIDCharacterTemp As Short
		Dim intGroupIndex As Integer
		
		If gstrRadioSelect = 0 Then
			'RM71BS
			If txtCWIDChannel.Enabled = True Then
				For intGroupIndex = 0 To 9
					
					'CWID Channel
					If mtypCWID_RM71BS(intGroupIndex).M_CWIDChannel = "" Then
						gbytMemoryMap(864 + mGROUP_DATA * intGroupIndex) = 0
						gbytMemoryMap(865 + mGROUP_DATA * intGroupIndex) = 0
					Else
						' Splits the channel into high and low bytes: 300 gives 1 and 44.
						gbytMemoryMap(864 + mGROUP_DATA * intGroupIndex) = (CLng(mtypCWID_RM71BS(intGroupIndex).M_CWIDChannel) And &HFF00) / 256
						gbytMemoryMap(865 + mGROUP_DATA * intGroupIndex) = CLng(mtypCWID_RM71BS(intGroupIndex).M_CWIDChannel) And &HFF
					End If
				Next intGroupIndex
			End If
			
			'CWID Code/Interval/Inhibit
			For intGroupIndex = 0 To 9
				
				'CWID Code
				bytCWIDCodeTemp = 866 + mGROUP_DATA * intGroupIndex
				
				For bytCWIDCharacterTemp = 0 To 11 'CWIDNGWord:12 (0-11)
					' Clears all 12 code bytes so nothing from a longer earlier code remains.
					gbytMemoryMap(bytCWIDCodeTemp + bytCWIDCharacterTemp) = 0
				Next bytCWIDCharacterTemp
				
				'Remove space at Left/Right
				Dim strCWIDCode As String
				' Leading and trailing spaces are dropped before writing.
				strCWIDCode = mtypCWID_RM71BS(intGroupIndex).M_CWIDCode.Trim()
				bytCWIDCodeTemp = 866 + mGROUP_DATA * intGroupIndex
				bytSet = False
				For bytCWIDCharacterTemp = 0 To 11 'CWIDNGWord:12 (0-11)
					If bytCWIDCharacterTemp < Len(strCWIDCode) Then
						bytTemp = Asc(Mid(strCWIDCode, bytCWIDCharacterTemp + 1, 1))
						' A space right after a written space is skipped by moving the base back
						' one, so the next character lands where the skipped one would have; runs
						' of spaces collapse to one. "AB  C" is written as "AB C" followed by
						' &HFF.
						If bytSet = True And bytTemp = 32 Then
							bytCWIDCodeTemp = bytCWIDCodeTemp - 1
						Else
							gbytMemoryMap(bytCWIDCodeTemp + bytCWIDCharacterTemp) = bytTemp
							If bytTemp = 32 Then
								bytSet = True
							Else
								bytSet = False
							End If
						End If
					Else
						' Ends a code shorter than 12 bytes with &HFF.
						gbytMemoryMap(bytCWIDCodeTemp + bytCWIDCharacterTemp) = &HFFs
						Exit For
					End If
				Next bytCWIDCharacterTemp
				' When the loop ran out (counter 12) after spaces were collapsed, fewer than 12
				' bytes were filled and the terminator still fits: a trimmed 13-character code
				' with one double space writes 11 characters and puts &HFF in the 12th byte.
				If bytCWIDCodeTemp < 866 + mGROUP_DATA * intGroupIndex And bytCWIDCharacterTemp > 11 Then
					gbytMemoryMap(bytCWIDCodeTemp + bytCWIDCharacterTemp) = &HFFs
				End If
				
				'CWID Interval
				gbytMemoryMap(880 + mGROUP_DATA * intGroupIndex) = mtypCWID_RM71BS(intGroupIndex).M_CWIDInterval
				
				'CWID Inhibit
				gbytMemoryMap(881 + mGROUP_DATA * intGroupIndex) = mtypCWID_RM71BS(intGroupIndex).M_CWIDInhibit
				
				'Hold off Timer
				gbytMemoryMap(882 + mGROUP_DATA * intGroupIndex) = mtypCWID_RM71BS(intGroupIndex).M_HoldOffTimer
				
				'CWID Tone Frequency
				gbytMemoryMap(884 + mGROUP_DATA * intGroupIndex) = mtypCWID_RM71BS(intGroupIndex).M_ToneFrequency
				
				'CWID Code Speed
				gbytMemoryMap(883 + mGROUP_DATA * intGroupIndex) = mtypCWID_RM71BS(intGroupIndex).M_CodeSpeed
			Next intGroupIndex
		End If
		
	End Sub
	
	''' <summary>
	''' Copies the selected group's entry into the controls; the Leave handlers also call it to undo
	''' a rejected edit. Setting SelectedIndex can raise the combo handlers, which validate and
	''' store that same index back.
	''' </summary>
	Private Sub SetCondition()
		
		' Set activation command ON mblnActionFlg = 1
		mblnActionFlg = True
		
		If gstrRadioSelect = 0 Then
			'RM71BS CWID Channel
			txtCWIDChannel.Text = mtypCWID_RM71BS(mintGroupSelect).M_CWIDChannel
			'RM71BS CWID Code
			txtCWIDCode.Text = mtypCWID_RM71BS(mintGroupSelect).M_CWIDCode
			'RM71BS CWID Interval
			cboCWIDInterval.SelectedIndex = Val(mtypCWID_RM71BS(mintGroupSelect).M_CWIDInterval)
			'RM71BS CWID Inhibit
			cboCWIDInhibit.SelectedIndex = Val(mtypCWID_RM71BS(mintGroupSelect).M_CWIDInhibit)
			'RM71BS Hold off Timer
			txtHoldOffTimer.Text = mtypCWID_RM71BS(mintGroupSelect).M_HoldOffTimer
			' RM71BS CWID Tone Frequency
			cboToneFrequency.SelectedIndex = Val(mtypCWID_RM71BS(mintGroupSelect).M_ToneFrequency)
			' RM71BS CWID Code Speed
			cboCodeSpeed.SelectedIndex = Val(mtypCWID_RM71BS(mintGroupSelect).M_CodeSpeed)
		End If
		
	End Sub
	
	''' <summary>
	''' Copies all ten entries into gCWID_RM71BS as display text: combo values become the item text
	''' at the stored index and the hold-off gains " sec", so 5 becomes "5 sec"; empty fields stay
	''' empty.
	''' </summary>
	Public Function subSetIniData() As Boolean
		
		Dim intIndex As Integer
		
		If gstrRadioSelect = 0 Then
			For intIndex = 0 To 9
				
				'RM71BS CWID Channel
				gCWID_RM71BS(intIndex).CWID_Channel = ""
				If mtypCWID_RM71BS(intIndex).M_CWIDChannel <> "" Then
					gCWID_RM71BS(intIndex).CWID_Channel = mtypCWID_RM71BS(intIndex).M_CWIDChannel
				End If
				
				'RM71BS CWID Code
				gCWID_RM71BS(intIndex).CWID_Code = ""
				If mtypCWID_RM71BS(intIndex).M_CWIDCode <> "" Then
					gCWID_RM71BS(intIndex).CWID_Code = mtypCWID_RM71BS(intIndex).M_CWIDCode
				End If
				
				'RM71BS CWID Interval
				gCWID_RM71BS(intIndex).CWID_Interval = ""
				If mtypCWID_RM71BS(intIndex).M_CWIDInterval <> "" Then
					' Uses this form's combo lists, so each stored index must name an item there.
					gCWID_RM71BS(intIndex).CWID_Interval = VB6.GetItemString(cboCWIDInterval, CInt(mtypCWID_RM71BS(intIndex).M_CWIDInterval))
				End If
				
				'RM71BS CWID Inhibit
				gCWID_RM71BS(intIndex).CWID_Inhibit = ""
				If mtypCWID_RM71BS(intIndex).M_CWIDInhibit <> "" Then
					gCWID_RM71BS(intIndex).CWID_Inhibit = VB6.GetItemString(cboCWIDInhibit, CInt(mtypCWID_RM71BS(intIndex).M_CWIDInhibit))
				End If
				
				'RM71BS Hold off Timer
				gCWID_RM71BS(intIndex).CWID_HoldOffTimer = ""
				If mtypCWID_RM71BS(intIndex).M_HoldOffTimer <> "" Then
					gCWID_RM71BS(intIndex).CWID_HoldOffTimer = mtypCWID_RM71BS(intIndex).M_HoldOffTimer & " sec"
				End If
				
				'RM71BS CWID Tone Frequency
				gCWID_RM71BS(intIndex).CWID_ToneFrequency = ""
				If mtypCWID_RM71BS(intIndex).M_ToneFrequency <> "" Then
					gCWID_RM71BS(intIndex).CWID_ToneFrequency = VB6.GetItemString(cboToneFrequency, CInt(mtypCWID_RM71BS(intIndex).M_ToneFrequency))
				End If
				
				'RM71BS CWID Code Speed
				gCWID_RM71BS(intIndex).CWID_CodeSpeed = ""
				If mtypCWID_RM71BS(intIndex).M_CodeSpeed <> "" Then
					gCWID_RM71BS(intIndex).CWID_CodeSpeed = VB6.GetItemString(cboCodeSpeed, CInt(mtypCWID_RM71BS(intIndex).M_CodeSpeed))
				End If
			Next intIndex
		End If
		
	End Function
	
	''' <summary>
	''' Stores the channel text only after InputDataCheck passes; on failure the controls are
	''' reloaded from the array and focus returns to the box.
	''' </summary>
	Private Sub txtCWIDChannel_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCWIDChannel.Leave
		If InputDataCheck = True Then
			If gstrRadioSelect = 0 Then
				mtypCWID_RM71BS(mintGroupSelect).M_CWIDChannel = txtCWIDChannel.Text
			End If
			Exit Sub
		End If
		Call SetCondition()
		txtCWIDChannel.Focus()
	End Sub
	
	Private Sub txtCWIDChannel_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtCWIDChannel.KeyPress
		' Only digits and Backspace get through; any other key is swallowed by setting Handled.
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		If KeyAscii <> System.Windows.Forms.Keys.Back Then
			If InStr("0123456789", Chr(KeyAscii)) = 0 Then
				KeyAscii = 0
			End If
		End If
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub cboGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGroup.SelectedIndexChanged
		If mblnInitializing = True Then
			Exit Sub
		End If
		
		' Group items are numbered from 1, so item "3" selects index 2; the controls then show
		' that group.
		mintGroupSelect = CInt(cboGroup.SelectedItem) - 1
		Call SetCondition()
	End Sub
	
	Private Sub cboCWIDInterval_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCWIDInterval.SelectedIndexChanged
		If mblnInitializing = True Then
			Exit Sub
		End If
		
		' The whole form is checked, not just this combo: a bad channel or empty hold-off rejects
		' the new interval and SetCondition puts the stored index back.
		If InputDataCheck = True Then
			If gstrRadioSelect = 0 Then
				mtypCWID_RM71BS(mintGroupSelect).M_CWIDInterval = cboCWIDInterval.SelectedIndex
			End If
			Exit Sub
		End If
		
		Call SetCondition()
	End Sub
	
	Private Sub cboCWIDInhibit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCWIDInhibit.SelectedIndexChanged
		If mblnInitializing = True Then
			Exit Sub
		End If
		
		' Same rule as the interval combo, for the inhibit index.
		If InputDataCheck = True Then
			If gstrRadioSelect = 0 Then
				mtypCWID_RM71BS(mintGroupSelect).M_CWIDInhibit = cboCWIDInhibit.SelectedIndex
			End If
			Exit Sub
		End If
		
		Call SetCondition()
	End Sub
	
	Private Sub cboToneFrequency_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboToneFrequency.SelectedIndexChanged
		If mblnInitializing = True Then
			Exit Sub
		End If
		
		' Same rule as the interval combo, for the tone frequency index.
		If InputDataCheck = True Then
			If gstrRadioSelect = 0 Then
				mtypCWID_RM71BS(mintGroupSelect).M_ToneFrequency = cboToneFrequency.SelectedIndex
			End If
			Exit Sub
		End If
		
		Call SetCondition()
	End Sub
	
	Private Sub cboCodeSpeed_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCodeSpeed.SelectedIndexChanged
		If mblnInitializing = True Then
			Exit Sub
		End If
		
		' Same rule as the interval combo, for the code speed index.
		If InputDataCheck = True Then
			If gstrRadioSelect = 0 Then
				mtypCWID_RM71BS(mintGroupSelect).M_CodeSpeed = cboCodeSpeed.SelectedIndex
			End If
			Exit Sub
		End If
		
		Call SetCondition()
	End Sub
	
	Private Sub txtHoldOffTimer_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtHoldOffTimer.Leave
		' The hold-off text is stored as typed once it checks as 0 to 255.
		If InputDataCheck = True Then
			If gstrRadioSelect = 0 Then
				mtypCWID_RM71BS(mintGroupSelect).M_HoldOffTimer = txtHoldOffTimer.Text
			End If
			Exit Sub
		End If
		Call SetCondition()
		txtHoldOffTimer.Focus()
	End Sub
	
	Private Sub txtHoldOffTimer_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtHoldOffTimer.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		If KeyAscii <> System.Windows.Forms.Keys.Back Then
			If InStr("0123456789", Chr(KeyAscii)) = 0 Then
				KeyAscii = 0
			End If
		End If
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub txtCWIDCode_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCWIDCode.Leave
		' Only channel and hold-off are checked here, so the code text is stored whenever those
		' pass; its characters are limited by its KeyPress handler.
		If InputDataCheck = True Then
			If gstrRadioSelect = 0 Then
				mtypCWID_RM71BS(mintGroupSelect).M_CWIDCode = txtCWIDCode.Text
			End If
			Exit Sub
		End If
		Call SetCondition()
		txtCWIDCode.Focus()
	End Sub
	
	Private Sub txtCWIDCode_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtCWIDCode.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		If KeyAscii <> System.Windows.Forms.Keys.Back Then
			' Letters, digits, '/' and space are allowed, matching the tooltip set in the
			' constructor.
			If InStr("0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz/ ", Chr(KeyAscii)) = 0 Then
				KeyAscii = 0
			End If
		End If
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Clicking this label does nothing.
	''' </summary>
	Private Sub _lblCWIDMenu_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _lblCWIDMenu_7.Click
		
	End Sub
	
End Class
