' Validates and stores the CTCSS tone pair and the PMFM setting for each row of the channel grid,
' where row Index maps to gstrChanPara row vscChanPara.Value + Index. Column 7 holds the first
' tone, column 8 the second tone, column 9 PMFM, and columns 10 and 11 hold DCS and INV, which are
' blanked when a tone is accepted. Tone text is checked against the first 51 or 55 entries of
' mstrFixedCTC, chosen by gstrRadioSelect, and a bare integer part is expanded to the full entry.
' Enter handlers record the row in mintCurrentIndex, which the KeyUp and option handlers then
' read. Leave validation is skipped while mblnCancelLeave is set, and rejection sets mblnCtlEFlg.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class frmChannel
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Clicking hides the help popup and selects the whole text, so that typing replaces the
	''' current value.
	''' </summary>
	Private Sub txtCTCSS_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtCTCSS.MouseUp
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Dim Index As Short = txtCTCSS.GetIndex(eventSender)
		
		If fraHelp.Visible = True Then
			fraHelp.Visible = False
			picShadow.Visible = False
		End If
		txtCTCSS(Index).SelectionStart = 0
		txtCTCSS(Index).SelectionLength = Len(txtCTCSS(Index).Text)
	End Sub
	
	''' <summary>
	''' Validates the first tone when focus leaves. intResult encodes the outcome: -1 means empty, 0
	''' means CLONE, 1..lngRetVal is the matching table index, and lngRetVal + 1 means no match.
	''' </summary>
	Private Sub txtCTCSS_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCTCSS.Leave
		Dim Index As Short = txtCTCSS.GetIndex(eventSender)
		
		Dim intResult, intError As Short
		Dim lngRetVal As Integer
		Dim strMsg As String
		' Set elsewhere to stop this validation and its message box from running.
		If mblnCancelLeave Then Exit Sub
		mblnCtlEFlg = False
		LabHelpMenu.Visible = False
		
		' Stays -1 for empty text, so an empty field is accepted and stored as "" without clearing
		' DCS or INV.
		intResult = -1
		If txtCTCSS(Index).Text <> "" Then
			txtCTCSS(Index).Text = UCase(txtCTCSS(Index).Text)
			If gstrRadioSelect = 0 Then
				lngRetVal = 51
			Else
				lngRetVal = 55
			End If
			intError = 0
			If txtCTCSS(Index).Text = "CLONE" Then
				intResult = 0
				' CLONE is accepted here only when the row's mode is "Rpt"; otherwise intError
				' flags it.
				If txtMode(Index).Text <> "Rpt" Then intError = 1
			Else
				' When the loop ends without Exit For, intResult is lngRetVal + 1. For example,
				' with 55 entries and no match it is 56, which fails the test below.
				For intResult = 1 To lngRetVal
					If txtCTCSS(Index).Text = mstrFixedCTC(intResult) Then
						Exit For
					ElseIf txtCTCSS(Index).Text = Mid(mstrFixedCTC(intResult), 1, InStrRev(mstrFixedCTC(intResult), ".") - 1) Then 
						txtCTCSS(Index).Text = mstrFixedCTC(intResult)
						Exit For
					End If
				Next 
			End If
		End If
		' Rejects three cases: no table match, CLONE outside "Rpt" mode, or a non-empty value
		' equal to the second tone. Empty text passes because lngRetVal is then 0 and intResult is
		' -1.
		If lngRetVal < intResult Or intError <> 0 Or (txtCTCSS(Index).Text = txtCTCSS2(Index).Text And txtCTCSS(Index).Text <> "") Then
			If gintSoundOnOff Then glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrAttention, 2)
			strMsg = VB6.LoadResString(10082)
			gintResult = MsgBox(strMsg, MsgBoxStyle.Exclamation, "txtCTCSS_LostFocus")
			mblnCtlEFlg = True
			' Restores the last stored value from column 7 and keeps focus here, so the user must
			' correct the field before moving on.
			txtCTCSS(Index).Text = gstrChanPara(vscChanPara.Value + Index, 7)
			txtCTCSS(Index).Focus()
			txtCTCSS(Index).SelectionStart = 0
			txtCTCSS(Index).SelectionLength = Len(txtCTCSS(Index).Text)
		Else
			gstrChanPara(vscChanPara.Value + Index, 7) = txtCTCSS(Index).Text
			' A tone or CLONE was accepted, so the row's DCS and INV values are blanked in both
			' storage and grid, and INV is greyed out.
			If intResult >= 0 Then
				gstrChanPara(vscChanPara.Value + Index, 10) = "" ''DCS
				gstrChanPara(vscChanPara.Value + Index, 11) = "" ''INV
				txtDCS(Index).Text = ""
				txtINV(Index).Text = ""
				txtINV(Index).Enabled = False
				txtINV(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			End If
		End If
		
		' The second tone is only editable for an RX row that holds a real tone. Otherwise it is
		' emptied in the grid and in column 8, so a stale second tone cannot remain.
		If txtCTCSS(Index).Text <> "" And txtCTCSS(Index).Text <> "CLONE" And labChanParaTxRx(Index).Text = "RX" Then
			txtCTCSS2(Index).Enabled = True
			txtCTCSS2(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
		Else
			txtCTCSS2(Index).Text = ""
			gstrChanPara(vscChanPara.Value + Index, 8) = ""
			txtCTCSS2(Index).Enabled = False
			txtCTCSS2(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
		End If

    End Sub

    ''' <summary>
    ''' Prepares the second-tone field for editing by hiding every popup frame and recording the
    ''' active row for the KeyUp handler.
    ''' </summary>
    Private Sub txtCTCSS2_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCTCSS2.Enter
        Dim Index As Short = txtCTCSS2.GetIndex(eventSender)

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
        
        ' Only the CTC and DCS frames for the current radio type are hidden.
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

        ' No tone can be edited on a row without a frequency, so focus is sent back to the
        ' frequency field.
        If txtFrequency(Index).Text = "" Then
            txtFrequency(Index).Focus()
            Return
        End If
        LabHelpMenu.Visible = True
        gobjCurrentCont = txtCTCSS2(Index)
        gblnResult = blnIniCursorPos(gobjCurrentCont)
        gobjCurrentCont = Nothing


        txtCTCSS2(Index).SelectionStart = 0
        txtCTCSS2(Index).SelectionLength = Len(txtCTCSS2(Index).Text)
        ' If the field's right edge is past the visible width, the view scrolls right in
        ' mintDeltaScroll steps until the field fits. Panel2 is moved opposite to the scroll
        ' value. A field off the left edge gets only one step back.
        If HScrollBar1.Value + Panel1.Width < txtCTCSS2(Index).Left + txtCTCSS2(Index).Width Then
            Do While HScrollBar1.Value + Panel1.Width < txtCTCSS2(Index).Left + txtCTCSS2(Index).Width
                HScrollBar1.Value = HScrollBar1.Value + mintDeltaScroll
                Panel2.Left = -HScrollBar1.Value
            Loop
        ElseIf txtCTCSS2(Index).Left < HScrollBar1.Value Then 
            HScrollBar1.Value = HScrollBar1.Value - mintDeltaScroll
            Panel2.Left = -HScrollBar1.Value
        End If

    End Sub

    ''' <summary>
    ''' Lets blnCurSolCtrl handle cursor-movement keys first; when it returns False, no further key
    ''' processing happens here.
    ''' </summary>
    Private Sub txtCTCSS2_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtCTCSS2.KeyDown
        Dim KeyCode As Short = CShort(eventArgs.KeyCode)
        Dim Shift As Short = CShort(eventArgs.KeyData \ &H10000)
        Dim Index As Short = txtCTCSS2.GetIndex(eventSender)
        ' The whole control array is passed here, not the single box.
        gobjCurrentCont = txtCTCSS2
        If blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1) = False Then
            gobjCurrentCont = Nothing
            Exit Sub
        End If
        gblnResult = blnInputCheck(Index)

        If txtFrequency(Index).Text = "" Then
            txtFrequency(Index).Focus()
        ElseIf Len(txtCTCSS2(Index).Text) = 5 And KeyCode = System.Windows.Forms.Keys.Enter Then 
            txtCTCSS2(Index).MaxLength = 6
        End If
    End Sub

    ''' <summary>
    ''' Enter commits the second tone. Any key, including Enter after a commit, then goes through
    ''' blnSetCursor with the previous and next valid controls in the row's Tag order.
    ''' </summary>
    Private Sub txtCTCSS2_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtCTCSS2.KeyUp
        Dim KeyCode As Short = CShort(eventArgs.KeyCode)
        Dim Shift As Short = CShort(eventArgs.KeyData \ &H10000)
        Dim Index As Short = txtCTCSS2.GetIndex(eventSender)

        Dim intResult, intEvent As Short
        Dim lngRetVal As Integer
        Dim strMsg As String
        If KeyCode = System.Windows.Forms.Keys.Enter Then
            ' An empty field is left as is on Enter; Leave handles clearing.
            If txtCTCSS2(Index).Text = "" Then Exit Sub
            txtCTCSS2(Index).Text = UCase(txtCTCSS2(Index).Text)
            If gstrRadioSelect = 0 Then
                lngRetVal = 51
            Else
                lngRetVal = 55
            End If
            If txtCTCSS2(Index).Text = "CLONE" Then
                intResult = 0
            Else
                For intResult = 1 To lngRetVal
                    If txtCTCSS2(Index).Text = mstrFixedCTC(intResult) Then
                        Exit For
                    ElseIf txtCTCSS2(Index).Text = Mid(mstrFixedCTC(intResult), 1, InStrRev(mstrFixedCTC(intResult), ".") - 1) Then 
                        txtCTCSS2(Index).Text = mstrFixedCTC(intResult)
                        Exit For
                    End If
                Next 
            End If
            ' Unlike the first tone, CLONE (intResult = 0) is rejected for the second tone. A
            ' value equal to the first tone is also rejected.
            If lngRetVal < intResult Or intResult = 0 Or (txtCTCSS(Index).Text = txtCTCSS2(Index).Text And txtCTCSS(Index).Text <> "") Then
                If gintSoundOnOff Then glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrAttention, 2)
                strMsg = VB6.LoadResString(10082)
                gintResult = MsgBox(strMsg, MsgBoxStyle.Exclamation, "txtCTCSS2_KeyUp")
                ' Reverts to the stored column 8 value and exits before any navigation happens.
                txtCTCSS2(Index).Text = gstrChanPara(vscChanPara.Value + Index, 8)
                txtCTCSS2(Index).Focus()
                txtCTCSS2(Index).SelectionStart = 0
                txtCTCSS2(Index).SelectionLength = Len(txtCTCSS2(Index).Text)
                Exit Sub
            End If
            ' Accepting a second tone stores it and blanks DCS and INV, like the first-tone path.
            gstrChanPara(vscChanPara.Value + Index, 8) = txtCTCSS2(Index).Text
            gstrChanPara(vscChanPara.Value + Index, 10) = "" ''DCS
            gstrChanPara(vscChanPara.Value + Index, 11) = "" ''INV
            txtDCS(Index).Text = ""
            txtINV(Index).Text = ""
            txtINV(Index).Enabled = False
            txtINV(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
            ' After a commit, focus moves to the next valid control in the same row.
            gobjAfterCont = blnValidControl(mintCurrentIndex, CShort(txtCTCSS2(Index).Tag), 1)
            gobjAfterCont(mintCurrentIndex).Focus()
        End If
        intEvent = mintCurrentIndex
        gobjCurrentCont = txtCTCSS2(Index)
        gobjBeforeCont = blnValidControl(mintCurrentIndex, CShort(txtCTCSS2(Index).Tag), -1)
        gobjAfterCont = blnValidControl(intEvent, CShort(txtCTCSS2(Index).Tag), 1)
        gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(intEvent), KeyCode)
        gobjCurrentCont = Nothing
        gobjBeforeCont = Nothing
        gobjAfterCont = Nothing
        ' Up and Down keep the row's text fully selected after cursor movement.
        If KeyCode = System.Windows.Forms.Keys.Up Or KeyCode = System.Windows.Forms.Keys.Down Then
            txtCTCSS2(Index).SelectionStart = 0
            txtCTCSS2(Index).SelectionLength = Len(txtCTCSS2(Index).Text)
        End If
    End Sub

    ''' <summary>
    ''' Clicking hides the help popup and selects the whole text.
    ''' </summary>
    Private Sub txtCTCSS2_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtCTCSS2.MouseUp
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        Dim Index As Short = txtCTCSS2.GetIndex(eventSender)

        If fraHelp.Visible = True Then
            fraHelp.Visible = False
            picShadow.Visible = False
        End If
        txtCTCSS2(Index).SelectionStart = 0
        txtCTCSS2(Index).SelectionLength = Len(txtCTCSS2(Index).Text)

    End Sub

    ''' <summary>
    ''' Same checks as the Enter path in KeyUp, run on focus loss. An empty field is accepted and
    ''' clears column 8, while a non-empty accepted tone also blanks DCS and INV.
    ''' </summary>
    Private Sub txtCTCSS2_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCTCSS2.Leave
        Dim Index As Short = txtCTCSS2.GetIndex(eventSender)

        Dim intResult As Short
        Dim lngRetVal As Integer
        Dim strMsg As String
        If mblnCancelLeave Then Exit Sub
        mblnCtlEFlg = False
        LabHelpMenu.Visible = False

        intResult = -1
        If txtCTCSS2(Index).Text <> "" Then
            txtCTCSS2(Index).Text = UCase(txtCTCSS2(Index).Text)
            If gstrRadioSelect = 0 Then
                lngRetVal = 51
            Else
                lngRetVal = 55
            End If
            If txtCTCSS2(Index).Text = "CLONE" Then
                intResult = 0
            Else
                For intResult = 1 To lngRetVal
                    If txtCTCSS2(Index).Text = mstrFixedCTC(intResult) Then
                        Exit For
                    ElseIf txtCTCSS2(Index).Text = Mid(mstrFixedCTC(intResult), 1, InStrRev(mstrFixedCTC(intResult), ".") - 1) Then 
                        txtCTCSS2(Index).Text = mstrFixedCTC(intResult)
                        Exit For
                    End If
                Next 
            End If
        End If
        ' For empty text lngRetVal is 0 and intResult is -1, so only the equal-to-first-tone check
        ' can apply, and it also needs non-empty text.
        If lngRetVal < intResult Or intResult = 0 Or (txtCTCSS(Index).Text = txtCTCSS2(Index).Text And txtCTCSS(Index).Text <> "") Then
            If gintSoundOnOff Then glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrAttention, 2)
            strMsg = VB6.LoadResString(10082)
            gintResult = MsgBox(strMsg, MsgBoxStyle.Exclamation, "txtCTCSS2_Leave")
            mblnCtlEFlg = True
            txtCTCSS2(Index).Text = gstrChanPara(vscChanPara.Value + Index, 8)
            txtCTCSS2(Index).Focus()
            txtCTCSS2(Index).SelectionStart = 0
            txtCTCSS2(Index).SelectionLength = Len(txtCTCSS2(Index).Text)
            Exit Sub
        End If
        gstrChanPara(vscChanPara.Value + Index, 8) = txtCTCSS2(Index).Text
        If intResult >= 0 Then
            gstrChanPara(vscChanPara.Value + Index, 10) = "" ''DCS
            gstrChanPara(vscChanPara.Value + Index, 11) = "" ''INV
            txtDCS(Index).Text = ""
            txtINV(Index).Text = ""
            txtINV(Index).Enabled = False
            txtINV(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If

    End Sub

    ''' <summary>
    ''' Opens the PMFM option panel under the field of the active row, after hiding the other
    ''' popups.
    ''' </summary>
    Private Sub txtPMFM_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPMFM.Enter
        Dim Index As Short = txtPMFM.GetIndex(eventSender)

        mintCurrentIndex = Index
        fraMode.Visible = False
        fraWNSelect.Visible = False
        fraScan.Visible = False
        fraTxPower.Visible = False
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
        If txtFrequency(Index).Text = "" Then
            txtFrequency(Index).Focus()
            Return
        End If
        fraPMFM.Visible = True
        ' Positions the panel 52 pixels below the field's top plus a further 270 twips, converting
        ' through twips and back to pixels.
        fraPMFM.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(txtPMFM(Index).Top + 52) + 270)
        subOptionSelect()
        gobjCurrentCont = txtPMFM(Index)
        gblnResult = blnIniCursorPos(gobjCurrentCont)
        gobjCurrentCont = Nothing

        ' Saves the current value so KeyUp and Leave can restore it when the typed text is not a
        ' valid choice.
        mstrPMFM = txtPMFM(Index).Text
        txtPMFM(Index).SelectionStart = 0
        txtPMFM(Index).SelectionLength = Len(txtPMFM(Index).Text)
        If HScrollBar1.Value + Panel1.Width < txtPMFM(Index).Left + txtPMFM(Index).Width Then
            Do While HScrollBar1.Value + Panel1.Width < txtPMFM(Index).Left + txtPMFM(Index).Width
                HScrollBar1.Value = HScrollBar1.Value + mintDeltaScroll
                Panel2.Left = -HScrollBar1.Value
            Loop
        ElseIf txtPMFM(Index).Left < HScrollBar1.Value Then 
            HScrollBar1.Value = HScrollBar1.Value - mintDeltaScroll
            Panel2.Left = -HScrollBar1.Value
        End If
    End Sub

    ''' <summary>
    ''' Same key routing as the second-tone field. If the row has no frequency, focus returns to the
    ''' frequency field.
    ''' </summary>
    Private Sub txtPMFM_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtPMFM.KeyDown
        Dim KeyCode As Short = CShort(eventArgs.KeyCode)
        Dim Shift As Short = CShort(eventArgs.KeyData \ &H10000)
        Dim Index As Short = txtPMFM.GetIndex(eventSender)
        gobjCurrentCont = txtPMFM
        If blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1) = False Then
            gobjCurrentCont = Nothing
            Exit Sub
        End If
        gblnResult = blnInputCheck(Index)

        If txtFrequency(Index).Text = "" Then
            txtFrequency(Index).Focus()
        End If
    End Sub

    ''' <summary>
    ''' Typing 1 or 2 picks Norm or Flat through the option buttons. Any other key is handled as
    ''' navigation, and the text is reset to the saved value.
    ''' </summary>
    Private Sub txtPMFM_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtPMFM.KeyUp
        Dim KeyCode As Short = CShort(eventArgs.KeyCode)
        Dim Shift As Short = CShort(eventArgs.KeyData \ &H10000)
        Dim Index As Short = txtPMFM.GetIndex(eventSender)

        Dim intEvent As Short
        Dim KC2 As Short
        Dim tmpStr As String
        KC2 = KeyCode
        ' Numeric keypad codes start at &H60, so subtracting &H30 maps them to the digit
        ' characters. For example, NumPad1 (&H61) becomes &H31, which is "1".
        If KC2 >= System.Windows.Forms.Keys.NumPad0 Then KC2 = KC2 - &H30S
        tmpStr = txtPMFM(Index).Text
        If tmpStr = Chr(KC2) Then
            Select Case tmpStr
                Case "1", "2"   ''NORM, FLAT
                    ' Unchecking and then checking makes CheckedChanged fire even when the button
                    ' was already selected. tmpStr - 1 converts "1" or "2" to the option index 0
                    ' or 1.
                    optPMFM(tmpStr - 1).Checked = False
                    optPMFM(tmpStr - 1).Checked = True
                    Exit Sub
            End Select
        End If

        intEvent = mintCurrentIndex
        gobjCurrentCont = txtPMFM(Index)
        gobjBeforeCont = blnValidControl(mintCurrentIndex, CShort(txtPMFM(Index).Tag), -1)
        gobjAfterCont = blnValidControl(intEvent, CShort(txtPMFM(Index).Tag), 1)
        gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(intEvent), KeyCode)
        gobjCurrentCont = Nothing
        gobjBeforeCont = Nothing
        gobjAfterCont = Nothing

        ' Discards whatever was typed by restoring the value saved on Enter.
        txtPMFM(Index).Text = mstrPMFM
        txtPMFM(Index).SelectionStart = 0
        txtPMFM(Index).SelectionLength = Len(txtPMFM(Index).Text)

    End Sub

    ''' <summary>
    ''' Clicking hides the help popup and selects the whole text.
    ''' </summary>
    Private Sub txtPMFM_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtPMFM.MouseUp
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        Dim Index As Short = txtPMFM.GetIndex(eventSender)

        If fraHelp.Visible = True Then
            fraHelp.Visible = False
            picShadow.Visible = False
        End If
        txtPMFM(Index).SelectionStart = 0
        txtPMFM(Index).SelectionLength = Len(txtPMFM(Index).Text)
    End Sub

    ''' <summary>
    ''' Mirrors every text change into column 9, except during form initialization or when
    ''' mintEventAction is 1.
    ''' </summary>
    Private Sub txtPMFM_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPMFM.TextChanged
        Dim Index As Short = txtPMFM.GetIndex(eventSender)

        If mblnInitializing Then Exit Sub
        If mintEventAction = 1 Then Exit Sub
        gstrChanPara(vscChanPara.Value + Index, 9) = txtPMFM(Index).Text
    End Sub

    ''' <summary>
    ''' Only "Norm" and "Flat" are kept; any other text is replaced with the value saved on Enter.
    ''' </summary>
    Private Sub txtPMFM_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPMFM.Leave
        Dim Index As Short = txtPMFM.GetIndex(eventSender)

        If mblnCancelLeave Then Exit Sub
        If txtPMFM(Index).Text = "Norm" Or txtPMFM(Index).Text = "Flat" Then
            gstrChanPara(vscChanPara.Value + Index, 9) = txtPMFM(Index).Text
        Else
            txtPMFM(Index).Text = mstrPMFM
        End If
    End Sub

    ''' <summary>
    ''' Focusing an option button is handled as selecting it; the call does nothing unless the
    ''' button is checked.
    ''' </summary>
    Private Sub optPMFM_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optPMFM.Enter
        Dim Index As Short = optPMFM.GetIndex(eventSender)

        optPMFM_CheckedChanged(optPMFM.Item(Index), New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Writes the chosen value to the row saved by txtPMFM_Enter, not to a row taken from the
    ''' sender. That text change reaches column 9 through txtPMFM_TextChanged.
    ''' </summary>
    Private Sub optPMFM_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optPMFM.CheckedChanged
        If eventSender.Checked Then
            Dim Index As Short = optPMFM.GetIndex(eventSender)

            If mblnInitializing Then Exit Sub
            If mintEventAction = 1 Then Exit Sub
            Select Case Index
                Case 0
                    txtPMFM(mintCurrentIndex).Text = "Norm"
                Case 1
                    txtPMFM(mintCurrentIndex).Text = "Flat"
            End Select
            ' After a choice, focus moves to the next valid control in the row and the panel
            ' closes.
            gobjAfterCont = blnValidControl(mintCurrentIndex, CShort(txtPMFM(mintCurrentIndex).Tag), 1)
            gobjAfterCont(mintCurrentIndex).Focus()
            gobjAfterCont = Nothing
            fraPMFM.Visible = False
        End If
    End Sub
End Class
