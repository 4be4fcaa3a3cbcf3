' Handles the per-row algorithm, key id and encryption option boxes of the channel grid. Each box
' array is indexed by visible row, and that row plus vscChanPara.Value selects the row of
' gstrChanPara, where column 20 holds the algorithm, 21 the key id and 24 the encryption option.
' The fields mstrALGID, mstrKEYID and mstrEncryption keep the last accepted value, so a box can be
' restored when input is rejected. The Enter handlers shown record the row in mintCurrentIndex and
' hide popup frames, KeyUp handlers navigate through blnValidControl and blnSetCursor, and Leave
' handlers validate and commit.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmChannel
	Inherits System.Windows.Forms.Form
	
	
	Private Sub txtALGID_KeyUp(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)  Handles txtALGID.KeyUp
		 Dim KeyCode As Short = eventArgs.KeyCode
		 ' KeyData divided by &H10000 shifts the modifier bits down, so Shift, Control and Alt
		 ' become 1, 2 and 4.
		 Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtALGID.GetIndex(eventSender)
		Dim temp_KeyCode, temp_index As Short
		Dim strbuf As String
		
		temp_KeyCode = KeyCode
        ' Numeric keypad codes are moved down by 48 to match the digit characters, e.g. NumPad1
        ' (97) becomes 49, which is Chr "1".
        If temp_KeyCode >= Keys.NumPad0 Then
            temp_KeyCode = temp_KeyCode - 48
        End If
		strbuf = txtALGID(Index).Text
		' If the box holds exactly the digit just typed, digits 1 to 3 choose an option button.
		' Clearing and re-setting Checked makes CheckedChanged fire even when that button was
		' already checked. For example, pressing 2 checks optALGID(1) and writes "DES".
		If strbuf = Chr(temp_KeyCode) Then
			
			Select Case strbuf
				
				Case CStr(1), CStr(2), CStr(3)
					optALGID(CDbl(strbuf) - 1).Checked = False
					optALGID(CDbl(strbuf) - 1).Checked = True
					Exit Sub
			End Select
		End If
		
		' Separate index variables are used for the backward (-1) and forward (1) lookups, and
		' each returned array is indexed with the variable passed to its own call.
		temp_index = mintCurrentIndex
		gobjCurrentCont = txtALGID(Index)
		gobjBeforeCont = blnValidControl(mintCurrentIndex, txtALGID(Index).Tag, -1)
		gobjAfterCont = blnValidControl(temp_index, txtALGID(Index).Tag, 1)
		
		' blnSetCursor gets the current, previous and next controls plus the key. Its result is
		' stored but not tested here, and the shared globals are cleared straight after.
		gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(temp_index), KeyCode)
		
		gobjCurrentCont = Nothing
		gobjBeforeCont = Nothing
		gobjAfterCont = Nothing
		' Any typed text is thrown away in favour of the last accepted name, so the box only ever
		' shows a valid algorithm. Selecting all the text lets the next key replace it.
		txtALGID(Index).Text = mstrALGID
		txtALGID(Index).SelectionStart = 0
		txtALGID(Index).SelectionLength = Len(txtALGID(Index).Text)
	End Sub
	
	Private Sub txtALGID_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs)  Handles txtALGID.Leave
		Dim Index As Short = txtALGID.GetIndex(eventSender)
		
		If mblnCancelLeave = True Then
			Exit Sub
		End If
		
		' Only the three algorithm names are accepted. An accepted name is committed together with
		' the row's current key id, and anything else reverts to mstrALGID.
		If txtALGID(Index).Text = "Unencryption" Or txtALGID(Index).Text = "DES" Or txtALGID(Index).Text = "AES" Then
			mstrALGID = txtALGID(Index).Text
			gstrChanPara(vscChanPara.Value + Index, 20) = mstrALGID
			mstrKEYID = txtKEYID(Index).Text
			gstrChanPara(vscChanPara.Value + Index, 21) = mstrKEYID
		Else
			txtALGID(Index).Text = mstrALGID
		End If
	End Sub
	
	Private Sub txtALGID_MouseUp(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)  Handles txtALGID.MouseUp
        Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Dim Index As Short
		
		Index = txtALGID.GetIndex(eventSender)
		' A click closes the help popup and its shadow, then selects the whole text so that typing
		' replaces it.
		If fraHelp.Visible = True Then
			fraHelp.Visible = False
			picShadow.Visible = False
		End If
		txtALGID(Index).SelectionStart = 0
		txtALGID(Index).SelectionLength = Len(txtALGID(Index).Text)
	End Sub
	
	Private Sub txtALGID_TextChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs)  Handles txtALGID.TextChanged
		Dim Index As Short = txtALGID.GetIndex(eventSender)
		
		' During loading, while mintEventAction is 1, or when gblnAutoSet is off, text changes are
		' not written back to gstrChanPara.
		If mblnInitializing = True Then
			Exit Sub
		End If
		
		If mintEventAction = 1 Then
			Exit Sub
		End If
		
		If gblnAutoSet = False Then
			Exit Sub
		End If
		
		' Both the algorithm and the key id column are written, so they stay paired for the row.
		gstrChanPara(vscChanPara.Value + Index, 20) = txtALGID(Index).Text
		gstrChanPara(vscChanPara.Value + Index, 21) = txtKEYID(Index).Text
	End Sub
	
	Private Sub optALGID_Enter(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs)  Handles optALGID.Enter
		
		Dim Index As Short = optALGID.GetIndex(eventSender)
		
		' Entering a button reruns its CheckedChanged handler, which only acts if the button is
		' checked.
		optALGID_CheckedChanged(optALGID.Item(Index), New System.EventArgs())
		
	End Sub
	
	Private Sub optALGID_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs)  Handles optALGID.Leave
		
		' The option buttons are shared across rows, so the row to commit comes from
		' mintCurrentIndex, not from the sender.
		gstrChanPara(vscChanPara.Value + mintCurrentIndex, 20) = txtALGID(mintCurrentIndex).Text
		gstrChanPara(vscChanPara.Value + mintCurrentIndex, 21) = txtKEYID(mintCurrentIndex).Text
		
	End Sub
	
	Private Sub optALGID_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs)  Handles optALGID.CheckedChanged
		
		Dim Index As Short = optALGID.GetIndex(eventSender)
		
		' Checked is read late-bound on the sender. Only the newly checked button acts, and the
		' one being unchecked exits.
		If eventSender.Checked Then
			If mblnInitializing = True Then
				Exit Sub
			End If
			
			
			If mintEventAction = 1 Then
				Exit Sub
			End If
			
			
			Select Case Index
				
				' No encryption forces key id "0", then greys out, disables and empties the
				' encryption option box.
				Case 0
					txtALGID(mintCurrentIndex).Text = "Unencryption"
					mstrALGID = "Unencryption"
					txtKEYID(mintCurrentIndex).Text = "0"
					mstrKEYID = "0"
					txtEncryption(mintCurrentIndex).Enabled = False
					txtEncryption(mintCurrentIndex).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
					txtEncryption(mintCurrentIndex).Text = ""
					
				Case 1
					txtALGID(mintCurrentIndex).Text = "DES"
					mstrALGID = "DES"
					' Key id "0" is not accepted for DES or AES, so it is raised to "1". Any other
					' key id is kept.
					If txtKEYID(mintCurrentIndex).Text = "0" Then
						txtKEYID(mintCurrentIndex).Text = "1"
						mstrKEYID = "1"
					End If
					
					txtEncryption(mintCurrentIndex).Enabled = True
					txtEncryption(mintCurrentIndex).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
					' An empty option box gets the first of the two option strings accepted by
					' txtEncryption_Leave as its default.
					If txtEncryption(mintCurrentIndex).Text = "" Then
						txtEncryption(mintCurrentIndex).Text = "IMBE-ON LSD-ON LC-OFF"
					End If
					
				Case 2
					txtALGID(mintCurrentIndex).Text = "AES"
					mstrALGID = "AES"
					If txtKEYID(mintCurrentIndex).Text = "0" Then
						txtKEYID(mintCurrentIndex).Text = "1"
						mstrKEYID = "1"
					End If
					txtEncryption(mintCurrentIndex).Enabled = True
					txtEncryption(mintCurrentIndex).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
					If txtEncryption(mintCurrentIndex).Text = "" Then
						txtEncryption(mintCurrentIndex).Text = "IMBE-ON LSD-ON LC-OFF"
					End If
					
			End Select
			
			
			'设置光标位置
			gobjAfterCont = blnValidControl(mintCurrentIndex, txtALGID(mintCurrentIndex).Tag, 1)
			' After a choice, focus moves to the control following the algorithm box and the
			' algorithm popup closes.
			gobjAfterCont(mintCurrentIndex).Focus()
			gobjAfterCont = Nothing
			fraALGID.Visible = False
			
		Else
			Exit Sub
		End If
		
	End Sub
	
	Private Sub txtKEYID_Enter(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs)  Handles txtKEYID.Enter
		Dim Index As Short = txtKEYID.GetIndex(eventSender)
		
		' Records the row so the option-button handlers know which row to edit.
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
		
		
		' The result of blnInputCheck is not used here. A row with an empty frequency sends focus
		' back to the frequency box, so that field has to be filled first.
		gblnResult = blnInputCheck(Index)
		
		If txtFrequency(Index).Text = "" Then
			txtFrequency(Index).Focus()
			Exit Sub
		End If
		
		' An unencrypted row always shows key id "0".
		If txtALGID(Index).Text = "Unencryption" Then
			txtKEYID(Index).Text = "0"
			mstrKEYID = "0"
		End If
		
		gobjCurrentCont = txtKEYID(Index)
        gblnResult = blnIniCursorPos(gobjCurrentCont)
		gobjCurrentCont = Nothing
		' Snapshot of the accepted key id, used by KeyPress and Leave to rebuild or restore the
		' box.
		mstrKEYID = txtKEYID(Index).Text
		
		' Scrolls by one mintDeltaScroll step when the box sticks out of the visible area. For
		' example, Value 0, Panel1.Width 600, Left 550 and Width 80 give 630 > 600, so the grid
		' scrolls right. Panel2 moves by the negative scroll value.
		If HScrollBar1.Value + Panel1.Width < txtKEYID(Index).Left + txtKEYID(Index).Width Then
			HScrollBar1.Value = HScrollBar1.Value + mintDeltaScroll
			Panel2.Left = -HScrollBar1.Value
		ElseIf txtKEYID(Index).Left < HScrollBar1.Value Then 
			HScrollBar1.Value = HScrollBar1.Value - mintDeltaScroll
			Panel2.Left = -HScrollBar1.Value
		End If
	End Sub
	
	Private Sub txtKEYID_KeyDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)  Handles txtKEYID.KeyDown
		 Dim KeyCode As Short = eventArgs.KeyCode
		 Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtKEYID.GetIndex(eventSender)
		
		' The whole txtKEYID array is passed, not the single box. When blnCurSolCtrl returns
		' False, no further checks run.
		gobjCurrentCont = txtKEYID
		If blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1) = False Then
			gobjCurrentCont = Nothing
			Exit Sub
		End If
		
		gblnResult = blnInputCheck(Index)
		
		If txtFrequency(Index).Text = "" Then
			txtFrequency(Index).Focus()
			Exit Sub
		End If
		
		If txtALGID(Index).Text = "Unencryption" Then
			txtKEYID(Index).Text = "0"
			mstrKEYID = "0"
			Exit Sub
		End If
		
    End Sub

    Private Sub txtKEYID_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtKEYID.KeyPress
		' Key ids are limited to 1 to 9 and 10 to 16 for DES/AES. The first digit may be 0 to 9,
		' but 0 is refused for DES/AES. A second digit 0 to 6 is allowed only after "1", and a
		' third is never allowed. For example, "1" then "6" gives "16", "1" then "7" is refused,
		' and "2" then any digit is refused.
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Index As Short = txtKEYID.GetIndex(eventSender)
		
		' Unencrypted rows take no typing at all.
		If txtALGID(Index).Text = "Unencryption" Then
			KeyAscii = 0
			GoTo EventExitSub
		End If
		
		' Backspace only trims the snapshot. The box itself deletes the character as usual.
		If KeyAscii = System.Windows.Forms.Keys.Back Then 
			If Len(mstrKEYID) > 0 Then
				mstrKEYID = Mid(mstrKEYID, 1, Len(mstrKEYID) - 1)
			End If
		ElseIf Len(txtKEYID(Index).Text) = 0 Or (Len(txtKEYID(Index).Text) <> 0 And txtKEYID(Index).SelectionLength <> 0) Then 
			If InStr("0123456789", Chr(KeyAscii)) = 0 Or (txtALGID(Index).Text = "DES" And Chr(KeyAscii) = "0") Or (txtALGID(Index).Text = "AES" And Chr(KeyAscii) = "0") Then
				KeyAscii = 0
				GoTo EventExitSub
			Else
				mstrKEYID = Chr(KeyAscii)
			End If
		Else
			If Mid(txtKEYID(Index).Text, 1, 1) = "1" Then
				If Len(txtKEYID(Index).Text) < 2 Then
					If InStr("0123456", Chr(KeyAscii)) = 0 Then
						KeyAscii = 0
						GoTo EventExitSub
					End If
				Else
					KeyAscii = 0
					GoTo EventExitSub
				End If
			Else
				KeyAscii = 0
				GoTo EventExitSub
			End If
			' The new digit is always appended to the existing text, wherever the caret is.
			mstrKEYID = txtKEYID(Index).Text & Chr(KeyAscii)
		End If
		
