Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmChannel
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Fills empty, enabled fields of one grid row with defaults. For an empty name or TGID name it
	''' writes 255 into the memory image instead of leaving the text.
	''' </summary>
	Private Sub SetDefault(ByVal Index As Short)
		
		'Label Frequency to display
		txtFrequency(Index).Text = VB6.Format(txtFrequency(Index).Text, "####0.00000")
		
		'Label Wide/Narrow
		If txtWideNarrow(Index).Enabled = True And txtWideNarrow(Index).Text = "" Then
			' Defaults only fill empty fields, so values the user entered are never replaced.
			txtWideNarrow(Index).Text = "Nrw"
		End If
		
		
		'Label Mode
		If labChanParaTxRx(Index).Text = "RX" And txtMode(Index).Enabled = True And txtMode(Index).Text = "" Then
			txtMode(Index).Text = "Simp"
		End If
		
		'Label Scan
		If labChanParaTxRx(Index).Text = "RX" And txtScan(Index).Text = "" Then
			' Scan gets a default on RX rows even when the field is disabled.
			txtScan(Index).Text = "OFF"
		End If
		
		
		'Label TxPower
		If txtTxPower(Index).Enabled = True And txtTxPower(Index).Text = "" Then
			txtTxPower(Index).Text = "High"
		End If
		
		
		'Label PM/FM
		If txtPMFM(Index).Enabled = True And txtPMFM(Index).Text = "" Then
			txtPMFM(Index).Text = "Norm"
		End If
		
		
		'Name
		'Check and Set the default value for Name field
		'for that channel frequency set for Bank A
		Dim offset, BaseAddress As Integer
		Dim MemoryOffset As Long
		
		
		If txtName(Index).Enabled = True And txtName(Index).Text = "" Then
			txtName(Index).Text = ""
			
			'In the channel memory map, 16 ($010) is the offset of the channel name.
			BaseAddress = 4608
			'Calculate the offset according to the index of the channel
			offset = (vscChanPara.Value + Index) \ 2
			' Both rows of a channel pair share one 48-byte record, because the row number is
			' halved first. For example, scroll value 10 and Index 3 give 13 \ 2 = 6, so the
			' record starts at 4608 + 6 * 48 = 4896 and the name byte is 4912.
			MemoryOffset = BaseAddress + (offset * 48)
			
			' Only the first name byte is set to 255. The rest of the name bytes in the record are
			' left as they are.
			gbytMemoryMap(MemoryOffset + 16) = 255
		End If
		
		'DigiAna
		If txtDigiAna(Index).Enabled = True And txtDigiAna(Index).Text = "" Then
			' Parity comes from the absolute row (scroll value plus Index), not from Index alone.
			' After scrolling by one row, Index 0 gets "Digital".
			If (vscChanPara.Value + Index) Mod 2 <> 0 Then
				txtDigiAna(Index).Text = "Digital"
			Else
				txtDigiAna(Index).Text = "Mixed"
			End If
		End If
		
		'Set Nac
		If txtNAC(Index).Enabled = True And txtNAC(Index).Text = "" Then
			' The flag is set only while the default NAC is assigned. This lets code that reacts
			' to the text change tell an automatic value from a user edit.
			gblnAutoSet = True
			txtNAC(Index).Text = "659"
			gblnAutoSet = False
		End If
		
		'Set default value of TGID
		If txtTGID(Index).Enabled = True And txtTGID(Index).Text = "" Then
			gblnAutoSet = True
			txtTGID(Index).Text = "1"
			gblnAutoSet = False
		End If
		
		'Set TGIDName
		If txtTGIDName(Index).Enabled = True And txtTGIDName(Index).Text = "" Then
			txtTGIDName(Index).Text = ""
			
			
			'In the channel memory map, 34 ($022) is the offset of the TGID name.
			BaseAddress = 4608
			'Calculate the offset according to the index of the channel
			offset = (vscChanPara.Value + Index) \ 2
			MemoryOffset = BaseAddress + (offset * 48)
			
			' This is the same record as the name, so rows 2n and 2n+1 both write byte 34 of
			' record n.
			gbytMemoryMap(MemoryOffset + 34) = 255
		End If
		
		' Encryption is enabled and given a white background only for RX rows when gintDSPUse is
		' 1.
		If txtEncryption(Index).Text = "" And labChanParaTxRx(Index).Text = "RX" And gintDSPUse = 1 Then
			txtEncryption(Index).Enabled = True
			txtEncryption(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
			txtEncryption(Index).Text = "IMBE-ON LSD-ON LC-OFF"
		End If
		
		
		' Through on a TX row depends on the NAC in the row above it. At Index 0 that row is
		' scrolled out of view, so its saved NAC is used instead.
		If labChanParaTxRx(Index).Text = "TX" And txtThrough(Index).Text = "" Then
			'Set DEFault Value for Through Field
			If (Index > 0 AndAlso txtNAC(Index - 1).Text = "3967($F7F)") OrElse (Index = 0 AndAlso gstrChanPara(vscChanPara.Value - 1, 16) = "3967") Then
				txtThrough(Index).Text = "ON"
			Else
				txtThrough(Index).Text = "OFF"
			End If
		End If
		
		If txtEncryptionOnly(Index).Text = "" And labChanParaTxRx(Index).Text = "RX" And gintDSPUse = 1 Then
			txtEncryptionOnly(Index).Enabled = True
			txtEncryptionOnly(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
			txtEncryptionOnly(Index).Text = "OFF"
		End If
	End Sub
	
	Private Sub txtWideNarrow_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtWideNarrow.Enter
		Dim Index As Short = txtWideNarrow.GetIndex(eventSender)
		mintCurrentIndex = Index
		
		' All other option frames are hidden, so only one pop-up list is open at a time.
		fraMode.Visible = False
		fraScan.Visible = False
		fraTxPower.Visible = False
		fraPMFM.Visible = False
		fraINV.Visible = False
		fraSH.Visible = False
		fraSR.Visible = False
		fraReference.Visible = False
		' The CTCSS and DCS frames are arrays indexed by the radio model.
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
		
		'Check for the Default Value
		gblnResult = blnInputCheck(Index)
		
		' A frequency must be entered before any other field. Focus goes back to the frequency and
		' no list is shown.
		If txtFrequency(Index).Text = "" Then
			txtFrequency(Index).Focus()
			Exit Sub
		End If
		
		fraWNSelect.Visible = True
		'set disable option for 220MHz model
		If gstrRadioSelect = 0 Then
			optWideNarrow(0).Enabled = False
		End If
		
		'show Optimum option for 800MHz radio
		If gstrRadioSelect = 2 Then
			optWideNarrow(2).Visible = True
			Label1(10).Visible = True 'Optimum for Australia
		End If
		
		' The frame is placed just below the text box: 52 pixels plus 270 twips below the box's
		' top.
		fraWNSelect.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(txtWideNarrow(Index).Top + 52) + 270)
		
		'STEP 1: subOptionSelect is the procedure to process specific the radio button since the user is enable to view a list of option in the textbox.
		'Call the subOptionSelect procedure to process the radio button for this textbox
		subOptionSelect()
		
		'STEP 2: Keep the value of the textbox.text into a global variable.
		mstrWideNarrow = txtWideNarrow(Index).Text
		
		txtWideNarrow(Index).SelectionStart = 0
		txtWideNarrow(Index).SelectionLength = Len(txtWideNarrow(Index).Text)
		
		' If the box is scrolled out of view to the left, the panel is scrolled back to its start.
		If txtWideNarrow(Index).Left < HScrollBar1.Value Then
			HScrollBar1.Value = 0
			Panel2.Left = 0
		End If
	End Sub
	
	Private Sub txtWideNarrow_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtWideNarrow.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		' KeyData keeps the modifiers in its upper bits. Dividing by &H10000 gives Shift = 1,
		' Control = 2 and Alt = 4.
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtWideNarrow.GetIndex(eventSender)
		
		gobjCurrentCont = txtWideNarrow
		
		If blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1) = False Then
			gobjCurrentCont = Nothing
			Exit Sub
		End If
		
		'Check for the Default Value
		gblnResult = blnInputCheck(Index)
		If txtFrequency(Index).Text = "" Then
			txtFrequency(Index).Focus()
		End If
		
	End Sub
	
	Private Sub txtWideNarrow_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtWideNarrow.KeyUp
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index, Current, Keyvalue As Short
		Dim strFirstChar As String
		
		Index = txtWideNarrow.GetIndex(eventSender)
		
		'Initialize the value
		Keyvalue = KeyCode
		
		' NumPad0 is 96, so subtracting 48 maps the keypad digits onto the character codes of "0"
		' to "9". For example, NumPad1 (97) becomes 49, which is "1". Only NumPad0 to NumPad9 end
		' up on digit codes.
		If Keyvalue >= System.Windows.Forms.Keys.NumPad0 Then
			Keyvalue = Keyvalue - 48
		End If
		
		strFirstChar = txtWideNarrow(Index).Text
		
		' The text is selected on entry, so typing a digit replaces it. The text then equals that
		' one digit, and the digit picks the option.
		If strFirstChar = VB.Chr(Keyvalue) Then
			
			If gstrRadioSelect = 1 Or gstrRadioSelect = 0 Then
				'220MHz and 800MHz models
				Select Case strFirstChar
					Case "1", "2"
						' The digit string is converted implicitly to a number under Option Strict
						' Off, so "1" selects option 0. Unchecking first makes CheckedChanged fire
						' even when the option is already checked.
						If optWideNarrow(strFirstChar - 1).Enabled Then
							optWideNarrow(strFirstChar - 1).Checked = False
							optWideNarrow(strFirstChar - 1).Checked = True
							Exit Sub
						End If
				End Select
			Else
				Select Case strFirstChar
					' Option 3 ("4KHz") is only reachable on models other than 0 and 1.
					Case "1", "2", "3"
						optWideNarrow(strFirstChar - 1).Checked = False
						optWideNarrow(strFirstChar - 1).Checked = True
						Exit Sub
				End Select
			End If
		End If
		
		Current = mintCurrentIndex
		
		'Use the existing index
		gobjBeforeCont = blnValidControl(mintCurrentIndex, txtWideNarrow(Index).Tag, -1)
		gobjAfterCont = blnValidControl(Current, txtWideNarrow(Index).Tag, 1)
		
		'Check the current control.
		gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(Current), KeyCode)
		
		' The shared control references are cleared so the next key event starts without stale
		' controls.
		gobjCurrentCont = Nothing
		gobjBeforeCont = Nothing
		gobjAfterCont = Nothing
		' restore the value back to original
		txtWideNarrow(Index).Text = mstrWideNarrow
		
		'set the start position of the selected textbox to 0
		txtWideNarrow(Index).SelectionStart = 0
		
		'set the selection length of the selected textbox to the length of the text
		txtWideNarrow(Index).SelectionLength = Len(txtWideNarrow(Index).Text)
	End Sub
	
	Private Sub txtWideNarrow_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtWideNarrow.MouseUp
		' MouseButtons.Left is &H100000, so dividing by &H100000 gives Left = 1, Right = 2 and
		' Middle = 4.
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim x As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		
		Dim Index As Short
		
		Index = txtWideNarrow.GetIndex(eventSender)
		
		If fraHelp.Visible = True Then
			fraHelp.Visible = False
			picShadow.Visible = False
		End If
		
		txtWideNarrow(Index).SelectionStart = 0
		txtWideNarrow(Index).SelectionLength = Len(txtWideNarrow(Index).Text)
	End Sub
	
	''' <summary>
	''' Column 3 of the channel table holds the bandwidth. The row is the absolute channel row,
	''' which is the scroll value plus Index.
	''' </summary>
	Private Sub txtWideNarrow_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtWideNarrow.TextChanged
		Dim Index As Short = txtWideNarrow.GetIndex(eventSender)
		
		'If user call textchange method during record is blank then bypass this routine
		If mblnInitializing = True Then Exit Sub
		
		'User called this method to cause text changes
		'So, bypass this routine.
		If mintEventAction = 1 Then Exit Sub
		
		'Default activity
		' Save the text into Global Variable
		gstrChanPara(vscChanPara.Value + Index, 3) = txtWideNarrow(Index).Text
	End Sub
	
	Private Sub txtWideNarrow_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtWideNarrow.Leave
		Dim Index As Short = txtWideNarrow.GetIndex(eventSender)
		
		If mblnCancelLeave = True Then
			Exit Sub
		End If
		
		'Save the selected item
		' Set the value of Wide or Narrow
		If txtWideNarrow(Index).Text = "Wide" Or txtWideNarrow(Index).Text = "Nrw" Or txtWideNarrow(Index).Text = "4KHz" Or txtWideNarrow(Index).Text = "" Then
			' Save the text into Global Variable
			gstrChanPara(vscChanPara.Value + Index, 3) = txtWideNarrow(Index).Text
		Else
			' Any text outside the accepted values is reverted to the value saved on Enter or set
			' by an option. Empty text is accepted and saved.
			txtWideNarrow(Index).Text = mstrWideNarrow
		End If
	End Sub
	
	Private Sub optWideNarrow_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optWideNarrow.Enter
		Dim Index As Short = optWideNarrow.GetIndex(eventSender)
		
		' Calling the handler directly applies the option that gets focus, even when focus lands
		' on an option that is already checked.
		optWideNarrow_CheckedChanged(optWideNarrow.Item(Index), New System.EventArgs())
	End Sub
	Private Sub optWideNarrow_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optWideNarrow.CheckedChanged
		' CheckedChanged also fires on the option being cleared, so only the newly checked option
		' acts.
		If eventSender.Checked Then
			
			Dim Index As Short = optWideNarrow.GetIndex(eventSender)
			
			If mblnInitializing = True Then Exit Sub
			
			If mintEventAction = 1 Then Exit Sub
			
			'Default Action
			Select Case Index
				Case 0
					txtWideNarrow(mintCurrentIndex).Text = "Wide"
					mstrWideNarrow = "Wide"
				Case 1
					txtWideNarrow(mintCurrentIndex).Text = "Nrw"
					mstrWideNarrow = "Nrw"
				Case 2
					txtWideNarrow(mintCurrentIndex).Text = "4KHz"
					mstrWideNarrow = "4KHz"
			End Select
			
			'Goto the next Tabindex due to "Enter" has been keyed
			gobjAfterCont = blnValidControl(mintCurrentIndex, txtWideNarrow(mintCurrentIndex).Tag, 1)
			' Focus moves to the next control found through the Tag, as if Enter had been pressed.
			' The pop-up frame is hidden afterwards.
			gobjAfterCont(mintCurrentIndex).Focus()
			
			gobjAfterCont = Nothing
			
			fraWNSelect.Visible = False
		End If
	End Sub
	
	Private Sub txtMode_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMode.Enter
		Dim Index As Short = txtMode.GetIndex(eventSender)
		mintCurrentIndex = Index
		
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
		
		'Check for the Default Value
		gblnResult = blnInputCheck(Index)
		If txtFrequency(Index).Text = "" Then
			txtFrequency(Index).Focus()
			Exit Sub
		End If
		
		fraMode.Visible = True
		fraMode.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(txtMode(Index).Top + 52) + 270)
		
		'Call the subOptionSelect procedure to process the radio button for this textbox
		subOptionSelect()
		
		'Keep the value of the textbox.text into a global variable
		mstrMode = txtMode(Index).Text
		
		txtMode(Index).SelectionStart = 0
		txtMode(Index).SelectionLength = Len(txtMode(Index).Text)
		
		If txtMode(Index).Left < HScrollBar1.Value Then
			HScrollBar1.Value = 0
			Panel2.Left = 0
		End If
	End Sub
	
	Private Sub txtMode_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtMode.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtMode.GetIndex(eventSender)
		
		gobjCurrentCont = txtMode
		
		If blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1) = False Then
			gobjCurrentCont = Nothing
			Exit Sub
		End If
		
		'Check for the Default Value
		gblnResult = blnInputCheck(Index)
		If txtFrequency(Index).Text = "" Then
			txtFrequency(Index).Focus()
		End If
	End Sub
	
	Private Sub txtMode_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtMode.KeyUp
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index, Current, Keyvalue As Short
		Dim strFirstChar As String
		
		Index = txtMode.GetIndex(eventSender)
		
		Keyvalue = (KeyCode)
		
		If Keyvalue >= System.Windows.Forms.Keys.NumPad0 Then
			Keyvalue = Keyvalue - 48
		End If
		
		strFirstChar = txtMode(Index).Text
		
		If strFirstChar = VB.Chr(Keyvalue) Then
			
			Select Case strFirstChar
				Case "1", "2", "3", "4"
					' Digits "1" to "4" map to optMode 0 to 3 (Simp, Semi, Dupl, Rpt). Clearing
					' the check first forces the handler to run again.
					optMode(strFirstChar - 1).Checked = False
					optMode(strFirstChar - 1).Checked = True
					Exit Sub
			End Select
		End If
		
		Current = mintCurrentIndex
		gobjCurrentCont = txtMode(Index)
		
		'Use the existing index
		gobjBeforeCont = blnValidControl(mintCurrentIndex, txtMode(Index).Tag, -1)
		gobjAfterCont = blnValidControl(Current, txtMode(Index).Tag, 1)
		
		'Check the current control.
		gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(Current), KeyCode)
		
		gobjCurrentCont = Nothing
		gobjBeforeCont = Nothing
		gobjAfterCont = Nothing
		' restore the value back to original
		txtMode(Index).Text = mstrMode
		
		'set the start position of the selected textbox to 0
		txtMode(Index).SelectionStart = 0
		
		'set the selection length of the selected textbox to the length of the text
		txtMode(Index).SelectionLength = Len(txtMode(Index).Text)
	End Sub
	
	Private Sub txtMode_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtMode.MouseUp
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim x As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		
		Dim Index As Short
		
		Index = txtMode.GetIndex(eventSender)
		
		If fraHelp.Visible = True Then
			fraHelp.Visible = False
			picShadow.Visible = False
		End If
		
		txtMode(Index).SelectionStart = 0
		txtMode(Index).SelectionLength = Len(txtMode(Index).Text)
	End Sub
	
	''' <summary>
	''' Column 4 of the channel table holds the mode. Edits are skipped while loading or during
	''' changes the code makes itself.
	''' </summary>
	Private Sub txtMode_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMode.TextChanged
		Dim Index As Short = txtMode.GetIndex(eventSender)
		
		'If user call textchange method during record is blank then bypass this routine
		If mblnInitializing = True Then Exit Sub
		
		'User called this method to cause text changes
		'So, bypass this routine.
		If mintEventAction = 1 Then Exit Sub
		
		'Default activity
		' Save the text into Global Variable
		gstrChanPara(vscChanPara.Value + Index, 4) = txtMode(Index).Text
	End Sub
	
	Private Sub txtMode_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMode.Leave
		Dim Index As Short = txtMode.GetIndex(eventSender)
		
		If mblnCancelLeave = True Then
			Exit Sub
		End If
		
		'Save the selected item
		
		
		' Set the value of Simp, Semi, Dupl or Rpt
		If txtMode(Index).Text = "Simp" Or txtMode(Index).Text = "Semi" Or txtMode(Index).Text = "Dupl" Or txtMode(Index).Text = "Rpt" Or txtMode(Index).Text = "" Then
			' Save the text into Global Variable
			gstrChanPara(vscChanPara.Value + Index, 4) = txtMode(Index).Text
		Else
			' The accepted values match the four mode options. Empty text is stored as is.
			txtMode(Index).Text = mstrMode
		End If
		
		
		' A CLONE tone is only kept on a repeater channel. Otherwise both tone fields are cleared,
		' and CTCSS2 is disabled and greyed (&HC0C0C0).
		If txtMode(Index).Text <> "Rpt" And txtCTCSS(Index).Text = "CLONE" Then
			'Repeater without tone update
			txtCTCSS(Index).Text = ""
			gstrChanPara(vscChanPara.Value + Index, 7) = txtCTCSS(Index).Text
			
			txtCTCSS2(Index).Text = ""
			gstrChanPara(vscChanPara.Value + Index, 8) = txtCTCSS2(Index).Text
			txtCTCSS2(Index).Enabled = False
			txtCTCSS2(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
		End If
		
	End Sub
	
	Private Sub optMode_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optMode.Enter
		Dim Index As Short = optMode.GetIndex(eventSender)
		
		optMode_CheckedChanged(optMode.Item(Index), New System.EventArgs())
	End Sub
	Private Sub optMode_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optMode.CheckedChanged
		If eventSender.Checked Then
			
			Dim Index As Short = optMode.GetIndex(eventSender)
			If mblnInitializing = True Then Exit Sub
			
			If mintEventAction = 1 Then Exit Sub
			
			'Default Action
			If txtMode(mintCurrentIndex).Text <> "Rpt" Then
				If Index = 3 Then
					If txtNAC(mintCurrentIndex).Text = "3966($F7E)" Then
						' The Through field is on the next row (mintCurrentIndex + 1), which is
						' the TX half of the pair.
						txtThrough(mintCurrentIndex + 1).Text = "OFF"
						txtNAC(mintCurrentIndex).Text = "3967($F7F)"
						gstrChanPara(vscChanPara.Value + mintCurrentIndex, 16) = "3967" ' Save the Nac($F7F) to global array
					End If
				End If
			Else
				If Index <> 3 Then
					If txtNAC(mintCurrentIndex).Text = "3967($F7F)" And txtThrough(mintCurrentIndex + 1).Text = "ON" Then
						txtNAC(mintCurrentIndex).Text = "659($293)"
						txtThrough(mintCurrentIndex + 1).Text = "OFF"
						gstrChanPara(vscChanPara.Value + mintCurrentIndex, 16) = "659" 'Save the default Nac($293) to global array
					ElseIf txtNAC(mintCurrentIndex).Text = "3967($F7F)" And txtThrough(mintCurrentIndex + 1).Text = "OFF" Then
						txtNAC(mintCurrentIndex).Text = "3966($F7E)"
						txtThrough(mintCurrentIndex + 1).Text = "OFF"
						gstrChanPara(vscChanPara.Value + mintCurrentIndex, 16) = "3966" 'Save the nac($F7E)to global array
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
			
			' Only the first tone field is cleared here. CTCSS2 is left as it was.
			If txtMode(mintCurrentIndex).Text <> "Rpt" And txtCTCSS(mintCurrentIndex).Text = "CLONE" Then
				'20101217 this line existing was used only when the Clone options was off
				txtCTCSS(mintCurrentIndex).Text = ""
				gstrChanPara(vscChanPara.Value + mintCurrentIndex, 7) = txtCTCSS(mintCurrentIndex).Text
			End If
			
			'Goto the next Tabindex due to "Enter" has been keyed
			gobjAfterCont = blnValidControl(mintCurrentIndex, txtMode(mintCurrentIndex).Tag, 1)
			gobjAfterCont(mintCurrentIndex).Focus()
			
			gobjAfterCont = Nothing
			
			fraMode.Visible = False
		End If
	End Sub
End Class
