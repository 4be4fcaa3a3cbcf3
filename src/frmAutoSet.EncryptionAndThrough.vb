' Handles three per-row text columns (encryption, through and encryption-only), each edited
' through a popup frame of option buttons, and also fills a fixed byte table. Entering a box
' records its row in mintCurrentIndex, hides the other popups, shows this column's frame under the
' box and saves the box text in mstrEncryption, mstrThrough or mstrEncryptionOnly. Typing a
' matching digit on KeyUp re-checks an option button. That button's CheckedChanged writes fixed
' text into row mintCurrentIndex, updates the saved copy, moves focus onward and hides the frame.
' Any other key goes to blnSetCursor and the saved text is put back, and Leave keeps only the
' listed values. Enter must run before the option handlers, because they write to whichever row
' mintCurrentIndex last named.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmAutoSet
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Stores a fixed byte constant at each index from 0 through 51, so mbytCTCTxInnerCode needs an
	''' upper bound of at least 51. Each value belongs to its position, so reordering these lines
	''' changes the table.
	''' </summary>
	Private Sub SetCTCTxInnerCode()
		
		mbytCTCTxInnerCode(0) = &HF0s
		mbytCTCTxInnerCode(1) = &HC9s
		mbytCTCTxInnerCode(2) = &HEFs
		mbytCTCTxInnerCode(3) = &HCAs
		mbytCTCTxInnerCode(4) = &HCBs
		mbytCTCTxInnerCode(5) = &HCCs
		mbytCTCTxInnerCode(6) = &HCDs
		mbytCTCTxInnerCode(7) = &HCEs
		mbytCTCTxInnerCode(8) = &HCFs
		mbytCTCTxInnerCode(9) = &HD0s
		mbytCTCTxInnerCode(10) = &HD1s
		mbytCTCTxInnerCode(11) = &HD2s
		mbytCTCTxInnerCode(12) = &HD3s
		mbytCTCTxInnerCode(13) = &HD4s
		mbytCTCTxInnerCode(14) = &HD5s
		mbytCTCTxInnerCode(15) = &HD6s
		mbytCTCTxInnerCode(16) = &HD7s
		mbytCTCTxInnerCode(17) = &HD8s
		mbytCTCTxInnerCode(18) = &HD9s
		mbytCTCTxInnerCode(19) = &HDAs
		mbytCTCTxInnerCode(20) = &HDBs
		mbytCTCTxInnerCode(21) = &HDCs
		mbytCTCTxInnerCode(22) = &HDDs
		mbytCTCTxInnerCode(23) = &HDEs
		mbytCTCTxInnerCode(24) = &HDFs
		mbytCTCTxInnerCode(25) = &HE0s
		mbytCTCTxInnerCode(26) = &HE1s
		mbytCTCTxInnerCode(27) = &HF1s
		mbytCTCTxInnerCode(28) = &HE2s
		mbytCTCTxInnerCode(29) = &HF2s
		mbytCTCTxInnerCode(30) = &HE3s
		mbytCTCTxInnerCode(31) = &HF3s
		mbytCTCTxInnerCode(32) = &HE4s
		mbytCTCTxInnerCode(33) = &HF4s
		mbytCTCTxInnerCode(34) = &HE5s
		mbytCTCTxInnerCode(35) = &HF5s
		mbytCTCTxInnerCode(36) = &HE6s
		mbytCTCTxInnerCode(37) = &HF6s
		mbytCTCTxInnerCode(38) = &HE7s
		mbytCTCTxInnerCode(39) = &HF7s
		mbytCTCTxInnerCode(40) = &HF8s
		mbytCTCTxInnerCode(41) = &HE8s
		mbytCTCTxInnerCode(42) = &HF9s
		mbytCTCTxInnerCode(43) = &HE9s
		mbytCTCTxInnerCode(44) = &HEAs
		mbytCTCTxInnerCode(45) = &HEBs
		mbytCTCTxInnerCode(46) = &HFAs
		mbytCTCTxInnerCode(47) = &HECs
		mbytCTCTxInnerCode(48) = &HEDs
		mbytCTCTxInnerCode(49) = &HEEs
		mbytCTCTxInnerCode(50) = &HFBs
		mbytCTCTxInnerCode(51) = &HC8s
		
	End Sub
	
	
	''' <summary>
	''' Only one popup frame should be visible at a time, so every other frame is hidden, including
	''' the CTC, DCS and help frames on gfrmChannel, before the encryption frame is shown.
	''' </summary>
	Private Sub txtEncryption_Enter(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles txtEncryption.Enter
		Dim Index As Short = txtEncryption.GetIndex(eventSender)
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
		' gstrRadioSelect is converted to a number to choose which entry of gfrmChannel's frame
		' arrays to hide, so it must hold a numeric string.
		gfrmChannel.fraCTC(CShort(gstrRadioSelect)).Visible = False
		gfrmChannel.fraDCS(CShort(gstrRadioSelect)).Visible = False
		gfrmChannel.fraHelp.Visible = False
		fraDigiAna.Visible = False
		fraThrough.Visible = False
		fraALGID.Visible = False
		fraEncryption.Visible = False
		fraEncryptionOnly.Visible = False
		gfrmChannel.picShadow.Visible = False
		gblnResult = blnInputCheck(Index)
		'If current frequency is empty, this frequency will be ignore.
		If (txtFrequency(Index).Text = vbNullString) Then
			' Leaving here means the popup stays hidden and mstrEncryption keeps the value from
			' the last row entered.
			txtFrequency(Index).Focus()
			Exit Sub
		End If
		fraEncryption.Visible = True
		' Places the frame 52 pixels below the box top plus 270 twips; at 15 twips per pixel a box
		' at Top 100 gives 152 px = 2280 twips, plus 270 is 2550 twips, so the frame sits at 170
		' px.
		fraEncryption.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(txtEncryption(Index).Top + 52) + 270)
		subOptionSelect()

		' Saved copy that KeyUp and Leave write back when the typed text is not accepted.
		mstrEncryption = txtEncryption(Index).Text
		' When the box's right edge lies past the visible width of Panel1, the scroll bar jumps
		' straight to its far-right value, and Panel2 is shifted left by the same amount.
		If HScrollBar1.Value + Panel1.Width < txtEncryption(Index).Left + txtEncryption(Index).Width Then
			HScrollBar1.Value = Panel2.Width - Panel1.Width - 1
			Panel2.Left = 0 - HScrollBar1.Value
		End If
	End Sub
	
	Private Sub txtEncryption_KeyDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtEncryption.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		' Integer division by &H10000 drops the key code in the low 16 bits and leaves the
		' modifier bits, so Shift gives 1, Control gives 2, Alt gives 4, and Ctrl+Shift gives 3.
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtEncryption.GetIndex(eventSender)
		gobjCurrentCont = txtEncryption
		' gobjCurrentCont is cleared only when blnCurSolCtrl returns False. On True the row is
		' checked again and focus goes back to a blank frequency.
		If blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1) = True Then
			gblnResult = blnInputCheck(Index)
			If (txtFrequency(Index).Text = vbNullString) Then
				txtFrequency(Index).Focus()
			End If
		Else
			gobjCurrentCont = Nothing
		End If
	End Sub
	
	Private Sub txtEncryption_KeyUp(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtEncryption.KeyUp
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtEncryption.GetIndex(eventSender)
		Dim i As Short
		Dim Temp2Before As Short
		i = KeyCode
		' Numeric keypad codes 96 to 105 are shifted down by 48 onto the digit codes 48 to 57, so
		' NumPad1 (97) becomes 49 and Chr gives "1", just like the top-row key.
		If i >= 96 Then i = i - 48
		Select Case txtEncryption(Index).Text
			Case Chr(i)
				Select Case txtEncryption(Index).Text
					Case "1", "2"
						' Setting Checked to True on a button that is already checked raises no
						' CheckedChanged, so it is cleared first. Typing "2" therefore always
						' reaches optEncryption(1) and applies its text.
						optEncryption(CShort(CDbl(txtEncryption(Index).Text) - 1)).Checked = False
						optEncryption(CShort(CDbl(txtEncryption(Index).Text) - 1)).Checked = True
					Case Else
						GoTo OutOfCase
				End Select
			Case Else
OutOfCase: 
				' The copy gives the second blnValidControl call, and the gobjAfterCont lookup,
				' the index as it stood before the first call.
				Temp2Before = mintCurrentIndex
				gobjCurrentCont = txtEncryption(Index)
				gobjBeforeCont = blnValidControl(mintCurrentIndex, txtEncryption(Index).Tag, -1)
				gobjAfterCont = blnValidControl(Temp2Before, txtEncryption(Index).Tag, 1)
				gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(Temp2Before), KeyCode)
				gobjCurrentCont = Nothing
				gobjBeforeCont = Nothing
				gobjAfterCont = Nothing
				' Whatever was typed is discarded in favour of the saved value and then fully
				' selected, so the next keystroke replaces it.
				txtEncryption(Index).Text = mstrEncryption
				txtEncryption(Index).SelectionStart = 0
				txtEncryption(Index).SelectionLength = Len(txtEncryption(Index).Text)
		End Select
	End Sub
	
	''' <summary>
	''' Only the two exact strings the option buttons write are kept, and anything else reverts to
	''' the saved copy. A value accepted here also becomes the new saved copy.
	''' </summary>
	Private Sub txtEncryption_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles txtEncryption.Leave
		Dim Index As Short = txtEncryption.GetIndex(eventSender)
		Select Case txtEncryption(Index).Text
			Case "IMBE-ON LSD-ON LC-OFF", "IMBE-ON LSD-ON LC-ON"
				mstrEncryption = txtEncryption(Index).Text
			Case Else
				txtEncryption(Index).Text = mstrEncryption
		End Select
	End Sub
	
	Private Sub txtEncryption_MouseUp(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtEncryption.MouseUp
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Dim Index As Short = txtEncryption.GetIndex(eventSender)
		'If the help is on the form, close it
		If gfrmChannel.fraHelp.Visible Then
			gfrmChannel.fraHelp.Visible = False
			gfrmChannel.picShadow.Visible = False
		End If
		' Selecting the whole text on every click lets a single typed digit replace it.
		txtEncryption(Index).SelectionStart = 0
		txtEncryption(Index).SelectionLength = Len(txtEncryption(Index).Text)
	End Sub
	
	Private Sub optEncryption_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles optEncryption.CheckedChanged
		Dim Index As Short = optEncryption.GetIndex(eventSender)
		If eventSender.Checked Then
			' These handlers run only when a button becomes checked. Nothing happens during form
			' initialization or while mintEventAction is 1, so loading data into the buttons does
			' not rewrite row text or move focus.
			If mblnInitializing Then Exit Sub
			If mintEventAction = 1 Then Exit Sub
			Select Case Index
				Case 0
					txtEncryption(mintCurrentIndex).Text = "IMBE-ON LSD-ON LC-OFF"
					mstrEncryption = "IMBE-ON LSD-ON LC-OFF"
				Case 1
					txtEncryption(mintCurrentIndex).Text = "IMBE-ON LSD-ON LC-ON"
					mstrEncryption = "IMBE-ON LSD-ON LC-ON"
			End Select

			' The option text goes into the row recorded at Enter, not into a row derived from the
			' button. Focus then moves to the control that blnValidControl returns for that row
			' with direction 1, and the frame closes.
			gobjAfterCont = blnValidControl(mintCurrentIndex, txtEncryption(mintCurrentIndex).Tag, 1)
			gobjAfterCont(mintCurrentIndex).Focus()
			gobjAfterCont = Nothing
			fraEncryption.Visible = False
		End If
	End Sub
	
	''' <summary>
	''' Calls CheckedChanged directly so that tabbing onto an already checked button still applies
	''' its value. The handler does nothing unless that button is checked.
	''' </summary>
	Private Sub optEncryption_Enter(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles optEncryption.Enter
		Dim Index As Short = optEncryption.GetIndex(eventSender)
		optEncryption_CheckedChanged(optEncryption.Item(Index), New System.EventArgs())
	End Sub
	
	''' <summary>
	''' Follows the encryption Enter pattern, but it does not hide fraThrough or the gfrmChannel
	''' frames, and it also calls blnIniCursorPos and selects the text.
	''' </summary>
	Private Sub txtThrough_Enter(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles txtThrough.Enter
		Dim Index As Short = txtThrough.GetIndex(eventSender)
		mintCurrentIndex = Index
		
		fraMode.Visible = False
		fraWNSelect.Visible = False
		fraScan.Visible = False
		fraTxPower.Visible = False
		fraINV.Visible = False
		fraSH.Visible = False
		fraSR.Visible = False
		fraReference.Visible = False
		fraPMFM.Visible = False
		fraDigiAna.Visible = False
		fraALGID.Visible = False
		fraEncryption.Visible = False
		fraEncryptionOnly.Visible = False
		gblnResult = blnInputCheck(Index)
		'If current frequency is empty, this frequency will be ignore.
		If (txtFrequency(Index).Text = vbNullString) Then
			txtFrequency(Index).Focus()
			Exit Sub
		End If
		fraThrough.Visible = True
		fraThrough.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(txtThrough(Index).Top + 52) + 270)
		subOptionSelect()
		
		gobjCurrentCont = txtThrough(Index)
		gblnResult = blnIniCursorPos(gobjCurrentCont)
		gobjCurrentCont = Nothing
		
		mstrThrough = txtThrough(Index).Text
		
		txtThrough(Index).SelectionStart = 0
		txtThrough(Index).SelectionLength = Len(txtThrough(Index).Text)
		
		' Scrolls right one mintDeltaScroll step at a time until the box's right edge is visible.
		' If instead the left edge is hidden past the scroll offset, it goes back by only a single
		' step.
		If (HScrollBar1.Value + Panel1.Width) < (txtThrough(Index).Left + txtThrough(Index).Width) Then
			Do Until (HScrollBar1.Value + Panel1.Width) >= (txtThrough(Index).Left + txtThrough(Index).Width)
				HScrollBar1.Value = HScrollBar1.Value + mintDeltaScroll
				Panel2.Left = 0 - HScrollBar1.Value
			Loop
		ElseIf txtThrough(Index).Left < HScrollBar1.Value Then
			HScrollBar1.Value = HScrollBar1.Value - mintDeltaScroll
			Panel2.Left = 0 - HScrollBar1.Value
		End If
	End Sub
	
	Private Sub txtThrough_KeyDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtThrough.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtThrough.GetIndex(eventSender)
		Select Case KeyCode
			Case System.Windows.Forms.Keys.Right
				' On row 1 the Right arrow moves focus to updSign. The key is still passed to
				' blnCurSolCtrl afterwards.
				If Index = 1 Then updSign.Focus()
		End Select
		gobjCurrentCont = txtThrough
		If blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1) = True Then
			gblnResult = blnInputCheck(Index)
			If (txtFrequency(Index).Text = vbNullString) Then
				txtFrequency(Index).Focus()
			End If
		Else
			gobjCurrentCont = Nothing
		End If
	End Sub
	
	Private Sub txtThrough_KeyUp(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtThrough.KeyUp
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtThrough.GetIndex(eventSender)
		Dim i As Short
		Dim Temp2Before As Short
		i = KeyCode
		If i >= 96 Then i = i - 48
		Select Case txtThrough(Index).Text
			Case Chr(i)
				Select Case txtThrough(Index).Text
					Case "1", "2"
						' A typed "1" checks optThrough(0) for "ON", and "2" checks optThrough(1)
						' for "OFF". The uncheck-then-check forces the change event.
						optThrough(CShort(CDbl(txtThrough(Index).Text) - 1)).Checked = False
						optThrough(CShort(CDbl(txtThrough(Index).Text) - 1)).Checked = True
					Case Else
						GoTo OutOfCase
				End Select
			Case Else
OutOfCase: 
				Temp2Before = mintCurrentIndex
				gobjCurrentCont = txtThrough(Index)
				gobjBeforeCont = blnValidControl(mintCurrentIndex, txtThrough(Index).Tag, -1)
				gobjAfterCont = blnValidControl(Temp2Before, txtThrough(Index).Tag, 1)

				gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(Temp2Before), KeyCode)
				gobjCurrentCont = Nothing
				gobjBeforeCont = Nothing
				gobjAfterCont = Nothing
				txtThrough(Index).Text = mstrThrough
				txtThrough(Index).SelectionStart = 0
				txtThrough(Index).SelectionLength = Len(txtThrough(Index).Text)
		End Select
	End Sub
	
	''' <summary>
	''' Only "ON" or "OFF" survive leaving the box, and any other text is replaced by mstrThrough.
	''' </summary>
	Private Sub txtThrough_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles txtThrough.Leave
		Dim Index As Short = txtThrough.GetIndex(eventSender)
		Select Case txtThrough(Index).Text
			Case "ON", "OFF"
				txtThrough(Index).Text = UCase(txtThrough(Index).Text)
			Case Else
				txtThrough(Index).Text = mstrThrough
		End Select
	End Sub
	
	Private Sub txtThrough_MouseUp(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtThrough.MouseUp
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Dim Index As Short = txtThrough.GetIndex(eventSender)
		txtThrough(Index).SelectionStart = 0
		txtThrough(Index).SelectionLength = Len(txtThrough(Index).Text)
	End Sub
	
	Private Sub txtThrough_TextChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles txtThrough.TextChanged
		Dim Index As Short = txtThrough.GetIndex(eventSender)
		If mblnInitializing Then Exit Sub
		If mintEventAction = 1 Then Exit Sub
		' Each edit is forced to upper case. Setting Text here raises TextChanged again, and that
		' second pass finds the text already in upper case.
		txtThrough(Index).Text = UCase(txtThrough(Index).Text)
	End Sub
	
	
	Private Sub optThrough_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles optThrough.CheckedChanged
		If eventSender.Checked Then
			Dim Index As Short = optThrough.GetIndex(eventSender)
			If mblnInitializing Then Exit Sub
			If mintEventAction = 1 Then Exit Sub
			Select Case Index
				Case 0
					' Index 0 writes "ON" and index 1 writes "OFF". The saved copy is then taken
					' from the box rather than from a literal.
					txtThrough(mintCurrentIndex).Text = "ON"
				Case 1
					txtThrough(mintCurrentIndex).Text = "OFF"
			End Select

			mstrThrough = txtThrough(mintCurrentIndex).Text

			gobjAfterCont = blnValidControl(mintCurrentIndex, txtThrough(mintCurrentIndex).Tag, 1)
			gobjAfterCont(mintCurrentIndex).Focus()
			gobjAfterCont = Nothing
			fraThrough.Visible = False
		End If
	End Sub
	
	Private Sub optThrough_Enter(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles optThrough.Enter
		Dim Index As Short = optThrough.GetIndex(eventSender)
		optThrough_CheckedChanged(optThrough.Item(Index), New System.EventArgs())
	End Sub
	
	''' <summary>
	''' Same popup flow as the through column, but nothing here scrolls the panel to bring the box
	''' into view.
	''' </summary>
	Private Sub txtEncryptionOnly_Enter(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles txtEncryptionOnly.Enter
		Dim Index As Short = txtEncryptionOnly.GetIndex(eventSender)
		mintCurrentIndex = Index
		
		fraMode.Visible = False
		fraWNSelect.Visible = False
		fraScan.Visible = False
		fraTxPower.Visible = False
		fraINV.Visible = False
		fraSH.Visible = False
		fraSR.Visible = False
		fraReference.Visible = False
		fraPMFM.Visible = False
		fraDigiAna.Visible = False
		fraALGID.Visible = False
		fraEncryption.Visible = False
		fraThrough.Visible = False
		gblnResult = blnInputCheck(Index)
		'If current frequency is empty, this frequency will be ignore.
		If (txtFrequency(Index).Text = vbNullString) Then
			txtFrequency(Index).Focus()
			Exit Sub
		End If
		fraEncryptionOnly.Visible = True
		fraEncryptionOnly.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(txtEncryptionOnly(Index).Top + 52) + 270)
		subOptionSelect()
		
		gobjCurrentCont = txtEncryptionOnly(Index)
		gblnResult = blnIniCursorPos(gobjCurrentCont)
		gobjCurrentCont = Nothing
		
		mstrEncryptionOnly = txtEncryptionOnly(Index).Text
		txtEncryptionOnly(Index).SelectionStart = 0
		txtEncryptionOnly(Index).SelectionLength = Len(txtEncryptionOnly(Index).Text)
	End Sub
	
	Private Sub txtEncryptionOnly_KeyDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtEncryptionOnly.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtEncryptionOnly.GetIndex(eventSender)
		Select Case KeyCode
			Case System.Windows.Forms.Keys.Right
				' As in the through column, the Right arrow on row 1 jumps to updSign before the
				' normal key handling runs.
				If Index = 1 Then updSign.Focus()
		End Select
		gobjCurrentCont = txtEncryptionOnly
		If blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1) = True Then
			gblnResult = blnInputCheck(Index)
			If (txtFrequency(Index).Text = vbNullString) Then
				txtFrequency(Index).Focus()
			End If
		Else
			gobjCurrentCont = Nothing
		End If
	End Sub
	
	Private Sub txtEncryptionOnly_KeyUp(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtEncryptionOnly.KeyUp
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtEncryptionOnly.GetIndex(eventSender)
		Dim strMsg As String
		Dim i As Short
		Dim Temp2Before As Short
		i = KeyCode
		Dim strFilePath As String

		If i >= 96 Then i = i - 48
		Select Case txtEncryptionOnly(Index).Text
			Case Chr(i)
				Select Case txtEncryptionOnly(Index).Text
					Case "1", "2", "3"
						' Digit "2" is refused whenever txtDigiAna(1) reads "Analog". Row 1's
						' value is checked whatever row is being edited. The attention sound plays
						' only when gintSoundOnOff is non-zero, then the resource message is
						' shown, the saved text is restored and focus stays on the box.
						If (txtDigiAna(1).Text = "Analog" And txtEncryptionOnly(Index).Text = "2") Then
							If gintSoundOnOff <> 0 Then
								strFilePath = gstrMediaPath & gstrAttention
								glngPlaySoundA = sndPlaySound(strFilePath, 2)
							End If
							strMsg = VB6.LoadResString(10081)

							gintResult = MsgBox(strMsg, MsgBoxStyle.Exclamation, "optEncryptionOnly_CheckedChanged")
							txtEncryptionOnly(Index).Text = mstrEncryptionOnly
							txtEncryptionOnly(Index).Focus()
							Exit Sub
						Else
							GoTo SameCheckOne
						End If
					Case Else
						GoTo OutOfCase
				End Select
SameCheckOne: 
				' Digits 1 to 3 map to optEncryptionOnly(0) to (2), and refused input never gets
				' here. Clearing before checking makes the change event fire even for the current
				' choice.
				optEncryptionOnly(CShort(CDbl(txtEncryptionOnly(Index).Text) - 1)).Checked = False
				optEncryptionOnly(CShort(CDbl(txtEncryptionOnly(Index).Text) - 1)).Checked = True
			Case Else
OutOfCase: 
				Temp2Before = mintCurrentIndex
				gobjCurrentCont = txtEncryptionOnly(Index)
				gobjBeforeCont = blnValidControl(mintCurrentIndex, txtEncryptionOnly(Index).Tag, -1)
				gobjAfterCont = blnValidControl(Temp2Before, txtEncryptionOnly(Index).Tag, 1)
				gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(Temp2Before), KeyCode)
				gobjCurrentCont = Nothing
				gobjBeforeCont = Nothing
				gobjAfterCont = Nothing
				txtEncryptionOnly(Index).Text = mstrEncryptionOnly
				txtEncryptionOnly(Index).SelectionStart = 0
				txtEncryptionOnly(Index).SelectionLength = Len(txtEncryptionOnly(Index).Text)
		End Select
	End Sub
	
	''' <summary>
	''' The three accepted strings are written back unchanged, and any other text reverts to
	''' mstrEncryptionOnly. Unlike the encryption column, the saved copy is not updated here.
	''' </summary>
	Private Sub txtEncryptionOnly_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles txtEncryptionOnly.Leave
		Dim Index As Short = txtEncryptionOnly.GetIndex(eventSender)
		Select Case txtEncryptionOnly(Index).Text
			Case "ON(w/o Beep)", "ON(w/ Beep)", "OFF"
				txtEncryptionOnly(Index).Text = txtEncryptionOnly(Index).Text
			Case Else
				txtEncryptionOnly(Index).Text = mstrEncryptionOnly
		End Select
	End Sub
End Class