EventExitSub: 
		
        ' KeyAscii 0 marks a refused key, and Handled stops it from reaching the box.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

	
	Private Sub txtKEYID_KeyUp(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)  Handles txtKEYID.KeyUp
		 Dim KeyCode As Short = eventArgs.KeyCode
		 Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtKEYID.GetIndex(eventSender)
		Dim temp_index As Short
		
		' Enter on an empty key id box does nothing, so the user cannot move on from a blank value
		' with Enter.
		If KeyCode = System.Windows.Forms.Keys.Enter Then
			If txtKEYID(Index).Text = "" Then
				Exit Sub
			End If
		End If
		
		temp_index = mintCurrentIndex
		gobjCurrentCont = txtKEYID(Index)
		gobjBeforeCont = blnValidControl(mintCurrentIndex, txtKEYID(Index).Tag, -1)
		gobjAfterCont = blnValidControl(temp_index, txtKEYID(Index).Tag, 1)
		
		gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(temp_index), KeyCode)
		
		gobjCurrentCont = Nothing
		gobjBeforeCont = Nothing
		gobjAfterCont = Nothing
		
		' Vertical moves select the whole text in this box.
		If KeyCode = System.Windows.Forms.Keys.Up Or KeyCode = System.Windows.Forms.Keys.Down Then
			txtKEYID(Index).SelectionStart = 0
			txtKEYID(Index).SelectionLength = Len(txtKEYID(Index).Text)
		End If
		
	End Sub
	
	Private Sub txtKEYID_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs)  Handles txtKEYID.Leave
		Dim Index As Short = txtKEYID.GetIndex(eventSender)
		
		If mblnCancelLeave = True Then
			Exit Sub
		End If
		
		' A blank box gets the snapshot back. Otherwise, only when gstrRadioSelect is 0 is the
		' snapshot written back and saved to column 21.
		If txtKEYID(Index).Text = "" Then
			txtKEYID(Index).Text = mstrKEYID
		Else
			If CDbl(gstrRadioSelect) = 0 Then
				txtKEYID(Index).Text = mstrKEYID
				gstrChanPara(vscChanPara.Value + Index, 21) = txtKEYID(Index).Text
			End If
		End If
	End Sub
	
	Private Sub txtKEYID_MouseUp(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)  Handles txtKEYID.MouseUp
        Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Dim Index As Short
		
		Index = txtKEYID.GetIndex(eventSender)
		If fraHelp.Visible = True Then
			fraHelp.Visible = False
			picShadow.Visible = False
		End If
		txtKEYID(Index).SelectionStart = 0
		txtKEYID(Index).SelectionLength = Len(txtKEYID(Index).Text)
	End Sub
	
	Private Sub txtKEYID_TextChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs)  Handles txtKEYID.TextChanged
		Dim Index As Short = txtKEYID.GetIndex(eventSender)
		
		If mblnInitializing = True Then
			Exit Sub
		End If
		
		If mintEventAction = 1 Then
			Exit Sub
		End If
		
		If gblnAutoSet = False Then
			Exit Sub
		End If
		
		' Keeps the snapshot in step with the box so KeyPress builds on the current text.
		mstrKEYID = txtKEYID(Index).Text
		
		
		gstrChanPara(vscChanPara.Value + Index, 21) = mstrKEYID
	End Sub
	
	
	''' <summary>
	''' Fills entries 0 to 51 of mbytCTCTxInnerCode with fixed byte values, one per index, so the
	''' array needs at least 52 elements.
	''' </summary>
	Private Sub SetCTCTxInnerCode()
		 mbytCTCTxInnerCode(0) = 240
		 mbytCTCTxInnerCode(1) = 201
		 mbytCTCTxInnerCode(2) = 239
		 mbytCTCTxInnerCode(3) = 202
		 mbytCTCTxInnerCode(4) = 203
		 mbytCTCTxInnerCode(5) = 204
		 mbytCTCTxInnerCode(6) = 205
		 mbytCTCTxInnerCode(7) = 206
		 mbytCTCTxInnerCode(8) = 207
		 mbytCTCTxInnerCode(9) = 208
		 mbytCTCTxInnerCode(10) = 209
		 mbytCTCTxInnerCode(11) = 210
		 mbytCTCTxInnerCode(12) = 211
		 mbytCTCTxInnerCode(13) = 212
		 mbytCTCTxInnerCode(14) = 213
		 mbytCTCTxInnerCode(15) = 214
		 mbytCTCTxInnerCode(16) = 215
		 mbytCTCTxInnerCode(17) = 216
		 mbytCTCTxInnerCode(18) = 217
		 mbytCTCTxInnerCode(19) = 218
		 mbytCTCTxInnerCode(20) = 219
		 mbytCTCTxInnerCode(21) = 220
		 mbytCTCTxInnerCode(22) = 221
		 mbytCTCTxInnerCode(23) = 222
		 mbytCTCTxInnerCode(24) = 223
		 mbytCTCTxInnerCode(25) = 224
		 mbytCTCTxInnerCode(26) = 225
		 mbytCTCTxInnerCode(27) = 241
		 mbytCTCTxInnerCode(28) = 226
		 mbytCTCTxInnerCode(29) = 242
		 mbytCTCTxInnerCode(30) = 227
		 mbytCTCTxInnerCode(31) = 243
		 mbytCTCTxInnerCode(32) = 228
		 mbytCTCTxInnerCode(33) = 244
		 mbytCTCTxInnerCode(34) = 229
		 mbytCTCTxInnerCode(35) = 245
		 mbytCTCTxInnerCode(36) = 230
		 mbytCTCTxInnerCode(37) = 246
		 mbytCTCTxInnerCode(38) = 231
		 mbytCTCTxInnerCode(39) = 247
		 mbytCTCTxInnerCode(40) = 248
		 mbytCTCTxInnerCode(41) = 232
		 mbytCTCTxInnerCode(42) = 249
		 mbytCTCTxInnerCode(43) = 233
		 mbytCTCTxInnerCode(44) = 234
		 mbytCTCTxInnerCode(45) = 235
		 mbytCTCTxInnerCode(46) = 250
		 mbytCTCTxInnerCode(47) = 236
		 mbytCTCTxInnerCode(48) = 237
		 mbytCTCTxInnerCode(49) = 238
		 mbytCTCTxInnerCode(50) = 251
		 mbytCTCTxInnerCode(51) = 200
		
	End Sub
	
	
	
	Private Sub txtEncryption_Enter(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs)  Handles txtEncryption.Enter
		
        Dim Index As Short = txtEncryption.GetIndex(eventSender)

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
		fraEncryption.Visible = False
		fraThrough.Visible = False
		fraEncryptionOnly.Visible = False
		picShadow.Visible = False
		
		
		gblnResult = blnInputCheck(Index)
		
		If txtFrequency(Index).Text = "" Then
			txtFrequency(Index).Focus()
			Exit Sub
		End If
		
		' Unencrypted rows have no options to choose, so the popup is not shown.
		If txtALGID(Index).Text = "Unencryption" Then
			GoTo EventExitSub
		End If
		
		fraEncryption.Visible = True
		' Places the popup just under the box: Top plus 52 pixels is converted to twips, 270 twips
		' are added, and the sum is converted back. At 15 twips per pixel, Top 100 gives 152 px,
		' then 2280 + 270 = 2550 twips, which is 170 px.
		fraEncryption.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(txtEncryption(Index).Top + 52) + 270)
		subOptionSelect()
		
		' Snapshot restored by KeyUp and Leave when the text is not an accepted option.
		mstrEncryption = txtEncryption(Index).Text
		
		If HScrollBar1.Value + Panel1.Width < txtEncryption(Index).Left + txtEncryption(Index).Width Then
			HScrollBar1.Value = HScrollBar1.Value + mintDeltaScroll
			Panel2.Left = -HScrollBar1.Value
		ElseIf txtEncryption(Index).Left < HScrollBar1.Value Then 
			HScrollBar1.Value = HScrollBar1.Value - mintDeltaScroll
			Panel2.Left = -HScrollBar1.Value
		End If
		
