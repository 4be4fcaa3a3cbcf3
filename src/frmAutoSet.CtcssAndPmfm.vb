' Drives the per-row CTCSS, second CTCSS and PM/FM text boxes of the channel grid, each a control
' array indexed by row. Entering a box records the row in mintCurrentIndex, closes the other
' pop-up frames, and sends focus to the row's frequency box if that is empty. Otherwise it saves
' the current text in mstrCTCSS or mstrPMFM as the value to restore, selects all text and scrolls
' the box into view. Enter in KeyUp, and also Leave, checks a CTCSS entry against the mstrFixedCTC
' table. A rejected entry plays a sound, shows a message and restores the saved text; an accepted
' one clears the row's DCS and INV boxes. Moving between controls goes through the shared helpers
' blnCurSolCtrl, blnValidControl and blnSetCursor, using the gobj globals, which are set before
' each call and cleared after it.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmAutoSet
	Inherits System.Windows.Forms.Form
	
	Private Sub txtCTCSS_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCTCSS.Enter
		' Index is the row that raised the event; every handler reaches the row's sibling boxes
		' (frequency, mode, DCS, INV, second CTCSS) through this same index.
		Dim Index As Short = txtCTCSS.GetIndex(eventSender)
		
		' KeyUp later passes mintCurrentIndex to blnValidControl to find the same row in the
		' previous and next control arrays.
		mintCurrentIndex = Index
		
		' Only one pop-up selector is shown at a time, so entering this box closes every other
		' selector frame and the help box with its shadow.
		fraMode.Visible = False
		fraWNSelect.Visible = False
		fraScan.Visible = False
		fraTxPower.Visible = False
		fraPMFM.Visible = False
		fraINV.Visible = False
		fraSH.Visible = False
		fraSR.Visible = False
		fraReference.Visible = False
		gfrmChannel.fraDCS(CShort(gstrRadioSelect)).Visible = False
		gfrmChannel.fraHelp.Visible = False
		gfrmChannel.picShadow.Visible = False
		fraDigiAna.Visible = False
		fraThrough.Visible = False
		
		fraALGID.Visible = False
		fraEncryption.Visible = False
		fraEncryptionOnly.Visible = False
		
		' A row without a frequency cannot be edited here: focus goes back to its frequency box
		' and no value is saved for later restoring.
		If txtFrequency(Index).Text = vbNullString Then
			txtFrequency(Index).Focus()
		Else
			
			gfrmChannel.LabHelpMenu.Visible = True
			' blnIniCursorPos works through the gobjCurrentCont global, which is set just for the
			' call and then cleared so other handlers do not see a stale control.
			gobjCurrentCont = txtCTCSS(Index)
			gblnResult = blnIniCursorPos(gobjCurrentCont)
			gobjCurrentCont = Nothing
			'BT-02-59
			mstrCTCSS = txtCTCSS(Index).Text
			
			' Selecting the whole text lets the first keystroke replace the old value.
			txtCTCSS(Index).SelectionStart = 0
			txtCTCSS(Index).SelectionLength = Len(txtCTCSS(Index).Text)
			
			' When the box lies right of the visible area, step right until it shows; when it lies
			' left, scroll back by one step only. The panel is moved opposite to the scroll value.
			If HScrollBar1.Value + Panel1.Width < txtCTCSS(Index).Left + txtCTCSS(Index).Width Then
				' Example: with Value 0, Panel1 width 500, mintDeltaScroll 400 and the box's right
				' edge at 1300, the loop sets 400, then 800, and stops because 800 + 500 >= 1300.
				Do 
					HScrollBar1.Value = HScrollBar1.Value + mintDeltaScroll
					Panel2.Left = -HScrollBar1.Value
				Loop Until HScrollBar1.Value + Panel1.Width >= txtCTCSS(Index).Left + txtCTCSS(Index).Width
			ElseIf txtCTCSS(Index).Left < HScrollBar1.Value Then 
				HScrollBar1.Value = HScrollBar1.Value - mintDeltaScroll
				Panel2.Left = -HScrollBar1.Value
			End If
		End If
	End Sub
	
	Private Sub txtCTCSS_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtCTCSS.KeyDown
		Dim Index As Short = txtCTCSS.GetIndex(eventSender)
		Dim KeyCode As Short = eventArgs.KeyCode
		' Dividing KeyData by &H10000 shifts the modifier bits down, so Shift, Ctrl and Alt become
		' 1, 2 and 4.
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		gobjCurrentCont = txtCTCSS
		' blnCurSolCtrl gets the whole control array plus the row. When it returns False the
		' global is cleared here; when it returns True the global stays set.
		If Not blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1) Then
			gobjCurrentCont = Nothing
		Else
			' Enter on a five-character entry raises the length limit to six characters.
			If Len(txtCTCSS(Index).Text) = 5 And KeyCode = 13 Then
				txtCTCSS(Index).MaxLength = 6
			End If
		End If
	End Sub
	
	Private Sub txtCTCSS_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtCTCSS.KeyUp
		Dim Index As Short = txtCTCSS.GetIndex(eventSender)
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim lngResult As Integer
		Dim msgString As String
		Dim lngSetIndex As Integer
		Dim intStart As Short
		Dim intActive As Short
		
		' Validation runs only on Enter (&HD); any other key skips straight to the cursor movement
		' further down.
		If KeyCode = &HD Then
			' An empty box is neither checked nor moved away from.
			If txtCTCSS(Index).Text = vbNullString Then GoTo ExitSub
			
			txtCTCSS(Index).Text = UCase(txtCTCSS(Index).Text)
			' lngSetIndex is the last mstrFixedCTC entry searched: 51 when gstrRadioSelect is 0,
			' otherwise 55.
			If CDbl(gstrRadioSelect) = &H0 Then 'BT-02-38
				lngSetIndex = 51
			Else
				lngSetIndex = 55
			End If
			
			'MFunction to determinate CTCSS Setting
			lngResult = 0
			If txtCTCSS(Index).Text = "CLONE" And txtMode(Index).Text = "Rpt" Then
				intStart = 0
				If txtMode(Index).Text <> "Rpt" Then
					lngResult = 1
				End If
			Else
				' Each entry matches either exactly or by its text before the last "."; a short
				' match is replaced by the full entry, so if an entry were "100.0", typing "100"
				' becomes "100.0". With no match the loop ends at intStart = lngSetIndex + 1,
				' which the test below treats as unknown.
				For intStart = 1 To lngSetIndex
					If txtCTCSS(Index).Text = mstrFixedCTC(intStart) Then
						Exit For
					Else
						If txtCTCSS(Index).Text = Mid(mstrFixedCTC(intStart), 1, InStrRev(mstrFixedCTC(intStart), ".", -1, VB.CompareMethod.Binary) - 1) Then
							txtCTCSS(Index).Text = mstrFixedCTC(intStart)
							Exit For
						End If
					End If
				Next 
			End If
			
			' Rejects an unknown tone, a non-zero lngResult, or a non-empty value equal to the
			' row's second CTCSS box, so one tone cannot sit in both boxes of a row.
			If lngSetIndex < intStart Or lngResult <> 0 Or (txtCTCSS(Index).Text = txtCTCSS2(Index).Text And txtCTCSS(Index).Text <> "") Then
				If gintSoundOnOff Then
					glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrAttention, 2)
				End If
				
				msgString = VB6.LoadResString(10082)
				gintResult = MsgBox(msgString, MsgBoxStyle.Exclamation, "txtCTCSS_KeyUp")
				'BT-02-59
				txtCTCSS(Index).Text = mstrCTCSS
				' The value saved on Enter is put back and focus is kept here, with the text
				' selected so it can be retyped at once.
				txtCTCSS(Index).Focus()
				
				txtCTCSS(Index).SelectionStart = 0
				txtCTCSS(Index).SelectionLength = Len(txtCTCSS(Index).Text)
				' Jumping past the cursor movement keeps focus in the rejected box.
				GoTo ExitSub
			Else
				'BT-02-59
				mstrCTCSS = txtCTCSS(Index).Text
				' A row holds either a tone or a DCS code, so accepting a tone clears DCS and
				' clears, disables and greys the INV box.
				txtDCS(Index).Text = vbNullString
				txtINV(Index).Text = vbNullString
				txtINV(Index).Enabled = False
				txtINV(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
				' blnValidControl with direction 1 returns the control array after this one in Tag
				' order; focus moves to the same row in it.
				gobjAfterCont = blnValidControl(mintCurrentIndex, txtCTCSS(Index).Tag, 1)
				gobjAfterCont(mintCurrentIndex).Focus()
			End If
		End If
		
		intActive = mintCurrentIndex
		
		gobjCurrentCont = txtCTCSS(Index)
		' For any key, including Enter after an accepted value, the previous and next controls are
		' looked up and blnSetCursor decides from KeyCode whether to move. All three globals are
		' cleared afterwards.
		gobjBeforeCont = blnValidControl(mintCurrentIndex, txtCTCSS(Index).Tag, -1)
		gobjAfterCont = blnValidControl(intActive, txtCTCSS(Index).Tag, 1)
		gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(intActive), KeyCode)
		gobjCurrentCont = Nothing
		gobjBeforeCont = Nothing
		gobjAfterCont = Nothing
		
		' After Up or Down (&H26, &H28) the text is fully selected again.
		If KeyCode = &H26 Or KeyCode = &H28 Then
			txtCTCSS(Index).SelectionStart = 0
			txtCTCSS(Index).SelectionLength = Len(txtCTCSS(Index).Text)
		End If
