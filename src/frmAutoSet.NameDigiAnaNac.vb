' Handles keys, focus and mouse events for three per-row text box arrays: the name, the
' Analog/Digital/Mixed mode, and the NAC code. Each Enter handler records the row in
' mintCurrentIndex and hides every popup selector. It then runs blnInputCheck and sends focus to
' the row's frequency box if that is empty. Finally it scrolls Panel2 so the box is in view. The
' mode is chosen through the fraDigiAna option buttons or a digit key; mstrDigiAna holds the last
' accepted mode and is written back whenever typed text is not a valid choice. NAC keys are
' filtered in KeyPress and shadowed in mstrInputNAC, then rebuilt from mstrDecNAC on Leave. The
' shared gobjCurrentCont, gobjBeforeCont and gobjAfterCont globals are filled just before
' blnValidControl or blnSetCursor and cleared straight after, and mintKeyDownSelPos must be saved
' before the matching KeyUp reads it.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmAutoSet
	Inherits System.Windows.Forms.Form
	
#Region "Windows フォーム デザイナで生成されたコード "
#End Region 
	
	'********************************************************************************************************
	'
	'   txtName_KeyUp()
	'
	'   ŠT—v:   SHIFT ‚Ü‚½‚Í—ÞŽ‚ÌƒLƒ[‚Ì‹@”\
	'       :   blnValidControl()
	'   ˆø”:
	'   –ß‚è’l: ‚È‚µ
	'   “Á•Ê‚È’è: ‚È‚µ
	'********************************************************************************************************
	Private Sub txtName_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyUp
		Dim KeyCode As Short = eventArgs.KeyCode
		' KeyData keeps the modifier flags at bit 16 and above, so integer division by &H10000
		' drops the key code and leaves Shift=1, Ctrl=2 and Alt=4, summed; Shift+A (&H10041) gives
		' 1.
		Dim KeyIndex As Short = CShort(eventArgs.KeyData \ &H10000)
		Dim Index As Short = txtName.GetIndex(eventSender)
		Dim iCursor As Short
		
		Select Case KeyCode
			Case System.Windows.Forms.Keys.Return
				'To check a null string
				If txtName(Index).Text = "" Then
					Exit Sub
				End If
				' Return on a non-empty name moves focus forward: blnValidControl is asked for the
				' next valid control from this row with direction 1, and the returned array is
				' indexed by mintCurrentIndex to get the control to focus. An empty name keeps the
				' caret here.
				gobjAfterCont = blnValidControl(mintCurrentIndex, txtName(mintCurrentIndex).Tag, 1)
				gobjAfterCont(mintCurrentIndex).Focus()
				' gobjAfterCont is a shared global, so it is cleared right after use instead of
				' being left pointing at a control.
				gobjAfterCont = Nothing 
		End Select
		' And binds tighter than Or, so this reads (Right or Up at the end of the text) or (Left
		' or Down at the start). mintKeyDownSelPos is the caret position saved before the key
		' acted, so a caret that has only just reached an end stays in the box until the next
		' press.
		If (KeyCode = System.Windows.Forms.Keys.Right Or KeyCode = System.Windows.Forms.Keys.Up) And mintKeyDownSelPos = Len(txtName(Index).Text) Or (KeyCode = System.Windows.Forms.Keys.Left Or KeyCode = System.Windows.Forms.Keys.Down) And mintKeyDownSelPos = 0 Then
			' Each neighbour lookup gets its own variable holding the starting row, and each
			' returned array is indexed by the same variable that was passed in; blnSetCursor then
			' chooses between the previous and next control from KeyCode.
			iCursor = mintCurrentIndex
			gobjCurrentCont = txtName(Index)
			gobjBeforeCont = blnValidControl(mintCurrentIndex, txtName(Index).Tag, -1)
			gobjAfterCont = blnValidControl(iCursor, txtName(Index).Tag, 1)
			gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(iCursor), KeyCode)
			gobjCurrentCont = Nothing
			gobjBeforeCont = Nothing
			gobjAfterCont = Nothing
		End If
	End Sub
	'********************************************************************************************************
	'
	'   txtName_Leave()
	'
	'   ŠT—v:
	'   ˆø”:
	'   –ß‚è’l: ‚È‚µ
	'   “Á•Ê‚È’è: ‚È‚µ
	'********************************************************************************************************
	Private Sub txtName_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtName.Leave
		Dim Index As Short = txtName.GetIndex(eventSender)
		
	End Sub
	'********************************************************************************************************
	'
	'   txtName_MouseUp()
	'
	'   ŠT—v:   ƒwƒ‹ƒvƒ{ƒ^ƒ“‚Ì‘‚«ŠÔ‹@”\
	'   ˆø”:
	'   –ß‚è’l: ‚È‚µ
	'   “Á•Ê‚È’è: ‚È‚µ
	'********************************************************************************************************
	Private Sub txtName_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtName.MouseUp
		' MouseButtons flags start at bit 20, so dividing by &H100000 gives left=1, right=2 and
		' middle=4. Modifiers are shifted down as in the KeyUp handlers, and the position is
		' converted from pixels to twips.
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Dim Index As Short
		
		Index = txtName.GetIndex(eventSender)
		
		' Any click in a name box closes the channel form's help frame together with its shadow.
		If gfrmChannel.fraHelp.Visible = True Then
			gfrmChannel.fraHelp.Visible = False
			gfrmChannel.picShadow.Visible = False
		End If
	End Sub
	'********************************************************************************************************
	'
	'   txtDigiAna_Enter()
	'
	'   ŠT—v:   ƒeƒLƒXƒgƒ{ƒbƒNƒX‚ÌƒtƒH[ƒJƒXˆÊ’u‚ÉƒJ[ƒ\ƒ‹‚ª–ß‚Á‚½‚Æ‚«‚Ìˆ—
	'       :   fraINV,fraMode,fraScan,fraTxPower,fraPMFM ‚Ìƒwƒ‹ƒvˆÊ’u‚Ìİ’è‚Æ‰B‚·
	'       :   fraDigiAna ‚Ìˆ×Ž‚Ìİ’è
	'       :   txtFrequency ‚É“ü—Í‚³‚ê‚Ä‚¢‚éŽž‚Í‘‚«ŠÔ‹@”\
	'   ˆø”:
	'   –ß‚è’l: ‚È‚µ
	'   “Á•Ê‚È’è: ‚È‚µ
	'********************************************************************************************************
	Private Sub txtDigiAna_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDigiAna.Enter
		Dim Index As Short = txtDigiAna.GetIndex(eventSender)
		
		' mintCurrentIndex records the row being edited; the option-button handler writes the
		' chosen mode back into this row's box.
		mintCurrentIndex = Index
		' All popup selectors are hidden, including the CTC and DCS frames on the channel form
		' picked by gstrRadioSelect, so at most the mode popup is open after this Enter.
		fraMode.Visible = False
		fraWNSelect.Visible = False
		fraScan.Visible = False
		fraTxPower.Visible = False
		fraPMFM.Visible = False
		fraINV.Visible = False
		fraSR.Visible = False
		fraReference.Visible = False
		gfrmChannel.fraCTC(CShort(gstrRadioSelect)).Visible = False
		gfrmChannel.fraDCS(CShort(gstrRadioSelect)).Visible = False
		gfrmChannel.fraHelp.Visible = False
		fraDigiAna.Visible = False
		fraThrough.Visible = False
		fraALGID.Visible = False
		fraEncryption.Visible = False
		gfrmChannel.picShadow.Visible = False
		fraEncryptionOnly.Visible = False
		
		' With no frequency in the row, focus jumps to the frequency box and the mode popup stays
		' hidden, so no mode can be picked on such a row.
		gblnResult = blnInputCheck(Index)
		
		If txtFrequency(Index).Text = "" Then
			txtFrequency(Index).Focus()
			Exit Sub
		End If
		
		' Odd rows offer only Analog and Digital and hide the third option and its label; even
		' rows also offer Mixed.
		If (Index Mod 2) <> 0 Then
			optDigiAna(0).Text = "Analog"
			optDigiAna(1).Text = "Digital"
			_lblDigiAna_2.Visible = False
			_optDigiAna_2.Visible = False
		Else
			optDigiAna(0).Text = "Analog"
			optDigiAna(1).Text = "Digital"
			optDigiAna(2).Text = "Mixed"
			_lblDigiAna_2.Visible = True
			_optDigiAna_2.Visible = True
		End If
		fraDigiAna.Visible = True
		' The popup is placed just under the box: the box top plus 52 pixels, converted to twips,
		' plus 270 twips, converted back. At 15 twips per pixel, a top of 100 gives 152 px = 2280
		' twips, plus 270 = 2550 twips = 170 px.
		fraDigiAna.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(txtDigiAna(Index).Top + 52) + 270)
		
		Call subOptionSelect()
		' mstrDigiAna keeps the last accepted mode text so that KeyUp and Leave can restore it.
		mstrDigiAna = txtDigiAna(Index).Text
		' The visible strip runs from HScrollBar1.Value to Value + Panel1.Width. A box past the
		' right edge scrolls right by one mintDeltaScroll step, clamped to Maximum; one left of
		' the strip scrolls left, clamped to Minimum. Panel2 moves by the negated value. With
		' Value 0, width 500 and a box spanning 480 to 540, only one step is taken.
		If HScrollBar1.Value + Panel1.Width < txtDigiAna(Index).Left + txtDigiAna(Index).Width Then
			HScrollBar1.Value = Math.Min(HScrollBar1.Value + mintDeltaScroll, HScrollBar1.Maximum)
			Panel2.Left = -HScrollBar1.Value
		ElseIf txtDigiAna(Index).Left < HScrollBar1.Value Then 
			HScrollBar1.Value = Math.Max(HScrollBar1.Value - mintDeltaScroll, HScrollBar1.Minimum)
			Panel2.Left = -HScrollBar1.Value
		End If
	End Sub
	'********************************************************************************************************
	'
	'   txtDigiAna_KeyDown()
	'
	'   ŠT—v:
	'       :
	'   ˆø”:
	'   –ß‚è’l: ‚È‚µ
	'   “Á•Ê‚È’è: ‚È‚µ
	'********************************************************************************************************
	Private Sub txtDigiAna_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtDigiAna.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim KeyIndex As Short = CShort(eventArgs.KeyData \ &H10000)
		Dim Index As Short
		
		Index = txtDigiAna.GetIndex(eventSender)
		
		' blnCurSolCtrl receives the whole array with direction -1; when it returns False the
		' handler stops before any row checking.
		gobjCurrentCont = txtDigiAna
		If Not blnCurSolCtrl(Index, KeyCode, KeyIndex, gobjCurrentCont, -1) Then
			gobjCurrentCont = Nothing
			Exit Sub
		End If
		
		gblnResult = blnInputCheck(Index)
		
		' As on Enter, a row with no frequency sends focus to its frequency box.
		If txtFrequency(Index).Text = "" Then
			txtFrequency(Index).Focus()
			Exit Sub
		End If
	End Sub
	'********************************************************************************************************
	'
	'   txtDigiAna_KeyUp()
	'
	'   ŠT—v:   Up/Down‚ÅƒIƒvƒVƒ‡ƒ“‚Ì‘I‘ð“™	‚ðs‚¤
	'       :
	'   ˆø”:
	'   –ß‚è’l: ‚È‚µ
	'   “Á•Ê‚È’è: ‚È‚µ
	'********************************************************************************************************
	Private Sub txtDigiAna_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtDigiAna.KeyUp
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim KeyIndex As Short = CShort(eventArgs.KeyData \ &H10000)
		Dim Index As Short
		Dim iCursor As Short
		Dim iTmp As Short
		Dim tmpText As String
		Dim tstrMessage As String
		
		Index = txtDigiAna.GetIndex(eventSender)
		iTmp = KeyCode
		
		'To change the key code when the tenkey of PC98 is pressed
		If 96 <= iTmp Then
			' NumPad0 to NumPad9 are codes 96 to 105, and subtracting 48 gives "0" to "9"; NumPad2
			' (98) becomes 50, "2". Every code of 96 or more is shifted the same way.
			iTmp = iTmp - 48
		End If
		
		tmpText = txtDigiAna(Index).Text
		
		' A single digit that replaced the whole text picks option digit-1 (1 Analog, 2 Digital, 3
		' Mixed). With Option Strict Off the text is compared and subtracted as a number.
		If tmpText = Chr(iTmp) Then
			If (Index Mod 2) <> 0 Then
				Select Case tmpText
					Case 1, 2
						' Unchecking first makes CheckedChanged fire even when that option was
						' already checked, since WinForms raises it only when the value changes.
						optDigiAna(tmpText - 1).Checked = False
						optDigiAna(tmpText - 1).Checked = True
						Exit Sub
				End Select
			Else
				Select Case tmpText
					Case 1, 2, 3
						' On even rows, picking Analog ("1") while the first encryption-only box
						' is on is refused with a warning. The old mode is written back and focus
						' returns here; the sound plays only when gintSoundOnOff is nonzero.
						If ((txtEncryptionOnly(0).Text = "ON(w/o Beep)") Or (txtEncryptionOnly(0).Text = "ON(w/ Beep)")) And tmpText = "1" Then
							If gintSoundOnOff Then
								glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrAttention, 2)
							End If
							
							tstrMessage = VB6.LoadResString(10081)
							gintResult = MsgBox(tstrMessage, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "optDigiAna_CheckedChanged")
							
							txtDigiAna(mintCurrentIndex).Text = mstrDigiAna
							txtDigiAna(mintCurrentIndex).Focus()
							Exit Sub
						End If
						optDigiAna(tmpText - 1).Checked = False
						optDigiAna(tmpText - 1).Checked = True
						Exit Sub
				End Select
			End If
		End If
		
		' Any other key falls through to cursor movement: blnSetCursor gets the previous and next
		' valid controls along with KeyCode.
		iCursor = mintCurrentIndex
		gobjCurrentCont = txtDigiAna(Index)
		gobjBeforeCont = blnValidControl(mintCurrentIndex, txtDigiAna(Index).Tag, -1)
		gobjAfterCont = blnValidControl(iCursor, txtDigiAna(Index).Tag, 1)
		gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(iCursor), KeyCode)
		gobjCurrentCont = Nothing
		gobjBeforeCont = Nothing
		gobjAfterCont = Nothing
		
		' Typed text is never kept here: the box is reset to the last accepted mode and fully
		' selected, so the next key replaces it.
		txtDigiAna(Index).Text = mstrDigiAna
		txtDigiAna(Index).SelectionStart = 0
		txtDigiAna(Index).SelectionLength = Len(txtDigiAna(Index).Text)
	End Sub
	'********************************************************************************************************
	'
	'   txtDigiAna_Leave()
	'
	'   ŠT—v:
	'       :
	'   ˆø”:
	'   –ß‚è’l: ‚È‚µ
	'   “Á•Ê‚È’è: ‚È‚µ
	'********************************************************************************************************
	Private Sub txtDigiAna_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDigiAna.Leave
		Dim Index As Short = txtDigiAna.GetIndex(eventSender)
		
		' Only the three exact mode strings are accepted on leaving; anything else, an empty box
		' included, reverts to mstrDigiAna.
		If txtDigiAna(Index).Text = "Digital" Or txtDigiAna(Index).Text = "Analog" Or txtDigiAna(Index).Text = "Mixed" Then
			mstrDigiAna = txtDigiAna(Index).Text
		Else
			txtDigiAna(Index).Text = mstrDigiAna
		End If
		
	End Sub
	'********************************************************************************************************
	'
	'   txtDigiAna_MouseUp()
	'
	'   ŠT—v:   ƒwƒ‹ƒvƒ{ƒ^ƒ“‚Ì‘‚«ŠÔ‹@”\
	'   ˆø”:
	'   –ß‚è’l: ‚È‚µ
	'   “Á•Ê‚È’è: ‚È‚µ
	'********************************************************************************************************
	Private Sub txtDigiAna_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtDigiAna.MouseUp
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Dim Index As Short
		
		Index = txtDigiAna.GetIndex(eventSender)
		
		If gfrmChannel.fraHelp.Visible = True Then
			gfrmChannel.fraHelp.Visible = False
			gfrmChannel.picShadow.Visible = False
		End If
		
		' Selecting all lets one typed digit replace the whole mode text, which the digit match in
		' KeyUp relies on.
		txtDigiAna(Index).SelectionStart = 0
		txtDigiAna(Index).SelectionLength = Len(txtDigiAna(Index).Text)
	End Sub
	'********************************************************************************************************
	'
	'   optDigiAna_Enter()
	'
	'   ŠT—v:   optDigiAna_Click‚ðƒR[ƒ‹‚·‚é
	'   ˆø”:
	'   –ß‚è’l: ‚È‚µ
	'   “Á•Ê‚È’è: ‚È‚µ
	'********************************************************************************************************
	Private Sub optDigiAna_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optDigiAna.Enter
		Dim Index As Short = optDigiAna.GetIndex(eventSender)
		' Calling the handler directly means entering an option that is already checked still
		' applies it; an unchecked option is ignored by the handler's Checked test.
		optDigiAna_CheckedChanged(optDigiAna.Item(Index), New System.EventArgs())
	End Sub
	'********************************************************************************************************
	'
	'   optDigiAna_CheckedChanged()
	'
	'   ŠT—v:   txtDigiAna‚É‘Î‚·‚éoptDigiAna‚ÌƒZƒbƒgˆ—
	'       :
	'   ˆø”:
	'   –ß‚è’l: ‚È‚µ
	'   “Á•Ê‚È’è: ‚È‚µ
	'********************************************************************************************************
	Private Sub optDigiAna_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optDigiAna.CheckedChanged
		Dim Index As Short = optDigiAna.GetIndex(eventSender)
		Dim tstrMessage As String
		
		' eventSender is late-bound under Option Strict Off. The uncheck half of every switch
		' raises this event too and is skipped here.
		If eventSender.Checked Then
			If mblnInitializing Then
				Exit Sub
			End If
			
			'Prevents an option from continuously firing unto itself in VB6.
			' TAG - 0=Normal Processing, 1=Stop Check
			If mintEventAction = 1 Then
				Exit Sub
			End If
			
			' Row parity comes from mintCurrentIndex, the row whose mode box opened the popup, not
			' from the option index.
			If (mintCurrentIndex Mod 2) <> 0 Then
				Select Case Index
					Case 0
						' On odd rows, Analog is refused while encryption-only is on; the handler
						' exits before the popup is closed and sends focus back to the mode box.
						If ((txtEncryptionOnly(0).Text = "ON(w/o Beep)") Or (txtEncryptionOnly(0).Text = "ON(w/ Beep)")) Then
							If gintSoundOnOff Then
								glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrAttention, 2)
							End If
							
							tstrMessage = VB6.LoadResString(10081)
							gintResult = MsgBox(tstrMessage, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "optDigiAna_CheckedChanged")
							
							txtDigiAna(mintCurrentIndex).Text = mstrDigiAna
							txtDigiAna(mintCurrentIndex).Focus()
							Exit Sub
						Else
							txtDigiAna(mintCurrentIndex).Text = "Analog"
							mstrDigiAna = "Analog"
						End If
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
			
			' Every accepted choice ends here, including option 2 on an odd row, which matches no
			' case and writes nothing. Focus moves to the next valid control after this row and
			' the popup closes.
			gobjAfterCont = blnValidControl(mintCurrentIndex, txtDigiAna(mintCurrentIndex).Tag, 1)
			gobjAfterCont(mintCurrentIndex).Focus()
			gobjAfterCont = Nothing 
			fraDigiAna.Visible = False
		End If
		
	End Sub
	'********************************************************************************************************
	'
	'   txtNAC_Enter()
	'
	'   ŠT—v:   txtNAC ‚ªƒA[ƒNŒ³‚©‚ç‚±‚ÌƒRƒ“ƒgƒ[ƒ‹‚ÉƒtƒH[ƒJƒX‚ª“]‘—‚³‚ê‚é
	'       :
	'   ˆø”:
	'   –ß‚è’l: ‚È‚µ
	'   “Á•Ê‚È’è: ‚È‚µ
	'********************************************************************************************************
	Private Sub txtNAC_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtNAC.Enter
		Dim Index As Short = txtNAC.GetIndex(eventSender)
		
		mintCurrentIndex = Index
		fraMode.Visible = False
		fraWNSelect.Visible = False
		fraScan.Visible = False
		fraTxPower.Visible = False
		fraPMFM.Visible = False
		fraINV.Visible = False
		fraSR.Visible = False
		fraReference.Visible = False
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
		
		If txtFrequency(Index).Text = "" Then
			txtFrequency(Index).Focus()
			Exit Sub
		End If
		
		If txtNAC(Index).Text = "" Then
			' mstrDecNAC(Index) holds the value that Leave reformats from; an empty box clears it.
			mstrDecNAC(Index) = ""
		ElseIf Len(txtNAC(Index).Text) >= 6 Then
			' Formatted text ends in a six-character tail, which is dropped here; a 9-character
			' text keeps its first 3 characters. Text shorter than six characters is not in the
			' formatted layout, so the stored value is kept.
			mstrDecNAC(Index) = Mid(txtNAC(Index).Text, 1, Len(txtNAC(Index).Text) - 6)
		End If
		' The caret is recorded on entry so the first arrow KeyUp has a position to compare even
		' if no KeyDown came before it.
		mintKeyDownSelPos = txtNAC(Index).SelectionStart
		If HScrollBar1.Value + Panel1.Width < txtNAC(Index).Left + txtNAC(Index).Width Then
			HScrollBar1.Value = Math.Min(HScrollBar1.Value + mintDeltaScroll, HScrollBar1.Maximum)
			Panel2.Left = -HScrollBar1.Value
		ElseIf txtNAC(Index).Left < HScrollBar1.Value Then 
			HScrollBar1.Value = Math.Max(HScrollBar1.Value - mintDeltaScroll, HScrollBar1.Minimum)
			Panel2.Left = -HScrollBar1.Value
		End If
	End Sub
	'********************************************************************************************************
	'
	'   txtNAC_KeyDown()
	'
	'   ŠT—v:   SHIFT ‚Ü‚½‚Í—ÞŽ‚ÌƒLƒ[‚Ì‹@”\
	'   ˆø”:
	'   –ß‚è’l: ‚È‚µ
	'   “Á•Ê‚È’è: ‚È‚µ
	'********************************************************************************************************
	Private Sub txtNAC_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtNAC.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim KeyIndex As Short = CShort(eventArgs.KeyData \ &H10000)
		Dim Index As Short
		
		Index = txtNAC.GetIndex(eventSender)
		
		'Move between components by the cursor key.
		gobjCurrentCont = txtNAC
		If Not blnCurSolCtrl(Index, KeyCode, KeyIndex, gobjCurrentCont, -1) Then
			gobjCurrentCont = Nothing
			Exit Sub
		End If
		
		' After the first blnCurSolCtrl call lets the key through, the row is checked, and a
		' missing frequency sends focus there.
		gblnResult = blnInputCheck(Index)
		
		If txtFrequency(Index).Text = "" Then
			txtFrequency(Index).Focus()
			Exit Sub
		End If
		
		' The caret is saved before the key acts, for KeyUp. With the caret at 1, Left saves 1 and
		' moves to 0; KeyUp sees 1, so focus stays. A second Left saves 0 and leaves the box.
		mintKeyDownSelPos = txtNAC(Index).SelectionStart
		gobjCurrentCont = txtNAC
		' The second blnCurSolCtrl call uses direction 1; False ends the handler here as well.
		If Not blnCurSolCtrl(Index, KeyCode, KeyIndex, gobjCurrentCont, 1) Then
			gobjCurrentCont = Nothing
			Exit Sub
		End If
		
	End Sub
	'********************************************************************************************************
	'
	'   txtNAC_KeyPress()
	'
	'   ŠT—v:   •¶š‚ÌŒ”‚ð”»’è‚·‚é
	'       :
	'   ˆø”:
	'   –ß‚è’l: ‚È‚µ
	'   “Á•Ê‚È’è: ‚È‚µ
	'********************************************************************************************************
	Private Sub txtNAC_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtNAC.KeyPress
		Dim Index As Short = txtNAC.GetIndex(eventSender)
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		' Keys.Back is 8, the same code as the backspace character.
		If KeyAscii <> System.Windows.Forms.Keys.Back Then
			' A key that starts fresh input, into an empty box or over a selection, must be a
			' digit or "$", and mstrInputNAC restarts from it.
			If Len(txtNAC(Index).Text) = 0 Or (Len(txtNAC(Index).Text) <> 0 And txtNAC(Index).SelectionLength <> 0) Then
				If InStr("0123456789$", Chr(KeyAscii)) = 0 Then
					KeyAscii = 0
				Else
					mstrInputNAC = UCase(Chr(KeyAscii))
				End If
			ElseIf Mid(txtNAC(Index).Text, 1, 1) = "$" Then 
				' After a leading "$", up to three hex digits in either case may follow. The
				' length is read before the key goes in, so "$2A" takes "F" to give "$2AF", and
				' the next key is refused.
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
				' Without "$", only decimal digits are taken, up to four: "123" takes "4", then no
				' more.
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
		Else
			' Backspace trims mstrInputNAC by one character wherever the caret is; an empty shadow
			' stays empty.
			If Len(mstrInputNAC) > 0 Then
				mstrInputNAC = Mid(mstrInputNAC, 1, Len(mstrInputNAC) - 1)
			End If
		End If
		
		' Setting Handled keeps a refused character out of the box. Every key not on these lists,
		' control characters included, is refused.
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	'********************************************************************************************************
	'
	'   txtNAC_KeyUp()
	'
	'   ŠT—v:   SHIFT ‚Ü‚½‚Í—ÞŽ‚ÌƒLƒ[‚Ì‹@”\
	'       :
	'   ˆø”:
	'   –ß‚è’l: ‚È‚µ
	'   “Á•Ê‚È’è: ‚È‚µ
	'********************************************************************************************************
	Private Sub txtNAC_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtNAC.KeyUp
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim KeyIndex As Short = CShort(eventArgs.KeyData \ &H10000)
		Dim Index As Short
		Dim iCursor As Short
		Dim iCursor2 As Integer
		
		Index = txtNAC.GetIndex(eventSender)
		
		' Codes 65 to 70 are the A to F keys. The text is uppercased and the caret put back, since
		' replacing Text moves it.
		If 65 <= KeyCode And KeyCode <= 70 Then
			iCursor2 = txtNAC(Index).SelectionStart
			txtNAC(Index).Text = txtNAC(Index).Text.ToUpper
			txtNAC(Index).SelectionStart = iCursor2
		ElseIf KeyCode = System.Windows.Forms.Keys.Return Then 
			' Return runs the Leave logic in place, so the value is checked and reformatted while
			' focus stays in the box.
			Call txtNAC_Leave(eventSender, eventArgs)
		ElseIf KeyCode = System.Windows.Forms.Keys.Left And mintKeyDownSelPos = 0 Then 
			iCursor = mintCurrentIndex
			gobjCurrentCont = txtNAC(Index)
			gobjBeforeCont = blnValidControl(mintCurrentIndex, txtNAC(Index).Tag, -1)
			gobjAfterCont = blnValidControl(iCursor, txtNAC(Index).Tag, 1)
			gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(iCursor), KeyCode)
			gobjCurrentCont = Nothing
			gobjBeforeCont = Nothing
			gobjAfterCont = Nothing
		ElseIf KeyCode = System.Windows.Forms.Keys.Right And mintKeyDownSelPos = Len(txtNAC(Index).Text) Then 
			gobjCurrentCont = txtNAC(Index)
			gobjAfterCont = blnValidControl(Index, txtNAC(Index).Tag, 1)
			gobjAfterCont(Index).Focus()
			gobjCurrentCont = Nothing
			gobjAfterCont = Nothing
		ElseIf KeyCode = System.Windows.Forms.Keys.Up Or KeyCode = System.Windows.Forms.Keys.Down Then 
			' Up and Down do not leave the NAC box; they select its whole text.
			txtNAC(Index).SelectionStart = 0
			txtNAC(Index).SelectionLength = Len(txtNAC(Index).Text)
		End If
		
	End Sub
	'********************************************************************************************************
	'
	'   txtNAC_Leave()
	'
	'   ŠT—v:
	'   ˆø”:
	'   –ß‚è’l: ‚È‚µ
	'   “Á•Ê‚È’è: ‚È‚µ
	'********************************************************************************************************
	Private Sub txtNAC_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtNAC.Leave
		Dim Index As Short = txtNAC.GetIndex(eventSender)
		
		' If InputDataCheck passes, the text is rebuilt from mstrDecNAC by ConvDecString only when
		' gstrRadioSelect is 0; otherwise the typed text stays. A failure restores the formatted
		' stored value and selects it all.
		If InputDataCheck(Index, 0) Then
			If CDbl(gstrRadioSelect) = 0 Then
				txtNAC(Index).Text = ConvDecString(mstrDecNAC(Index), 3)
			End If
		Else
			txtNAC(Index).Text = ConvDecString(mstrDecNAC(Index), 3)
			txtNAC(Index).SelectionStart = 0
			txtNAC(Index).SelectionLength = Len(txtNAC(Index).Text)
		End If
		' Clearing the shadow means the next typing starts a new mstrInputNAC; because Return also
		' calls this handler, the reset happens there too.
		mstrInputNAC = ""
	End Sub
	'********************************************************************************************************
	'
	'   txtNAC_MouseUp()
	'
	'   ŠT—v:   ƒwƒ‹ƒvƒ{ƒ^ƒ“‚Ì‘‚«ŠÔ‹@”\
	'   ˆø”:
	'   –ß‚è’l: ‚È‚µ
	'   “Á•Ê‚È’è: ‚È‚µ
	'********************************************************************************************************
	Private Sub txtNAC_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtNAC.MouseUp
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Dim Index As Short
		
		Index = txtNAC.GetIndex(eventSender)
		
		If gfrmChannel.fraHelp.Visible = True Then
			gfrmChannel.fraHelp.Visible = False
			gfrmChannel.picShadow.Visible = False
		End If
		
		' Selecting all puts the next key on KeyPress's fresh-input path, so typing replaces the
		' whole code.
		txtNAC(Index).SelectionStart = 0
		txtNAC(Index).SelectionLength = Len(txtNAC(Index).Text)
	End Sub
End Class