EventExitSub: 
		
	End Sub
	
	Private Sub txtEncryption_KeyDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)  Handles txtEncryption.KeyDown
		 Dim KeyCode As Short = eventArgs.KeyCode
		 Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtEncryption.GetIndex(eventSender)
		
		' As in the key id handler, the whole txtEncryption array is passed to blnCurSolCtrl.
		gobjCurrentCont = txtEncryption
		If blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1) = False Then
			gobjCurrentCont = Nothing
			Exit Sub
		End If
		
		
		gblnResult = blnInputCheck(Index)
		
		If txtFrequency(Index).Text = "" Then
			txtFrequency(Index).Focus()
			Exit Sub
		End If
		
	End Sub
	
	Private Sub txtEncryption_KeyUp(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)  Handles txtEncryption.KeyUp
		 Dim KeyCode As Short = eventArgs.KeyCode
		 Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtEncryption.GetIndex(eventSender)
		Dim temp_KeyCode, temp_index As Short
		Dim strbuf As String
		
		
		temp_KeyCode = KeyCode
        If temp_KeyCode >= Keys.NumPad0 Then
            temp_KeyCode = temp_KeyCode - 48
        End If
		strbuf = txtEncryption(Index).Text
		' Typed digit 1 or 2 picks optEncryption(0) or (1), toggling Checked so its handler fires.
		' Any other key falls through to navigation.
		If strbuf = Chr(temp_KeyCode) Then
			
			Select Case strbuf
				
				Case CStr(1), CStr(2)
					optEncryption(CDbl(strbuf) - 1).Checked = False
					optEncryption(CDbl(strbuf) - 1).Checked = True
					Exit Sub
				Case Else
					GoTo EventExitSub
					
			End Select
		End If
		
