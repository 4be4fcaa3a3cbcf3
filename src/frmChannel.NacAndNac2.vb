' Event handlers for one row of the channel grid: a popup of option buttons that sets a row's
' digital/analog mode, and three indexed text box columns for the NAC, NAC2 and TGID values. Each
' Enter handler records the row in mintCurrentIndex, hides every popup, sends focus back to the
' frequency box if the row has none, loads the stored value for that row from gstrChanPara into a
' module string and scrolls the grid sideways. KeyPress filters and collects keystrokes in
' mstrInputNAC. Leave (or the Enter key) checks the entry with InputDataCheck, then either stores
' the formatted value or restores the previous one. KeyUp moves the cursor through the shared
' gobj* control references and clears them afterwards. The flags mblnInitializing,
' mintEventAction, mblnCancelLeave and mblnCancelRecursive suppress handlers during loading,
' programmatic changes or re-entry.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmChannel
	Inherits System.Windows.Forms.Form


	''' <summary>
	''' CheckedChanged fires for the option that clears as well as the one that becomes checked, so
	''' only the newly checked option does any work. TX rows handle two choices here (0 Analog, 1
	''' Digital); other rows also handle 2 (Mixed). mstrDigiAna keeps the last accepted choice so a
	''' refused change can be undone.
	''' </summary>
	Private Sub optDigiAna_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optDigiAna.CheckedChanged
		Dim Index As Short = optDigiAna.GetIndex(eventSender)
		Dim strMessage As String
		Dim strSoundFile As String
		If eventSender.Checked Then
			
			If mblnInitializing Then
				Exit Sub
			End If
			
			If mintEventAction = 1 Then
				Exit Sub
			End If
			
			If labChanParaTxRx(mintCurrentIndex).Text = "TX" Then
				
				Select Case Index
					
					Case 0
						' On a TX row, Analog is refused while encryption-only is ON in either
						' beep mode. The text box returns to the previous choice from mstrDigiAna,
						' and the popup stays open because the exit comes before fraDigiAna is
						' hidden.
						If txtEncryptionOnly(mintCurrentIndex - 1).Text = "ON (w/o Beep)" Or txtEncryptionOnly(mintCurrentIndex - 1).Text = "ON (w/ Beep)" Then
							
							If gintSoundOnOff Then
								strSoundFile = gstrMediaPath & gstrAttention
								glngPlaySoundA = sndPlaySound(strSoundFile, 2)
							End If
							
							strMessage = LoadResString(10081)
							gintResult = MsgBox(strMessage, MsgBoxStyle.Exclamation, "optDigiAna_CheckedChanged")
							
							txtDigiAna(mintCurrentIndex).Text = mstrDigiAna
							txtDigiAna(mintCurrentIndex).Focus()
							Exit Sub
							
						End If
						
						txtDigiAna(mintCurrentIndex).Text = "Analog"
						mstrDigiAna = "Analog"
						
					Case 1
						txtDigiAna(mintCurrentIndex).Text = "Digital"
						mstrDigiAna = "Digital"
				End Select
				
			Else
				
				Select Case Index
					
					Case 0
						txtDigiAna(mintCurrentIndex).Text = "Analog"
						mstrDigiAna = "Analog"
						
					Case 1
						txtDigiAna(mintCurrentIndex).Text = "Digital"
						mstrDigiAna = "Digital"
						
					Case 2
						txtDigiAna(mintCurrentIndex).Text = "Mixed"
						mstrDigiAna = "Mixed"
				End Select
			End If
			
			' blnValidControl returns the control array of the next field after this column
			' (direction 1), taken from the box's Tag. Focus moves there, then the shared
			' reference is released and the popup closed.
			gobjAfterCont = blnValidControl(mintCurrentIndex, txtDigiAna(mintCurrentIndex).Tag, 1)
			gobjAfterCont(mintCurrentIndex).Focus()
			gobjAfterCont = Nothing
			fraDigiAna.Visible = False
		End If
	End Sub
	
	
	Private Sub txtNAC_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtNAC.Enter
		Dim Index As Short = txtNAC.GetIndex(eventSender)
		
		' This is set first because the popup handlers and KeyUp index their controls with
		' mintCurrentIndex rather than with the sender.
		mintCurrentIndex = Index
		
		' Every popup is closed so that at most one is open while this box has focus. The CTC and
		' DCS frames are indexed by the selected radio type.
		fraMode.Visible = False
		fraWNSelect.Visible = False
		fraScan.Visible = False
		fraTxPower.Visible = False
		fraPMFM.Visible = False
		fraINV.Visible = False
		fraSR.Visible = False
		fraReference.Visible = False
		
		fraCTC(gstrRadioSelect).Visible = False
		fraDCS(gstrRadioSelect).Visible = False

		fraHelp.Visible = False
		fraDigiAna.Visible = False
		fraALGID.Visible = False
		fraIMBEEncryption.Visible = False
		fraLSDEncryption.Visible = False
		fraLCEncryption.Visible = False
		fraEncryption.Visible = False
		fraThrough.Visible = False
		fraEncryptionOnly.Visible = False
		picShadow.Visible = False
		
		gblnResult = blnInputCheck(Index)
		
		' A row without a frequency cannot take a NAC, so focus goes back to that row's frequency
		' box.
		If txtFrequency(Index).Text = "" Then
			txtFrequency(Index).Focus()
		Else
			
			' The grid shows a window of rows scrolled by vscChanPara, so the data row is scroll
			' value plus visible index. For example, scroll 32 and Index 3 give row 35; column 16
			' holds the NAC. mstrDecNAC keeps this value so a rejected entry can be restored.
			mstrDecNAC = gstrChanPara(vscChanPara.Value + Index, 16)
			
			' The view scrolls right in mintDeltaScroll steps until the box's right edge lies
			' inside Panel1, and Panel2 moves by the negative scroll value. Example: width 600,
			' right edge 900, delta 150 scrolls 0 to 150 to 300, where 300+600 is no longer below
			' 900. Scrolling left takes only one step.
			If HScrollBar1.Value + Panel1.Width < txtNAC(Index).Left + txtNAC(Index).Width Then
				
				Do While HScrollBar1.Value + Panel1.Width < txtNAC(Index).Left + txtNAC(Index).Width
					
					HScrollBar1.Value = HScrollBar1.Value + mintDeltaScroll
					Panel2.Left = -HScrollBar1.Value
					
				Loop 
				
			ElseIf txtNAC(Index).Left < HScrollBar1.Value Then 
				
				HScrollBar1.Value = HScrollBar1.Value - mintDeltaScroll
				Panel2.Left = -HScrollBar1.Value
				
			End If
			
		End If
	End Sub
	
	Private Sub txtNAC_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtNAC.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		' KeyData carries the modifier keys in its high word, so dividing by &H10000 gives 1 for
		' Shift, 2 for Ctrl and 4 for Alt, as the older Shift argument did.
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtNAC.GetIndex(eventSender)
		
		' These keys take the cursor out of the field, so the Leave logic runs first and the entry
		' is checked and stored before navigation.
		If KeyCode = System.Windows.Forms.Keys.PageUp Or KeyCode = System.Windows.Forms.Keys.PageDown Or KeyCode = System.Windows.Forms.Keys.End Or KeyCode = System.Windows.Forms.Keys.Home Or KeyCode = System.Windows.Forms.Keys.Down Then
			txtNAC_Leave(txtNAC.Item(Index), New System.EventArgs())
		End If
		
		' The whole control array is passed, not the single box; blnCurSolCtrl uses Index to pick
		' the row. When it returns False the reference is cleared and nothing else runs.
		gobjCurrentCont = txtNAC
		
		If Not blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1) Then
			gobjCurrentCont = Nothing
			Exit Sub
		End If
		
		gblnResult = blnInputCheck(Index)
		
		If txtFrequency(Index).Text = "" Then
			txtFrequency(Index).Focus()
		End If
		
		
	End Sub
	
	''' <summary>
	''' mstrInputNAC mirrors what the user has typed in the current edit. Backspace is not blocked,
	''' so the box deletes normally while the mirror loses its last character.
	''' </summary>
	Private Sub txtNAC_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtNAC.KeyPress
		Dim Index As Short = txtNAC.GetIndex(eventSender)
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		If KeyAscii = 8 Then
			
			If Len(mstrInputNAC) > 0 Then
				mstrInputNAC = Mid(mstrInputNAC, 1, Len(mstrInputNAC) - 1)
			End If
			
		Else
			
			' An empty box, or one whose text is selected and about to be replaced, starts a new
			' entry. The first character may be a digit or "$", and "$" marks hexadecimal entry.
			If Len(txtNAC(Index).Text) = 0 Or (Len(txtNAC(Index).Text) <> 0 And txtNAC(Index).SelectionLength <> 0) Then
				
				If InStr("0123456789$", Chr(KeyAscii)) = 0 Then
					
					KeyAscii = 0
					
				Else
					
					' A new entry restarts the mirror with just this character rather than
					' appending to it.
					mstrInputNAC = UCase(Chr(KeyAscii))
					
				End If
				
			ElseIf Mid(txtNAC(Index).Text, 1, 1) = "$" Then 
				
				' A "$" entry allows "$" plus up to three hex digits. For example, "$1A" has
				' length 3 and accepts one more digit to become "$1A2"; after that every key is
				' refused. Lowercase hex is stored upper case in the mirror.
				If Len(txtNAC(Index).Text) < 4 Then
					
					If InStr("0123456789ABCDEFabcdef", Chr(KeyAscii)) = 0 Then
						
						KeyAscii = 0
						
					Else
						
						mstrInputNAC = mstrInputNAC & UCase(Chr(KeyAscii))
						
					End If
					
				Else
					
					KeyAscii = 0
					
				End If
				
			Else
				
				' A decimal entry allows up to four digits, and a "$" after the first character is
				' refused.
				If Len(txtNAC(Index).Text) < 4 Then
					
					If InStr("0123456789", Chr(KeyAscii)) = 0 Then
						
						KeyAscii = 0
						
					Else
						
						mstrInputNAC = mstrInputNAC & UCase(Chr(KeyAscii))
						
					End If
					
				Else
					
					KeyAscii = 0
					
				End If
				
			End If
			
		End If
		
		' A zeroed KeyAscii marks the character as rejected; setting Handled keeps it out of the
		' box.
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub txtNAC_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtNAC.KeyUp
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim intPosStart As Integer
		Dim intCurrentIndex As Short
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtNAC.GetIndex(eventSender)
		
		' Key codes 65 to 70 are the A to F keys. Assigning Text moves the caret, so its position
		' is saved and restored around the upper-casing.
		If 65 <= KeyCode And KeyCode <= 70 Then
			
			intPosStart = txtNAC(Index).SelectionStart
			txtNAC(Index).Text = txtNAC(Index).Text.ToUpper()
			txtNAC(Index).SelectionStart = intPosStart
			
		ElseIf KeyCode = 13 Then 
			
			' On Enter, a valid entry is shown through ConvDecString and written to column 16, but
			' only when gstrRadioSelect is 0. An invalid entry shows the saved mstrDecNAC again.
			' Writing Text can also trigger TextChanged when automatic setting is on.
			If InputDataCheck(Index, 0) Then
				If gstrRadioSelect = 0 Then
					'UPGRADE_WARNING: Couldn't resolve default property of object ConvDecString(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					txtNAC(Index).Text = ConvDecString(mstrDecNAC, 3)
					gstrChanPara(vscChanPara.Value + Index, 16) = mstrDecNAC
				End If
			Else
				'UPGRADE_WARNING: Couldn't resolve default property of object ConvDecString(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				txtNAC(Index).Text = ConvDecString(mstrDecNAC, 3)
			End If
			
			mstrInputNAC = ""
			
			' Focus moves by absolute row. An even row goes to its TGID box. An odd row goes to
			' the next row's frequency box, or to its own on the last visible row 15. Example at
			' scroll 0: index 4 goes to TGID(4), index 5 to frequency(6), index 15 to
			' frequency(15).
			If (Index + vscChanPara.Value) Mod 2 = 0 Then
				txtTGID(Index).Focus()
			Else
				If Index = 15 Then
					txtFrequency(Index).Focus()
				Else
					txtFrequency(Index + 1).Focus()
				End If
			End If
		End If
		
		' The index is copied before the first blnValidControl call, so the "after" lookup uses
		' the index as it stood before the "before" lookup ran.
		intCurrentIndex = mintCurrentIndex
		
		gobjCurrentCont = txtNAC(Index)
		
		' The previous (-1) and next (1) control arrays come from the Tag, and blnSetCursor
		' chooses between them by KeyCode. All three shared references are cleared afterwards so
		' no other handler sees stale controls.
		gobjBeforeCont = blnValidControl(mintCurrentIndex, txtNAC(Index).Tag, -1)
		
		gobjAfterCont = blnValidControl(intCurrentIndex, txtNAC(Index).Tag, 1)
		
		gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(intCurrentIndex), KeyCode)
		
		gobjCurrentCont = Nothing
		gobjBeforeCont = Nothing
		gobjAfterCont = Nothing
		
		' After Up (38) or Down (40) the whole text is selected, so the next keystroke starts a
		' new entry in KeyPress.
		If KeyCode = 38 Or KeyCode = 40 Then
			txtNAC(Index).SelectionStart = 0
			txtNAC(Index).SelectionLength = Len(txtNAC(Index).Text)
		End If
	End Sub
	
	Private Sub txtNAC_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtNAC.Leave
		Dim Index As Short = txtNAC.GetIndex(eventSender)
		
		' mblnCancelLeave suppresses validation while focus is being moved programmatically.
		If mblnCancelLeave = True Then
			Exit Sub
		End If
		
		' A second argument of 0 checks the NAC column; the NAC2 handler passes 1. For radio types
		' other than 0, a valid entry changes neither the display nor gstrChanPara.
		If InputDataCheck(Index, 0) Then
			
			If gstrRadioSelect = 0 Then
				'UPGRADE_WARNING: Couldn't resolve default property of object ConvDecString(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				txtNAC(Index).Text = ConvDecString(mstrDecNAC, 3)
				gstrChanPara(vscChanPara.Value + Index, 16) = mstrDecNAC
			End If
			
		Else
			
			'UPGRADE_WARNING: Couldn't resolve default property of object ConvDecString(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			txtNAC(Index).Text = ConvDecString(mstrDecNAC, 3)
			
		End If
		
		' Each Leave ends the current typed entry, whether it was accepted or not.
		mstrInputNAC = ""
	End Sub
	
	Private Sub txtNAC_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtNAC.MouseUp
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Dim Index As Short = txtNAC.GetIndex(eventSender)
		
		
		' A click closes the help popup and its shadow, then selects all the text. The nonzero
		' selection makes the next KeyPress treat the key as the first character of a new entry.
		If fraHelp.Visible Then
			fraHelp.Visible = False
			picShadow.Visible = False
		End If
		
		
		txtNAC(Index).SelectionStart = 0
		txtNAC(Index).SelectionLength = Len(txtNAC(Index).Text)
		
	End Sub
	
	
	Private Sub txtNAC_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtNAC.TextChanged
		Dim Index As Short = txtNAC.GetIndex(eventSender)
		
		' Reformatting happens only for user edits with automatic setting on; loading and
		' programmatic updates are skipped.
		If mblnInitializing Then
			Exit Sub
		End If
		
		If mintEventAction = 1 Then
			Exit Sub
		End If
		
		If Not gblnAutoSet Then
			Exit Sub
		End If
		
		' Assigning Text inside this handler raises TextChanged again, so the flag makes that
		' nested call return at once.
		If mblnCancelRecursive Then
			Exit Sub
		End If
		
		'Part of txtNAC_LostFocus
		mblnCancelRecursive = True
		
		' The raw text becomes the current value, is shown in ConvDecString format and is stored
		' in column 16 with each change, not only on Leave.
		mstrDecNAC = txtNAC(Index).Text
		
		'UPGRADE_WARNING: Couldn't resolve default property of object ConvDecString(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		txtNAC(Index).Text = ConvDecString(mstrDecNAC, 3)
		'Part of txtNAC_LostFocus
		gstrChanPara(vscChanPara.Value + Index, 16) = mstrDecNAC
		
		mblnCancelRecursive = False
		
	End Sub
	
	Private Sub txtNAC2_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtNAC2.Enter
		Dim Index As Short = txtNAC2.GetIndex(eventSender)
		
		mintCurrentIndex = Index
		
		fraMode.Visible = False
		fraWNSelect.Visible = False
		fraScan.Visible = False
		fraTxPower.Visible = False
		fraPMFM.Visible = False
		fraINV.Visible = False
		fraSR.Visible = False
		fraReference.Visible = False
		
		fraCTC(gstrRadioSelect).Visible = False
		fraDCS(gstrRadioSelect).Visible = False

		fraHelp.Visible = False
		fraDigiAna.Visible = False
		fraALGID.Visible = False
		fraIMBEEncryption.Visible = False
		fraLSDEncryption.Visible = False
		fraLCEncryption.Visible = False
		fraEncryption.Visible = False
		fraThrough.Visible = False
		fraEncryptionOnly.Visible = False
		picShadow.Visible = False
		
		gblnResult = blnInputCheck(Index)
		
		If txtFrequency(Index).Text = "" Then
			txtFrequency(Index).Focus()
		Else
			
			' NAC2 works like NAC but uses column 17 and shares mstrDecNAC and mstrInputNAC with
			' it; this is safe only because one box has focus at a time.
			mstrDecNAC = gstrChanPara(vscChanPara.Value + Index, 17)
			
			If HScrollBar1.Value + Panel1.Width < txtNAC2(Index).Left + txtNAC2(Index).Width Then
				
				' Same scroll rule as the NAC box: step right until the right edge is inside the
				' visible width, or step left once.
				Do While HScrollBar1.Value + Panel1.Width < txtNAC2(Index).Left + txtNAC2(Index).Width
					
					HScrollBar1.Value = HScrollBar1.Value + mintDeltaScroll
					Panel2.Left = -HScrollBar1.Value
					
				Loop 
				
			ElseIf txtNAC2(Index).Left < HScrollBar1.Value Then 
				
				HScrollBar1.Value = HScrollBar1.Value - mintDeltaScroll
				Panel2.Left = -HScrollBar1.Value
				
			End If
			
		End If
	End Sub
	
	Private Sub txtNAC2_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtNAC2.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtNAC2.GetIndex(eventSender)
		
		If KeyCode = System.Windows.Forms.Keys.PageUp Or KeyCode = System.Windows.Forms.Keys.PageDown Or KeyCode = System.Windows.Forms.Keys.End Or KeyCode = System.Windows.Forms.Keys.Home Or KeyCode = System.Windows.Forms.Keys.Down Then
			txtNAC2_Leave(txtNAC2.Item(Index), New System.EventArgs())
		End If
		
		gobjCurrentCont = txtNAC2
		
		If Not blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1) Then
			gobjCurrentCont = Nothing
			Exit Sub
		End If
		
		gblnResult = blnInputCheck(Index)
		
		If txtFrequency(Index).Text = "" Then
			txtFrequency(Index).Focus()
		End If
		
		
	End Sub
	
	''' <summary>
	''' Uses the same character rules as the NAC box: "$" plus three hex digits, or four decimal
	''' digits.
	''' </summary>
	Private Sub txtNAC2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtNAC2.KeyPress
		Dim Index As Short = txtNAC2.GetIndex(eventSender)
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		If KeyAscii = 8 Then
			
			If Len(mstrInputNAC) > 0 Then
				mstrInputNAC = Mid(mstrInputNAC, 1, Len(mstrInputNAC) - 1)
			End If
			
		Else
			
			If Len(txtNAC2(Index).Text) = 0 Or (Len(txtNAC2(Index).Text) <> 0 And txtNAC2(Index).SelectionLength <> 0) Then
				
				If InStr("0123456789$", Chr(KeyAscii)) = 0 Then
					
					KeyAscii = 0
					
				Else
					
					mstrInputNAC = UCase(Chr(KeyAscii))
					
				End If
				
			ElseIf Mid(txtNAC2(Index).Text, 1, 1) = "$" Then 
				
				If Len(txtNAC2(Index).Text) < 4 Then
					
					If InStr("0123456789ABCDEFabcdef", Chr(KeyAscii)) = 0 Then
						
						KeyAscii = 0
						
					Else
						
						mstrInputNAC = mstrInputNAC & UCase(Chr(KeyAscii))
						
					End If
					
				Else
					
					KeyAscii = 0
					
				End If
				
			Else
				
				If Len(txtNAC2(Index).Text) < 4 Then
					
					If InStr("0123456789", Chr(KeyAscii)) = 0 Then
						
						KeyAscii = 0
						
					Else
						
						mstrInputNAC = mstrInputNAC & UCase(Chr(KeyAscii))
						
					End If
					
				Else
					
					KeyAscii = 0
					
				End If
				
			End If
			
		End If
		
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub txtNAC2_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtNAC2.KeyUp
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim intPosStart As Integer
		Dim intCurrentIndex As Short
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtNAC2.GetIndex(eventSender)
		
		
		If 65 <= KeyCode And KeyCode <= 70 Then
			
			intPosStart = txtNAC2(Index).SelectionStart
			txtNAC2(Index).Text = txtNAC2(Index).Text.ToUpper()
			txtNAC2(Index).SelectionStart = intPosStart
			
		ElseIf KeyCode = 13 Then 
			' Enter only validates and stores through Leave and then returns, so unlike the NAC
			' box it neither moves focus nor runs cursor navigation.
			txtNAC2_Leave(eventSender, eventArgs)
			Exit Sub
		End If

		intCurrentIndex = mintCurrentIndex
		
		gobjCurrentCont = txtNAC2(Index)
		
		gobjBeforeCont = blnValidControl(mintCurrentIndex, txtNAC2(Index).Tag, -1)
		
		gobjAfterCont = blnValidControl(intCurrentIndex, txtNAC2(Index).Tag, 1)
		
		gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(intCurrentIndex), KeyCode)
		
		gobjCurrentCont = Nothing
		gobjBeforeCont = Nothing
		gobjAfterCont = Nothing
		
		If KeyCode = 38 Or KeyCode = 40 Then
			txtNAC2(Index).SelectionStart = 0
			txtNAC2(Index).SelectionLength = Len(txtNAC2(Index).Text)
		End If
		
	End Sub
	
	Private Sub txtNAC2_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtNAC2.Leave
		Dim Index As Short = txtNAC2.GetIndex(eventSender)
		
		If mblnCancelLeave = True Then
			Exit Sub
		End If
		
		
		' A second argument of 1 checks the NAC2 column. An empty box is valid and stored as "0",
		' so a blank NAC2 and zero are the same value.
		If InputDataCheck(Index, 1) Then
			
			If gstrRadioSelect = 0 Then
				
				If txtNAC2(Index).Text = "" Then
					mstrDecNAC = "0"
				Else
					'UPGRADE_WARNING: Couldn't resolve default property of object ConvDecString(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					txtNAC2(Index).Text = ConvDecString(mstrDecNAC, 3)
				End If
				
				gstrChanPara(vscChanPara.Value + Index, 17) = mstrDecNAC
				
			End If
			
		Else
			
			' When the check fails, a saved value of "0" is shown as an empty box, matching how an
			' empty box is stored.
			If mstrDecNAC = "0" Then
				txtNAC2(Index).Text = ""
			Else
				'UPGRADE_WARNING: Couldn't resolve default property of object ConvDecString(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				txtNAC2(Index).Text = ConvDecString(mstrDecNAC, 3)
			End If
			
		End If
		
		mstrInputNAC = ""
	End Sub
	
	Private Sub txtNAC2_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtNAC2.MouseUp
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Dim Index As Short = txtNAC2.GetIndex(eventSender)
		
		If fraHelp.Visible Then
			fraHelp.Visible = False
			picShadow.Visible = False
		End If
		
		txtNAC2(Index).SelectionStart = 0
		txtNAC2(Index).SelectionLength = Len(txtNAC2(Index).Text)
		
	End Sub
	
	
	''' <summary>
	''' Same re-entry guard and live storage as the NAC box, but the value goes to column 17.
	''' </summary>
	Private Sub txtNAC2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtNAC2.TextChanged
		Dim Index As Short = txtNAC2.GetIndex(eventSender)
		
		If mblnInitializing Then
			Exit Sub
		End If
		
		If mintEventAction = 1 Then
			Exit Sub
		End If
		
		If Not gblnAutoSet Then
			Exit Sub
		End If
		
		If mblnCancelRecursive Then
			Exit Sub
		End If
		
		'Part of txtNAC_LostFocus
		mblnCancelRecursive = True
		
		mstrDecNAC = txtNAC2(Index).Text
		
		'UPGRADE_WARNING: Couldn't resolve default property of object ConvDecString(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		txtNAC2(Index).Text = ConvDecString(mstrDecNAC, 3)
		'Part of txtNAC_LostFocus
		
		gstrChanPara(vscChanPara.Value + Index, 17) = mstrDecNAC
		
		
		mblnCancelRecursive = False
	End Sub

	Private Sub txtTGID_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTGID.Enter
		Dim Index As Short = txtTGID.GetIndex(eventSender)
		
		mintCurrentIndex = Index
		
		fraMode.Visible = False
		fraWNSelect.Visible = False
		fraScan.Visible = False
		fraTxPower.Visible = False
		fraPMFM.Visible = False
		fraINV.Visible = False
		fraSR.Visible = False
		fraReference.Visible = False
		fraCTC(gstrRadioSelect).Visible = False
		fraDCS(gstrRadioSelect).Visible = False

		fraHelp.Visible = False
		fraDigiAna.Visible = False
		fraALGID.Visible = False
		fraIMBEEncryption.Visible = False
		fraLSDEncryption.Visible = False
		fraLCEncryption.Visible = False
		fraEncryption.Visible = False
		fraThrough.Visible = False
		fraEncryptionOnly.Visible = False
		picShadow.Visible = False
		
		gblnResult = blnInputCheck(Index)
		
		If txtFrequency(Index).Text = "" Then
			txtFrequency(Index).Focus()
		Else
			
			' Column 18 holds the TGID, and its value is kept in mstrDecTGID rather than the NAC
			' string.
			mstrDecTGID = gstrChanPara(vscChanPara.Value + Index, 18)
			
			' Unlike the NAC boxes, this scrolls one step in either direction even if the box is
			' still partly hidden.
			If HScrollBar1.Value + Panel1.Width < txtTGID(Index).Left + txtTGID(Index).Width Then
				
				HScrollBar1.Value = HScrollBar1.Value + mintDeltaScroll
				Panel2.Left = -HScrollBar1.Value
				
			ElseIf txtTGID(Index).Left < HScrollBar1.Value Then 
				
				HScrollBar1.Value = HScrollBar1.Value - mintDeltaScroll
				Panel2.Left = -HScrollBar1.Value
				
			End If
			
		End If
	End Sub
	
	Private Sub txtTGID_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtTGID.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtTGID.GetIndex(eventSender)
		
		' Navigation keys run the TGID Leave logic first, so the entry is checked before the
		' cursor moves.
		If KeyCode = System.Windows.Forms.Keys.PageUp Or KeyCode = System.Windows.Forms.Keys.PageDown Or KeyCode = System.Windows.Forms.Keys.End Or KeyCode = System.Windows.Forms.Keys.Home Or KeyCode = System.Windows.Forms.Keys.Down Then
			txtTGID_Leave(txtTGID.Item(Index), New System.EventArgs())
		End If
		
		' As in the NAC boxes, the whole TGID array goes to blnCurSolCtrl, and a False result ends
		' the handler with the reference cleared.
		gobjCurrentCont = txtTGID
		
		If Not blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1) Then
			gobjCurrentCont = Nothing
			Exit Sub
		End If
		
		gblnResult = blnInputCheck(Index)
		
		If txtFrequency(Index).Text = "" Then
			txtFrequency(Index).Focus()
		End If
		
		
	End Sub
	
End Class
