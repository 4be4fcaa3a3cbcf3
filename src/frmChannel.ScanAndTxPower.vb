Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmChannel
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Entering a scan cell closes the other lists, sends focus to the frequency cell when it is
	''' empty, else opens the ON/OFF list below the field and scrolls the field into view.
	''' </summary>
	Private Sub txtScan_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtScan.Enter
		Dim Index As Short = txtScan.GetIndex(eventSender)
		
		mintCurrentIndex = Index 'Save current index.
		'Hide list
		fraMode.Visible = False
		fraWNSelect.Visible = False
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
		
		' The result is not used here; the frequency test below decides whether editing goes on.
		gblnResult = blnInputCheck(Index)
		
		'Set txtFrequency focus if Frequency has no value.
		'NOV/11/2008
		If txtFrequency(Index).Text = "" Then
			txtFrequency(Index).Focus()
			' Leaves without opening the list or capturing mstrScan; the row is not edited until
			' it has a frequency.
			Exit Sub
		End If
		
		'Display list
		fraScan.Visible = True
		' ST18
		fraScan.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(txtScan(Index).Top + 52) + 270)
		
		Call subOptionSelect()
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjCurrentCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gobjCurrentCont = txtScan(Index)
		'UPGRADE_WARNING: Couldn't resolve default property of object gblnResult. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjCurrentCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gblnResult = blnIniCursorPos(gobjCurrentCont)
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjCurrentCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gobjCurrentCont = Nothing
		' Value on entry; KeyUp and Leave put it back when the typed text is not kept.
		mstrScan = txtScan(Index).Text
		txtScan(Index).SelectionStart = 0
		txtScan(Index).SelectionLength = Len(txtScan(Index).Text)
		
		'Make sure that MODE label is visible and is not hidden due to scrolling
		If txtScan(Index).Left < HScrollBar1.Value Then
			' Scroll back by mintDeltaScroll, clamped at 0, so a field left of the visible area
			' comes into view.
			If HScrollBar1.Value - mintDeltaScroll < 0 Then
				HScrollBar1.Value = 0
			Else
				HScrollBar1.Value = HScrollBar1.Value - mintDeltaScroll
			End If
			' Panel2 must sit at minus the scroll value to stay in step with HScrollBar1.
			Panel2.Left = 0 - HScrollBar1.Value
		End If
	End Sub
	
	Private Sub txtScan_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtScan.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		' Modifier bits of KeyData shifted down to the VB6 Shift codes: Shift (&H10000) gives 1,
		' Control (&H20000) gives 2, Alt (&H40000) gives 4, Shift+Control gives 3. Integer
		' division drops the key code in the low 16 bits.
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtScan.GetIndex(eventSender)
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjCurrentCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gobjCurrentCont = txtScan
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjCurrentCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		If blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1) Then
			'UPGRADE_WARNING: Couldn't resolve default property of object gblnResult. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			gblnResult = blnInputCheck(Index)
			'Set txtFrequency focus if Frequency has no value.
			'NOV/11/2008
			If txtFrequency(Index).Text = "" Then
				txtFrequency(Index).Focus()
			End If
		Else
			' The shared control slot is cleared only when blnCurSolCtrl returns False.
			gobjCurrentCont = Nothing
		End If
	End Sub
	
	Private Sub txtScan_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtScan.KeyUp
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtScan.GetIndex(eventSender)
		Dim tmpMCurrentIndex As Short
		Dim tmpCode As Short
		
		tmpCode = KeyCode
		' Keypad digits are mapped to the top-row character codes: NumPad1 is 97, minus 48 gives
		' 49, the code of "1". Every key code of 96 or more is shifted the same way.
		If tmpCode >= Keys.NumPad0 Then
			tmpCode = tmpCode - 48
		End If
		
		With txtScan(Index)
			If .Text = CStr(Chr(tmpCode)) Then
				Select Case .Text
					Case "1", "2"
						' Clearing and then setting Checked makes CheckedChanged fire even when
						' the option is already checked, so typing 1 (optScan(0), ON) or 2
						' (optScan(1), OFF) always applies the value and moves focus on. Exiting
						' here skips the cursor move and the text restore below.
						optScan(CDbl(.Text) - 1).Checked = False
						optScan(CDbl(.Text) - 1).Checked = True
						Exit Sub
				End Select
			End If
		End With
		
		' Both neighbour lookups start from this row; the after-lookup and its index use this
		' copy, taken before the first blnValidControl call.
		tmpMCurrentIndex = mintCurrentIndex
		'Set next cursor
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjCurrentCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gobjCurrentCont = txtScan(Index)
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjBeforeCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gobjBeforeCont = blnValidControl(mintCurrentIndex, txtScan(Index).Tag, -1)
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjAfterCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gobjAfterCont = blnValidControl(tmpMCurrentIndex, txtScan(Index).Tag, 1)
		'UPGRADE_WARNING: Couldn't resolve default property of object gblnResult. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjCurrentCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjBeforeCont(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjAfterCont(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(tmpMCurrentIndex), KeyCode)
		gobjCurrentCont = Nothing
		gobjBeforeCont = Nothing
		gobjAfterCont = Nothing
		
		' Restore the value captured on Enter, so typed characters other than 1 or 2 never stay in
		' the field. TextChanged runs on this assignment and stores the restored value in column 5
		' again.
		txtScan(Index).Text = mstrScan
		txtScan(Index).SelectionStart = 0
		txtScan(Index).SelectionLength = Len(txtScan(Index).Text)
	End Sub
	
	Private Sub txtScan_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtScan.MouseUp
		' MouseButtons.Left (&H100000) gives 1, Right (&H200000) gives 2 and Middle (&H400000)
		' gives 4, as in VB6.
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Dim Index As Short = txtScan.GetIndex(eventSender)
		
		If fraHelp.Visible = True Then
			fraHelp.Visible = False
			picShadow.Visible = False
		End If
		
		'Set cursor
		txtScan(Index).SelectionStart = 0
		txtScan(Index).SelectionLength = Len(txtScan(Index).Text)
	End Sub
	
	Private Sub txtScan_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtScan.TextChanged
		Dim Index As Short = txtScan.GetIndex(eventSender)
		
		If mblnInitializing = True Then
			Exit Sub
		End If
		
		' No storing while mblnInitializing is set or mintEventAction is 1, so those text changes
		' are not written to the table.
		If mintEventAction = 1 Then
			Exit Sub
		End If
		
		With txtScan(Index)
			'Get data
			.Text = UCase(.Text)
			' Table row is the scroll offset plus the grid row: with vscChanPara.Value 20, grid
			' row 3 writes row 23. Column 5 holds the scan setting.
			gstrChanPara(vscChanPara.Value + Index, 5) = .Text
		End With
		
	End Sub
	
	Private Sub txtScan_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtScan.Leave
		Dim Index As Short = txtScan.GetIndex(eventSender)
		
		If mblnCancelLeave = True Then
			Exit Sub
		End If
		
		With txtScan(Index)
			' Only ON, OFF or empty are kept. Anything else reverts to the value from Enter, and
			' TextChanged, run by that assignment, stores it back in column 5.
			If .Text = "ON" Or .Text = "OFF" Or .Text = "" Then
				.Text = UCase(.Text)
				gstrChanPara(vscChanPara.Value + Index, 5) = .Text
			Else
				.Text = mstrScan
			End If
		End With
	End Sub
	
	'UPGRADE_WARNING: Event optScan.CheckedChanged may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub optScan_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optScan.Enter
		Dim Index As Short = optScan.GetIndex(eventSender)
		' An option that is already checked raises no CheckedChanged when focused, so the handler
		' is called directly to apply its value.
		optScan_CheckedChanged(optScan.Item(Index), New System.EventArgs())
	End Sub
	
	Private Sub optScan_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optScan.CheckedChanged
		' Acts only for the button becoming checked; the one being unchecked raises this event
		' too. eventSender.Checked is late-bound, which Option Strict Off allows.
		If eventSender.Checked Then
			Dim Index As Short = optScan.GetIndex(eventSender)
			
			If mblnInitializing = True Then
				Exit Sub
			End If
			
			If mintEventAction = 1 Then
				Exit Sub
			End If
			
			Select Case Index
				Case 0
					' Writes to the row saved in mintCurrentIndex by the field's Enter handler;
					' TextChanged then stores it. Focus moves to the next control in that row
					' before the list closes.
					txtScan(mintCurrentIndex).Text = "ON"
				Case 1
					txtScan(mintCurrentIndex).Text = "OFF"
			End Select
			
			'FEB/05/2009
			'UPGRADE_WARNING: Couldn't resolve default property of object gobjAfterCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			gobjAfterCont = blnValidControl(mintCurrentIndex, txtScan(mintCurrentIndex).Tag, 1)
			'UPGRADE_WARNING: Couldn't resolve default property of object gobjAfterCont(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			gobjAfterCont(mintCurrentIndex).Focus()
			gobjAfterCont = Nothing
			fraScan.Visible = False
		End If
		
	End Sub
	
	''' <summary>
	''' Same steps as txtScan_Enter, opening the High/Low list and capturing mstrTxPower.
	''' </summary>
	Private Sub txtTxPower_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTxPower.Enter
		Dim Index As Short = txtTxPower.GetIndex(eventSender)
		
		mintCurrentIndex = Index 'Save current index.
		'Hide list
		fraMode.Visible = False
		fraWNSelect.Visible = False
		fraScan.Visible = False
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
		
		gblnResult = blnInputCheck(Index)
		
		'Set txtFrequency focus if Frequency has no value.
		'NOV/11/2008
		If txtFrequency(Index).Text = "" Then
			txtFrequency(Index).Focus()
			Exit Sub
		End If
		
		
		'Display list
		fraTxPower.Visible = True
		' ST18
		fraTxPower.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(txtTxPower(Index).Top + 52) + 270)
		
		Call subOptionSelect()
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjCurrentCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gobjCurrentCont = txtTxPower(Index)
		'UPGRADE_WARNING: Couldn't resolve default property of object gblnResult. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjCurrentCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gblnResult = blnIniCursorPos(gobjCurrentCont)
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjCurrentCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gobjCurrentCont = Nothing
		mstrTxPower = txtTxPower(Index).Text
		txtTxPower(Index).SelectionStart = 0
		txtTxPower(Index).SelectionLength = Len(txtTxPower(Index).Text)
		
		'Make sure that MODE label is visible and is not hidden due to scrolling
		If txtTxPower(Index).Left < HScrollBar1.Value Then
			If HScrollBar1.Value - mintDeltaScroll < 0 Then
				HScrollBar1.Value = 0
			Else
				HScrollBar1.Value = HScrollBar1.Value - mintDeltaScroll
			End If
			Panel2.Left = 0 - HScrollBar1.Value
		End If
		
	End Sub
	
	Private Sub txtTxPower_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtTxPower.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtTxPower.GetIndex(eventSender)
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjCurrentCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gobjCurrentCont = txtTxPower
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjCurrentCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		If blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1) Then
			'UPGRADE_WARNING: Couldn't resolve default property of object gblnResult. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			gblnResult = blnInputCheck(Index)
			'Set txtFrequency focus if Frequency has no value.
			'NOV/11/2008
			If txtFrequency(Index).Text = "" Then
				txtFrequency(Index).Focus()
			End If
		Else
			'UPGRADE_WARNING: Couldn't resolve default property of object gobjCurrentCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			gobjCurrentCont = Nothing
		End If
	End Sub
	
	Private Sub txtTxPower_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtTxPower.KeyUp
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtTxPower.GetIndex(eventSender)
		Dim tmpMCurrentIndex As Short
		Dim tmpCode As Short
		
		tmpCode = KeyCode
		If tmpCode >= Keys.NumPad0 Then
			tmpCode = tmpCode - 48
		End If
		
		With txtTxPower(Index)
			If .Text = CStr(Chr(tmpCode)) Then
				Select Case .Text
					Case "1", "2"
						' As for scan: 1 selects optTxPower(0), High; 2 selects optTxPower(1),
						' Low.
						optTxPower(CDbl(.Text) - 1).Checked = False
						optTxPower(CDbl(.Text) - 1).Checked = True
						Exit Sub
				End Select
			End If
		End With
		
		tmpMCurrentIndex = mintCurrentIndex
		'Set next cursor
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjCurrentCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gobjCurrentCont = txtTxPower(Index)
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjBeforeCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gobjBeforeCont = blnValidControl(mintCurrentIndex, txtTxPower(Index).Tag, -1)
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjAfterCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gobjAfterCont = blnValidControl(tmpMCurrentIndex, txtTxPower(Index).Tag, 1)
		'UPGRADE_WARNING: Couldn't resolve default property of object gblnResult. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjCurrentCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjBeforeCont(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjAfterCont(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(tmpMCurrentIndex), KeyCode)
		gobjCurrentCont = Nothing
		gobjBeforeCont = Nothing
		gobjAfterCont = Nothing
		
		' Restore from mstrTxPower so the field changes only through the option buttons.
		txtTxPower(Index).Text = mstrTxPower
		txtTxPower(Index).SelectionStart = 0
		txtTxPower(Index).SelectionLength = Len(txtTxPower(Index).Text)
		
	End Sub
	
	Private Sub txtTxPower_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtTxPower.MouseUp
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Dim Index As Short = txtTxPower.GetIndex(eventSender)
		
		If fraHelp.Visible = True Then
			fraHelp.Visible = False
			picShadow.Visible = False
		End If
		
		'Set cursor
		txtTxPower(Index).SelectionStart = 0
		txtTxPower(Index).SelectionLength = Len(txtTxPower(Index).Text)
		
	End Sub
	
	Private Sub txtTxPower_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTxPower.TextChanged
		Dim Index As Short = txtTxPower.GetIndex(eventSender)
		
		If mblnInitializing = True Then
			Exit Sub
		End If
		
		If mintEventAction = 1 Then
			Exit Sub
		End If
		
		'Get data
		'UPGRADE_WARNING: Couldn't resolve default property of object txtTxPower. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gstrChanPara(vscChanPara.Value + Index, 6) = txtTxPower(Index).Text
	End Sub
	
	Private Sub txtTxPower_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTxPower.Leave
		Dim Index As Short = txtTxPower.GetIndex(eventSender)
		
		If mblnCancelLeave = True Then
			Exit Sub
		End If
		
		With txtTxPower(Index)
			' Accepted values are exactly High, Low or empty, case-sensitive, and this field is
			' not uppercased, so "high" reverts. TextChanged has already stored the raw text in
			' column 6; the revert assignment runs it again with the restored value.
			If .Text = "High" Or .Text = "Low" Or .Text = "" Then
				gstrChanPara(vscChanPara.Value + Index, 6) = .Text
			Else
				.Text = mstrTxPower
			End If
		End With
	End Sub
	
	'UPGRADE_WARNING: Event optTxPower.CheckedChanged may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub optTxPower_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optTxPower.Enter
		Dim Index As Short = optTxPower.GetIndex(eventSender)
		optTxPower_CheckedChanged(optTxPower.Item(Index), New System.EventArgs())
	End Sub
	
	Private Sub optTxPower_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optTxPower.CheckedChanged
		If eventSender.Checked Then
			Dim Index As Short = optTxPower.GetIndex(eventSender)
			
			If mblnInitializing = True Then
				Exit Sub
			End If
			
			If mintEventAction = 1 Then
				Exit Sub
			End If
			
			Select Case Index
				Case 0
					txtTxPower(mintCurrentIndex).Text = "High"
				Case 1
					txtTxPower(mintCurrentIndex).Text = "Low"
			End Select
			
			'FEB/05/2009
			'UPGRADE_WARNING: Couldn't resolve default property of object gobjAfterCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			gobjAfterCont = blnValidControl(mintCurrentIndex, txtTxPower(mintCurrentIndex).Tag, 1)
			'UPGRADE_WARNING: Couldn't resolve default property of object gobjAfterCont(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			gobjAfterCont(mintCurrentIndex).Focus()
			gobjAfterCont = Nothing
			fraTxPower.Visible = False
		End If
		
	End Sub
	
	''' <summary>
	''' Same steps as txtScan_Enter, but shows LabHelpMenu instead of a list and captures no entry
	''' value.
	''' </summary>
	Private Sub txtCTCSS_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCTCSS.Enter
		Dim Index As Short = txtCTCSS.GetIndex(eventSender) 'Save current index.
		
		mintCurrentIndex = Index
		'Hide list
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
		
		gblnResult = blnInputCheck(Index)
		
		'Set txtFrequency focus if Frequency has no value.
		'NOV/11/2008
		If txtFrequency(Index).Text = "" Then
			txtFrequency(Index).Focus()
			Exit Sub
		End If
		
		
		'Display label
		LabHelpMenu.Visible = True
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjCurrentCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gobjCurrentCont = txtCTCSS(Index)
		'UPGRADE_WARNING: Couldn't resolve default property of object gblnResult. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjCurrentCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gblnResult = blnIniCursorPos(gobjCurrentCont)
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjCurrentCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gobjCurrentCont = Nothing
		txtCTCSS(Index).SelectionStart = 0
		txtCTCSS(Index).SelectionLength = Len(txtCTCSS(Index).Text)
		
		'Make sure that MODE label is visible and is not hidden due to scrolling
		If txtCTCSS(Index).Left < HScrollBar1.Value Then
			If HScrollBar1.Value - mintDeltaScroll < 0 Then
				HScrollBar1.Value = 0
			Else
				HScrollBar1.Value = HScrollBar1.Value - mintDeltaScroll
			End If
			Panel2.Left = 0 - HScrollBar1.Value
		End If
		
	End Sub
	
	
	Private Sub txtCTCSS_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtCTCSS.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtCTCSS.GetIndex(eventSender)
		
		' These navigation keys run txtCTCSS_Leave before blnCurSolCtrl handles the key. Up is not
		' among them.
		If KeyCode = Keys.PageUp Or KeyCode = Keys.PageDown Or KeyCode = Keys.End Or KeyCode = Keys.Home Or KeyCode = Keys.Down Then
			Call txtCTCSS_Leave(txtCTCSS.Item(Index), New System.EventArgs())
		End If
		
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjCurrentCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gobjCurrentCont = txtCTCSS
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjCurrentCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		If blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1) Then
			'UPGRADE_WARNING: Couldn't resolve default property of object gblnResult. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			gblnResult = blnInputCheck(Index)
			'Set txtFrequency focus if Frequency has no value.
			'NOV/11/2008
			If txtFrequency(Index).Text = "" Then
				txtFrequency(Index).Focus()
			ElseIf Len(txtCTCSS(Index).Text) = 5 And KeyCode = 13 Then
				' 13 is the Enter key code. After a five-character entry such as CLONE is
				' committed, the field allows six characters.
				txtCTCSS(Index).MaxLength = 6
			End If
		Else
			gobjCurrentCont = Nothing
		End If
	End Sub
	
	''' <summary>
	''' Enter validates the typed tone against the fixed tone table for the selected radio; every
	''' key then runs the cursor move, unless the tone is rejected.
	''' </summary>
	Private Sub txtCTCSS_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtCTCSS.KeyUp
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtCTCSS.GetIndex(eventSender)
		Dim strError As String
		Dim lngChanPara1 As Short
		Dim tmpMCurrentIndex As Short
		Dim lngMaxCTCSS As Integer
		Dim lngErrorFlag As Integer
		Dim noSound As String
		
		If KeyCode = Keys.Enter Then
			If txtCTCSS(Index).Text = "" Then 'Handle "Enter" key for other channel control.
				Exit Sub
			End If
			
			'UPGRADE_WARNING: Couldn't resolve default property of object txtCTCSS(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			txtCTCSS(Index).Text = UCase(txtCTCSS(Index).Text)
			
			'UPGRADE_WARNING: Couldn't resolve default property of object gstrRadioSelect. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If gstrRadioSelect = 0 Then
				' Number of mstrFixedCTC entries searched, starting at 1: 51 when gstrRadioSelect
				' is 0, otherwise 55.
				lngMaxCTCSS = 51
			Else
				lngMaxCTCSS = 55
			End If
			
			lngErrorFlag = 0
			
			If txtCTCSS(Index).Text = "CLONE" Then
				lngChanPara1 = 0
				' CLONE is accepted only when the row's mode text is exactly Rpt; the comparison
				' is case-sensitive.
				If txtMode(Index).Text <> "Rpt" Then
					lngErrorFlag = 1
				End If
			Else
				For lngChanPara1 = 1 To lngMaxCTCSS
					If txtCTCSS(Index).Text = mstrFixedCTC(lngChanPara1) Then
						Exit For
					ElseIf txtCTCSS(Index).Text = Mid(mstrFixedCTC(lngChanPara1), 1, InStrRev(mstrFixedCTC(lngChanPara1), ".") - 1) Then
						txtCTCSS(Index).Text = mstrFixedCTC(lngChanPara1)
						Exit For
					End If
				Next
			End If
			
			' When the loop finds no match, the For counter ends one past the limit (52 or 56), so
			' lngMaxCTCSS < lngChanPara1 means no table entry matched. CLONE sets the counter to 0
			' to pass that test and relies on lngErrorFlag instead. A tone equal to the row's
			' txtCTCSS2 text is also rejected, but two empty fields are not.
			If lngMaxCTCSS < lngChanPara1 Or lngErrorFlag <> 0 Or (txtCTCSS(Index).Text = txtCTCSS2(Index).Text And txtCTCSS(Index).Text <> "") Then
				If gintSoundOnOff <> 0 Then
					noSound = gstrMediaPath & gstrAttention
					glngPlaySoundA = sndPlaySound(noSound, 2)
				End If
				strError = VB6.LoadResString(10082)
				gintResult = MsgBox(strError, MsgBoxStyle.Exclamation, "txtCTCSS_KeyUp")
				' Reject path: put back the last accepted tone from column 7, keep focus here with
				' the text selected, and skip the cursor move below.
				txtCTCSS(Index).Text = gstrChanPara(vscChanPara.Value + Index, 7)
				txtCTCSS(Index).Focus()
				txtCTCSS(Index).SelectionStart = 0
				txtCTCSS(Index).SelectionLength = Len(txtCTCSS(Index).Text)
				Exit Sub
			End If
			' Column 7 holds the last accepted tone, which the reject path above restores from.
			' Accepting a tone clears the row's DCS text and disables INV, greyed with &HC0C0C0.
			gstrChanPara(vscChanPara.Value + Index, 7) = txtCTCSS(Index).Text
			txtDCS(Index).Text = "" 'Fixed Display Bug #35 Apr20,2005
			txtINV(Index).Text = ""
			txtINV(Index).Enabled = False
			txtINV(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			'UPGRADE_WARNING: Couldn't resolve default property of object gobjAfterCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			gobjAfterCont = blnValidControl(mintCurrentIndex, txtCTCSS(Index).Tag, 1)
			'UPGRADE_WARNING: Couldn't resolve default property of object gobjAfterCont(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			gobjAfterCont(mintCurrentIndex).Focus()
		End If
		
		' The cursor move runs for every key, including Enter after an accepted tone.
		tmpMCurrentIndex = mintCurrentIndex
		'Set next cursor
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjCurrentCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gobjCurrentCont = txtCTCSS(Index)
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjBeforeCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gobjBeforeCont = blnValidControl(mintCurrentIndex, txtCTCSS(Index).Tag, -1)
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjAfterCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gobjAfterCont = blnValidControl(tmpMCurrentIndex, txtCTCSS(Index).Tag, 1)
		'UPGRADE_WARNING: Couldn't resolve default property of object gblnResult. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjCurrentCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjBeforeCont(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjAfterCont(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(tmpMCurrentIndex), KeyCode)
		'UPGRADE_WARNING: Couldn't resolve default property of object gobjCurrentCont. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gobjCurrentCont = Nothing
		gobjBeforeCont = Nothing
		gobjAfterCont = Nothing
		
		' Only Up and Down reselect the whole text; other keys leave the selection as it is.
		If KeyCode = Keys.Up Or KeyCode = Keys.Down Then
			txtCTCSS(Index).SelectionStart = 0
			txtCTCSS(Index).SelectionLength = Len(txtCTCSS(Index).Text)
		End If
	End Sub
End Class