EventExitSub: 
		
		temp_index = mintCurrentIndex
		gobjCurrentCont = txtEncryption(Index)
		gobjBeforeCont = blnValidControl(mintCurrentIndex, txtEncryption(Index).Tag, -1)
		gobjAfterCont = blnValidControl(temp_index, txtEncryption(Index).Tag, 1)

		gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(temp_index), KeyCode)

		gobjCurrentCont = Nothing
		gobjBeforeCont = Nothing
		gobjAfterCont = Nothing
		' Typed text never stays in the box. It always shows the last accepted option.
		txtEncryption(Index).Text = mstrEncryption
		txtEncryption(Index).SelectionStart = 0
		txtEncryption(Index).SelectionLength = Len(txtEncryption(Index).Text)
		
	End Sub
	
    Private Sub txtEncryption_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles txtEncryption.Leave
        Dim Index As Short = txtEncryption.GetIndex(eventSender)

        If mblnCancelLeave = True Then
            Exit Sub
        End If

        ' Only the two option strings are accepted and stored in column 24. Anything else reverts
        ' to mstrEncryption.
        If (txtEncryption(Index).Text = "IMBE-ON LSD-ON LC-OFF") Or (txtEncryption(Index).Text = "IMBE-ON LSD-ON LC-ON") Then
            gstrChanPara(vscChanPara.Value + Index, 24) = txtEncryption(Index).Text
        Else
            txtEncryption(Index).Text = mstrEncryption
        End If
    End Sub
	
	
End Class
