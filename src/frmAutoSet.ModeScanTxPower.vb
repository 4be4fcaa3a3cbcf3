Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Class frmAutoSet
      Inherits System.Windows.Forms.Form

	Private Sub txtMode_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtMode.KeyUp
		Dim KeyCode As Short = eventArgs.KeyCode
		' Dividing KeyData by &H10000 keeps only the modifier bits: Shift = 1, Ctrl = 2, Alt = 4.
		' For example, Shift+Tab (&H10009) gives 1.
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim intIndex As Short
		Dim intKeyAscii, intShiftTab_Tab As Short
		
		intIndex = txtMode.GetIndex(eventSender)
		
		' Number-pad keys (96 to 105) are shifted down by 48 onto the top-row digit codes (48 to
		' 57). For example, NumPad2 = 98 becomes 50, which is Chr "2". Any other code of 96 or
		' more is shifted too.
		intKeyAscii = KeyCode '28/11/2005
		If intKeyAscii >= 96 Then intKeyAscii = intKeyAscii - 48 '28/11/2005
		
		'UPGRADE_WARNING: Couldn't resolve default property of object KeyCode. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object txtMode(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		If txtMode(intIndex).Text = Chr(intKeyAscii) Then
			'UPGRADE_WARNING: Couldn't resolve default property of object txtMode(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			Select Case txtMode(intIndex).Text
				' With Option Strict Off the text is compared as a number, so "1" to "4" match.
				' The digit minus one picks the option: "1" gives optMode(0) (Simp) and "4" gives
				' optMode(3) (Rpt).
				Case 1, 2, 3, 4 'Simp, Semi, Dupl, Rpt
					'UPGRADE_WARNING: Couldn't resolve default property of object txtMode(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					optMode(CShort(txtMode(intIndex).Text - 1)).Checked = False
					'UPGRADE_WARNING: Couldn't resolve default property of object txtMode(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					optMode(CShort(txtMode(intIndex).Text - 1)).Checked = True
					' The option handler has already written the mode name. Returning here skips
					' the restore of mstrMode below.
					Exit Sub
			End Select
		End If
		
		intShiftTab_Tab = mintCurrentIndex
		gobjCurrentCont = txtMode(intIndex)
		'UPGRADE_WARNING: Couldn't resolve default property of object txtMode(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjBeforeCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gobjBeforeCont = blnValidControl(mintCurrentIndex, CShort(txtMode(intIndex).Tag), -1)
		'UPGRADE_WARNING: Couldn't resolve default property of object txtMode(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjAfterCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gobjAfterCont = blnValidControl(intShiftTab_Tab, CShort(txtMode(intIndex).Tag), 1)
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjCurrentCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjBeforeCont(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjAfterCont(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(intShiftTab_Tab), KeyCode)
		
		' The shared references are cleared after each navigation so that no stale cell is reused
		' by the next handler.
		gobjCurrentCont = Nothing
		gobjBeforeCont = Nothing
		gobjAfterCont = Nothing
		
		' Any key that is not a valid digit falls through to here, and the cell goes back to the
		' text saved in mstrMode. Free typing therefore never changes the mode.
		txtMode(intIndex).Text = mstrMode
		txtMode(intIndex).SelectionStart = 0
		txtMode(intIndex).SelectionLength = Len(txtMode(intIndex).Text)
	End Sub
	
	Private Sub txtMode_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtMode.MouseUp
		' Dividing by &H100000 maps Left to 1, Right to 2 and Middle to 4.
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Dim intIndex As Short
		intIndex = txtMode.GetIndex(eventSender)
		
		' A click in the cell dismisses the help pop-up and its shadow.
		If gfrmChannel.fraHelp.Visible Then
			gfrmChannel.fraHelp.Visible = False
			gfrmChannel.picShadow.Visible = False 
		End If
		
		' The whole text is selected so the next keystroke replaces it.
		txtMode(intIndex).SelectionStart = 0
		txtMode(intIndex).SelectionLength = Len(txtMode(intIndex).Text)
	End Sub
	
	Private Sub txtMode_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMode.Leave
		Dim intIndex As Short
		
		intIndex = txtMode.GetIndex(eventSender)
		
		' Only the four mode names or an empty cell are kept; anything else reverts to mstrMode.
		' The comparison is case-sensitive, so "simp" is reverted.
		If txtMode(intIndex).Text = "Simp" Or txtMode(intIndex).Text = "Semi" Or txtMode(intIndex).Text = "Dupl" Or txtMode(intIndex).Text = "Rpt" Or txtMode(intIndex).Text = "" Then
			'Do nothing
		Else
			txtMode(intIndex).Text = mstrMode
		End If
		
		' CLONE is kept in the CTCSS cell only while the row is in Rpt mode. Otherwise both CTCSS
		' cells are emptied, and the second one is disabled and shaded grey.
		If txtMode(intIndex).Text <> "Rpt" And txtCTCSS(intIndex).Text = "CLONE" Then
			'UPGRADE_WARNING: Couldn't resolve default property of object txtCTCSS(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			txtCTCSS(intIndex).Text = ""
			'UPGRADE_WARNING: Couldn't resolve default property of object txtCTCSS2(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			txtCTCSS2(intIndex).Text = ""
			'UPGRADE_WARNING: Couldn't resolve default property of object txtCTCSS2(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			txtCTCSS2(intIndex).Enabled = False
			'UPGRADE_WARNING: Couldn't resolve default property of object txtCTCSS2(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			txtCTCSS2(intIndex).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
		End If
	End Sub
	
	Private Sub optMode_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optMode.Enter
		' Focus reaching an option that is already checked raises no CheckedChanged, so the
		' handler is called directly to apply that choice.
		Dim Index As Short = optMode.GetIndex(eventSender)
		optMode_CheckedChanged(optMode.Item(Index), New System.EventArgs())
	End Sub
	
	Private Sub optMode_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optMode.CheckedChanged
		Dim Index As Short = optMode.GetIndex(eventSender)
		' Unchecking an option also raises CheckedChanged; only the option being turned on acts.
		If eventSender.Checked Then
			' While the form is being filled, setting options must not write back to the cells or
			' move focus.
			If mblnInitializing Then Exit Sub
			' A value of 1 marks a change made by code rather than by the user; such changes are
			' ignored here.
			If mintEventAction = 1 Then
				Exit Sub
			End If
			
			' This test reads the mode the row had before this click, so it must run before the
			' Select Case below overwrites txtMode. Switching into Rpt and switching out of Rpt
			' rewrite the network code differently.
			If txtMode(mintCurrentIndex).Text <> "Rpt" Then
				' Picking Rpt on a row that holds 3966($F7E) moves it to 3967($F7F) and forces
				' talk-through OFF. The talk-through cell for a row sits at row index plus one.
				If Index = 3 Then
					If txtNAC(mintCurrentIndex).Text = "3966($F7E)" Then '(1920)
						txtNAC(mintCurrentIndex).Text = "3967($F7F)" '(1923) '15/'12/2005
						' Index plus one: this row's talk-through cell.
						txtThrough(mintCurrentIndex + 1).Text = "OFF"
						mstrDecNAC(CInt(mintCurrentIndex)) = 3967 '(1923) '15/'12/2005
					End If
				End If
			Else
				' Leaving Rpt on a row holding 3967($F7F): with talk-through ON the code becomes
				' 659($293), and with it OFF the code returns to 3966($F7E). Talk-through always
				' ends OFF, and column 16 of gstrChanPara takes the new decimal value.
				If Index <> 3 Then
					If txtNAC(mintCurrentIndex).Text = "3967($F7F)" And txtThrough(mintCurrentIndex + 1).Text = "ON" Then
						txtNAC(mintCurrentIndex).Text = "659($293)"
						txtThrough(mintCurrentIndex + 1).Text = "OFF"
						gstrChanPara(mintCurrentIndex, 16) = "659"
					ElseIf txtNAC(mintCurrentIndex).Text = "3967($F7F)" And txtThrough(mintCurrentIndex + 1).Text = "OFF" Then '15/12/2005
						txtNAC(mintCurrentIndex).Text = "3966($F7E)"
						txtThrough(mintCurrentIndex + 1).Text = "OFF"
						gstrChanPara(mintCurrentIndex, 16) = "3966"
					End If
				End If
			End If
			
			Select Case Index
				Case 0
					txtMode(mintCurrentIndex).Text = "Simp"
				Case 1
					txtMode(mintCurrentIndex).Text = "Semi"
				Case 2
					txtMode(mintCurrentIndex).Text = "Dupl"
				Case 3
					txtMode(mintCurrentIndex).Text = "Rpt"
			End Select
			
			' The same CLONE rule as on leaving the cell. Here column 7 of gstrChanPara is also
			' updated, so the stored channel data matches the cell.
			If txtMode(mintCurrentIndex).Text <> "Rpt" And txtCTCSS(mintCurrentIndex).Text = "CLONE" Then '28/09/2005
				txtCTCSS(mintCurrentIndex).Text = ""
				gstrChanPara(mintCurrentIndex, 7) = txtCTCSS(mintCurrentIndex).Text
			End If
			
			' Focus moves to the next valid cell in the row (direction 1) before the pop-up is
			' hidden.
			gobjAfterCont = blnValidControl(mintCurrentIndex, CShort(txtMode(mintCurrentIndex).Tag), 1)
			'UPGRADE_WARNING: Couldn't resolve default property of object gobjAfterCont(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			gobjAfterCont(mintCurrentIndex).Focus()
			gobjAfterCont = Nothing
			
			fraMode.Visible = False
		End If
	End Sub
	
	Private Sub txtScan_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtScan.Enter
		Dim intIndex As Short
		
		intIndex = txtScan.GetIndex(eventSender)
		' Set first so that any option clicked in the pop-up writes to this row.
		mintCurrentIndex = intIndex
		
		' Every other pop-up is hidden so that only one panel shows at a time.
		fraMode.Visible = False
		fraWNSelect.Visible = False
		fraTxPower.Visible = False
		fraPMFM.Visible = False
		fraINV.Visible = False
		fraSH.Visible = False
		fraSR.Visible = False
		fraReference.Visible = False
		gfrmChannel.fraCTC(CShort(gstrRadioSelect)).Visible = False
		gfrmChannel.fraDCS(CShort(gstrRadioSelect)).Visible = False
		gfrmChannel.fraHelp.Visible = False
		gfrmChannel.picShadow.Visible = False 
		fraDigiAna.Visible = False
		fraThrough.Visible = False
		fraALGID.Visible = False
		fraEncryption.Visible = False
		fraEncryptionOnly.Visible = False
		
		'Check whether the Frequency is null
		'UPGRADE_WARNING: Couldn't resolve default property of object txtFrequency(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		If txtFrequency(intIndex).Text = "" Then
			'UPGRADE_WARNING: Couldn't resolve default property of object txtFrequency(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			txtFrequency(intIndex).Focus()
		Else
			fraScan.Visible = True
			
			'UPGRADE_WARNING: Couldn't resolve default property of object txtScan(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			fraScan.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(txtScan(intIndex).Top + 48) + 270)
			
			Call subOptionSelect()
			
			'UPGRADE_WARNING: Couldn't resolve default property of object txtScan(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			gobjCurrentCont = txtScan(intIndex)
			'UPGRADE_WARNING: Couldn't resolve default property of object gobjCurrentCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			gblnResult = blnIniCursorPos(gobjCurrentCont)
			gobjCurrentCont = Nothing
			
			'UPGRADE_WARNING: Couldn't resolve default property of object txtScan(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			mstrScan = txtScan(intIndex).Text
			'UPGRADE_WARNING: Couldn't resolve default property of object txtScan(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			txtScan(intIndex).SelectionStart = 0
			'UPGRADE_WARNING: Couldn't resolve default property of object txtScan(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			txtScan(intIndex).SelectionLength = Len(txtScan(intIndex).Text)
			'UPGRADE_WARNING: Couldn't resolve default property of object txtScan(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If txtScan(intIndex).Left < HScrollBar1.Value Then
				If HScrollBar1.Value - mintDeltaScroll < 0 Then
					HScrollBar1.Value = 0
				Else
					HScrollBar1.Value = HScrollBar1.Value - mintDeltaScroll
				End If
				Panel2.Left = 0 - HScrollBar1.Value
			End If
		End If
	End Sub
	
	Private Sub txtScan_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtScan.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim intIndex As Short
		
		intIndex = txtScan.GetIndex(eventSender)
		
		' The whole control array is passed here, not the single cell.
		gobjCurrentCont = txtScan
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjCurrentCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		If blnCurSolCtrl(intIndex, KeyCode, Shift, gobjCurrentCont, -1) = False Then
			gobjCurrentCont = Nothing
		End If
	End Sub
	
	Private Sub txtScan_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtScan.KeyUp
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim intIndex As Short
		Dim intKeyAscii, intShiftTab_Tab As Short
		
		intIndex = txtScan.GetIndex(eventSender)
		
		intKeyAscii = KeyCode '28/11/2005
		If intKeyAscii >= 96 Then intKeyAscii = intKeyAscii - 48 '28/11/2005
		
		'UPGRADE_WARNING: Couldn't resolve default property of object KeyCode. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object txtScan(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		If txtScan(intIndex).Text = Chr(intKeyAscii) Then
			'UPGRADE_WARNING: Couldn't resolve default property of object txtScan(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			Select Case txtScan(intIndex).Text
				' "1" selects optScan(0) (ON) and "2" selects optScan(1) (OFF). The
				' uncheck-then-check forces CheckedChanged even when the option is already on.
				Case 1, 2 'On,OFF
					'UPGRADE_WARNING: Couldn't resolve default property of object txtScan(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					optScan(CShort(txtScan(intIndex).Text - 1)).Checked = False
					'UPGRADE_WARNING: Couldn't resolve default property of object txtScan(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					optScan(CShort(txtScan(intIndex).Text - 1)).Checked = True
					Exit Sub
			End Select
		End If
		
		intShiftTab_Tab = mintCurrentIndex
		gobjCurrentCont = txtScan(intIndex)
		'UPGRADE_WARNING: Couldn't resolve default property of object txtScan(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjBeforeCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gobjBeforeCont = blnValidControl(mintCurrentIndex, CShort(txtScan(intIndex).Tag), -1)
		'UPGRADE_WARNING: Couldn't resolve default property of object txtScan(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjAfterCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gobjAfterCont = blnValidControl(intShiftTab_Tab, CShort(txtScan(intIndex).Tag), 1)
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjCurrentCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjBeforeCont(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjAfterCont(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(intShiftTab_Tab), KeyCode)
		
		gobjCurrentCont = Nothing
		gobjBeforeCont = Nothing
		gobjAfterCont = Nothing
		'UPGRADE_WARNING: Couldn't resolve default property of object txtScan(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		txtScan(intIndex).Text = mstrScan
		'UPGRADE_WARNING: Couldn't resolve default property of object txtScan(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		txtScan(intIndex).SelectionStart = 0
		'UPGRADE_WARNING: Couldn't resolve default property of object txtScan(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		txtScan(intIndex).SelectionLength = Len(txtScan(intIndex).Text)
	End Sub
	
	Private Sub txtScan_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtScan.MouseUp
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Dim intIndex As Short
		intIndex = txtScan.GetIndex(eventSender)
		
		If gfrmChannel.fraHelp.Visible Then
			gfrmChannel.fraHelp.Visible = False
			gfrmChannel.picShadow.Visible = False 
		End If
		
		'UPGRADE_WARNING: Couldn't resolve default property of object txtScan(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		txtScan(intIndex).SelectionStart = 0
		'UPGRADE_WARNING: Couldn't resolve default property of object txtScan(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		txtScan(intIndex).SelectionLength = Len(txtScan(intIndex).Text)
	End Sub
	
	Private Sub txtScan_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtScan.Leave
		Dim intIndex As Short
		
		intIndex = txtScan.GetIndex(eventSender)
		'UPGRADE_WARNING: Couldn't resolve default property of object txtScan(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object txtScan(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object txtScan(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		If txtScan(intIndex).Text = "ON" Or txtScan(intIndex).Text = "OFF" Or txtScan(intIndex).Text = "" Then
			'UPGRADE_WARNING: Couldn't resolve default property of object txtScan(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			txtScan(intIndex).Text = UCase(txtScan(intIndex).Text)
		Else
			'UPGRADE_WARNING: Couldn't resolve default property of object txtScan(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			txtScan(intIndex).Text = mstrScan
		End If
	End Sub
	
	Private Sub optScan_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optScan.Enter
		Dim Index As Short = optScan.GetIndex(eventSender)
		optScan_CheckedChanged(optScan.Item(Index), New System.EventArgs())
	End Sub
	
	Private Sub optScan_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optScan.CheckedChanged
		Dim Index As Short = optScan.GetIndex(eventSender)
		' Same guards as optMode: only the option turning on acts, and not during initialization
		' or code-driven changes.
		If eventSender.Checked Then
			If mblnInitializing Then Exit Sub
			If mintEventAction = 1 Then
				Exit Sub
			End If
			
			Select Case Index
				Case 0
					txtScan(mintCurrentIndex).Text = "ON"
				Case 1
					txtScan(mintCurrentIndex).Text = "OFF"
			End Select
			
			' Focus moves to the next valid cell before the pop-up is hidden.
			gobjAfterCont = blnValidControl(mintCurrentIndex, CShort(txtScan(mintCurrentIndex).Tag), 1)
			'UPGRADE_WARNING: Couldn't resolve default property of object gobjAfterCont(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			gobjAfterCont(mintCurrentIndex).Focus()
			gobjAfterCont = Nothing
			
			fraScan.Visible = False
		End If
	End Sub
	
	Private Sub txtTxPower_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTxPower.Enter
		Dim intIndex As Short
		
		intIndex = txtTxPower.GetIndex(eventSender)
		' Set first so that optTxPower writes to this row.
		mintCurrentIndex = intIndex
		
		fraMode.Visible = False
		fraWNSelect.Visible = False
		fraScan.Visible = False
		fraPMFM.Visible = False
		fraINV.Visible = False
		fraSH.Visible = False
		fraSR.Visible = False
		fraReference.Visible = False
		gfrmChannel.fraCTC(CShort(gstrRadioSelect)).Visible = False
		gfrmChannel.fraDCS(CShort(gstrRadioSelect)).Visible = False
		gfrmChannel.fraHelp.Visible = False
		gfrmChannel.picShadow.Visible = False 
		fraDigiAna.Visible = False
		fraThrough.Visible = False
		fraALGID.Visible = False
		fraEncryption.Visible = False
		fraEncryptionOnly.Visible = False
		
		'Check whether the Frequency is null
		'UPGRADE_WARNING: Couldn't resolve default property of object txtFrequency(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		If txtFrequency(intIndex).Text = "" Then
			'UPGRADE_WARNING: Couldn't resolve default property of object txtFrequency(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			txtFrequency(intIndex).Focus()
		Else
			fraTxPower.Visible = True
			
			'UPGRADE_WARNING: Couldn't resolve default property of object txtTxPower(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			fraTxPower.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(txtTxPower(intIndex).Top + 48) + 270)
			
			Call subOptionSelect()
			
			'UPGRADE_WARNING: Couldn't resolve default property of object txtTxPower(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			gobjCurrentCont = txtTxPower(intIndex)
			'UPGRADE_WARNING: Couldn't resolve default property of object gobjCurrentCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			gblnResult = blnIniCursorPos(gobjCurrentCont)
			gobjCurrentCont = Nothing
			
			'UPGRADE_WARNING: Couldn't resolve default property of object txtTxPower(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			mstrTxPower = txtTxPower(intIndex).Text
			'UPGRADE_WARNING: Couldn't resolve default property of object txtTxPower(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			txtTxPower(intIndex).SelectionStart = 0
			'UPGRADE_WARNING: Couldn't resolve default property of object txtTxPower(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			txtTxPower(intIndex).SelectionLength = Len(txtTxPower(intIndex).Text)
			'UPGRADE_WARNING: Couldn't resolve default property of object txtTxPower(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If txtTxPower(intIndex).Left < HScrollBar1.Value Then
				If HScrollBar1.Value - mintDeltaScroll < 0 Then
					HScrollBar1.Value = 0
				Else
					HScrollBar1.Value = HScrollBar1.Value - mintDeltaScroll
				End If
				Panel2.Left = 0 - HScrollBar1.Value
			End If
		End If
	End Sub
	
	Private Sub txtTxPower_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtTxPower.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim intIndex As Short
		
		intIndex = txtTxPower.GetIndex(eventSender)
		
		gobjCurrentCont = txtTxPower
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjCurrentCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		If blnCurSolCtrl(intIndex, KeyCode, Shift, gobjCurrentCont, -1) = False Then
			gobjCurrentCont = Nothing
		Else
			'UPGRADE_WARNING: Couldn't resolve default property of object txtFrequency(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If txtFrequency(intIndex).Text = "" Then
				'UPGRADE_WARNING: Couldn't resolve default property of object txtFrequency(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				txtFrequency(intIndex).Focus()
			End If
		End If
	End Sub
	
	Private Sub txtTxPower_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtTxPower.KeyUp
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim intIndex As Short
		Dim intKeyAscii, intShiftTab_Tab As Short
		
		intIndex = txtTxPower.GetIndex(eventSender)
		
		intKeyAscii = KeyCode '28/11/2005
		If intKeyAscii >= 96 Then intKeyAscii = intKeyAscii - 48 '28/11/2005
		
		'UPGRADE_WARNING: Couldn't resolve default property of object KeyCode. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object txtTxPower(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		If txtTxPower(intIndex).Text = Chr(intKeyAscii) Then
			'UPGRADE_WARNING: Couldn't resolve default property of object txtTxPower(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			Select Case txtTxPower(intIndex).Text
				' "1" selects optTxPower(0) (High) and "2" selects optTxPower(1) (Low).
				Case 1, 2
					'UPGRADE_WARNING: Couldn't resolve default property of object txtTxPower(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					optTxPower(CShort(txtTxPower(intIndex).Text - 1)).Checked = False
					'UPGRADE_WARNING: Couldn't resolve default property of object txtTxPower(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					optTxPower(CShort(txtTxPower(intIndex).Text - 1)).Checked = True
					Exit Sub
			End Select
		End If
		
		intShiftTab_Tab = mintCurrentIndex
		gobjCurrentCont = txtTxPower(intIndex)
		'UPGRADE_WARNING: Couldn't resolve default property of object txtTxPower(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjBeforeCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gobjBeforeCont = blnValidControl(mintCurrentIndex, CShort(txtTxPower(intIndex).Tag), -1)
		'UPGRADE_WARNING: Couldn't resolve default property of object txtTxPower(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjAfterCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gobjAfterCont = blnValidControl(intShiftTab_Tab, CShort(txtTxPower(intIndex).Tag), 1)
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjCurrentCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjBeforeCont(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjAfterCont(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(intShiftTab_Tab), KeyCode)
		
		gobjCurrentCont = Nothing
		gobjBeforeCont = Nothing
		gobjAfterCont = Nothing
		'UPGRADE_WARNING: Couldn't resolve default property of object txtTxPower(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		txtTxPower(intIndex).Text = mstrTxPower
		'UPGRADE_WARNING: Couldn't resolve default property of object txtTxPower(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		txtTxPower(intIndex).SelectionStart = 0
		'UPGRADE_WARNING: Couldn't resolve default property of object txtTxPower(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		txtTxPower(intIndex).SelectionLength = Len(txtTxPower(intIndex).Text)
	End Sub
	
	Private Sub txtTxPower_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtTxPower.MouseUp
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Dim intIndex As Short
		intIndex = txtTxPower.GetIndex(eventSender)
		
		If gfrmChannel.fraHelp.Visible Then
			gfrmChannel.fraHelp.Visible = False
			gfrmChannel.picShadow.Visible = False 
		End If
		
		'UPGRADE_WARNING: Couldn't resolve default property of object txtTxPower(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		txtTxPower(intIndex).SelectionStart = 0
		'UPGRADE_WARNING: Couldn't resolve default property of object txtTxPower(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		txtTxPower(intIndex).SelectionLength = Len(txtTxPower(intIndex).Text)
	End Sub
	
	Private Sub txtTxPower_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTxPower.Leave
		Dim intIndex As Short
		
		intIndex = txtTxPower.GetIndex(eventSender)
		'UPGRADE_WARNING: Couldn't resolve default property of object txtTxPower(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object txtTxPower(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		If txtTxPower(intIndex).Text = "High" Or txtTxPower(intIndex).Text = "Low" Or txtTxPower(intIndex).Text = "" Then
		Else
			'UPGRADE_WARNING: Couldn't resolve default property of object txtTxPower(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			txtTxPower(intIndex).Text = mstrTxPower
		End If
	End Sub
	
	Private Sub optTxPower_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optTxPower.Enter
		Dim Index As Short = optTxPower.GetIndex(eventSender)
		optTxPower_CheckedChanged(optTxPower.Item(Index), New System.EventArgs())
	End Sub
	
	Private Sub optTxPower_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optTxPower.CheckedChanged
		Dim Index As Short = optTxPower.GetIndex(eventSender)
		' Same guards as the other option handlers.
		If eventSender.Checked Then
			If mblnInitializing Then Exit Sub
			If mintEventAction = 1 Then
				Exit Sub
			End If
			
			Select Case Index
				Case 0
					txtTxPower(mintCurrentIndex).Text = "High"
				Case 1
					txtTxPower(mintCurrentIndex).Text = "Low"
			End Select
			
			' Focus moves on before the power pop-up is hidden.
			gobjAfterCont = blnValidControl(mintCurrentIndex, CShort(txtTxPower(mintCurrentIndex).Tag), 1)
			'UPGRADE_WARNING: Couldn't resolve default property of object gobjAfterCont(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			gobjAfterCont(mintCurrentIndex).Focus()
			gobjAfterCont = Nothing
			
			fraTxPower.Visible = False
		End If
	End Sub
End Class