ExitSub: 
	End Sub
	
	Private Sub txtCTCSS_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtCTCSS.MouseUp
		' Dividing by &H100000 maps the left and right mouse buttons to 1 and 2.
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Dim Index As Short = txtCTCSS.GetIndex(eventSender)
		
		' A click closes an open help box and its shadow, then selects the whole text.
		If gfrmChannel.fraHelp.Visible Then
			gfrmChannel.fraHelp.Visible = False
			gfrmChannel.picShadow.Visible = False
		End If
		
		txtCTCSS(Index).SelectionStart = 0
		txtCTCSS(Index).SelectionLength = Len(txtCTCSS(Index).Text)
	End Sub
	
	Private Sub txtCTCSS_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCTCSS.Leave
		Dim Index As Short = txtCTCSS.GetIndex(eventSender)
		Dim lngSetIndex As Integer
		Dim intStart As Short
		Dim intEnd As Short
		Dim msgString As String
		
		' Leaving always hides the help menu label, even when the box is empty.
		gfrmChannel.LabHelpMenu.Visible = False
		If txtCTCSS(Index).Text = vbNullString Then
			Exit Sub
		End If
		
		' Leave repeats the KeyUp check, so values left by mouse or Tab are checked too; a value
		' already expanded in KeyUp now matches its entry exactly.
		txtCTCSS(Index).Text = UCase(txtCTCSS(Index).Text)
		
		If CDbl(gstrRadioSelect) = &H0 Then 'BT-02-38
			lngSetIndex = 51
		Else
			lngSetIndex = 55
		End If
		
		'MFunction to determinate CTCSS Setting
		If txtCTCSS(Index).Text = "CLONE" Then
			intStart = 0
			If txtMode(Index).Text <> "Rpt" Then
				intEnd = 1
			End If
		Else
			For intStart = 1 To lngSetIndex
				If txtCTCSS(Index).Text = mstrFixedCTC(intStart) Then
					Exit For
				Else
					If txtCTCSS(Index).Text = Mid(mstrFixedCTC(intStart), 1, InStrRev(mstrFixedCTC(intStart), ".", -1, VB.CompareMethod.Binary) - 1) Then
						txtCTCSS(Index).Text = mstrFixedCTC(intStart)
						Exit For
					End If
				End If
			Next 
		End If
		
		' Same rejection rule as KeyUp, with intEnd in place of lngResult.
		If lngSetIndex < intStart Or intEnd <> 0 Or (txtCTCSS(Index).Text = txtCTCSS2(Index).Text And txtCTCSS(Index).Text <> "") Then
			If gintSoundOnOff Then
				glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrAttention, 2)
			End If
			
			msgString = VB6.LoadResString(10082)
			gintResult = MsgBox(msgString, MsgBoxStyle.Exclamation, "txtCTCSS_LostFocus")
			'BT-02-59
			txtCTCSS(Index).Text = mstrCTCSS
			' Focus is put back on the box after the saved value is restored.
			txtCTCSS(Index).Focus()
		Else
			'BT-02-59
			mstrCTCSS = txtCTCSS(Index).Text
			txtDCS(Index).Text = vbNullString
			txtINV(Index).Text = vbNullString
			txtINV(Index).Enabled = False
			txtINV(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			' On an RX row, accepting any tone but CLONE unlocks the second CTCSS box with a white
			' background.
			If labChanParaTxRx(Index).Text = "RX" And Not txtCTCSS(Index).Text = "CLONE" Then
				txtCTCSS2(Index).Enabled = True
				txtCTCSS2(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
			End If
		End If
	End Sub
	
	Private Sub txtCTCSS2_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCTCSS2.Enter
		Dim Index As Short = txtCTCSS2.GetIndex(eventSender)
		
		' Mirrors the first box's Enter. mstrCTCSS is shared by both boxes, so the value restored
		' on rejection is whatever the last entered box held.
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
		
		gfrmChannel.fraHelp.Visible = False
		gfrmChannel.picShadow.Visible = False
		fraDigiAna.Visible = False
		fraThrough.Visible = False
		
		fraALGID.Visible = False
		fraEncryption.Visible = False
		fraEncryptionOnly.Visible = False
		
		If txtFrequency(Index).Text = vbNullString Then
			txtFrequency(Index).Focus()
		Else
			
			gobjCurrentCont = txtCTCSS2(Index)
			gblnResult = blnIniCursorPos(gobjCurrentCont)
			gobjCurrentCont = Nothing
			'BT-02-59
			mstrCTCSS = txtCTCSS2(Index).Text
			
			txtCTCSS2(Index).SelectionStart = 0
			txtCTCSS2(Index).SelectionLength = Len(txtCTCSS2(Index).Text)
			
			' Steps right by mintDeltaScroll until the box's right edge is visible, or steps back
			' once if its left edge is hidden.
			If HScrollBar1.Value + Panel1.Width < txtCTCSS2(Index).Left + txtCTCSS2(Index).Width Then
				Do 
					HScrollBar1.Value = HScrollBar1.Value + mintDeltaScroll
					Panel2.Left = -HScrollBar1.Value
				Loop Until HScrollBar1.Value + Panel1.Width >= txtCTCSS2(Index).Left + txtCTCSS2(Index).Width
			ElseIf txtCTCSS2(Index).Left < HScrollBar1.Value Then 
				HScrollBar1.Value = HScrollBar1.Value - mintDeltaScroll
				Panel2.Left = -HScrollBar1.Value
			End If
		End If
	End Sub
	
	Private Sub txtCTCSS2_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtCTCSS2.KeyDown
		Dim Index As Short = txtCTCSS2.GetIndex(eventSender)
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		gobjCurrentCont = txtCTCSS2
		If Not blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1) Then
			gobjCurrentCont = Nothing
		Else
			' Same key handling as the first CTCSS box, including the six-character limit after
			' Enter on five characters.
			If Len(txtCTCSS2(Index).Text) = 5 And KeyCode = 13 Then
				txtCTCSS2(Index).MaxLength = 6
			End If
		End If
	End Sub
	
	Private Sub txtCTCSS2_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtCTCSS2.KeyUp
		Dim Index As Short = txtCTCSS2.GetIndex(eventSender)
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim intStart As Short
		Dim intActive As Short
		Dim msgString As String
		Dim lngSetIndex As Integer
		
		
		If KeyCode = &HD Then
			If txtCTCSS2(Index).Text = vbNullString Then GoTo ExitSub
			
			txtCTCSS2(Index).Text = UCase(txtCTCSS2(Index).Text)
			If CDbl(gstrRadioSelect) = &H0 Then 'BT-02-38
				lngSetIndex = 51
			Else
				lngSetIndex = 55
			End If
			
			'MFunction to determinate CTCSS Setting
			If txtCTCSS2(Index).Text = "CLONE" Then
				' CLONE is never accepted in the second box: intStart 0 meets the rejection test
				' below.
				intStart = 0
			Else
				For intStart = 1 To lngSetIndex
					If txtCTCSS2(Index).Text = mstrFixedCTC(intStart) Then
						Exit For
					Else
						If txtCTCSS2(Index).Text = Mid(mstrFixedCTC(intStart), 1, InStrRev(mstrFixedCTC(intStart), ".", -1, VB.CompareMethod.Binary) - 1) Then
							txtCTCSS2(Index).Text = mstrFixedCTC(intStart)
							Exit For
						End If
					End If
				Next 
			End If
			
			' Rejects an unknown tone, CLONE, or a value equal to the row's first CTCSS box.
			If lngSetIndex < intStart Or intStart = 0 Or (txtCTCSS(Index).Text = txtCTCSS2(Index).Text And txtCTCSS(Index).Text <> "") Then
				If gintSoundOnOff Then
					glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrAttention, 2)
				End If
				
				msgString = VB6.LoadResString(10082)
				gintResult = MsgBox(msgString, MsgBoxStyle.Exclamation, "txtCTCSS2_KeyUp")
				'BT-02-59
				txtCTCSS2(Index).Text = mstrCTCSS
				txtCTCSS2(Index).Focus()
				
				txtCTCSS2(Index).SelectionStart = 0
				txtCTCSS2(Index).SelectionLength = Len(txtCTCSS2(Index).Text)
				GoTo ExitSub
			Else
				'BT-02-59
				mstrCTCSS = txtCTCSS2(Index).Text
				txtDCS(Index).Text = vbNullString
				txtINV(Index).Text = vbNullString
				txtINV(Index).Enabled = False
				txtINV(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
				' On acceptance focus moves to the same row of the next control array in Tag
				' order.
				gobjAfterCont = blnValidControl(mintCurrentIndex, txtCTCSS2(Index).Tag, 1)
				gobjAfterCont(mintCurrentIndex).Focus()
			End If
		End If
		
		intActive = mintCurrentIndex
		
		gobjCurrentCont = txtCTCSS2(Index)
		gobjBeforeCont = blnValidControl(mintCurrentIndex, txtCTCSS2(Index).Tag, -1)
		gobjAfterCont = blnValidControl(intActive, txtCTCSS2(Index).Tag, 1)
		gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(intActive), KeyCode)
		gobjCurrentCont = Nothing
		gobjBeforeCont = Nothing
		gobjAfterCont = Nothing
		
		If KeyCode = &H26 Or KeyCode = &H28 Then
			txtCTCSS2(Index).SelectionStart = 0
			txtCTCSS2(Index).SelectionLength = Len(txtCTCSS2(Index).Text)
		End If
