' Handles keyboard, mouse and focus events for the per-row DCS code, inverted (INV) and SH text
' boxes of the channel grid, and writes accepted values into gstrChanPara at row vscChanPara.Value
' + Index (columns 10, 11 and 12). Each Enter handler stores the row in mintCurrentIndex, hides
' the pop-up frames and sends focus back to txtFrequency while that row's frequency is empty. DCS
' text is checked against the 105 entries of mstrFixedDCS when Enter is pressed and when the box
' is left. INV and SH are set to "ON" or empty through the optINV/optSH pop-up buttons or by
' typing 1 or 2, and they fall back to the text saved on entry. Moving between boxes goes through
' blnValidControl and blnSetCursor, using the shared gobjCurrentCont/gobjBeforeCont/gobjAfterCont
' slots, which are set to Nothing after use.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmChannel
	Inherits System.Windows.Forms.Form
	
	'---------------------------------------------------------------------------------------
	' Procedure : txtDCS_Enter
	' Date      : 5/29/00
	' Purpose   : DCS
	'---------------------------------------------------------------------------------------
	'
	Private Sub txtDCS_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDCS.Enter
		' The control-array index is the visible grid row. mintCurrentIndex keeps it for the
		' option-button and navigation code, which work from mintCurrentIndex rather than from a
		' sender.
		Dim Index As Short = txtDCS.GetIndex(eventSender)
		mintCurrentIndex = Index
		fraMode.Visible = False
		fraWNSelect.Visible = False
		fraScan.Visible = False
		fraTxPower.Visible = False
		fraPMFM.Visible = False
		fraINV.Visible = False
		fraSH.Visible = False
		fraSR.Visible = False
		fraReference.Visible = False
		' fraCTC and fraDCS are arrays indexed by gstrRadioSelect, so the frame for the currently
		' selected radio is the one hidden.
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
		
		' While the row has no frequency, focus is pushed back to txtFrequency, so a code can't be
		' entered on a channel that has no frequency.
		gblnResult = blnInputCheck(Index)
		If txtFrequency(Index).Text = "" Then
			txtFrequency(Index).Focus()
		Else
			LabHelpMenu.Visible = True
			gobjCurrentCont = txtDCS(Index)
			gblnResult = blnIniCursorPos(gobjCurrentCont)
			gobjCurrentCont = Nothing
			' Selecting the whole code means the next keystroke replaces it instead of inserting
			' into it.
			txtDCS(Index).SelectionStart = 0
			txtDCS(Index).SelectionLength = Len(txtDCS(Index).Text)
			' When the box starts left of the visible area, the grid scrolls back by one
			' mintDeltaScroll step. Panel2.Left is kept at the negative scroll value so the panel
			' follows HScrollBar1.
			If txtDCS(Index).Left < HScrollBar1.Value Then
				HScrollBar1.Value = HScrollBar1.Value - mintDeltaScroll
				Panel2.Left = -HScrollBar1.Value
			End If
		End If
	End Sub
	
	
	'////////////////////////////////////////////////////////////////////////
	'////////////////////////////////////////////////////////////////////////
	Private Sub txtDCS_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtDCS.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		' Modifier flags sit above bit 16 of KeyData, so dividing by &H10000 gives VB6-style
		' values: Shift (&H10000) gives 1, Control (&H20000) gives 2 and Alt (&H40000) gives 4.
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtDCS.GetIndex(eventSender)
		' Here the whole txtDCS array, not a single box, is handed to blnCurSolCtrl together with
		' the row index.
		gobjCurrentCont = txtDCS
		
		
		' A False result only clears the shared slot. A True result re-runs the row check and can
		' redirect focus to an empty frequency box.
		If blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1) = False Then
			
			gobjCurrentCont = Nothing
			
		Else
			
			gblnResult = blnInputCheck(Index)
			
			If txtFrequency(Index).Text = "" Then
				txtFrequency(Index).Focus()
			ElseIf Len(txtDCS(Index).Text) = 3 And KeyCode = System.Windows.Forms.Keys.Enter Then 
				txtDCS(Index).MaxLength = 4
			End If
		End If
	End Sub
	
	'////////////////////////////////////////////////////////////////////////
	'////////////////////////////////////////////////////////////////////////
	Private Sub txtDCS_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtDCS.KeyUp
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtDCS.GetIndex(eventSender)
		Dim i As Short
		Dim intBeforeIndex As Short
		Dim intTemp As Short
		Dim strError As String
		Dim intReply As Short
		Dim strSoundNameA As String
		
		' PageUp, PageDown, Home, End and Down run the Leave validation first, so the code is
		' checked and stored before the navigation further down.
		If KeyCode = System.Windows.Forms.Keys.PageDown Or KeyCode = System.Windows.Forms.Keys.PageUp Or KeyCode = System.Windows.Forms.Keys.End Or KeyCode = System.Windows.Forms.Keys.Home Or KeyCode = System.Windows.Forms.Keys.Down Then
			Call txtDCS_Leave(txtDCS.Item(Index), New System.EventArgs())
		End If
		
		' Val reads only the leading number. An entry of three or more characters worth zero, such
		' as "000" or text with no leading digit, is wiped.
		i = Val(txtDCS(Index).Text)
		
		If (Len(txtDCS(Index).Text) >= 3) And (i = 0) Then
			txtDCS(Index).Text = ""
		Else
			'////////////////////////////////////////////////////////////////////////
			'////////////////////////////////////////////////////////////////////////
			
			If txtDCS(Index).Text = "" Then
				' INV goes with a DCS code. While DCS is empty, INV is cleared and greyed
				' (&HC0C0C0). Otherwise it is enabled on a white background.
				txtINV(Index).Text = ""
				txtINV(Index).Enabled = False
				txtINV(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			Else
				txtINV(Index).Enabled = True
				txtINV(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
			End If
			
			If KeyCode = System.Windows.Forms.Keys.Enter Then
				
				If txtDCS(Index).Text = "" Then
					Exit Sub
				End If
				'dcs is same as fixed channel dcs
				'dcs in code plug programming parameter
				For i = 0 To 104
					' Linear search of mstrFixedDCS(0..104). If no entry matches, the loop
					' finishes with i = 105, and the test below reads that as not found.
					If mstrFixedDCS(i) = txtDCS(Index).Text Then
						Exit For
					End If
				Next i
				' On rejection: an attention sound plays if sound is on, resource string 10032 is
				' shown, the last stored code from column 10 is put back and reselected, INV is
				' disabled, and the handler exits before any navigation.
				If i > 104 Then 'not found
					If gintSoundOnOff Then
						strSoundNameA = gstrMediaPath & gstrAttention
						' Flag 2 is SND_NODEFAULT, so no default system sound plays if the file
						' can't be found.
						glngPlaySoundA = sndPlaySound(strSoundNameA, 2)
					End If
					strError = VB6.LoadResString(10032)
					gintResult = MsgBox(strError, MsgBoxStyle.Exclamation, "txtDCS_KeyUp")
					txtDCS(Index).Text = gstrChanPara(vscChanPara.Value + Index, 10)
					txtDCS(Index).Focus()
					txtDCS(Index).SelectionStart = 0
					txtDCS(Index).SelectionLength = Len(txtDCS(Index).Text)
					txtINV(Index).Enabled = False
					txtINV(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
					Exit Sub
				Else
					' An accepted code is stored in column 10 and blanks both CTCSS boxes, with
					' the second one greyed. The stored CTCSS columns 7 and 8 are cleared by
					' txtDCS_Leave.
					gstrChanPara(vscChanPara.Value + Index, 10) = txtDCS(Index).Text
					txtCTCSS(Index).Text = ""
					txtCTCSS2(Index).Text = ""
					txtCTCSS2(Index).Enabled = False
					txtCTCSS2(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
					'foward go
					gobjAfterCont = blnValidControl(mintCurrentIndex, txtDCS(Index).Tag, 1)
					' Enter on a valid code moves focus to the next usable control forward
					' (direction 1) from this box's Tag. The result is an array indexed by row.
					gobjAfterCont(mintCurrentIndex).Focus()
				End If
			End If
			'
			intTemp = mintCurrentIndex
			' After any other key, the previous (-1) and next (+1) controls are looked up and
			' blnSetCursor picks the target from KeyCode. mintCurrentIndex and its copy intTemp
			' are passed separately, and each one then indexes the array returned with it.
			gobjCurrentCont = txtDCS(Index)
			gobjBeforeCont = blnValidControl(mintCurrentIndex, txtDCS(Index).Tag, -1)
			gobjAfterCont = blnValidControl(intTemp, txtDCS(Index).Tag, 1)
			gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(intTemp), KeyCode)
			' The shared control slots are set back to Nothing so no stale control carries into
			' another handler.
			gobjCurrentCont = Nothing
			gobjBeforeCont = Nothing
			gobjAfterCont = Nothing
			' Up and Down leave the whole code selected, ready to be overtyped.
			If KeyCode = System.Windows.Forms.Keys.Up Or KeyCode = System.Windows.Forms.Keys.Down Then
				txtDCS(Index).SelectionStart = 0
				txtDCS(Index).SelectionLength = Len(txtDCS(Index).Text)
			End If
		End If
	End Sub
	
	'////////////////////////////////////////////////////////////////////////
	'////////////////////////////////////////////////////////////////////////
	Private Sub txtDCS_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtDCS.MouseUp
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Dim Index As Short = txtDCS.GetIndex(eventSender)
		
		' Any click closes the help pop-up and its shadow, then selects the whole code.
		If fraHelp.Visible = True Then
			fraHelp.Visible = False
			picShadow.Visible = False
		End If
		txtDCS(Index).SelectionStart = 0
		txtDCS(Index).SelectionLength = Len(txtDCS(Index).Text)
	End Sub
	'----------------------------------------------------------------------------------------------------------------
	'PORPOSE:
	'INPUT: eventSender
	'OUTPUT: none
	'DATE: 5/1/00
	'PROCEDURE TYPE: ESS
	'----------------------------------------------------------------------------------------------------------------
	
	Private Sub txtDCS_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDCS.Leave
		Dim Index As Short = txtDCS.GetIndex(eventSender)
		Dim strError As String
		Dim intReply As Short
		Dim i As Short
		Dim strSoundNameA As String
		
		
		' While mblnCancelLeave is set, leaving the box neither validates nor stores anything.
		If mblnCancelLeave Then
			Exit Sub
		End If
		
		
		' mblnCtlEFlg ends True only when this leave rejected the code.
		mblnCtlEFlg = False
		
		
		LabHelpMenu.Visible = False
		
		'////////////////////////////////////////////////////////////////////////
		'////////////////////////////////////////////////////////////////////////
		'dcs is same as fixed channel dcs
		'dcs in code plug programming parameter
		i = -1
		' i starts at -1 so an empty box skips the search. Empty text leaves i = -1: column 10
		' becomes "" and CTCSS is untouched. A listed code gives i from 0 to 104: it is stored and
		' CTCSS is cleared. An unlisted code gives i = 105 and is rejected.
		If txtDCS(Index).Text <> "" Then
			For i = 0 To 104
				If mstrFixedDCS(i) = txtDCS(Index).Text Then
					Exit For
				End If
			Next i
		End If
		
		If i > 104 Then 'not found
			If gintSoundOnOff Then
				strSoundNameA = gstrMediaPath & gstrAttention
				glngPlaySoundA = sndPlaySound(strSoundNameA, 2)
			End If
			strError = VB6.LoadResString(10032)
			' Same warning as txtDCS_KeyUp; only the caption differs, naming the focus-loss path.
			gintResult = MsgBox(strError, MsgBoxStyle.Exclamation, "txtDCS_LostFocus")
			mblnCtlEFlg = True
			' The rejected text is replaced by the channel's stored code, and focus is pulled back
			' so the user must correct it.
			txtDCS(Index).Text = gstrChanPara(vscChanPara.Value + Index, 10)
			txtDCS(Index).Focus()
			txtDCS(Index).SelectionStart = 0
			txtDCS(Index).SelectionLength = Len(txtDCS(Index).Text)
			txtINV(Index).Enabled = False
			txtINV(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
		Else
			gstrChanPara(vscChanPara.Value + Index, 10) = txtDCS(Index).Text
			' A listed DCS code clears both CTCSS columns (7 and 8) and their boxes, and the
			' second CTCSS box is disabled.
			If i >= 0 Then
				'if dcs is found is fixed ctcss list,clear ctcss 
				gstrChanPara(vscChanPara.Value + Index, 7) = ""
				txtCTCSS(Index).Text = ""
				gstrChanPara(vscChanPara.Value + Index, 8) = ""
				'clear two ctcss
				txtCTCSS2(Index).Text = ""
				txtCTCSS2(Index).Enabled = False
				txtCTCSS2(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			End If
		End If
	End Sub
	
	'---------------------------------------------------------------------------------------
	' Procedure : text inverted
	' Date      : 5/29/00
	'---------------------------------------------------------------------------------------
	'
	Private Sub txtINV_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtINV.Enter
		
		Dim Index As Short = txtINV.GetIndex(eventSender)
		
		' The row is recorded before anything else, because optINV_CheckedChanged later writes to
		' txtINV(mintCurrentIndex).
		mintCurrentIndex = Index
		fraMode.Visible = False
		fraWNSelect.Visible = False
		fraScan.Visible = False
		fraTxPower.Visible = False
		fraPMFM.Visible = False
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
		gblnResult = blnInputCheck(Index)
		If txtFrequency(Index).Text = "" Then
			txtFrequency(Index).Focus()
		Else
			' Opens the INV pop-up only when the row has a frequency.
			fraINV.Visible = True
			' The pop-up goes 52 pixels plus 270 twips below the box's top. At 15 twips per pixel,
			' a Top of 100 gives 152 px, which is 2280 twips, plus 270 is 2550 twips, which is 170
			' px.
			fraINV.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(txtINV(Index).Top + 52) + 270)
			
			Call subOptionSelect()
			
			gobjCurrentCont = txtINV(Index)
			gblnResult = blnIniCursorPos(gobjCurrentCont)
			gobjCurrentCont = Nothing
			
			' mstrINV holds the value at entry. KeyUp and Leave restore it when other text is
			' typed.
			mstrINV = txtINV(Index).Text
			txtINV(Index).SelectionStart = 0
			txtINV(Index).SelectionLength = Len(txtINV(Index).Text)
			
			' One scroll step either way: right if the box's right edge is past the visible width,
			' left if its left edge is before the scroll position.
			If HScrollBar1.Value + Panel1.Width < txtINV(Index).Left + txtINV(Index).Width Then
				HScrollBar1.Value = HScrollBar1.Value + mintDeltaScroll
				Panel2.Left = -HScrollBar1.Value
			ElseIf txtINV(Index).Left < HScrollBar1.Value Then 
				HScrollBar1.Value = HScrollBar1.Value - mintDeltaScroll
				Panel2.Left = -HScrollBar1.Value
			End If
		End If
		
		
	End Sub
	Private Sub txtINV_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtINV.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtINV.GetIndex(eventSender)
		gobjCurrentCont = txtINV
		
		
		' Same pattern as txtDCS_KeyDown: blnCurSolCtrl decides whether the key is handled, and on
		' True the row's frequency is checked again.
		If blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1) = False Then
			
			
			gobjCurrentCont = Nothing
			
			
		Else
			
			gblnResult = blnInputCheck(Index)
			'empty control return
			If txtFrequency(Index).Text = "" Then
				txtFrequency(Index).Focus()
			End If
		End If
	End Sub
	
	
	' ==================================================================================================================
	' PORPOSE:
	' INPUT: eventSender
	' OUTPUT: none
	' DATE: 5/6/00
	' PROCEDURE TYPE: ESS
	' ===================================================================================================================
	Private Sub txtINV_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtINV.KeyUp
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtINV.GetIndex(eventSender)
		Dim intAfterIndex As Short
		Dim intTemp As Short
		Dim Key As Short
		Dim strInputValue As String
		
		' Numeric-keypad codes are shifted onto the top-row digits: NumPad2 (98) becomes 50, and
		' Chr(50) = "2". Any code at or above NumPad0 is shifted the same way.
		Key = KeyCode
		If Key >= System.Windows.Forms.Keys.NumPad0 Then
			Key = (KeyCode - 48)
		End If
		
		
		strInputValue = txtINV(Index).Text
		
		
		' This matches only when the box holds exactly the single character just typed, so "1" or
		' "2" acts as a shortcut for the pop-up buttons.
		If strInputValue = Chr(Key) Then
			
			Select Case strInputValue
				
				Case ("1"), ("2") 
					' Under Option Strict Off, "1" - 1 gives option 0 ("ON") and "2" - 1 gives
					' option 1 (empty). Setting Checked to False first makes the True raise
					' CheckedChanged even when that button was already checked.
					optINV.Item(strInputValue - 1).Checked = False
					optINV.Item(strInputValue - 1).Checked = True
					Exit Sub
				Case Else
			End Select
		End If
		
		' Any other key is treated as navigation, using the same before/after lookup as the DCS
		' box.
		intAfterIndex = mintCurrentIndex
		'curren control backward go
		gobjCurrentCont = txtINV.Item(Index)
		gobjBeforeCont = blnValidControl(mintCurrentIndex, txtINV.Item(Index).Tag, -1)
		'curren control forward go
		gobjAfterCont = blnValidControl(intAfterIndex, txtINV.Item(Index).Tag, 1)
		gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(intAfterIndex), KeyCode)
		gobjCurrentCont = Nothing
		gobjBeforeCont = Nothing
		gobjAfterCont = Nothing
		
		' The text goes back to the value from entry, so free typing never sticks.
		' txtINV_TextChanged then stores that restored value in column 11.
		txtINV.Item(Index).Text = mstrINV
		' no change
		txtINV.Item(Index).SelectionStart = 0
		txtINV.Item(Index).SelectionLength = Len(txtINV.Item(Index).Text)
		
	End Sub
	
	
	'----------------------------------------------------------------------------------------------------------------
	'PORPOSE:
	'INPUT: eventSender
	'OUTPUT: none
	'DATE: 5/1/00
	'PROCEDURE TYPE: ESS
	'----------------------------------------------------------------------------------------------------------------
	
	Private Sub txtINV_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtINV.MouseUp
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Dim Index As Short = txtINV.GetIndex(eventSender)
		
		If fraHelp.Visible = True Then
			fraHelp.Visible = False
			picShadow.Visible = False
		End If
		
		txtINV(Index).SelectionStart = 0
		txtINV(Index).SelectionLength = Len(txtINV(Index).Text)
	End Sub
	
	
	' ==================================================================================================================
	' PORPOSE:
	' INPUT: eventSender
	' OUTPUT: none
	' DATE: 5/6/00
	' PROCEDURE TYPE: ESS
	' ===================================================================================================================
	Private Sub txtINV_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtINV.TextChanged
		Dim Index As Short = txtINV.GetIndex(eventSender)
		
		' Text set while initializing, or while mintEventAction is 1, is not uppercased or written
		' to gstrChanPara.
		If mblnInitializing Then
			Exit Sub
		Else
			If mintEventAction = 1 Then
				Exit Sub
			End If
			txtINV(Index).Text = UCase(txtINV(Index).Text)
			' Column 11 follows every accepted change, including typed text that KeyUp later
			' replaces.
			gstrChanPara(vscChanPara.Value + Index, 11) = txtINV(Index).Text
		End If
		
	End Sub
	Private Sub txtINV_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtINV.Leave
		Dim Index As Short = txtINV.GetIndex(eventSender)
		
		If mblnCancelLeave Then
			Exit Sub
		End If
		
		' On leaving, "ON" or empty is kept and stored. Anything else is replaced by mstrINV.
		If txtINV(Index).Text = "ON" Or txtINV(Index).Text = "" Then
			txtINV(Index).Text = UCase(txtINV(Index).Text)
			gstrChanPara(vscChanPara.Value + Index, 11) = txtINV(Index).Text
		Else
			txtINV(Index).Text = mstrINV
		End If
		
	End Sub
	
	'******************************************************************************
	'******************************************************************************
	Private Sub optINV_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optINV.Enter
		Dim Index As Short = optINV.GetIndex(eventSender)
		' Entering an option button is handled as a selection, but the handler acts only if that
		' button is already checked.
		optINV_CheckedChanged(optINV.Item(Index), New System.EventArgs())
	End Sub
	Private Sub optINV_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optINV.CheckedChanged
		' Events from a button becoming unchecked are ignored, so only the newly selected button's
		' event acts.
		If eventSender.Checked Then
			Dim Index As Short = optINV.GetIndex(eventSender)
			If mblnInitializing Then
				Exit Sub
			End If
			If mintEventAction = 1 Then
				Exit Sub
			End If
			
			' Option 0 writes "ON" and option 1 writes "" to the row saved in mintCurrentIndex.
			' Its TextChanged stores the value in column 11.
			Select Case Index
				
				Case (0)
					txtINV(mintCurrentIndex).Text = "ON"
				Case (1)
					txtINV(mintCurrentIndex).Text = ""
			End Select
			
			' After a choice, focus moves to the next control forward from the INV box and the
			' pop-up closes.
			gobjAfterCont = blnValidControl(mintCurrentIndex, txtINV(mintCurrentIndex).Tag, 1)
			gobjAfterCont(mintCurrentIndex).Focus()
			gobjAfterCont = Nothing
			
			
			fraINV.Visible = False
		End If
	End Sub
	
	Private Sub txtSH_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSH.Enter
		
		Dim Index As Short = txtSH.GetIndex(eventSender)
		
		' Same entry routine as txtINV_Enter, but it opens the SH pop-up and saves mstrSH.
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
		picShadow.Visible = False
		fraDigiAna.Visible = False
		fraALGID.Visible = False
		fraIMBEEncryption.Visible = False
		fraLSDEncryption.Visible = False
		fraLCEncryption.Visible = False
		fraEncryption.Visible = False
		fraThrough.Visible = False
		fraEncryptionOnly.Visible = False
		
		gblnResult = blnInputCheck(Index)
		
		If txtFrequency(Index).Text = "" Then
			txtFrequency(Index).Focus()
		Else
			fraSH.Visible = True
			' Same placement as the INV pop-up: 52 pixels plus 270 twips below the box's top.
			fraSH.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(txtSH(Index).Top + 52) + 270)
			
			Call subOptionSelect()
			
			' mstrSH is the fallback value for txtSH_KeyUp and txtSH_Leave.
			mstrSH = txtSH(Index).Text
			txtSH(Index).SelectionStart = 0
			txtSH(Index).SelectionLength = Len(txtSH(Index).Text)
			
			If HScrollBar1.Value + Panel1.Width < txtSH(Index).Left + txtSH(Index).Width Then
				HScrollBar1.Value = HScrollBar1.Value + mintDeltaScroll
				Panel2.Left = -HScrollBar1.Value
			ElseIf txtSH(Index).Left < HScrollBar1.Value Then 
				HScrollBar1.Value = HScrollBar1.Value - mintDeltaScroll
				Panel2.Left = -HScrollBar1.Value
			End If
		End If
		
		
	End Sub
	Private Sub txtSH_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSH.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtSH.GetIndex(eventSender)
		gobjCurrentCont = txtSH
		
		
		' Same key gate as the DCS and INV boxes.
		If blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1) = False Then
			
			gobjCurrentCont = Nothing
			
		Else
			
			gblnResult = blnInputCheck(Index)
			
			'empty control return
			If txtFrequency(Index).Text = "" Then
				txtFrequency(Index).Focus()
			End If
		End If
	End Sub
	
	
	
	' ==================================================================================================================
	' PORPOSE:
	' INPUT: eventSender
	' OUTPUT: none
	' DATE: 5/6/00
	' PROCEDURE TYPE: ESS
	' ===================================================================================================================
	Private Sub txtSH_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSH.KeyUp
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtSH.GetIndex(eventSender)
		
		Dim intAfterIndex As Short
		Dim intTemp As Short
		Dim Key As Short
		Dim strInputValue As String
		
		Key = KeyCode
		' Keypad digits are mapped onto top-row codes, as in txtINV_KeyUp.
		If Key >= System.Windows.Forms.Keys.NumPad0 Then
			Key = (KeyCode - 48)
		End If
		
		strInputValue = txtSH(Index).Text
		
		If strInputValue = Chr(Key) Then
			
			Select Case strInputValue
				Case ("1"), ("2") 
					' "1" selects optSH(0) and "2" selects optSH(1). The False/True pair forces
					' CheckedChanged to fire.
					optSH.Item(strInputValue - 1).Checked = False
					optSH.Item(strInputValue - 1).Checked = True
					Exit Sub
				Case Else
			End Select
		End If
		
		intAfterIndex = mintCurrentIndex
		'curren control backward go
		gobjCurrentCont = txtSH.Item(Index)
		gobjBeforeCont = blnValidControl(mintCurrentIndex, txtSH.Item(Index).Tag, -1)
		'curren control forward go
		gobjAfterCont = blnValidControl(intAfterIndex, txtSH.Item(Index).Tag, 1)
		' Non-shortcut keys navigate between the neighbouring usable controls.
		gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(intAfterIndex), KeyCode)
		gobjCurrentCont = Nothing
		gobjBeforeCont = Nothing
		gobjAfterCont = Nothing
		
		' The entry value is restored, so typed text other than the 1/2 shortcuts is discarded.
		txtSH.Item(Index).Text = mstrSH
		' no change
		txtSH.Item(Index).SelectionStart = 0
		txtSH.Item(Index).SelectionLength = Len(txtSH.Item(Index).Text)
		
	End Sub
	
	
	' ==================================================================================================================
	' PORPOSE:
	' INPUT: eventSender
	' OUTPUT: none
	' DATE: 5/1/00
	' PROCEDURE TYPE: ESS
	' ===================================================================================================================
	Private Sub txtSH_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtSH.MouseUp
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Dim Index As Short = txtSH.GetIndex(eventSender)
		
		If fraHelp.Visible = True Then
			fraHelp.Visible = False
			picShadow.Visible = False
		End If
		
		txtSH(Index).SelectionStart = 0
		txtSH(Index).SelectionLength = Len(txtSH(Index).Text)
	End Sub
	
	
	' ==================================================================================================================
	' PORPOSE:
	' INPUT: eventSender
	' OUTPUT: none
	' DATE: 5/6/00
	' PROCEDURE TYPE: ESS
	' ===================================================================================================================
	Private Sub txtSH_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSH.TextChanged
		Dim Index As Short = txtSH.GetIndex(eventSender)
		
		' The same suppression flags as txtINV_TextChanged apply.
		If mblnInitializing Then
			Exit Sub
		Else
			If mintEventAction = 1 Then
				Exit Sub
			End If
			txtSH(Index).Text = UCase(txtSH(Index).Text)
			' The uppercased SH text is stored in column 12.
			gstrChanPara(vscChanPara.Value + Index, 12) = txtSH(Index).Text
		End If
		
	End Sub
	
	Private Sub txtSH_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSH.Leave
		Dim Index As Short = txtSH.GetIndex(eventSender)
		
		If mblnCancelLeave Then
			Exit Sub
		End If
		
		' Only "ON" or empty is kept on leaving; anything else reverts to mstrSH.
		If txtSH(Index).Text = "ON" Or txtSH(Index).Text = "" Then
			txtSH(Index).Text = UCase(txtSH(Index).Text)
			gstrChanPara(vscChanPara.Value + Index, 12) = txtSH(Index).Text
		Else
			txtSH(Index).Text = mstrSH
		End If
		
	End Sub
	
	'******************************************************************************
	'******************************************************************************
	Private Sub optSH_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optSH.Enter
		Dim Index As Short = optSH.GetIndex(eventSender)
		' Focus arriving on an SH option button is forwarded to optSH_CheckedChanged with that
		' button as sender.
		optSH_CheckedChanged(optSH.Item(Index), New System.EventArgs())
	End Sub
	
End Class
