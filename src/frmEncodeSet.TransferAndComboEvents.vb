' Handles keyboard, mouse and focus events for the transfer-number text box and the change and key
' events of the encode-setting combo boxes on frmEncodeSet. A value is stored only after
' InputDataCheck returns True. It goes into the group record mtypEncodeSetRM71BS(mintGroupSelect)
' when gstrRadioSelect is 0, or into the single mtypEncodeSet otherwise; if the check fails,
' SetCondition is called instead. The text box is edited in overwrite style: KeyDown turns the key
' into a character code and flags disallowed keys in mblnInvalidData, KeyPress swallows the
' flagged character, and KeyUp upper-cases and pads the text and re-selects one character at the
' position tracked in mintSelStart. mblnInitializing silences the combo handlers while the form
' fills its controls, and mblnActionFlg also guards the tone set and tone period pair.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmEncodeSet
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Runs before KeyPress for the same key. It maps the key to a character code and checks it
	''' against mstrValidData. When the character must be dropped it sets mblnInvalidData, which
	''' txtTranferNo_KeyPress acts on. Arrow keys only move mintSelStart here; KeyUp applies it to
	''' the box.
	''' </summary>
	Private Sub txtTranferNo_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtTranferNo.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		' KeyData carries the modifier flags above the low 16 bits, so dividing by &H10000 gives 1
		' for Shift, 2 for Ctrl and 4 for Alt. A combination such as Ctrl+Shift gives 3, matches
		' no case below and leaves intKeyCode at 0.
		Dim Shift As Short = eventArgs.KeyData \ &H10000
	Dim intKeyCode As Short
	Dim intKey As Short
	mblnInvalidData = False
	
	Select Case Shift
		Case 0
			' Number-pad keys 96 to 105 are lowered by &H30 to 48 to 57, the codes of the
			' characters 0 to 9, so they match mstrValidData like the top-row digits. Key 106
			' becomes 42, the code of an asterisk.
			If KeyCode >= System.Windows.Forms.Keys.NumPad0 And KeyCode <= System.Windows.Forms.Keys.NumPad9 Then
				intKeyCode = KeyCode - &H30s
			ElseIf KeyCode = 106 Then 
				intKeyCode = KeyCode - 64
			Else
				intKeyCode = KeyCode
			End If
		Case 1
			' With Shift held, key 51 becomes 35, the code of #, and key 186 becomes 42. The Shift
			' key itself keeps its code, and every other shifted key, like every Ctrl key, is
			' given 255.
			If KeyCode = 51 Then 
				intKeyCode = KeyCode - 16
			ElseIf KeyCode = 186 Then 
				intKeyCode = KeyCode - 144
			ElseIf KeyCode = System.Windows.Forms.Keys.ShiftKey Then 
				intKeyCode = KeyCode
			Else
				intKeyCode = 255
			End If
		Case 2
			intKeyCode = 255
	End Select
	
	Select Case intKeyCode
	' Backspace collapses the selection and puts the caret just after mintSelStart, so the
	' character that was selected is the one the TextBox deletes. KeyUp then pads the text and
	' steps mintSelStart back.
	Case 8
		txtTranferNo.SelectionLength = 0
		txtTranferNo.SelectionStart = mintSelStart + 1
		If mintSelStart < 0 Then
			mintSelStart = 0
		End If
	Case 37
		mintSelStart = mintSelStart - 1
		If mintSelStart < 0 Then
			mintSelStart = 0
		End If
	Case 39
		mintSelStart = mintSelStart + 1
		' Right stops at index Len - 1, the last character, because the selection covers one
		' character rather than the gap after it.
		If mintSelStart >= Len(txtTranferNo.Text) Then
			mintSelStart = Len(txtTranferNo.Text) - 1
		End If
	' Escape saves the text and closes the form only when InputDataCheck passes. Otherwise
	' SetCondition runs, focus returns to the box and txtEndForcus is set to "1", the same failure
	' branch txtTranferNo_Leave uses.
	Case 27
		If InputDataCheck = True Then
		If gstrRadioSelect = 0 Then
			mtypEncodeSetRM71BS(mintGroupSelect).E_TransferNo = txtTranferNo.Text
		Else
			mtypEncodeSet.E_TransferNo = txtTranferNo.Text
		End If
		txtEndForcus.Text = ""
		Me.Close()
	Else
		Call SetCondition()
		txtTranferNo.Focus()
		txtEndForcus.Text = "1"
	End If
	Case Else
	' Any other code is accepted as soon as Chr(intKeyCode) occurs in mstrValidData, leaving
	' mblnInvalidData False. Exit Sub skips the rejection below.
	For intKey = 1 To Len(mstrValidData)
		If Mid(mstrValidData, intKey, 1) = Chr(intKeyCode) Then
			'OK
			Exit Sub
		End If
	Next 
	' Shift, Delete and any key pressed with Ctrl or Alt pass without a character check. Anything
	' else puts the caret back at mintSelStart and marks the keystroke so KeyPress discards its
	' character.
	If (intKeyCode = System.Windows.Forms.Keys.ShiftKey) Or (intKeyCode = System.Windows.Forms.Keys.Delete) Or (Shift = 2) Or (Shift = 4) Then
		'OK
	Else
		txtTranferNo.SelectionStart = mintSelStart
		mblnInvalidData = True
	End If
	End Select
	End Sub
	
	''' <summary>
	''' A character flagged in KeyDown is marked handled so the TextBox never inserts it. The flag
	''' is cleared here, so it affects a single keystroke.
	''' </summary>
	Private Sub txtTranferNo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTranferNo.KeyPress
	If mblnInvalidData = True Then
		e.Handled = True
		mblnInvalidData = False
	End If
	End Sub
	
	''' <summary>
	''' Repeats the key translation of KeyDown, then tidies the text after the TextBox has applied
	''' the key. It finishes by re-selecting one character at mintSelStart for every key.
	''' </summary>
	Private Sub txtTranferNo_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtTranferNo.KeyUp
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
	Dim intKeyCode, intKey As Short
	
	Select Case Shift
		Case 0
			If KeyCode >= System.Windows.Forms.Keys.NumPad0 And KeyCode <= System.Windows.Forms.Keys.NumPad9 Then
				intKeyCode = KeyCode - &H30s
			ElseIf KeyCode = 106 Then 
				intKeyCode = KeyCode - 64
			Else
				intKeyCode = KeyCode
			End If
		Case 1
			If KeyCode = 51 Then 
				intKeyCode = KeyCode - 16
			ElseIf KeyCode = 186 Then 
				intKeyCode = KeyCode - 144
			ElseIf KeyCode = System.Windows.Forms.Keys.ShiftKey Then 
				intKeyCode = KeyCode
			Else
				intKeyCode = 255
			End If
		Case 2
			intKeyCode = 255
	End Select
	
	' Assigning Text resets the caret, which is why SelectionStart and SelectionLength are set
	' again at the end.
	txtTranferNo.Text = UCase(txtTranferNo.Text)
	
	Select Case intKeyCode
	' After a Backspace the text is one character shorter. The For loop appends mstrFixData while
	' the length is below MaxLength, so the field keeps its full width. For example, with
	' MaxLength 4 and "12" left, passes 2 to 4 append until the length reaches 4. Because the pass
	' count is bounded, an empty mstrFixData cannot loop forever.
	Case 8
		'BS
		For intKey = Len(txtTranferNo.Text) To txtTranferNo.MaxLength
			If Len(txtTranferNo.Text) < txtTranferNo.MaxLength Then
				txtTranferNo.Text = txtTranferNo.Text & mstrFixData
			End If
		Next 
		If mintSelStart > 0 Then
			mintSelStart = mintSelStart - 1
		End If
	' Delete pads the same way but leaves mintSelStart unchanged, since the removed character was
	' the one at the selection and the next one has moved into its place.
	Case 46
		For intKey = Len(txtTranferNo.Text) To txtTranferNo.MaxLength
			If Len(txtTranferNo.Text) < txtTranferNo.MaxLength Then
				txtTranferNo.Text = txtTranferNo.Text & mstrFixData
			End If
		Next 
	' Up moves the selection one character to the right and Down one to the left, each kept within
	' the text.
	Case 38
		If mintSelStart < (Len(txtTranferNo.Text) - 1) Then
			mintSelStart = mintSelStart + 1
		End If
	Case 40
		If mintSelStart > 0 Then
			mintSelStart = mintSelStart - 1
		End If
	' An accepted character advances the selection once for each place it occurs in mstrValidData.
	' The selection stops at the last character, so typing on the final position keeps overwriting
	' it.
	Case Else
	For intKey = 1 To Len(mstrValidData)
		If Mid(mstrValidData, intKey, 1) = Chr(intKeyCode) Then
			mintSelStart = mintSelStart + 1
			If mintSelStart >= Len(txtTranferNo.Text) Then
				mintSelStart = Len(txtTranferNo.Text) - 1
			End If
		End If
	Next 
	End Select
	' With exactly one character selected, the next typed character replaces it instead of being
	' inserted.
	txtTranferNo.SelectionStart = mintSelStart
	txtTranferNo.SelectionLength = 1
	End Sub
	
	''' <summary>
	''' A click drops wherever the mouse put the caret and restarts editing at the first character.
	''' With empty text, only mintSelStart is reset.
	''' </summary>
	Private Sub txtTranferNo_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtTranferNo.MouseUp
		Dim Button As Short = eventArgs.Button \ &H100000
	Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
	Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
	Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
	
	mintSelStart = 0
	If Len(txtTranferNo.Text) < 1 Then
		Exit Sub
	End If
	
	txtTranferNo.SelectionStart = 0
	txtTranferNo.SelectionLength = 1
	End Sub
	
	''' <summary>
	''' Leaving the box runs the same validation as Escape without closing the form. On failure
	''' Focus pulls input back and txtEndForcus becomes "1"; on success txtEndForcus is cleared.
	''' </summary>
	Private Sub txtTranferNo_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTranferNo.Leave
		If InputDataCheck = True Then
		If gstrRadioSelect = 0 Then
			mtypEncodeSetRM71BS(mintGroupSelect).E_TransferNo = txtTranferNo.Text
		Else
			mtypEncodeSet.E_TransferNo = txtTranferNo.Text
		End If
		txtEndForcus.Text = ""
	Else
		Call SetCondition()
		txtTranferNo.Focus()
		txtEndForcus.Text = "1"
	End If
	End Sub
	
	''' <summary>
	''' The combo handlers share one pattern. They are ignored while mblnInitializing is set, so
	''' filling the lists does not write back. Otherwise the new SelectedIndex is stored in the
	''' group record for mintGroupSelect when gstrRadioSelect is 0, or else in mtypEncodeSet, once
	''' InputDataCheck passes; SetCondition is called when it fails.
	''' </summary>
	Private Sub cboAniEncodeMode_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboAniEncodeMode.SelectedIndexChanged
		If mblnInitializing = True Then Exit Sub
	If InputDataCheck = True Then
		If gstrRadioSelect = 0 Then
			mtypEncodeSetRM71BS(mintGroupSelect).E_AniEncodeMode = cboAniEncodeMode.SelectedIndex
		Else
			mtypEncodeSet.E_AniEncodeMode = cboAniEncodeMode.SelectedIndex
		End If
	Else
		Call SetCondition()
	End If
	End Sub
	
	Private Sub cboBpauseTime_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboBpauseTime.SelectedIndexChanged
		If mblnInitializing = True Then Exit Sub
	If InputDataCheck = True Then
		If gstrRadioSelect = 0 Then
			mtypEncodeSetRM71BS(mintGroupSelect).E_BPauseTime = cboBpauseTime.SelectedIndex
		Else
			mtypEncodeSet.E_BPauseTime = cboBpauseTime.SelectedIndex
		End If
	Else
		Call SetCondition()
	End If
	End Sub
	
	Private Sub cboEmergencyAlarm_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboEmergencyAlarm.SelectedIndexChanged
		If mblnInitializing = True Then Exit Sub
	If InputDataCheck = True Then
		If gstrRadioSelect = 0 Then
			mtypEncodeSetRM71BS(mintGroupSelect).E_EmergencyAlarm = cboEmergencyAlarm.SelectedIndex
		Else
			mtypEncodeSet.E_EmergencyAlarm = cboEmergencyAlarm.SelectedIndex
		End If
	Else
		Call SetCondition()
	End If
	End Sub
	
	Private Sub cboEmergencyMode_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboEmergencyMode.SelectedIndexChanged
		If mblnInitializing = True Then Exit Sub
	If InputDataCheck = True Then
		If gstrRadioSelect = 0 Then
			mtypEncodeSetRM71BS(mintGroupSelect).E_EmergencyMode = cboEmergencyMode.SelectedIndex
		Else
			mtypEncodeSet.E_EmergencyMode = cboEmergencyMode.SelectedIndex
		End If
	Else
		Call SetCondition()
	End If
	End Sub
	
	Private Sub cboEmergencyTime_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboEmergencyTime.SelectedIndexChanged
		If mblnInitializing = True Then Exit Sub
	If InputDataCheck = True Then
		If gstrRadioSelect = 0 Then
			mtypEncodeSetRM71BS(mintGroupSelect).E_EmergencyTime = cboEmergencyTime.SelectedIndex
		Else
			mtypEncodeSet.E_EmergencyTime = cboEmergencyTime.SelectedIndex
		End If
	Else
		Call SetCondition()
	End If
	End Sub
	
	Private Sub cboRFirstToneTime_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboRFirstToneTime.SelectedIndexChanged
		If mblnInitializing = True Then Exit Sub
	If InputDataCheck = True Then
		If gstrRadioSelect = 0 Then
			mtypEncodeSetRM71BS(mintGroupSelect).E_RFirstToneTime = cboRFirstToneTime.SelectedIndex
		Else
			mtypEncodeSet.E_RFirstToneTime = cboRFirstToneTime.SelectedIndex
		End If
	Else
		Call SetCondition()
	End If
	End Sub
	
	Private Sub cboSingleToneEncodeTime_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboSingleToneEncodeTime.SelectedIndexChanged
		If mblnInitializing = True Then Exit Sub
	If InputDataCheck = True Then
		If gstrRadioSelect = 0 Then
			mtypEncodeSetRM71BS(mintGroupSelect).E_SingleTone = cboSingleToneEncodeTime.SelectedIndex
		Else
			mtypEncodeSet.E_SingleTone = cboSingleToneEncodeTime.SelectedIndex
		End If
	Else
		Call SetCondition()
	End If
	End Sub
	
	''' <summary>
	''' Choosing a tone set also picks a matching tone period. The new index maps to an ItemData
	''' value, and the first cboTonePeriod item carrying that value becomes the period. That period
	''' is stored in the 5-tone or DTMF field according to E_EncodeMenu.
	''' </summary>
	Private Sub cbo5ToneSet_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo5ToneSet.SelectedIndexChanged
		Dim i As Short
	Dim intDat As Short
	If mblnInitializing = True Then Exit Sub
	If mblnActionFlg = True Then Exit Sub
	If InputDataCheck = True Then
		If gstrRadioSelect = 0 Then
			mtypEncodeSetRM71BS(mintGroupSelect).E_5ToneSet = cbo5ToneSet.SelectedIndex
		Else
			mtypEncodeSet.E_5ToneSet = cbo5ToneSet.SelectedIndex
		End If
		' The index is compared as a string, so "1" To "4" is a text range. Indices 1 to 4 map to
		' 7, and so would 10 to 39. An index with no case, such as 8 or 9, leaves intDat at 0.
		' Example: index 5 gives 3.
		Select Case CStr(cbo5ToneSet.SelectedIndex)
			Case "0"
				intDat = 10
			Case "1" To "4"
				intDat = 7
			Case "5"
				intDat = 3
			Case "6"
				intDat = 4
			Case "7"
				intDat = 7
		End Select
		' In group-select mode only the tone set is stored and the tone period is left as it is.
		If mblnGroupSelect = True Then Exit Sub
		' Example: with intDat 3 and the item at index 2 carrying ItemData 3, index 2 is stored
		' and selected. Menus "0" and "4" use the 5-tone period, and "2" and "6" the DTMF period.
		' Any other menu value, or no item with a matching value, changes nothing.
		For i = 0 To cboTonePeriod.Items.Count - 1
			If VB6.GetItemData(cboTonePeriod, i) = intDat Then
				If gstrRadioSelect = 0 Then
					Select Case mtypEncodeSetRM71BS(mintGroupSelect).E_EncodeMenu
						Case "0", "4"
							mtypEncodeSetRM71BS(mintGroupSelect).E_5TonTonePeriod = i
							' When the index changes, setting SelectedIndex raises
							' cboTonePeriod_SelectedIndexChanged. Unless mblnActionFlg is set,
							' that handler validates and stores the same index again.
							cboTonePeriod.SelectedIndex = Val(mtypEncodeSetRM71BS(mintGroupSelect).E_5TonTonePeriod)
						Case "2", "6"
							mtypEncodeSetRM71BS(mintGroupSelect).E_DtmfTonePeriod = i
							cboTonePeriod.SelectedIndex = Val(mtypEncodeSetRM71BS(mintGroupSelect).E_DtmfTonePeriod)
					End Select
				Else
					Select Case mtypEncodeSet.E_EncodeMenu
						Case "0", "4"
							mtypEncodeSet.E_5TonTonePeriod = i
							cboTonePeriod.SelectedIndex = Val(mtypEncodeSet.E_5TonTonePeriod)
						Case "2", "6"
							mtypEncodeSet.E_DtmfTonePeriod = i
							cboTonePeriod.SelectedIndex = Val(mtypEncodeSet.E_DtmfTonePeriod)
					End Select
				End If
				Exit For
			End If
		Next 
	Else
		Call SetCondition()
	End If
	End Sub
	
	Private Sub cboApauseTime_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboApauseTime.SelectedIndexChanged
		If mblnInitializing = True Then Exit Sub
	If InputDataCheck = True Then
		If gstrRadioSelect = 0 Then
			mtypEncodeSetRM71BS(mintGroupSelect).E_APauseTime = cboApauseTime.SelectedIndex
		Else
			mtypEncodeSet.E_APauseTime = cboApauseTime.SelectedIndex
		End If
	Else
		Call SetCondition()
	End If
	End Sub
	
	Private Sub cboCallingTime_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboCallingTime.SelectedIndexChanged
		If mblnInitializing = True Then Exit Sub
	If InputDataCheck = True Then
		If gstrRadioSelect = 0 Then
			mtypEncodeSetRM71BS(mintGroupSelect).E_CallingTime = cboCallingTime.SelectedIndex
		Else
			mtypEncodeSet.E_CallingTime = cboCallingTime.SelectedIndex
		End If
	Else
		Call SetCondition()
	End If
	End Sub
	
	Private Sub cboEncodeDelay_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboEncodeDelay.SelectedIndexChanged
		If mblnInitializing = True Then Exit Sub
	If InputDataCheck = True Then
		If gstrRadioSelect = 0 Then
			mtypEncodeSetRM71BS(mintGroupSelect).E_EncodeDelay = cboEncodeDelay.SelectedIndex
		Else
			mtypEncodeSet.E_EncodeDelay = cboEncodeDelay.SelectedIndex
		End If
	Else
		Call SetCondition()
	End If
	End Sub
	
	Private Sub cboEncodeDigit_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboEncodeDigit.SelectedIndexChanged
		If mblnInitializing = True Then Exit Sub
	If InputDataCheck = True Then
		If gstrRadioSelect = 0 Then
			mtypEncodeSetRM71BS(mintGroupSelect).E_EncodeDigit = cboEncodeDigit.SelectedIndex
		Else
			mtypEncodeSet.E_EncodeDigit = cboEncodeDigit.SelectedIndex
		End If
	Else
		Call SetCondition()
	End If
	End Sub
	
	Private Sub cboEncodeFormat_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboEncodeFormat.SelectedIndexChanged
		If mblnInitializing = True Then Exit Sub
	If InputDataCheck = True Then
		If gstrRadioSelect = 0 Then
			mtypEncodeSetRM71BS(mintGroupSelect).E_EncodeFormat = cboEncodeFormat.SelectedIndex
		Else
			mtypEncodeSet.E_EncodeFormat = cboEncodeFormat.SelectedIndex
		End If
	Else
		Call SetCondition()
	End If
	End Sub
	
	Private Sub cboFrstToneTime_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboFrstToneTime.SelectedIndexChanged
		If mblnInitializing = True Then Exit Sub
	If InputDataCheck = True Then
		If gstrRadioSelect = 0 Then
			mtypEncodeSetRM71BS(mintGroupSelect).E_FirstToneTime = cboFrstToneTime.SelectedIndex
		Else
			mtypEncodeSet.E_FirstToneTime = cboFrstToneTime.SelectedIndex
		End If
	Else
		Call SetCondition()
	End If
	End Sub
	
	Private Sub cboRepeatToneNo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboRepeatToneNo.SelectedIndexChanged
		If mblnInitializing = True Then Exit Sub
	If InputDataCheck = True Then
		If gstrRadioSelect = 0 Then
			mtypEncodeSetRM71BS(mintGroupSelect).E_RepeatToneNo = cboRepeatToneNo.SelectedIndex
		Else
			mtypEncodeSet.E_RepeatToneNo = cboRepeatToneNo.SelectedIndex
		End If
	Else
		Call SetCondition()
	End If
	End Sub
	
	''' <summary>
	''' The period has no field of its own: E_EncodeMenu decides whether it lands in the 5-tone or
	''' DTMF field. For any other menu value nothing is stored, though InputDataCheck still runs.
	''' </summary>
	Private Sub cboTonePeriod_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboTonePeriod.SelectedIndexChanged
		If mblnInitializing = True Then Exit Sub
	If mblnActionFlg = True Then Exit Sub
	If InputDataCheck = True Then
		If gstrRadioSelect = 0 Then
			Select Case mtypEncodeSetRM71BS(mintGroupSelect).E_EncodeMenu
				Case "0", "4"
					mtypEncodeSetRM71BS(mintGroupSelect).E_5TonTonePeriod = cboTonePeriod.SelectedIndex
				Case "2", "6"
					mtypEncodeSetRM71BS(mintGroupSelect).E_DtmfTonePeriod = cboTonePeriod.SelectedIndex
			End Select
		Else
			Select Case mtypEncodeSet.E_EncodeMenu
				Case "0", "4"
					mtypEncodeSet.E_5TonTonePeriod = cboTonePeriod.SelectedIndex
				Case "2", "6"
					mtypEncodeSet.E_DtmfTonePeriod = cboTonePeriod.SelectedIndex
			End Select
		End If
	Else
		Call SetCondition()
	End If
	End Sub
	
	''' <summary>
	''' Escape closes the form directly, without the InputDataCheck the transfer-number box
	''' performs. The comparison works because the Escape character code, 27, equals Keys.Escape.
	''' </summary>
	Private Sub cbo5ToneSet_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles cbo5ToneSet.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
	Select Case KeyAscii
		Case System.Windows.Forms.Keys.Escape
			Me.Close()
	End Select
	
	If KeyAscii = 0 Then
		eventArgs.Handled = True
	End If
	End Sub
	
	Private Sub cboAniEncodeMode_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles cboAniEncodeMode.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
	Select Case KeyAscii
		Case System.Windows.Forms.Keys.Escape
			Me.Close()
	End Select
	
	If KeyAscii = 0 Then
		eventArgs.Handled = True
	End If
	End Sub
	
	Private Sub cboApauseTime_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles cboApauseTime.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
	Select Case KeyAscii
		Case System.Windows.Forms.Keys.Escape
			Me.Close()
	End Select
	
	If KeyAscii = 0 Then
		eventArgs.Handled = True
	End If
	End Sub
	
	Private Sub cboBpauseTime_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles cboBpauseTime.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
	Select Case KeyAscii
		Case System.Windows.Forms.Keys.Escape
			Me.Close()
	End Select
	
	If KeyAscii = 0 Then
		eventArgs.Handled = True
	End If
	End Sub
	
	Private Sub cboCallingTime_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles cboCallingTime.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
	Select Case KeyAscii
		Case System.Windows.Forms.Keys.Escape
			Me.Close()
	End Select
	
	If KeyAscii = 0 Then
		eventArgs.Handled = True
	End If
	End Sub
	
	Private Sub cboEmergencyAlarm_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles cboEmergencyAlarm.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
	Select Case KeyAscii
		Case System.Windows.Forms.Keys.Escape
			Me.Close()
	End Select
	
	If KeyAscii = 0 Then
		eventArgs.Handled = True
	End If
	End Sub
	
	Private Sub cboEmergencyMode_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles cboEmergencyMode.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
	Select Case KeyAscii
		Case System.Windows.Forms.Keys.Escape
			Me.Close()
	End Select
	
	If KeyAscii = 0 Then
		eventArgs.Handled = True
	End If
	End Sub
	
	Private Sub cboEmergencyTime_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles cboEmergencyTime.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
	Select Case KeyAscii
		Case System.Windows.Forms.Keys.Escape
			Me.Close()
	End Select
	
	If KeyAscii = 0 Then
		eventArgs.Handled = True
	End If
	End Sub
	
	Private Sub cboEncodeDelay_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles cboEncodeDelay.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
	Select Case KeyAscii
		Case System.Windows.Forms.Keys.Escape
			Me.Close()
	End Select
	
	If KeyAscii = 0 Then
		eventArgs.Handled = True
	End If
	End Sub
	
	Private Sub cboEncodeDigit_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles cboEncodeDigit.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
	Select Case KeyAscii
		Case System.Windows.Forms.Keys.Escape
			Me.Close()
	End Select
	
	If KeyAscii = 0 Then
		eventArgs.Handled = True
	End If
	End Sub
	
	Private Sub cboEncodeFormat_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles cboEncodeFormat.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
	Select Case KeyAscii
		Case System.Windows.Forms.Keys.Escape
			Me.Close()
	End Select
	
	If KeyAscii = 0 Then
		eventArgs.Handled = True
	End If
	End Sub
	
	Private Sub cboFrstToneTime_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles cboFrstToneTime.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
	Select Case KeyAscii
		Case System.Windows.Forms.Keys.Escape
			Me.Close()
	End Select
	
	If KeyAscii = 0 Then
		eventArgs.Handled = True
	End If
	End Sub
	
	''' <summary>
	''' Same Escape handling as the other combo key handlers. Characters other than Escape keep the
	''' combo's normal keyboard behaviour.
	''' </summary>
	Private Sub cboRepeatToneNo_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles cboRepeatToneNo.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
	Select Case KeyAscii
		Case System.Windows.Forms.Keys.Escape
			Me.Close()
	End Select
	
	If KeyAscii = 0 Then
		eventArgs.Handled = True
	End If
	End Sub

End Class