ExitSub: 
	End Sub
	
	Private Sub txtCTCSS2_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtCTCSS2.MouseUp
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Dim Index As Short = txtCTCSS2.GetIndex(eventSender)
		
		If gfrmChannel.fraHelp.Visible Then
			gfrmChannel.fraHelp.Visible = False
			gfrmChannel.picShadow.Visible = False
		End If
		
		txtCTCSS2(Index).SelectionStart = 0
		txtCTCSS2(Index).SelectionLength = Len(txtCTCSS2(Index).Text)
	End Sub
	
	Private Sub txtCTCSS2_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCTCSS2.Leave
		Dim Index As Short = txtCTCSS2.GetIndex(eventSender)
		Dim lngSetIndex As Integer
		Dim intStart As Short
		Dim msgString As String
		
		' An empty second box is left without any check.
		If txtCTCSS2(Index).Text = vbNullString Then
			Exit Sub
		End If
		
		txtCTCSS2(Index).Text = UCase(txtCTCSS2(Index).Text)
		If CDbl(gstrRadioSelect) = &H0 Then 'BT-02-38
			lngSetIndex = 51
		Else
			lngSetIndex = 55
		End If
		
		'MFunction to determinate CTCSS Setting
		If txtCTCSS2(Index).Text = "CLONE" Then
			intStart = 0
		Else
			For intStart = 1 To lngSetIndex
				If txtCTCSS2(Index).Text = mstrFixedCTC(intStart) Then
					Exit For
				Else
					If txtCTCSS2(Index).Text = Mid(mstrFixedCTC(intStart), 1, InStrRev(mstrFixedCTC(intStart), ".", -1, VB.CompareMethod.Binary) - 1) Then
						txtCTCSS2(Index).Text = mstrFixedCTC(intStart)
						Exit For
					End If
				End If
			Next 
		End If
		
		' Same test as the second box's KeyUp, so CLONE and duplicates of the first box are
		' refused on leaving as well.
		If lngSetIndex < intStart Or intStart = 0 Or (txtCTCSS(Index).Text = txtCTCSS2(Index).Text And txtCTCSS(Index).Text <> "") Then
			If gintSoundOnOff Then
				glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrAttention, 2)
			End If
			
			msgString = VB6.LoadResString(10082)
			gintResult = MsgBox(msgString, MsgBoxStyle.Exclamation, "txtCTCSS2_LostFocus")
			'BT-02-59
			txtCTCSS2(Index).Text = mstrCTCSS
			txtCTCSS2(Index).Focus()
		Else
			'BT-02-59
			mstrCTCSS = txtCTCSS2(Index).Text
			txtDCS(Index).Text = vbNullString
			txtINV(Index).Text = vbNullString
			txtINV(Index).Enabled = False
			txtINV(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
		End If
	End Sub
	
	Private Sub txtPMFM_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPMFM.Enter
		Dim Index As Short = txtPMFM.GetIndex(eventSender)
		
		' Records the row for the PM/FM selector and for later cursor movement.
		mintCurrentIndex = Index
		
		fraMode.Visible = False
		fraWNSelect.Visible = False
		fraScan.Visible = False
		fraTxPower.Visible = False
		fraINV.Visible = False
		fraSH.Visible = False
		fraSR.Visible = False
		fraReference.Visible = False
		' Also closes the channel form's CTCSS and DCS selectors for the selected radio, which the
		' CTCSS boxes leave to their own handlers.
		gfrmChannel.fraCTC(CShort(gstrRadioSelect)).Visible = False
		gfrmChannel.fraDCS(CShort(gstrRadioSelect)).Visible = False
		gfrmChannel.fraHelp.Visible = False
		gfrmChannel.picShadow.Visible = False
		fraDigiAna.Visible = False
		fraThrough.Visible = False
		
		fraALGID.Visible = False
		fraEncryption.Visible = False
		fraEncryptionOnly.Visible = False
		
		If txtFrequency(Index).Text = vbNullString Then
			txtFrequency(Index).Focus()
		Else
			' The PM/FM selector opens just below the box: box top plus 48 pixels, plus 270 twips,
			' converted back to pixels. At 15 twips per pixel that is box top + 66.
			' subOptionSelect runs once the frame is placed.
			fraPMFM.Visible = True
			fraPMFM.Top = CInt(VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(txtPMFM(Index).Top + 48) + 270))
			subOptionSelect()
			
			gobjCurrentCont = txtPMFM(Index)
			gblnResult = blnIniCursorPos(gobjCurrentCont)
			gobjCurrentCont = Nothing
			'BT-02-59
			mstrPMFM = txtPMFM(Index).Text
			
			txtPMFM(Index).SelectionStart = 0
			txtPMFM(Index).SelectionLength = Len(txtPMFM(Index).Text)
			
			' Same scroll-into-view rule as the CTCSS boxes.
			If HScrollBar1.Value + Panel1.Width < txtPMFM(Index).Left + txtPMFM(Index).Width Then
				Do 
					HScrollBar1.Value = HScrollBar1.Value + mintDeltaScroll
					Panel2.Left = -HScrollBar1.Value
				Loop Until HScrollBar1.Value + Panel1.Width >= txtPMFM(Index).Left + txtPMFM(Index).Width
			ElseIf txtPMFM(Index).Left < HScrollBar1.Value Then 
				HScrollBar1.Value = HScrollBar1.Value - mintDeltaScroll
				Panel2.Left = -HScrollBar1.Value
			End If
		End If
	End Sub
	
	Private Sub txtPMFM_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtPMFM.KeyDown
		Dim Index As Short = txtPMFM.GetIndex(eventSender)
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		gobjCurrentCont = txtPMFM
		' After the shared key handling succeeds, a row with no frequency sends focus to its
		' frequency box.
		If Not blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1) Then
			gobjCurrentCont = Nothing
		Else
			If txtFrequency(Index).Text = vbNullString Then
				Me.txtFrequency(Index).Focus()
			End If
		End If
	End Sub
	
End Class
