' Handles keyboard, mouse and focus events for three per-row cell arrays in frmAutoSet's channel
' grid: txtPMFM, txtDCS and txtINV. It also holds the Enter and KeyDown handlers of txtSH, and the
' option buttons optPMFM and optINV that pick a value for the current cell. Each Enter handler
' shown records the row in mintCurrentIndex, hides the other pop-up frames, saves the cell text in
' an mstr field and may scroll Panel2; if the row has no frequency, its frequency cell takes the
' focus instead. Option choices are written into the cell at mintCurrentIndex, so they rely on an
' Enter step having set it first. Key-up navigation fills the shared globals gobjCurrentCont,
' gobjBeforeCont and gobjAfterCont, passes them to blnSetCursor and then sets them back to
' Nothing.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmAutoSet
	Inherits System.Windows.Forms.Form
	

    ''' <summary>
    ''' A single digit typed into a PMFM cell selects the matching option button. Any other key is
    ''' treated as navigation, after which the cell text is put back to mstrPMFM, so typing never
    ''' edits the value directly.
    ''' </summary>
    Private Sub txtPMFM_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtPMFM.KeyUp
        Dim intIndex As Short
        Dim KeyCode As Short = eventArgs.KeyCode
        ' KeyData keeps the modifier flags above the key code, so integer division by &H10000
        ' gives 1 for Shift, 2 for Control and 4 for Alt, summed when several are held.
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim intNextIndex As Short
        Dim intTemp As Short
		
		Dim strTemp As String
		
		' GetIndex returns the sender's position in the txtPMFM control array, which is the row
		' being edited.
		intIndex = txtPMFM.GetIndex(eventSender)
		
        intTemp = KeyCode
        ' Numeric keypad codes start at 96 (NumPad0), and subtracting 48 maps them onto the
        ' top-row digit codes. For example, keypad 2 (98) becomes 50, and Chr(50) gives "2" to
        ' compare with the cell text.
        If intTemp >= 96 Then
            intTemp = intTemp - 48
        End If
        strTemp = txtPMFM(intIndex).Text
        ' This branch runs only when the cell holds exactly the character just typed, that is,
        ' when one digit has replaced the whole selected text.
        If strTemp = Chr(intTemp) Then
            Select Case strTemp
                Case "1", "2"
                    ' With Option Strict Off, "1" - 1 converts to 0, so "1" selects optPMFM(0) and
                    ' "2" selects optPMFM(1). Clearing Checked first makes the next assignment
                    ' raise CheckedChanged even if that button was already checked.
                    optPMFM(strTemp - 1).Checked = False
                    optPMFM(strTemp - 1).Checked = True
                    Exit Sub
                Case Else
            End Select
        End If
		' blnValidControl is asked for the previous (-1) and next (1) control for this cell's Tag,
		' each with its own index variable, and the returned arrays are read at those variables.
		' blnSetCursor then moves the focus according to KeyCode, and the globals are cleared so
		' no control reference outlives the call.
		intNextIndex = mintCurrentIndex
        gobjCurrentCont = txtPMFM(intIndex)
		gobjBeforeCont = blnValidControl(mintCurrentIndex, txtPMFM(intIndex).Tag, - 1)
		gobjAfterCont = blnValidControl(intNextIndex, txtPMFM(intIndex).Tag, 1)
		gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(intNextIndex), KeyCode)
		gobjCurrentCont = Nothing
		gobjBeforeCont = Nothing
		gobjAfterCont = Nothing
		
		' Restores the text saved in mstrPMFM and selects all of it, undoing whatever the key
		' press added.
		txtPMFM(intIndex).Text = mstrPMFM
		txtPMFM(intIndex).SelectionStart = 0
		txtPMFM(intIndex).SelectionLength = Len(txtPMFM(intIndex).Text)
	End Sub
	
    Private Sub txtPMFM_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtPMFM.MouseUp
        ' MouseButtons places Left at &H100000, so this division yields 1 for left, 2 for right
        ' and 4 for middle.
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        Dim intIndex As Short

        intIndex = txtPMFM.GetIndex(eventSender)

        ' clear the help menu if needed:
        If gfrmChannel.fraHelp.Visible = True Then
            gfrmChannel.fraHelp.Visible = False
            gfrmChannel.picShadow.Visible = False
        End If

        ' A click anywhere in the cell selects its whole text, so the next keystroke replaces it.
        txtPMFM(intIndex).SelectionStart = 0
        txtPMFM(intIndex).SelectionLength = Len(txtPMFM(intIndex).Text)
    End Sub

    Private Sub txtPMFM_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPMFM.Leave
        Dim intIndex As Short
		
		intIndex = txtPMFM.GetIndex(eventSender)
		If txtPMFM(intIndex).Text <> "Norm" And txtPMFM(intIndex).Text <> "Flat" Then
		End If
		
	End Sub
	
    ''' <summary>
    ''' Entering an option button, for example by tabbing onto it, runs the check-change handler
    ''' directly, so a value is written only if that button is already checked.
    ''' </summary>
    Private Sub optPMFM_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optPMFM.Enter
        Dim Index As Short = optPMFM.GetIndex(eventSender)

        optPMFM_CheckedChanged(optPMFM.Item(Index), New System.EventArgs())
    End Sub
    Private Sub optPMFM_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optPMFM.CheckedChanged
        Dim Index As Short = optPMFM.GetIndex(eventSender)
        ' Only the button that became checked acts; the button being unchecked also raises this
        ' event and falls through.
        If eventSender.Checked Then
            ' While the form is initializing, or while mintEventAction is 1, nothing is written to
            ' the cell, the focus stays put and the frame stays open.
            If mblnInitializing Then Exit Sub
            If mintEventAction = 1 Then
                Exit Sub
            End If

            ' The value goes into the cell at mintCurrentIndex, the row last entered: index 0
            ' writes "Norm" and index 1 writes "Flat".
            Select Case Index
                Case 0
                    txtPMFM(mintCurrentIndex).Text = "Norm"
                Case 1
                    txtPMFM(mintCurrentIndex).Text = "Flat"
            End Select

            ' Row 1 sends the focus to updSign; any other row moves on to the next valid control
            ' after this cell, as found by blnValidControl for its Tag.
            If mintCurrentIndex = 1 Then
                updSign.Focus()
            Else
                gobjAfterCont = blnValidControl(mintCurrentIndex, txtPMFM(mintCurrentIndex).Tag, 1)
                gobjAfterCont(mintCurrentIndex).Focus() 'For Digital Channel default
                gobjAfterCont = Nothing
            End If

            ' The pop-up frame closes only after a value has been written and the focus has moved.
            fraPMFM.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Prepares a DCS cell for input. It records the row, closes every other option frame and the
    ''' help overlay, and, if the row has a frequency, saves the current code in mstrDCS so that an
    ''' invalid entry can be rolled back.
    ''' </summary>
    Private Sub txtDCS_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDCS.Enter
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
        ' fraCTC is indexed by gstrRadioSelect converted with CShort, so that string must hold a
        ' number or the conversion throws.
        gfrmChannel.fraCTC(CShort(gstrRadioSelect)).Visible = False

        ' clear the help menu if needed:
        gfrmChannel.fraHelp.Visible = False
        gfrmChannel.picShadow.Visible = False

        ' hide the options for encyrpion and key selection
        fraDigiAna.Visible = False
        fraThrough.Visible = False
        fraALGID.Visible = False
        fraEncryption.Visible = False
        fraEncryptionOnly.Visible = False


        ' A row without a frequency is sent back to its frequency cell instead of taking a DCS
        ' code.
        If txtFrequency(Index).Text = "" Then
            txtFrequency(Index).Focus()
        Else
            gfrmChannel.LabHelpMenu.Visible = True
            gobjCurrentCont = txtDCS(Index)
            ' blnIniCursorPos receives the cell through gobjCurrentCont, which is cleared right
            ' after the call.
            gblnResult = blnIniCursorPos(gobjCurrentCont)
            gobjCurrentCont = Nothing
            mstrDCS = txtDCS(Index).Text

            txtDCS(Index).SelectionStart = 0
            txtDCS(Index).SelectionLength = Len(txtDCS(Index).Text)

            ' If the cell's left edge lies before the scroll position, the view scrolls left by
            ' one mintDeltaScroll step, and Panel2 is shifted by the negated scroll value. DCS
            ' entry only scrolls left; the INV and SH cells scroll both ways.
            If txtDCS(Index).Left < Me.HScrollBar1.Value Then
                HScrollBar1.Value = HScrollBar1.Value - mintDeltaScroll
                Panel2.Left = -HScrollBar1.Value
            End If
        End If
    End Sub
    ''' <summary>
    ''' Lets blnCurSolCtrl handle special and cursor keys for the DCS array first. When it returns
    ''' False, the global reference is cleared and nothing else runs.
    ''' </summary>
    Private Sub txtDCS_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtDCS.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short
        Index = txtDCS.GetIndex(eventSender)

        ' The whole txtDCS array, not one cell, is passed along with Index. When blnCurSolCtrl
        ' returns True, this reference is left set.
        gobjCurrentCont = txtDCS
        ' check the key function has been pressed or not
        ' if yes then exit it
        If Not blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1) Then
            gobjCurrentCont = Nothing
            Exit Sub
        End If

        ' Pressing Enter with three characters present raises MaxLength to 4, so one more
        ' character can then be typed.
        If Len(txtDCS(Index).Text) = 3 And KeyCode = 13 Then
            txtDCS(Index).MaxLength = 4
            Exit Sub
        End If
    End Sub
	
    ''' <summary>
    ''' Runs after every key in a DCS cell. It keeps the row's inversion cell enabled only while a
    ''' usable code is present, checks the code against the fixed list on Enter, and then hands the
    ''' key to the shared cursor navigation.
    ''' </summary>
    Private Sub txtDCS_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtDCS.KeyUp
        Dim intIndex As Short
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim strTemp As String, strMessage As String
        Dim intValue As Short, intNextIndex As Short


        intIndex = txtDCS.GetIndex(eventSender)
        ' Val reads only leading digits, so non-numeric text also gives 0.
        intValue = Val(txtDCS(intIndex).Text)

		' Text of three or more characters that evaluates to 0, such as "000", empties the cell,
		' greys out the inversion cell and stops here.
		If (Len(txtDCS(intIndex).Text) >= 3) And (intValue = 0) Then
			txtDCS(intIndex).Text = ""
			'Disable the txtINV
			txtINV(intIndex).Enabled = False
			txtINV(intIndex).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			Exit Sub
		End If

		' Shorter codes also clear the inversion cell's text and disable it; three or more
		' characters enable it with a white background. For example, "02" disables it, while "023"
		' (Val 23) enables it.
		If txtDCS(intIndex).Text = "" Or Len(txtDCS(intIndex).Text) < 3 Then
			txtINV(intIndex).Text = ""
			'Disable the txtINV
			txtINV(intIndex).Enabled = False
			txtINV(intIndex).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
		Else
			'Enble the txtINV
			txtINV(intIndex).Enabled = True
			txtINV(intIndex).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
		End If

        If KeyCode = System.Windows.Forms.Keys.Return Then
            If txtDCS(intIndex).Text = "" Then Exit Sub

            ' Linear search of the 105 fixed codes, which must match the text exactly. If nothing
            ' matches, the loop leaves intValue at 105, and the next test catches that.
            For intValue = 0 To 104
                If mstrFixedDCS(intValue) = txtDCS(intIndex).Text Then Exit For
            Next intValue

            ' For an unknown code, it plays the attention sound when sound is on, shows a
            ' resource-string message, puts back the code saved on entry, selects it and greys out
            ' the inversion cell.
            If intValue > 104 Then
                If gintSoundOnOff Then
                    glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrAttention, 2)
                End If
                strMessage = VB6.LoadResString(10032)
                gintResult = MsgBox(strMessage, 48, "txtDCS_KeyUp")
                txtDCS(intIndex).Text = mstrDCS
                txtDCS(intIndex).Focus()
                txtDCS(intIndex).SelectionStart = 0
                txtDCS(intIndex).SelectionLength = Len(txtDCS(intIndex).Text)
                'Disable the txtINV
                txtINV(intIndex).Enabled = False
                txtINV(intIndex).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                Exit Sub
            Else
                ' A valid code becomes the new saved value, and the row's CTCSS cell is cleared.
                ' The focus moves to the next control, and CTCSS2 is emptied and disabled.
                mstrDCS = txtDCS(intIndex).Text
                'Mark the txtCTCSS
                txtCTCSS(intIndex).Text = ""
                gobjAfterCont = blnValidControl(mintCurrentIndex, txtDCS(intIndex).Tag, 1)
                gobjAfterCont(mintCurrentIndex).Focus()
                'Mark the txtCTCSS2:
                txtCTCSS2(intIndex).Text = ""
                txtCTCSS2(intIndex).Enabled = False
                txtCTCSS2(intIndex).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
            End If
        End If

        ' Navigation runs after the Enter handling as well, so on a valid Enter the focus has
        ' already moved before blnSetCursor receives the Return key.
        intNextIndex = mintCurrentIndex
        gobjCurrentCont = txtDCS(intIndex)
        gobjBeforeCont = blnValidControl(mintCurrentIndex, txtDCS(intIndex).Tag, - 1)
        gobjAfterCont = blnValidControl(intNextIndex, txtDCS(intIndex).Tag, 1)
        gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(intNextIndex), KeyCode)
        gobjCurrentCont = Nothing
        gobjBeforeCont = Nothing
        gobjAfterCont = Nothing

        ' After Up or Down, this cell's text is selected again.
        If KeyCode = System.Windows.Forms.Keys.Up Or KeyCode = System.Windows.Forms.Keys.Down Then
            txtDCS(intIndex).SelectionStart = 0
            txtDCS(intIndex).SelectionLength = Len(txtDCS(intIndex).Text)
        End If
    End Sub

    ''' <summary>
    ''' Same click handling as the PMFM cell: hides a visible help frame and selects the whole code.
    ''' </summary>
    Private Sub txtDCS_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtDCS.MouseUp
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        Dim intIndex As Short

        intIndex = txtDCS.GetIndex(eventSender)

        ' clear the help menu if needed:
        If gfrmChannel.fraHelp.Visible = True Then
            gfrmChannel.fraHelp.Visible = False
            gfrmChannel.picShadow.Visible = False
        End If

        txtDCS(intIndex).SelectionStart = 0
        txtDCS(intIndex).SelectionLength = Len(txtDCS(intIndex).Text)
    End Sub
	
    ''' <summary>
    ''' Checks the code again when the focus leaves, so a code typed without pressing Enter is still
    ''' validated. An empty cell skips the checks and keeps whatever inversion state the key-up
    ''' handler set.
    ''' </summary>
    Private Sub txtDCS_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDCS.Leave
        Dim strTemp As String
        Dim intIndex As Short, intValue As Short

        intIndex = txtDCS.GetIndex(eventSender)

		gfrmChannel.LabHelpMenu.Visible = False
		
		If txtDCS(intIndex).Text = "" Then Exit Sub
		
		For intValue = 0 To 104
			If mstrFixedDCS(intValue) = txtDCS(intIndex).Text Then Exit For
		Next intValue
		
		' An unknown code is replaced by mstrDCS, the focus is pulled back into the cell, and the
		' inversion cell is greyed. A valid code instead clears CTCSS, enables the inversion cell,
		' and clears and disables CTCSS2, as the Enter path of the key-up handler does.
		If intValue > 104 Then
			If gintSoundOnOff Then
				glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrAttention, 2)
			End If
			strTemp = VB6.LoadResString(10032)
            gintResult = MsgBox(strTemp, 48, "txtDCS_LostFocus")
            txtDCS(intIndex).Text = mstrDCS
            txtDCS(intIndex).Focus()
            'Disable the txtINV
            txtINV(intIndex).Enabled = False
            txtINV(intIndex).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
            Exit Sub
        Else
            'Mark the txtCTCSS
            txtCTCSS(intIndex).Text = ""
            'Enble the txtINV
            txtINV(intIndex).Enabled = True
            txtINV(intIndex).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
            'Mark the txtCTCSS2:
            txtCTCSS2(intIndex).Text = ""
            txtCTCSS2(intIndex).Enabled = False
            txtCTCSS2(intIndex).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        End If

    End Sub

    ''' <summary>
    ''' Works like the DCS Enter handler but also hides the DCS frame. When the row has a frequency,
    ''' it opens fraINV just below the cell and saves the current value in mstrINV.
    ''' </summary>
    Private Sub txtINV_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtINV.Enter
        Dim Index As Short = txtINV.GetIndex(eventSender)


        mintCurrentIndex = Index

        fraMode.Visible = False
        fraWNSelect.Visible = False
        fraScan.Visible = False
        fraTxPower.Visible = False
        fraPMFM.Visible = False
        fraSH.Visible = False
        fraSR.Visible = False
        fraReference.Visible = False
        gfrmChannel.fraCTC(CShort(gstrRadioSelect)).Visible = False
        gfrmChannel.fraDCS(CShort(gstrRadioSelect)).Visible = False

        ' clear the help menu if needed:
        gfrmChannel.fraHelp.Visible = False
        gfrmChannel.picShadow.Visible = False

        ' hide the options for encyrpion and key selection
        fraDigiAna.Visible = False
        fraThrough.Visible = False
        fraALGID.Visible = False
        fraEncryption.Visible = False
        fraEncryptionOnly.Visible = False

        If txtFrequency(Index).Text = "" Then
            txtFrequency(Index).Focus()
        Else

            fraINV.Visible = True
            ' Top plus 48 pixels is converted to twips, 270 twips are added, and the sum is
            ' converted back. At 15 twips per pixel, a cell at Top 100 gives (148 × 15 + 270) / 15
            ' = 166 pixels.
            fraINV.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(txtINV(Index).Top + 48) + 270)
            subOptionSelect()
            gobjCurrentCont = txtINV(Index)
            gblnResult = blnIniCursorPos(gobjCurrentCont)
            gobjCurrentCont = Nothing
            mstrINV = txtINV(Index).Text

            txtINV(Index).SelectionStart = 0
            txtINV(Index).SelectionLength = Len(txtINV(Index).Text)

            ' Scrolls right one step when the cell's right edge is beyond Panel1's visible width,
            ' or left one step when its left edge is before the scroll position.
            If (HScrollBar1.Value + Panel1.Width) < (txtINV(Index).Left + txtINV(Index).Width) Then
                HScrollBar1.Value = HScrollBar1.Value + mintDeltaScroll
                Panel2.Left = -HScrollBar1.Value
            ElseIf txtINV(Index).Left < HScrollBar1.Value Then
                HScrollBar1.Value = HScrollBar1.Value - mintDeltaScroll
                Panel2.Left = -HScrollBar1.Value
            End If

        End If

    End Sub

    ''' <summary>
    ''' Same key pre-filter as the DCS cell, without the MaxLength step.
    ''' </summary>
    Private Sub txtINV_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtINV.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short
        Index = txtINV.GetIndex(eventSender)

        gobjCurrentCont = txtINV
        ' check the key function has been pressed or not
        ' if yes then exit it
        If Not blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1) Then
            gobjCurrentCont = Nothing
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the PMFM key-up handler: a typed 1 picks optINV(0), which writes "ON", and a typed 2
    ''' picks optINV(1), which empties the cell. Other keys navigate, and then the text saved in
    ''' mstrINV is restored.
    ''' </summary>
    Private Sub txtINV_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtINV.KeyUp
        Dim intIndex As Short
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim intNextIndex As Short
        Dim intTemp As Short

        Dim strTemp As String
		
		intIndex = txtINV.GetIndex(eventSender)
        intTemp = KeyCode
        If intTemp >= 96 Then
            intTemp = intTemp - 48
        End If
        strTemp = txtINV(intIndex).Text
        If strTemp = Chr(intTemp) Then
            Select Case strTemp
                Case "1", "2"
                    optINV(strTemp - 1).Checked = False
                    optINV(strTemp - 1).Checked = True
                    Exit Sub
                Case Else
            End Select
        End If
		
		intNextIndex = mintCurrentIndex
        gobjCurrentCont = txtINV(intIndex)
		gobjBeforeCont = blnValidControl(mintCurrentIndex, txtINV(intIndex).Tag, - 1)
		gobjAfterCont = blnValidControl(intNextIndex, txtINV(intIndex).Tag, 1)
		gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(intNextIndex), KeyCode)
		gobjCurrentCont = Nothing
		gobjBeforeCont = Nothing
		gobjAfterCont = Nothing
		txtINV(intIndex).Text = mstrINV
        txtINV(intIndex).SelectionStart = 0
        txtINV(intIndex).SelectionLength = Len(txtINV(intIndex).Text)
    End Sub
	
    Private Sub txtINV_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtINV.MouseUp
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        Dim intIndex As Short

        intIndex = txtINV.GetIndex(eventSender)

        ' clear the help menu if needed:
        If gfrmChannel.fraHelp.Visible = True Then
            gfrmChannel.fraHelp.Visible = False
            gfrmChannel.picShadow.Visible = False
        End If

        txtINV(intIndex).SelectionStart = 0
        txtINV(intIndex).SelectionLength = Len(txtINV(intIndex).Text)
    End Sub
	
    Private Sub txtINV_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtINV.Leave
        Dim intIndex As Short
        
        intIndex = txtINV.GetIndex(eventSender)
        
        ' Anything other than "ON" or an empty cell is put back to the text saved on entry.
        If txtINV(intIndex).Text <> "ON" And txtINV(intIndex).Text <> "" Then
            txtINV(intIndex).Text = mstrINV
        End If
	End Sub
	
    ''' <summary>
    ''' Tabbing onto an inversion option re-applies it if it is already checked, as with the PMFM
    ''' options.
    ''' </summary>
    Private Sub optINV_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optINV.Enter
        Dim Index As Short = optINV.GetIndex(eventSender)

        optINV_CheckedChanged(optINV.Item(Index), New System.EventArgs())
    End Sub
    ''' <summary>
    ''' Writes the chosen inversion value into the cell at mintCurrentIndex. Unlike the PMFM
    ''' handler, the focus always moves to the next control for the cell's Tag, and then fraINV
    ''' closes.
    ''' </summary>
    Private Sub optINV_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optINV.CheckedChanged
        Dim Index As Short = optINV.GetIndex(eventSender)
        If eventSender.Checked Then
            If mblnInitializing Then Exit Sub
            If mintEventAction = 1 Then
                Exit Sub
            End If

            Select Case Index
                Case 0
                    txtINV(mintCurrentIndex).Text = "ON"
                Case 1
                    txtINV(mintCurrentIndex).Text = ""
            End Select

            gobjAfterCont = blnValidControl(mintCurrentIndex, txtINV(mintCurrentIndex).Tag, 1)
            gobjAfterCont(mintCurrentIndex).Focus()
            gobjAfterCont = Nothing

            fraINV.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Follows the same entry steps as the inversion cell, with fraSH as the pop-up and mstrSH
    ''' holding the entry value, but it does not call blnIniCursorPos.
    ''' </summary>
    Private Sub txtSH_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSH.Enter
        Dim Index As Short = txtSH.GetIndex(eventSender)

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

        ' clear the help menu if needed:
        gfrmChannel.fraHelp.Visible = False
        gfrmChannel.picShadow.Visible = False

        ' hide the options for encyrpion and key selection
        fraDigiAna.Visible = False
        fraThrough.Visible = False
        fraALGID.Visible = False
        fraEncryption.Visible = False
        fraEncryptionOnly.Visible = False

        If txtFrequency(Index).Text = "" Then
            txtFrequency(Index).Focus()
        Else

            fraSH.Visible = True
            ' Places fraSH with the same twips offset used for fraINV, just under the cell.
            fraSH.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(txtSH(Index).Top + 48) + 270)
            subOptionSelect()
            mstrSH = txtSH(Index).Text

            txtSH(Index).SelectionStart = 0
            txtSH(Index).SelectionLength = Len(txtSH(Index).Text)

            If (HScrollBar1.Value + Panel1.Width) < (txtSH(Index).Left + txtSH(Index).Width) Then
                HScrollBar1.Value = HScrollBar1.Value + mintDeltaScroll
                Panel2.Left = -HScrollBar1.Value
            ElseIf txtSH(Index).Left < HScrollBar1.Value Then
                HScrollBar1.Value = HScrollBar1.Value - mintDeltaScroll
                Panel2.Left = -HScrollBar1.Value
            End If

        End If
    End Sub


    ''' <summary>
    ''' Passes SH keys through blnCurSolCtrl like the other arrays; when it returns True, the txtSH
    ''' array stays in gobjCurrentCont.
    ''' </summary>
    Private Sub txtSH_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSH.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short
        Index = txtSH.GetIndex(eventSender)

        gobjCurrentCont = txtSH
        ' check the key function has been pressed or not
        ' if yes then exit it
        If Not blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1) Then
            gobjCurrentCont = Nothing
            Exit Sub
        End If
    End Sub
	
End Class
