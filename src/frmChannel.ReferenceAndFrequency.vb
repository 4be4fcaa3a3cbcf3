' Handles the reference-step and frequency columns of the channel grid, where each visible row
' maps to a channel-table row at vscChanPara.Value plus the control index. Text edits are written
' straight into gstrChanPara (column 1 for the reference, column 2 for the frequency), unless
' mblnInitializing is set or mintEventAction is 1. A frequency is checked on Enter and on leaving
' the field: more than one '.' or a failed blnCalcEachFreq check restores the text saved in
' mstrOverWr, while success calls SetDefault. The reference can be picked from the fraReference
' option buttons or by typing a digit, and mstrReference keeps the text box on the last picked
' value. Arrow keys move focus between columns and rows, scrolling vscChanPara and HScrollBar1
' where needed.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmChannel
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Resource string IDs read with VB6.LoadResString: 10031 is the message for a frequency that
	''' fails blnCalcEachFreq, and 10032 plus 10070, joined by a carriage return, is the message for
	''' a frequency with more than one '.'.
	''' </summary>
	Private Const STR_F10031 As Short = 10031
	Private Const STR_F10032 As Short = 10032
	Private Const STR_F10070 As Short = 10070
	
	
	Private Sub txtReference_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtReference.KeyUp
		Dim KeyCode As Short = eventArgs.KeyCode
		' Dividing KeyData by &H10000 moves the Shift, Control and Alt bits (&H10000, &H20000,
		' &H40000) down to 1, 2 and 4, which is the modifier mask blnCurSolCtrl receives.
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtReference.GetIndex(eventSender)
		Dim intKeyCode As Short
		
		intKeyCode = KeyCode
		
		' Numeric keypad codes start at 96 (NumPad0), so subtracting 48 gives the ASCII digit; for
		' example NumPad3 is 99, which becomes 51, the character "3".
		If intKeyCode >= 96 Then
			intKeyCode = intKeyCode - 48
		End If
		
		Dim strTemp As String
		strTemp = txtReference(Index).Text
		' The box is always put back to the last option-button value, so free typing never stays
		' in the reference field; a valid digit only selects an option below.
		txtReference(Index).Text = mstrReference
		
		If strTemp = Chr(intKeyCode) Then
			
			' The digits accepted depend on gstrRadioSelect: 1-5 when it is 2, 1-6 when it is 0,
			' and 2-5 otherwise, which matches the option indexes each branch of
			' optReference_CheckedChanged handles. Digit n selects option n-1, so typing "3"
			' checks optReference(2).
			If gstrRadioSelect = 2 Then
				
				Select Case strTemp
					
					Case 1, 2, 3, 4, 5
						' Unchecking before checking makes CheckedChanged fire again even when
						' this option is already selected, so the value is reapplied and focus
						' still moves on.
						optReference(strTemp - 1).Checked = False
						optReference(strTemp - 1).Checked = True
						Exit Sub
						
				End Select
				
			ElseIf gstrRadioSelect = 0 Then 
				
				Select Case strTemp
					
					Case 1, 2, 3, 4, 5, 6
						optReference(strTemp - 1).Checked = False
						optReference(strTemp - 1).Checked = True
						Exit Sub
						
				End Select
				
			Else
				
				Select Case strTemp
					
					Case 2, 3, 4, 5
						optReference(strTemp - 1).Checked = False
						optReference(strTemp - 1).Checked = True
						Exit Sub
						
				End Select
			End If
			
		End If
		
		
		If KeyCode = System.Windows.Forms.Keys.Left Then
			
			' On the top visible row, Left scrolls the grid up two rows, stopping at 0, then
			' focuses the frequency field of the current row.
			If Index = 0 Then
				
				
				If Me.vscChanPara.Value > 0 Then
					If Me.vscChanPara.Value >= 2 Then
						Me.vscChanPara.Value = Me.vscChanPara.Value - 2
					Else
						Me.vscChanPara.Value = 0
					End If
					
					' The Change handler is called directly so the grid contents are refreshed
					' before focus moves.
					Call vscChanPara_Change(vscChanPara.Value)
					
					Me.txtFrequency(mintCurrentIndex).Focus()
					
				End If
			Else
				
				If txtEncryption(mintCurrentIndex - 1).Enabled = True Then
					Me.txtEncryption(mintCurrentIndex - 1).Focus()
				Else
					
					' When the previous row's encryption box is disabled, blnValidControl with
					' direction -1 finds the nearest usable control going backwards from that
					' column, and focus goes to that control in the previous row.
					gobjCurrentCont = txtEncryption(mintCurrentIndex - 1)
					gobjAfterCont = blnValidControl(CShort(mintCurrentIndex - 1), txtEncryption(mintCurrentIndex - 1).Tag, -1)
					gobjAfterCont(mintCurrentIndex - 1).Focus()
					gobjCurrentCont = Nothing
					gobjAfterCont = Nothing
				End If
				
				
				If Me.txtFrequency(mintCurrentIndex).Text <> "" Then
					
					If Me.labChanParaTxRx(mintCurrentIndex).Text = "RX" Then
						
						' Scrolls the wide Panel2 fully to the right; for example, with Panel2
						' 3000 wide and Panel1 1000 wide the value is 1999, and Panel2.Left
						' becomes -1999. TX rows stop mintDeltaScroll * 2.5 short of that.
						HScrollBar1.Value = Panel2.Width - Panel1.Width - 1
						
					Else
						
						HScrollBar1.Value = Panel2.Width - Panel1.Width - 1 - mintDeltaScroll * 2.5
						
					End If
					
					Panel2.Left = -HScrollBar1.Value
					
				End If
				
			End If
			
		ElseIf KeyCode = System.Windows.Forms.Keys.Right Then 
			
			Me.txtFrequency(mintCurrentIndex).Focus()
			
		Else
			
			gobjCurrentCont = Me.txtReference
			' Other keys go to blnCurSolCtrl; when it returns False the handler stops here without
			' running the input check.
			If Not blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, 1) Then
				gobjCurrentCont = Nothing
				Exit Sub
			End If
			
		End If
		
		gblnResult = blnInputCheck(Index)
		
	End Sub
	
	Private Sub txtReference_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtReference.MouseUp
		' MouseButtons.Left is &H100000, so this division gives 1 for left, 2 for right and 4 for
		' middle.
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Dim Index As Short = txtReference.GetIndex(eventSender)
		
		
		' Clicking in the field closes the help popup and its shadow.
		If fraHelp.Visible = True Then
			
			fraHelp.Visible = False
			picShadow.Visible = False
			
		End If
		
	End Sub
	
	Private Sub txtReference_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtReference.TextChanged
		Dim Index As Short = txtReference.GetIndex(eventSender)
		
		
		'Unused or Move is not allowed.
		
		If mblnInitializing Then Exit Sub
		If mintEventAction = 1 Then Exit Sub
		
		
		'Update Map Data.
		
		gstrChanPara(vscChanPara.Value + Index, 1) = txtReference(Index).Text
		
	End Sub
	
	Private Sub optReference_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optReference.Enter
		Dim Index As Short = optReference.GetIndex(eventSender)
		
		
		' Entering an option (for example by Tab) applies its value right away, the same as
		' checking it.
		Call optReference_CheckedChanged(optReference(Index), New System.EventArgs())
		
	End Sub
	
	Private Sub optReference_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optReference.CheckedChanged
		
		'UnChecked.
		
		If eventSender.Checked Then
			Dim Index As Short = optReference.GetIndex(eventSender)
			
			'Unused or Move is not allowed.
			
			If mblnInitializing Then Exit Sub
			If mintEventAction = 1 Then Exit Sub
			
			
			' Index-to-step tables differ by gstrRadioSelect: mode 0 adds a 7.50 step at index 3,
			' and in the last branch index 0 is not listed, so it leaves the text unchanged but
			' focus still moves on. mstrReference is updated together with the text so
			' txtReference_KeyUp restores this value.
			If gstrRadioSelect = 2 Then
				
				Select Case Index
					
					Case 0
						
						txtReference(mintCurrentIndex).Text = "2.50"
						mstrReference = "2.50"
						
					Case 1
						
						txtReference(mintCurrentIndex).Text = "5.00"
						mstrReference = "5.00"
						
					Case 2
						
						txtReference(mintCurrentIndex).Text = "6.25"
						mstrReference = "6.25"
						
					Case 3
						
						txtReference(mintCurrentIndex).Text = "10.00"
						mstrReference = "10.00"
						
					Case 4
						
						txtReference(mintCurrentIndex).Text = "12.50"
						mstrReference = "12.50"
				End Select
				
			ElseIf gstrRadioSelect = 0 Then 
				
				Select Case Index
					
					Case 0
						
						txtReference(mintCurrentIndex).Text = "2.50"
						mstrReference = "2.50"
						
					Case 1
						
						txtReference(mintCurrentIndex).Text = "5.00"
						mstrReference = "5.00"
						
					Case 2
						
						txtReference(mintCurrentIndex).Text = "6.25"
						mstrReference = "6.25"
						
					Case 3
						
						txtReference(mintCurrentIndex).Text = "7.50"
						mstrReference = "7.50"
						
					Case 4
						
						txtReference(mintCurrentIndex).Text = "10.00"
						mstrReference = "10.00"
						
					Case 5
						
						txtReference(mintCurrentIndex).Text = "12.50"
						mstrReference = "12.50"
						
				End Select
				
			Else
				
				Select Case Index
					
					Case 1
						
						txtReference(mintCurrentIndex).Text = "5.00"
						mstrReference = "5.00"
						
					Case 2
						
						txtReference(mintCurrentIndex).Text = "6.25"
						mstrReference = "6.25"
						
					Case 3
						
						txtReference(mintCurrentIndex).Text = "10.00"
						
						mstrReference = "10.00"
						
					Case 4
						
						txtReference(mintCurrentIndex).Text = "12.50"
						mstrReference = "12.50"
				End Select
				
			End If
			
			' Direction 1 asks blnValidControl for the next usable column after the reference
			' column, and focus goes to that control in the current row before the picker closes.
			gobjAfterCont = CType(blnValidControl(mintCurrentIndex, CShort(txtReference(mintCurrentIndex).Tag), 1), Object)
			gobjAfterCont(mintCurrentIndex).Focus()
			gobjAfterCont = Nothing
			
			fraReference.Visible = False
			
		End If
		
	End Sub
	
	
	Private Sub txtFrequency_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFrequency.Enter
		Dim Index As Short = txtFrequency.GetIndex(eventSender)
		
		
		'-V1.3-U1.18------------------------------
		'ClearClipBoardData
		'--------------------------------------------
		Call Clipboard.GetDataObject?.SetData(CStr(8), CType(Nothing, Object))
		'-----------------------------------------------
		
		mintCurrentIndex = Index
		'Store Current Frequency Text : For KeyDown Enter
		
		mstrOverWr = txtFrequency(Index).Text
		
		
		' Every popup picker and the help frame are closed so none stays open while a frequency is
		' edited.
		fraMode.Visible = False
		fraWNSelect.Visible = False
		fraScan.Visible = False
		fraTxPower.Visible = False
		fraPMFM.Visible = False
		fraINV.Visible = False
		fraSH.Visible = False
		fraSR.Visible = False
		fraReference.Visible = False
		fraCTC(gstrRadioSelect).Visible = False
		fraDCS(gstrRadioSelect).Visible = False
		fraHelp.Visible = False
		picShadow.Visible = False
		fraDigiAna.Visible = False
		
		fraALGID.Visible = False
		fraIMBEEncryption.Visible = False
		fraLSDEncryption.Visible = False
		fraLCEncryption.Visible = False
		
		fraEncryption.Visible = False
		fraThrough.Visible = False
		fraEncryptionOnly.Visible = False
		
		' Without a frequency, the rest of the row's fields are dropped from the Tab order; with
		' one, they are put back.
		If txtFrequency(Index).Text = "" Then
			
			txtWideNarrow(Index).TabStop = False
			txtMode(Index).TabStop = False
			txtScan(Index).TabStop = False
			txtTxPower(Index).TabStop = False
			txtCTCSS(Index).TabStop = False
			txtDCS(Index).TabStop = False
			txtINV(Index).TabStop = False
			txtSH(Index).TabStop = False
			txtSR(Index).TabStop = False
			txtPMFM(Index).TabStop = False
			txtName(Index).TabStop = False
			txtDigiAna(Index).TabStop = False
			txtNAC(Index).TabStop = False
			txtTGID(Index).TabStop = False
			txtTGIDName(Index).TabStop = False
			txtALGID(Index).TabStop = False
			txtKEYID(Index).TabStop = False
			txtEncryption(Index).TabStop = False
			txtThrough(Index).TabStop = False
			txtEncryptionOnly(Index).TabStop = False
			
		Else
			
			txtWideNarrow(Index).TabStop = True
			txtMode(Index).TabStop = True
			txtScan(Index).TabStop = True
			txtTxPower(Index).TabStop = True
			txtCTCSS(Index).TabStop = True
			txtDCS(Index).TabStop = True
			txtINV(Index).TabStop = True
			txtSH(Index).TabStop = True
			txtSR(Index).TabStop = True
			txtPMFM(Index).TabStop = True
			txtName(Index).TabStop = True
			txtDigiAna(Index).TabStop = True
			txtNAC(Index).TabStop = True
			txtTGID(Index).TabStop = True
			txtTGIDName(Index).TabStop = True
			txtALGID(Index).TabStop = True
			txtKEYID(Index).TabStop = True
			txtEncryption(Index).TabStop = True
			txtThrough(Index).TabStop = True
			txtEncryptionOnly(Index).TabStop = True
			
		End If
		
		
		' Unless the caret is already at the end of the text, it moves to the start.
		If txtFrequency(Index).SelectionStart <> Len(txtFrequency(Index).Text) Then
			
			txtFrequency(Index).SelectionStart = 0
			
		End If
		
		' The horizontal scroll returns to the far left so the frequency column is visible.
		HScrollBar1.Value = 0
		Panel2.Left = 0
		
	End Sub
	
	Private Sub txtFrequency_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtFrequency.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		
		Dim Index As Short = txtFrequency.GetIndex(eventSender)
		
		
		' Only digits, '.', and Backspace (character 8, equal to Keys.Back) are let through; any
		' other key is marked handled, so it never reaches the box.
		If KeyAscii <> Keys.Back Then
			
			If InStr("0123456789.", Chr(KeyAscii)) = 0 Then
				
				KeyAscii = 0
				
			End If
			
		End If
		
		'Invalid Entry.
		
		If KeyAscii = 0 Then eventArgs.Handled = True
		
	End Sub
	
	
	Private Sub txtFrequency_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtFrequency.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtFrequency.GetIndex(eventSender)
		
		
		' These navigation keys run the leave-time validation and formatting first, because they
		' can move focus away from the field.
		If KeyCode = System.Windows.Forms.Keys.PageUp Or KeyCode = System.Windows.Forms.Keys.PageDown Or KeyCode = System.Windows.Forms.Keys.End Or KeyCode = System.Windows.Forms.Keys.Home Or KeyCode = System.Windows.Forms.Keys.Down Then
			Call txtFrequency_Leave(txtFrequency(Index), New System.EventArgs())
		End If
		
		
		gobjCurrentCont = Me.txtFrequency
		If Not blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, 1) Then
			gobjCurrentCont = Nothing
			Exit Sub
		End If
		
	End Sub
	
	Private Sub txtFrequency_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtFrequency.KeyUp
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtFrequency.GetIndex(eventSender)
		
		Dim strMsg As String
		Dim COMMDLG_MESSAGE As String
		Const SND_SYNC As Short = &H0s
		Const SND_NODEFAULT As Short = &H2s
		
		Dim intPosi As Short
		
		' mblnActFlg makes the next KeyUp after Enter or after a failed leave-time check return at
		' once and clear the flag, so that key is consumed only once.
		If mblnActFlg Then
			
			mblnActFlg = False
			Exit Sub
			
		End If
		
		If KeyCode = System.Windows.Forms.Keys.Return Then
			
			mblnActFlg = True
			
			If txtFrequency(Index).Text = "" Then
				
				gblnResult = blnInputCheck(Index)
				
				mstrOverWr = ""
				
			Else
				
				intPosi = 0
				' intPosi is the position of the first '.', or 0 if there is none, and the search
				' restarts just after it to find a second one. For "145.2.5" the first dot is at
				' 4, the search from 5 finds one at 6, and the entry is rejected.
				intPosi = InStr(txtFrequency(Index).Text, ".")
				
				If InStr(intPosi + 1, txtFrequency(Index).Text, ".") <> 0 Then
					
					If gintSoundOnOff Then
						
						COMMDLG_MESSAGE = gstrMediaPath & gstrInformation
						glngPlaySoundA = sndPlaySound(COMMDLG_MESSAGE, SND_SYNC Or SND_NODEFAULT)
						
					End If
					
					strMsg = VB6.LoadResString(STR_F10032) & Chr(13) & VB6.LoadResString(STR_F10070)
					
					gintResult = MsgBox(strMsg, MsgBoxStyle.Information, "txtFrequency_KeyUp")
					
					txtFrequency(Index).Text = mstrOverWr
					txtFrequency(Index).Focus()
					
				Else
					
					' A frequency accepted by blnCalcEachFreq gets its row defaults from
					' SetDefault, and focus moves to the next usable column.
					If blnCalcEachFreq(Index) Then
						
						SetDefault(Index)
						
						'-V1.3 修正Software第9項------
						txtName(Index).TabStop = True
						'-----------------------------
						
						gobjAfterCont = CType(blnValidControl(mintCurrentIndex, CShort(txtFrequency(mintCurrentIndex).Tag), 1), Object)
						gobjAfterCont(mintCurrentIndex).Focus()
						gobjAfterCont = Nothing
						
					Else
						
						If gintSoundOnOff Then
							
							COMMDLG_MESSAGE = gstrMediaPath & gstrAttention
							glngPlaySoundA = sndPlaySound(COMMDLG_MESSAGE, SND_SYNC Or SND_NODEFAULT)
							
						End If
						
						strMsg = VB6.LoadResString(STR_F10031)
						
						gintResult = MsgBox(strMsg, MsgBoxStyle.Exclamation, "txtFrequency_KeyUp")
						
						txtFrequency(Index).Text = mstrOverWr
						txtFrequency(Index).Focus()
						
					End If
					
					' After a success this saves the new text; after a failure it holds the
					' restored text, so the next failure restores the same value.
					mstrOverWr = txtFrequency(Index).Text
					
				End If
				
			End If
			
		ElseIf KeyCode = System.Windows.Forms.Keys.Right And txtFrequency(Index).SelectionStart >= Len(txtFrequency(Index).Text) Then     'mintKeyCode = 39
			
			If Me.txtFrequency(Index).Text = "" Then
				
				
				' An empty row cannot be edited further, so Right goes down to the next row's
				' reference box. On the last visible row the grid scrolls down two rows, capped at
				' 984, and only while vscChanPara.Value is below mintMaxMapByte - mintShowMaxLine.
				If Index >= mintShowMaxLine Then
					
					If vscChanPara.Value < mintMaxMapByte - mintShowMaxLine Then
						
						If Me.vscChanPara.Value <= 982 Then
							Me.vscChanPara.Value = Me.vscChanPara.Value + 2
						Else
							Me.vscChanPara.Value = 984
						End If
						
						Call vscChanPara_Change(vscChanPara.Value)
						
						Me.txtReference(Index).Focus()
						
					End If
					
				Else
					
					Me.txtReference(Index + 1).Focus()
					
				End If
				
			Else
				
				' With the caret at the end of a filled frequency, Right moves to the next usable
				' column in this row.
				gobjCurrentCont = Me.txtFrequency(Index)
				gobjAfterCont = CType(blnValidControl(mintCurrentIndex, CShort(txtFrequency(Index).Tag), 1), Object)
				gobjAfterCont(Index).Focus()
				gobjCurrentCont = Nothing
				gobjAfterCont = Nothing
				
			End If
			
		Else
			
			If KeyCode = System.Windows.Forms.Keys.Left And txtFrequency(Index).SelectionStart >= 0 Then     'mintKeyCode = 37
				
				' Left goes to the name field when it is enabled, otherwise to the frequency in
				' the row above.
				If Me.txtName(mintCurrentIndex).Enabled = True Then
					
					Me.txtName(mintCurrentIndex).Focus()
					
				Else
					
					Me.txtFrequency(mintCurrentIndex - 1).Focus()
					
				End If
				
			End If
			
			mblnActFlg = False
			
		End If
		
	End Sub
	
	Private Sub txtFrequency_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtFrequency.MouseUp
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Dim Index As Short = txtFrequency.GetIndex(eventSender)
		
		
		If fraHelp.Visible = True Then
			
			fraHelp.Visible = False
			picShadow.Visible = False
			
		End If
		
	End Sub
	
	Private Sub txtFrequency_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFrequency.TextChanged
		Dim Index As Short = txtFrequency.GetIndex(eventSender)
		
		
		'Unused or Move is not allowed.
		
		If mblnInitializing Then Exit Sub
		If mintEventAction = 1 Then Exit Sub
		
		
		' mintChNoBk records the absolute channel row (scroll value plus index) of the frequency
		' being edited.
		mblnFreqSetting = True
		
		mintChNoBk = vscChanPara.Value + Index
		
		'Update Map Data.
		
		gstrChanPara(vscChanPara.Value + Index, 2) = txtFrequency(Index).Text
		
		If txtFrequency(Index).Text = "" Then
			
			' Clearing the frequency deletes the row's data. mintEventAction is set to 1 around
			' the delete so that the TextChanged handlers, which return when it is 1, do not write
			' the cleared boxes back into gstrChanPara while the row is emptied.
			mintEventAction = 1
			subChannelDataDelete(Index)
			mintEventAction = 0
			
		Else
			
			txtName(Index).TabStop = True
			txtWideNarrow(Index).TabStop = True
			txtMode(Index).TabStop = True
			txtScan(Index).TabStop = True
			txtTxPower(Index).TabStop = True
			txtCTCSS(Index).TabStop = True
			txtDCS(Index).TabStop = True
			txtINV(Index).TabStop = True
			txtSH(Index).TabStop = True
			txtSR(Index).TabStop = True
			txtPMFM(Index).TabStop = True
			txtDigiAna(Index).TabStop = True
			txtNAC(Index).TabStop = True
			txtTGID(Index).TabStop = True
			txtTGIDName(Index).TabStop = True
			txtEncryption(Index).TabStop = True
			txtThrough(Index).TabStop = True
			txtEncryptionOnly(Index).TabStop = True
			
		End If
		
	End Sub
	
	Private Sub txtFrequency_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFrequency.Leave
		Dim Index As Short = txtFrequency.GetIndex(eventSender)
		
		
		Dim strMsg As String
		Dim COMMDLG_MESSAGE As String
		Const SND_SYNC As Short = &H0s
		Const SND_NODEFAULT As Short = &H2s
		
		Dim intPosi As Short
		
		' mblnCtlEFlg is cleared on entry and set only when validation fails, so after this
		' handler it tells whether the last leave-time check failed.
		mblnCtlEFlg = False
		
		If txtFrequency(Index).Text = "" Then
			
			' An empty frequency puts the reference box back in the Tab order; a filled frequency
			' takes it out.
			txtReference(Index).TabStop = True
			
			gblnResult = blnInputCheck(Index)
			
			
		Else
			
			'フォーカスが外れた時は入力不可にする
			
			txtReference(Index).TabStop = False
			
			
			intPosi = 0
			' If the text has not changed since the field was entered, the saved copy is cleared,
			' so a failed check below leaves the field empty.
			If mstrOverWr = txtFrequency(Index).Text Then mstrOverWr = ""
			' Normalises to five decimals; for example "145.2" becomes "145.20000".
			txtFrequency(Index).Text = VB6.Format(txtFrequency(Index).Text, "####0.00000")
			intPosi = InStr(txtFrequency(Index).Text, ".")
			
			If InStr(intPosi + 1, txtFrequency(Index).Text, ".") <> 0 Then
				
				
				If gintSoundOnOff Then
					
					COMMDLG_MESSAGE = gstrMediaPath & gstrInformation
					glngPlaySoundA = sndPlaySound(COMMDLG_MESSAGE, SND_SYNC Or SND_NODEFAULT)
					
				End If
				
				strMsg = VB6.LoadResString(STR_F10032) & Chr(13) & VB6.LoadResString(STR_F10070)
				
				gintResult = MsgBox(strMsg, MsgBoxStyle.Information, "txtFrequency_LostFocus")
				
				txtFrequency(Index).Text = mstrOverWr
				txtFrequency(Index).Focus()
				
				' Both flags are set so the KeyUp that follows is skipped and mblnCtlEFlg shows
				' that the check failed; focus returns to this field.
				mblnActFlg = True
				
				mblnCtlEFlg = True
				
			Else
				
				If blnCalcEachFreq(Index) Then
					
					SetDefault(Index)
					
				Else
					
					If gintSoundOnOff Then
						
						COMMDLG_MESSAGE = gstrMediaPath & gstrAttention
						glngPlaySoundA = sndPlaySound(COMMDLG_MESSAGE, SND_SYNC Or SND_NODEFAULT)
						
						
					End If
					
					strMsg = VB6.LoadResString(STR_F10031)
					
					gintResult = MsgBox(strMsg, MsgBoxStyle.Exclamation, "txtFrequency_LostFocus")
					
					txtFrequency(Index).Text = mstrOverWr
					txtFrequency(Index).Focus()
					
					mblnActFlg = True
					
					mblnCtlEFlg = True
					
					' After a failed check the code exits here, so mstrOverWr keeps the last good
					' value and mblnFreqSetting stays set.
					Exit Sub
					
				End If
				
				' On success both flags are cleared and the formatted text becomes the new value
				' to restore.
				mblnActFlg = False
				
				mblnFreqSetting = False
				
				mstrOverWr = txtFrequency(Index).Text
				
			End If
			
		End If
		
	End Sub
End Class
