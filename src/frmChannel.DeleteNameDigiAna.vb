' Clears a channel row and handles editing of the name and digital/analog columns in the channel
' grid. Each visible row is an element of several control arrays, and row Index maps to
' gstrChanPara row vscChanPara.Value + Index, so the scroll position decides which stored channel
' is read or written. Enter handlers hide every popup frame and send focus back to the frequency
' box while the row has no frequency. KeyDown and KeyUp route navigation through blnCurSolCtrl,
' blnValidControl and blnSetCursor, using the shared gobjCurrentCont, gobjBeforeCont and
' gobjAfterCont globals and setting them back to Nothing after each use. Leave and TextChanged
' write the name to column 14 and the digital/analog text to column 15.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Class frmChannel
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	''' <summary>
	''' Does nothing unless the row's frequency box is empty. In that case it empties every field of
	''' the row and its gstrChanPara entries, and it may also empty the row below. Columns 22 and 23
	''' of gstrChanPara are not touched.
	''' </summary>
	Public Sub subChannelDataDelete(ByRef Index As Short)

        If txtFrequency(Index).Text = "" Then

            ' Turning off TabStop makes Tab skip the fields of a row that has no frequency.
            txtWideNarrow(Index).TabStop = False
            txtMode(Index).TabStop = False
            txtScan(Index).TabStop = False
            txtTxPower(Index).TabStop = False
            txtCTCSS(Index).TabStop = False
            txtCTCSS2(Index).TabStop = False
            txtDCS(Index).TabStop = False
            txtINV(Index).TabStop = False
            txtSH(Index).TabStop = False
            txtSR(Index).TabStop = False
            txtPMFM(Index).TabStop = False
            txtName(Index).TabStop = False
            txtDigiAna(Index).TabStop = False
            txtNAC(Index).TabStop = False
            txtNAC2(Index).TabStop = False
            txtThrough(Index).TabStop = False
            txtTGID(Index).TabStop = False
            txtTGIDName(Index).TabStop = False
            txtALGID(Index).TabStop = False
            txtKEYID(Index).TabStop = False
            txtThrough(Index).TabStop = False

            txtPrescaler(Index).Text = ""
            txtReference(Index).Text = ""
            txtWideNarrow(Index).Text = ""
            txtMode(Index).Text = ""
            txtScan(Index).Text = ""
            txtTxPower(Index).Text = ""
            txtCTCSS(Index).Text = ""
            txtCTCSS2(Index).Text = ""
            txtDCS(Index).Text = ""
            txtINV(Index).Text = ""
            ' Resets the background to the fixed OLE colour &HC0C0C0, the same one used for the
            ' encryption box below.
            txtINV(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
            txtSH(Index).Text = ""
            txtSR(Index).Text = ""
            txtPMFM(Index).Text = ""
            txtName(Index).Text = ""
            txtDigiAna(Index).Text = ""
            txtNAC(Index).Text = ""
            txtNAC2(Index).Text = ""
            txtThrough(Index).Text = ""
            txtTGID(Index).Text = ""
            txtTGIDName(Index).Text = ""
            txtALGID(Index).Text = ""
            txtKEYID(Index).Text = ""
            txtEncryption(Index).Text = ""
            txtEncryption(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
            txtThrough(Index).Text = ""
            ' Clears the overwrite buffer so a later edit does not pick up a value from the
            ' deleted channel.
            mstrOverWr = ""


            ' The array row is the scroll offset plus the visible index. For example, with
            ' vscChanPara.Value 40 and Index 2, row 42 is cleared.
            gstrChanPara(vscChanPara.Value + Index, 0) = ""
            gstrChanPara(vscChanPara.Value + Index, 1) = ""
            gstrChanPara(vscChanPara.Value + Index, 2) = ""
            gstrChanPara(vscChanPara.Value + Index, 3) = ""
            gstrChanPara(vscChanPara.Value + Index, 4) = ""
            gstrChanPara(vscChanPara.Value + Index, 5) = ""
            gstrChanPara(vscChanPara.Value + Index, 6) = ""
            gstrChanPara(vscChanPara.Value + Index, 7) = ""
            gstrChanPara(vscChanPara.Value + Index, 8) = ""
            gstrChanPara(vscChanPara.Value + Index, 9) = ""
            gstrChanPara(vscChanPara.Value + Index, 10) = ""
            gstrChanPara(vscChanPara.Value + Index, 11) = ""
            gstrChanPara(vscChanPara.Value + Index, 12) = ""
            gstrChanPara(vscChanPara.Value + Index, 13) = ""
            gstrChanPara(vscChanPara.Value + Index, 14) = ""
            gstrChanPara(vscChanPara.Value + Index, 15) = ""
            gstrChanPara(vscChanPara.Value + Index, 16) = ""
            gstrChanPara(vscChanPara.Value + Index, 17) = ""
            gstrChanPara(vscChanPara.Value + Index, 26) = ""
            gstrChanPara(vscChanPara.Value + Index, 18) = ""
            gstrChanPara(vscChanPara.Value + Index, 19) = ""
            gstrChanPara(vscChanPara.Value + Index, 20) = ""
            gstrChanPara(vscChanPara.Value + Index, 21) = ""
            gstrChanPara(vscChanPara.Value + Index, 24) = ""
            gstrChanPara(vscChanPara.Value + Index, 25) = ""

            ' Rows are cleared in pairs when (Index + gintChannelNo) is even. For example, with
            ' gintChannelNo 1 and Index 3 the sum is 4, so row 4 is emptied too. With Index 2 the
            ' sum is 3, so only row 2 is emptied. The Index <> 15 test keeps the paired clear from
            ' reaching Index 16.
            If ((Index + gintChannelNo) Mod 2 = 0) And (Index <> 15) Then


                ' Emptying the partner's frequency keeps it consistent with this subroutine's own
                ' rule that a row without a frequency has no other data.
                txtFrequency(Index + 1).Text = ""
                txtWideNarrow(Index + 1).TabStop = False
                txtMode(Index + 1).TabStop = False
                txtScan(Index + 1).TabStop = False
                txtTxPower(Index + 1).TabStop = False
                txtCTCSS(Index + 1).TabStop = False
                txtDCS(Index + 1).TabStop = False
                txtINV(Index + 1).TabStop = False
                txtSH(Index + 1).TabStop = False
                txtSR(Index + 1).TabStop = False
                txtPMFM(Index + 1).TabStop = False
                txtName(Index + 1).TabStop = False
                txtDigiAna(Index + 1).TabStop = False
                txtNAC(Index + 1).TabStop = False
                txtThrough(Index + 1).TabStop = False
                txtTGID(Index + 1).TabStop = False
                txtTGIDName(Index + 1).TabStop = False
                txtALGID(Index + 1).TabStop = False
                txtKEYID(Index + 1).TabStop = False

                txtPrescaler(Index + 1).Text = ""
                txtReference(Index + 1).Text = ""
                txtWideNarrow(Index + 1).Text = ""
                txtMode(Index + 1).Text = ""
                txtScan(Index + 1).Text = ""
                txtTxPower(Index + 1).Text = ""
                txtCTCSS(Index + 1).Text = ""
                txtDCS(Index + 1).Text = ""
                txtINV(Index + 1).Text = ""
                txtINV(Index + 1).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                txtSH(Index + 1).Text = ""
                txtSR(Index + 1).Text = ""
                txtPMFM(Index + 1).Text = ""
                txtName(Index + 1).Text = ""
                txtDigiAna(Index + 1).Text = ""
                txtNAC(Index + 1).Text = ""
                txtThrough(Index + 1).Text = ""
                txtTGID(Index + 1).Text = ""
                txtTGIDName(Index + 1).Text = ""
                txtALGID(Index + 1).Text = ""
                txtKEYID(Index + 1).Text = ""
                txtEncryption(Index + 1).Text = ""
                txtEncryption(Index + 1).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)

                ' Same stored columns as for the first row, offset by one row in gstrChanPara.
                gstrChanPara(vscChanPara.Value + Index + 1, 0) = ""
                gstrChanPara(vscChanPara.Value + Index + 1, 1) = ""
                gstrChanPara(vscChanPara.Value + Index + 1, 2) = ""
                gstrChanPara(vscChanPara.Value + Index + 1, 3) = ""
                gstrChanPara(vscChanPara.Value + Index + 1, 4) = ""
                gstrChanPara(vscChanPara.Value + Index + 1, 5) = ""
                gstrChanPara(vscChanPara.Value + Index + 1, 6) = ""
                gstrChanPara(vscChanPara.Value + Index + 1, 7) = ""
                gstrChanPara(vscChanPara.Value + Index + 1, 8) = ""
                gstrChanPara(vscChanPara.Value + Index + 1, 9) = ""
                gstrChanPara(vscChanPara.Value + Index + 1, 10) = ""
                gstrChanPara(vscChanPara.Value + Index + 1, 11) = ""
                gstrChanPara(vscChanPara.Value + Index + 1, 12) = ""
                gstrChanPara(vscChanPara.Value + Index + 1, 13) = ""
                gstrChanPara(vscChanPara.Value + Index + 1, 14) = ""
                gstrChanPara(vscChanPara.Value + Index + 1, 15) = ""
                gstrChanPara(vscChanPara.Value + Index + 1, 16) = ""
                gstrChanPara(vscChanPara.Value + Index + 1, 17) = ""
                gstrChanPara(vscChanPara.Value + Index + 1, 26) = ""
                gstrChanPara(vscChanPara.Value + Index + 1, 18) = ""
                gstrChanPara(vscChanPara.Value + Index + 1, 19) = ""
                gstrChanPara(vscChanPara.Value + Index + 1, 20) = ""
                gstrChanPara(vscChanPara.Value + Index + 1, 21) = ""
                gstrChanPara(vscChanPara.Value + Index + 1, 24) = ""
                gstrChanPara(vscChanPara.Value + Index + 1, 25) = ""


            End If
        End If
	End Sub
	''' <summary>
	''' Records the focused row in mintCurrentIndex, which the KeyUp handlers use to pick navigation
	''' neighbours. Hides every popup frame; the CTCSS and DCS frames are selected by
	''' gstrRadioSelect. A name cannot be entered before a frequency, so focus returns to the
	''' frequency box when that box is empty.
	''' </summary>
	Private Sub txtName_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtName.Enter
		Dim Index As Short = txtName.GetIndex(eventSender)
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

		' Caret position before any key is applied. txtName_KeyUp compares it to the text length
		' to decide whether an arrow key should leave the box.
		mintKeyDownSelPos = txtName(Index).SelectionStart

	End Sub

	''' <summary>
	''' KeyData \ &amp;H10000 moves the modifier bits down, so Shift = 1, Ctrl = 2 and Alt = 4. For
	''' example, Ctrl+Right gives KeyData &amp;H20027, so Shift is 2. When blnCurSolCtrl returns
	''' False, handling stops here and the current-control global is cleared.
	''' </summary>
	Private Sub txtName_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtName.GetIndex(eventSender)
		gobjCurrentCont = txtName
		If Not blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1) Then
			gobjCurrentCont = Nothing
			Exit Sub
		End If
		gblnResult = blnInputCheck(Index)
		If txtFrequency(Index).Text = "" Then
			txtFrequency(Index).Focus()
			Exit Sub
		End If


		' Refreshed on every key-down, so the KeyUp test sees where the caret was before the key
		' moved it.
		mintKeyDownSelPos = txtName(Index).SelectionStart

	End Sub

	''' <summary>
	''' Only the listed characters may be typed into a name. Backspace (8) is always allowed. Any
	''' other character sets KeyAscii to 0 and is swallowed through Handled; for example, "@" is not
	''' in the list and is rejected.
	''' </summary>
	Private Sub txtName_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtName.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Index As Short = txtName.GetIndex(eventSender)
		If KeyAscii <> 8 Then
			If InStr(" 0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz.-+*=?<>,[]()#\_:;%$!", Chr(KeyAscii)) = 0 Then
				KeyAscii = 0
			End If
		End If
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub


	''' <summary>
	''' Arrow keys leave the box only at an edge of the text. VB gives And higher precedence than
	''' Or, so the test reads (Right or Up at the end) or (Left or Down at the start). For example,
	''' with text "AB" and the caret at 2, Right moves to another cell. With the caret at 1, Right
	''' only moves the caret.
	''' </summary>
	Private Sub txtName_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyUp
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtName.GetIndex(eventSender)
		Dim PreIndex As Short


		Select Case KeyCode
			Case System.Windows.Forms.Keys.Up, System.Windows.Forms.Keys.Down, System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.Right
				If (KeyCode = System.Windows.Forms.Keys.Right Or KeyCode = System.Windows.Forms.Keys.Up) And (mintKeyDownSelPos = Len(txtName(Index).Text)) Or (KeyCode = System.Windows.Forms.Keys.Left Or KeyCode = System.Windows.Forms.Keys.Down) And (mintKeyDownSelPos = 0) Then
					PreIndex = mintCurrentIndex
					gobjCurrentCont = txtTGIDName(Index)
					' blnValidControl is called with -1 and with 1. Both results are indexed by
					' row before they are passed to blnSetCursor, which moves focus according to
					' KeyCode.
					gobjBeforeCont = blnValidControl(mintCurrentIndex, txtName(Index).Tag, -1)
					gobjAfterCont = blnValidControl(PreIndex, txtName(Index).Tag, 1)
					gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(PreIndex), KeyCode)
					gobjCurrentCont = Nothing
					gobjBeforeCont = Nothing
					gobjAfterCont = Nothing
				End If
			' Return moves on only when a name has been typed. It focuses the control that
			' blnValidControl returns for direction 1.
			Case System.Windows.Forms.Keys.Return
				If txtName(Index).Text = "" Then Exit Sub
				gobjAfterCont = blnValidControl(mintCurrentIndex, txtName(mintCurrentIndex).Tag, 1)
				gobjAfterCont(mintCurrentIndex).Focus()
				gobjAfterCont = Nothing
			Case Else
		End Select
	End Sub
	''' <summary>
	''' The name is stored only when gstrRadioSelect is 0; for other values the text stays in the
	''' box and is not written to column 14 here.
	''' </summary>
	Private Sub txtName_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtName.Leave
		Dim Index As Short = txtName.GetIndex(eventSender)
        If mblnCancelLeave Then Exit Sub
		If gstrRadioSelect <> 0 Then Exit Sub
		mstrName = txtName(Index).Text
		gstrChanPara(vscChanPara.Value + Index, 14) = mstrName

	End Sub

	''' <summary>
	''' A click in a name box only dismisses the help frame and its shadow.
	''' </summary>
	Private Sub txtName_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtName.MouseUp
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim Xpos As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Ypos As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Dim Index As Short = txtName.GetIndex(eventSender)
		If fraHelp.Visible = True Then
			fraHelp.Visible = False
			picShadow.Visible = False
		End If
	End Sub


	''' <summary>
	''' The name is written live only when gblnAutoSet is set and the form is neither initializing
	''' nor in event action 1. Otherwise the write happens in txtName_Leave.
	''' </summary>
	Private Sub txtName_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtName.TextChanged
		Dim Index As Short = txtName.GetIndex(eventSender)
        If mblnInitializing Then Exit Sub
		If mintEventAction = 1 Then Exit Sub
        If Not gblnAutoSet Then Exit Sub
        mstrName = txtName(Index).Text
        gstrChanPara(vscChanPara.Value + Index, 14) = mstrName

	End Sub

	''' <summary>
	''' Shows the digital/analog choice frame under the focused box, after hiding all other popups,
	''' including the three encryption variants. TX rows offer only Analog and Digital; other rows
	''' also show Mixed. mstrDigiAna keeps the value from before editing, so KeyUp and Leave can
	''' restore it.
	''' </summary>
	Private Sub txtDigiAna_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDigiAna.Enter
		Dim Index As Short = txtDigiAna.GetIndex(eventSender)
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
			Exit Sub
		End If

		If labChanParaTxRx(Index).Text = "TX" Then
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
		' The box's bottom in pixels (Top + 52) is converted to twips, 270 twips are added, and
		' the sum is converted back. For example, with Top 100 and 15 twips per pixel this gives
		' 152 px = 2280 twips, + 270 = 2550 twips = 170 px.
		fraDigiAna.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(txtDigiAna(Index).Top + 52) + 270)
        subOptionSelect()

        mstrDigiAna = txtDigiAna(Index).Text

        ' Scrolls the inner panel by one mintDeltaScroll step when the box lies past the right
        ' edge of the visible panel or left of the scroll offset.
        If (HScrollBar1.Value + Panel1.Width) < (txtDigiAna(Index).Left + txtDigiAna(Index).Width) Then
            HScrollBar1.Value += mintDeltaScroll
            Panel2.Left = -HScrollBar1.Value
        ElseIf txtDigiAna(Index).Left < HScrollBar1.Value Then
            HScrollBar1.Value -= mintDeltaScroll
            Panel2.Left = -HScrollBar1.Value
        End If
	End Sub

	''' <summary>
	''' Same modifier decoding and blnCurSolCtrl gate as the name box. There is no caret tracking,
	''' because the text is always fully selected.
	''' </summary>
	Private Sub txtDigiAna_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtDigiAna.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtDigiAna.GetIndex(eventSender)
		gobjCurrentCont = txtDigiAna
		If Not blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1) Then
			gobjCurrentCont = Nothing
			Exit Sub
		End If
		gblnResult = blnInputCheck(Index)
		If txtFrequency(Index).Text = "" Then
			txtFrequency(Index).Focus()
			Exit Sub
		End If

	End Sub

	''' <summary>
	''' With the whole text selected, typing a digit replaces it. If the box then holds exactly that
	''' digit, the matching option button is applied: 1 for Analog, 2 for Digital and 3 for Mixed,
	''' with 3 accepted only on non-TX rows. Any other key goes to cursor navigation, and the
	''' previous text is restored.
	''' </summary>
	Private Sub txtDigiAna_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtDigiAna.KeyUp
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtDigiAna.GetIndex(eventSender)
        Dim strSelStr As String
        Dim msg As String
        Dim ucsPlay As String
        Dim KeyCode2, PreIndex As Short

		KeyCode2 = KeyCode
		' Numeric-keypad codes 96–105 are lowered by 48 to the digit codes 48–57. For example,
		' keypad 2 (98) becomes 50, which is "2".
		If 96 <= KeyCode2 Then KeyCode2 = KeyCode2 - 48
        strSelStr = txtDigiAna(Index).Text
        If strSelStr = Chr(KeyCode2) Then
            If labChanParaTxRx(Index).Text = "TX" Then
                Select Case strSelStr
                    Case 1, 2
                        ' On a TX row, choosing "1" is refused while the encryption-only cell of
                        ' the row before is ON (either beep setting). The handler plays the
                        ' attention sound when gintSoundOnOff is non-zero, shows resource message
                        ' 10081 and puts back mstrDigiAna.
                        If strSelStr = "1" And ((txtEncryptionOnly(mintCurrentIndex - 1).Text = "ON (w/ Beep)") Or (txtEncryptionOnly(mintCurrentIndex - 1).Text = "ON (w/o Beep)")) Then
                            If gintSoundOnOff <> 0 Then
                                ucsPlay = gstrMediaPath & gstrAttention
                                glngPlaySoundA = sndPlaySound(ucsPlay, 2)
                            End If
                            msg = VB6.LoadResString(10081)
                            gintResult = MsgBox(msg, MsgBoxStyle.Exclamation, "optDigiAna_CheckedChanged")
                            txtDigiAna(mintCurrentIndex).Text = mstrDigiAna
                            txtDigiAna(mintCurrentIndex).Focus()
                        Else
                            ' Unchecking and then checking forces CheckedChanged to fire even when
                            ' that option was already selected.
                            optDigiAna((strSelStr - 1)).Checked = False
                            optDigiAna((strSelStr - 1)).Checked = True
                        End If
                        Exit Sub
                End Select
            Else
                Select Case strSelStr
                    Case 1, 2, 3
                        optDigiAna((strSelStr - 1)).Checked = False
                        optDigiAna((strSelStr - 1)).Checked = True
                        Exit Sub
                End Select
            End If
        End If

        ' For keys that did not choose an option, focus moves through blnSetCursor and the box
        ' text is reset to its saved value. Everything is reselected, so the next digit again
        ' replaces the whole text.
        PreIndex = mintCurrentIndex
        gobjCurrentCont = txtDigiAna(Index)
        gobjBeforeCont = blnValidControl(mintCurrentIndex, txtDigiAna(Index).Tag, -1)
        gobjAfterCont = blnValidControl(PreIndex, txtDigiAna(Index).Tag, 1)
        gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(PreIndex), KeyCode)
        gobjCurrentCont = Nothing
        gobjBeforeCont = Nothing
        gobjAfterCont = Nothing

        txtDigiAna(Index).Text = mstrDigiAna
        txtDigiAna(Index).SelectionStart = 0
        txtDigiAna(Index).SelectionLength = Len(txtDigiAna(Index).Text)


	End Sub

    ''' <summary>
    ''' Only the literal values "Digital", "Analog" and "Mixed" are stored in column 15. Anything
    ''' else is reverted to mstrDigiAna, and that reassignment raises TextChanged, which writes the
    ''' restored value unless writes are suppressed.
    ''' </summary>
    Private Sub txtDigiAna_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDigiAna.Leave
        Dim Index As Short = txtDigiAna.GetIndex(eventSender)

        If mblnCancelLeave Then Exit Sub

		If txtDigiAna(Index).Text <> "Digital" And txtDigiAna(Index).Text <> "Analog" And txtDigiAna(Index).Text <> "Mixed" Then
			txtDigiAna(Index).Text = mstrDigiAna
			Exit Sub
		End If
		gstrChanPara(vscChanPara.Value + Index, 15) = txtDigiAna(Index).Text
	End Sub

	''' <summary>
	''' Selecting the whole text on click lets the next digit replace it, which the digit check in
	''' txtDigiAna_KeyUp relies on.
	''' </summary>
	Private Sub txtDigiAna_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtDigiAna.MouseUp
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim Xpos As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Ypos As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Dim Index As Short = txtDigiAna.GetIndex(eventSender)
		If fraHelp.Visible = True Then
			fraHelp.Visible = False
			picShadow.Visible = False
		End If
		txtDigiAna(Index).SelectionStart = 0
		txtDigiAna(Index).SelectionLength = Len(txtDigiAna(Index).Text)
	End Sub

	''' <summary>
	''' Unlike the name box, this write does not depend on gblnAutoSet. Only initialization and
	''' event action 1 suppress it.
	''' </summary>
	Private Sub txtDigiAna_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDigiAna.TextChanged
		Dim Index As Short = txtDigiAna.GetIndex(eventSender)
        If mblnInitializing Then Exit Sub
        If mintEventAction = 1 Then Exit Sub
        gstrChanPara(vscChanPara.Value + Index, 15) = txtDigiAna(Index).Text

	End Sub

	''' <summary>
	''' Entering an option button runs its CheckedChanged handler at once, so moving focus onto an
	''' option applies it the same way a click does.
	''' </summary>
	Private Sub optDigiAna_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optDigiAna.Enter
		Dim Index As Short = optDigiAna.GetIndex(eventSender)
		optDigiAna_CheckedChanged(optDigiAna.Item(Index), New System.EventArgs())
	End Sub

#End Region 
End Class
