' Handles keyboard, mouse and focus events for the Frequency, Wide/Narrow and Mode cells of a
' two-row channel grid; each event finds its row through the control array's GetIndex. A frequency
' is checked when Enter is pressed and again when the cell loses focus. Two decimal points, or a
' value rejected by blnCalcEachFreq, plays a sound if sound is on, shows a resource-string message
' and puts back mstrOverWr. An accepted value is formatted to five decimals, and empty enabled
' sibling cells get default text. Entering a Wide/Narrow or Mode cell records mintCurrentIndex and
' shows that cell's option frame, whose CheckedChanged handler writes back into that row.
' mstrWideNarrow and mstrMode hold the accepted text so stray keystrokes can be undone.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmAutoSet
    Inherits System.Windows.Forms.Form

    ''***** KeyUp Event *****
    Private Sub txtFrequency_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtFrequency.KeyUp
        Dim KeyCode As Short = eventArgs.KeyCode
        ' KeyData keeps the modifier flags above the low 16 bits, so integer division by &H10000
        ' moves them down; for example Shift+A (&H10041) gives 1 and Ctrl+A (&H20041) gives 2.
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = txtFrequency.GetIndex(eventSender)
        Dim intClber As Short
        Dim strErrMsg As String

        '[Enter]
        If KeyCode = System.Windows.Forms.Keys.Return Then

            ' An empty cell is not parsed; blnInputCheck handles it and its answer is kept in
            ' gblnResult.
            If txtFrequency(Index).Text = "" Then
                gblnResult = blnInputCheck(Index)

            ElseIf txtFrequency(Index).Text <> "" Then
                'Wrong Data Input [005]
                intClber = 0
                ' InStr returns the 1-based position of the first dot, or 0 when there is none.
                ' The second search starts just after it, so any non-zero result means two or more
                ' dots. For example, "145.5.2" finds 4 and then 6. With no dot the search starts
                ' at 1 and returns 0.
                intClber = VB.InStr(txtFrequency(Index).Text, ".")
                If VB.InStr(intClber + 1, txtFrequency(Index).Text, ".") <> 0 Then
                    If gintSoundOnOff <> 0 Then
                        'Play PlaySound
                        glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                    End If
                    strErrMsg = VB6.LoadResString(10032) & Chr(13) & VB6.LoadResString(10070)
                    gintResult = MsgBox(strErrMsg, MsgBoxStyle.Information, "txtFrequency_KeyUp")
                    ' The text saved in mstrOverWr is put back, and focus stays here so the user
                    ' must correct the entry.
                    txtFrequency(Index).Text = mstrOverWr
                    txtFrequency(Index).Focus()
                Else
                    ' Val reads only the leading numeric part, so "145.5" becomes 145.5 and text
                    ' with no leading digits becomes 0. blnCalcEachFreq alone decides whether the
                    ' row accepts the value.
                    If blnCalcEachFreq(Index, Val(txtFrequency(Index).Text)) Then
                        ' The pattern forces at least one integer digit and exactly five decimals,
                        ' so "145.5" is shown as "145.50000".
                        txtFrequency(Index).Text = VB6.Format(txtFrequency(Index).Text, "####0.00000")
                        ' A default is written only into a cell that is enabled and still empty,
                        ' so an earlier choice is never overwritten. Mode is defaulted only on RX
                        ' rows.
                        If txtWideNarrow(Index).Enabled = True And txtWideNarrow(Index).Text = "" Then
                            txtWideNarrow(Index).Text = "Nrw"
                        End If
                        If labChanParaTxRx(Index).Text = "RX" And txtMode(Index).Enabled = True And txtMode(Index).Text = "" Then
                            txtMode(Index).Text = "Simp"
                        End If
                        If txtScan(Index).Enabled = True And txtScan(Index).Text = "" Then
                            txtScan(Index).Text = "OFF"
                        End If
                        If txtTxPower(Index).Enabled = True And txtTxPower(Index).Text = "" Then
                            txtTxPower(Index).Text = "High"
                        End If

                        txtName(Index).TabStop = True
                        ' blnValidControl returns the control array that follows this cell in the
                        ' Tag order (direction 1). It is indexed with mintCurrentIndex, the row
                        ' recorded by the last Enter handler, and the global is cleared after use.
                        gobjAfterCont = blnValidControl(mintCurrentIndex, txtFrequency(mintCurrentIndex).Tag, 1)
                        gobjAfterCont(mintCurrentIndex).Focus()
                        gobjAfterCont = Nothing

                    Else
                        If gintSoundOnOff <> 0 Then
                            'Play PlaySound
                            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrAttention, 2)
                        End If
                        strErrMsg = VB6.LoadResString(10031)
                        gintResult = MsgBox(strErrMsg, MsgBoxStyle.Exclamation, "txtFrequency_KeyUp")
                        txtFrequency(Index).Text = mstrOverWr
                        txtFrequency(Index).Focus()
                    End If

                    txtFrequency(Index).Focus()
                    'Wrong Data Input [005]
                End If
            End If

            '[ ←]
        ElseIf KeyCode = System.Windows.Forms.Keys.Left And txtFrequency(Index).SelectionStart = 0 Then
            ' Left arrow acts only when the caret is at position 0. It goes to the Name cell of
            ' the current row if that cell is enabled, otherwise to the Frequency cell of the
            ' previous row.
            If txtName(mintCurrentIndex).Enabled = True Then
                txtName(mintCurrentIndex).Focus()
            Else
                txtFrequency(mintCurrentIndex - 1).Focus()
            End If

            '[ →]
        ElseIf KeyCode = System.Windows.Forms.Keys.Right And txtFrequency(Index).SelectionStart = Len(txtFrequency(Index).Text) Then
            ' Right arrow acts only when the caret is past the last character. A filled cell moves
            ' to the next valid control. An empty cell on row 0 jumps to the Reference cell of row
            ' 1.
            If txtFrequency(Index).Text <> "" Then
                ' gobjCurrentCont holds this cell only while blnValidControl runs, and both
                ' globals are reset afterwards.
                gobjCurrentCont = txtFrequency(Index) 'VC9/Editor Effective POS
                gobjAfterCont = blnValidControl(Index, txtFrequency(Index).Tag, 1)
                gobjAfterCont(Index).Focus()
                gobjCurrentCont = Nothing 'VC9/Editor Effective POS
                gobjAfterCont = Nothing
            ElseIf Index < 1 Then
                txtReference(Index + 1).Focus()
            End If

            '[ ↑ ]
        ElseIf KeyCode = System.Windows.Forms.Keys.Up And 0 < Index Then    '---------- Cell-Cursor Move ----------
            ' The bounds checks on Up (Index > 0) and Down (Index < 1) limit row movement to rows
            ' 0 and 1.
            txtFrequency(Index - 1).Focus()
            '[ ↓ ]
        ElseIf KeyCode = System.Windows.Forms.Keys.Down And Index < 1 Then    '---------- Cell-Cursor Move ----------
            txtFrequency(Index + 1).Focus()
        End If
    End Sub


    ''***** Change Event *****
    Private Sub txtFrequency_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFrequency.TextChanged
        Dim Index As Short = txtFrequency.GetIndex(eventSender)

        ' While the form is loading values, the tab-order update below is skipped.
        If mblnInitializing = True Then
            GoTo TextChanged_Exit
        End If

        'DCS Off Control
        If txtFrequency(Index).Text = "" Then
            ' An empty frequency takes every other parameter cell of the row out of the Tab order,
            ' and any text puts them back. Only TabStop changes; Enabled is left as it was.
            txtWideNarrow(Index).TabStop = False
            txtMode(Index).TabStop = False
            txtScan(Index).TabStop = False
            txtTxPower(Index).TabStop = False
            txtCTCSS(Index).TabStop = False
            txtDCS(Index).TabStop = False
            txtINV(Index).TabStop = False
            txtSH(Index).TabStop = False
            txtSR(Index).TabStop = False
        Else
            txtWideNarrow(Index).TabStop = True
            txtMode(Index).TabStop = True

            txtScan(Index).TabStop = True
            txtTxPower(Index).TabStop = True
            txtCTCSS(Index).TabStop = True
            txtDCS(Index).TabStop = True
            txtINV(Index).TabStop = True
            txtSH(Index).TabStop = True
            txtSR(Index).TabStop = True
        End If

TextChanged_Exit:
    End Sub

    ''***** MouseUp Event *****
    Private Sub txtFrequency_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtFrequency.MouseUp
        ' MouseButtons flags sit at bit 20 and up, so dividing by &H100000 gives Left = 1, Right =
        ' 2 and Middle = 4.
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        Dim Index As Short

        Index = txtFrequency.GetIndex(eventSender)

        'Hide HelpFrame*************************************************
        If gfrmChannel.fraHelp.Visible = True Then
            ' Clicking in a cell closes the help frame on gfrmChannel together with its shadow
            ' picture.
            gfrmChannel.fraHelp.Visible = False
            gfrmChannel.picShadow.Visible = False
        End If
    End Sub

    ''***** LostFocus Event *****
    Private Sub txtFrequency_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFrequency.Leave
        Dim Index As Short = txtFrequency.GetIndex(eventSender)
        Dim intClber As Short
        Dim strErrMsg As String
        Dim strSoundFile As String


        '---------- Chk Cell-Cursor Move ----------
        If txtFrequency(Index).Text = "" Then
            ' The Reference cell of the row is reachable with Tab only while the frequency is
            ' empty.
            txtReference(Index).TabStop = True

            gblnResult = blnInputCheck(Index)
        Else
            txtReference(Index).TabStop = False

            intClber = 0

            '---------- Start Over Write Check ----------
            If mstrOverWr = txtFrequency(Index).Text Then
                ' If the text still equals the saved copy, the copy is cleared, so an error below
                ' restores an empty cell rather than the same text.
                mstrOverWr = ""
            End If
            '---------- Finish Over Write Check ----------

            txtFrequency(Index).Text = VB6.Format(txtFrequency(Index).Text, "####0.00000")
            intClber = VB.InStr(txtFrequency(Index).Text, ".")
            If VB.InStr(intClber + 1, txtFrequency(Index).Text, ".") <> 0 Then
                If gintSoundOnOff <> 0 Then
                    'Play PlaySound
                    strSoundFile = gstrMediaPath & gstrInformation
                    glngPlaySoundA = sndPlaySound(strSoundFile, 2)
                End If
                strErrMsg = VB6.LoadResString(10032) & Chr(13) & VB6.LoadResString(10070)
                gintResult = MsgBox(strErrMsg, MsgBoxStyle.Information, "txtFrequency_LostFocus")
                txtFrequency(Index).Text = mstrOverWr
                txtFrequency(Index).Focus()
            ElseIf blnCalcEachFreq(Index, Val(txtFrequency(Index).Text)) = True Then

                txtFrequency(Index).Text = VB6.Format(txtFrequency(Index).Text, "####0.00000")
                If txtWideNarrow(Index).Enabled = True And txtWideNarrow(Index).Text = "" Then
                    txtWideNarrow(Index).Text = "Nrw"
                End If
                If labChanParaTxRx(Index).Text = "RX" And txtMode(Index).Enabled = True And txtMode(Index).Text = "" Then
                    txtMode(Index).Text = "Simp"
                End If
                ' Unlike the Enter-key path, Scan is defaulted on RX rows without checking
                ' Enabled, and this path fills several more cells.
                If labChanParaTxRx(Index).Text = "RX" And txtScan(Index).Text = "" Then
                    txtScan(Index).Text = "OFF"
                End If
                If txtTxPower(Index).Enabled = True And txtTxPower(Index).Text = "" Then
                    txtTxPower(Index).Text = "High"
                End If
                If txtPMFM(Index).Enabled = True And txtPMFM(Index).Text = "" Then
                    txtPMFM(Index).Text = "Norm"
                End If
                If txtDigiAna(Index).Enabled = True And txtDigiAna(Index).Text = "" Then
                    ' Odd rows default to "Digital" and even rows to "Mixed"; for example, row 1
                    ' gets "Digital" and row 0 gets "Mixed".
                    If Index Mod 2 <> 0 Then
                        txtDigiAna(Index).Text = "Digital"
                    Else
                        txtDigiAna(Index).Text = "Mixed"
                    End If
                End If
                If txtNAC(Index).Enabled = True And txtNAC(Index).Text = "" Then
                    ' The decimal form is kept in mstrDecNAC while the cell shows what
                    ' ConvDecString returns for it with width argument 3. TGID follows the same
                    ' pattern with argument 4.
                    mstrDecNAC(Index) = "659"
                    txtNAC(Index).Text = ConvDecString(mstrDecNAC(Index), 3)
                End If
                If txtTGID(Index).Enabled = True And txtTGID(Index).Text = "" Then
                    mstrDecTGID(Index) = "1"
                    txtTGID(Index).Text = ConvDecString(mstrDecTGID(Index), 4)
                End If
                If txtALGID(Index).Enabled = True And txtALGID(Index).Text = "" Then
                    txtALGID(Index).Text = "Unencryption"
                End If
                If txtKEYID(Index).Enabled = True And txtKEYID(Index).Text = "" Then
                    txtKEYID(Index).Text = "0"
                End If
                ' Encryption gets a default only on RX rows when gintDSPUse is 1. The emptiness
                ' test and the text use mintCurrentIndex, while Enabled and the colour use Index.
                If txtEncryption(mintCurrentIndex).Text = "" And labChanParaTxRx(Index).Text = "RX" And gintDSPUse = 1 Then
                    txtEncryption(Index).Enabled = True
                    ' OLE colour &HFFFFFF is white, so the cell looks editable once it is enabled.
                    txtEncryption(Index).BackColor = System.Drawing.ColorTranslator.FromOle(CInt(&HFFFFFF))
                    txtEncryption(mintCurrentIndex).Text = "IMBE-ON LSD-ON LC-OFF"
                End If
                If labChanParaTxRx(Index).Text = "TX" And txtThrough(Index).Text = "" Then
                    txtThrough(Index).Text = "OFF"
                End If
                If txtEncryptionOnly(Index).Enabled = True And txtEncryptionOnly(Index).Text = "" Then
                    txtEncryptionOnly(Index).Text = "OFF"
                End If

            Else
                If gintSoundOnOff <> 0 Then
                    'Play PlaySound
                    strSoundFile = gstrMediaPath & gstrAttention
                    glngPlaySoundA = sndPlaySound(strSoundFile, 2)
                End If
                strErrMsg = VB6.LoadResString(10031)
                ' Any frequency that blnCalcEachFreq rejects ends here. The saved text is restored
                ' and focus is forced back.
                gintResult = MsgBox(strErrMsg, MsgBoxStyle.Exclamation, "txtWideNarrow_LostFocus")
                txtFrequency(Index).Text = mstrOverWr
                txtFrequency(Index).Focus()
            End If

        End If
    End Sub

    ''***** Enter Event *****
    Private Sub txtWideNarrow_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtWideNarrow.Enter
        Dim Index As Short = txtWideNarrow.GetIndex(eventSender)

        '---------- Current Cell Index ----------
        mintCurrentIndex = Index

        '---------- Erase Of Others Option Frame ----------
        fraMode.Visible = False
        ' Only one option frame may be visible at a time, so every other frame, plus the CTC and
        ' DCS frames of the selected radio on gfrmChannel, is hidden first.
        fraScan.Visible = False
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

        '---------- Frequency Check ----------
        If txtFrequency(Index).Text = "" Then
            txtFrequency(Index).Focus()
        Else
            ' The frame is placed below the cell: Top + 48 pixels, converted to twips, plus 270
            ' twips, converted back. At 15 twips per pixel, a Top of 100 gives 148 px, then 2220 +
            ' 270 = 2490 twips, which is 166 px.
            fraWNSelect.Visible = True
            ' For radio 0 the first option, which CheckedChanged maps to "Wide", is disabled. For
            ' radio 2 the third option ("4KHz") and its label are shown.
            If CDbl(gstrRadioSelect) = 0 Then
                optWideNarrow(0).Enabled = False
            End If
            If CDbl(gstrRadioSelect) = 2 Then
                optWideNarrow(2).Visible = True
                Label1(9).Visible = True
            End If
            '---------- Change Option Frame Position ----------
            fraWNSelect.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(txtWideNarrow(Index).Top + 48) + 270)

            '---------- Option-Frame Select Function ----------
            subOptionSelect()

            '---------- Over-Write Check ----------
            mstrWideNarrow = txtWideNarrow(Index).Text

            '---------- Text Area Highlight ----------
            txtWideNarrow(Index).SelectionStart = 0 'Cursor Position
            txtWideNarrow(Index).SelectionLength = Len(txtWideNarrow(Index).Text)   'Character Existing Position

            '---------- Scroll Check ----------
            If txtWideNarrow(Index).Left < HScrollBar1.Value Then
                ' If the cell starts left of the current scroll offset, both the scroll bar and
                ' Panel2 are reset to 0 so the cell is visible. For example, a Left of 50 with a
                ' scroll Value of 200 resets both.
                HScrollBar1.Value = 0
                Panel2.Left = 0
            End If
        End If
    End Sub

    ''***** KeyDown Event *****
    Private Sub txtWideNarrow_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtWideNarrow.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = txtWideNarrow.GetIndex(eventSender)

        ' The whole control array is passed to blnCurSolCtrl. The global is cleared only when that
        ' call returns False; otherwise it is left set.
        gobjCurrentCont = txtWideNarrow

        'Cursor Soloution
        If Not blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1) Then
            gobjCurrentCont = Nothing
        End If
    End Sub

    ''***** KeyUp Event *****
    Private Sub txtWideNarrow_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtWideNarrow.KeyUp
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = txtWideNarrow.GetIndex(eventSender)
        Dim intKeyChar As Short

        intKeyChar = KeyCode
        ' Numeric-keypad codes 96–105 are moved down by 48 to the digit codes 48–57; for example,
        ' NumPad2 (98) becomes 50, which is "2".
        If 96 <= intKeyChar Then
            intKeyChar = intKeyChar - 48
        End If

        ' The cell text equals this one character only when the keystroke replaced the whole
        ' selected text with that digit.
        If txtWideNarrow(Index).Text = Chr(intKeyChar) Then
            If CDbl(gstrRadioSelect) = 1 Or CDbl(gstrRadioSelect) = 0 Then
                ' For radios 0 and 1, typing 1 or 2 selects option 0 or 1 if it is enabled; for
                ' example, "2" checks optWideNarrow(1), which writes "Nrw". Clearing and then
                ' setting Checked raises CheckedChanged even if the option was already checked.
                Select Case txtWideNarrow(Index).Text
                    Case 1, 2
                        If optWideNarrow((CDbl(txtWideNarrow(Index).Text) - 1)).Enabled Then
                            optWideNarrow((CDbl(txtWideNarrow(Index).Text) - 1)).Checked = False
                            optWideNarrow((CDbl(txtWideNarrow(Index).Text) - 1)).Checked = True
                            Exit Sub
                        End If
                End Select

            Else
                Select Case txtWideNarrow(Index).Text
                    Case 1, 2, 3
                        ' Other radios accept 1–3 without checking Enabled, so "3" selects option
                        ' 2 ("4KHz").
                        optWideNarrow((CDbl(txtWideNarrow(Index).Text) - 1)).Checked = False
                        optWideNarrow((CDbl(txtWideNarrow(Index).Text) - 1)).Checked = True
                        Exit Sub
                End Select
            End If
        End If

        ' Any other key is handed to blnSetCursor along with the previous and next valid controls,
        ' which handle cell movement for KeyCode. The three globals are then cleared.
        gobjCurrentCont = txtWideNarrow(Index)
        gobjBeforeCont = blnValidControl(mintCurrentIndex, txtWideNarrow(Index).Tag, -1)
        gobjAfterCont = blnValidControl(mintCurrentIndex, txtWideNarrow(Index).Tag, 1)
        gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(mintCurrentIndex), KeyCode)
        gobjCurrentCont = Nothing
        gobjBeforeCont = Nothing
        gobjAfterCont = Nothing

        '---------- Over-Write Check ----------
        txtWideNarrow(Index).Text = mstrWideNarrow
        ' The text has just been reset to mstrWideNarrow, so stray characters are thrown away.
        ' Reselecting it lets the next digit replace the whole cell.
        txtWideNarrow(Index).SelectionStart = 0
        txtWideNarrow(Index).SelectionLength = Len(txtWideNarrow(Index).Text)
    End Sub

    ''' <summary>
    ''' Clicking a Wide/Narrow cell closes the help frame and selects the whole text, just as
    ''' entering the cell does.
    ''' </summary>
    Private Sub txtWideNarrow_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtWideNarrow.MouseUp
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        Dim Index As Short

        Index = txtWideNarrow.GetIndex(eventSender)

        'Hide HelpFrame*************************************************
        If gfrmChannel.fraHelp.Visible = True Then
            gfrmChannel.fraHelp.Visible = False
            gfrmChannel.picShadow.Visible = False
        End If

        '---------- Over-Write Check ----------
        txtWideNarrow(Index).SelectionStart = 0
        txtWideNarrow(Index).SelectionLength = Len(txtWideNarrow(Index).Text)
    End Sub

    ''***** LostFocus Event *****
    Private Sub txtWideNarrow_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtWideNarrow.Leave
        Dim Index As Short = txtWideNarrow.GetIndex(eventSender)

        '---------- Input Data Check ----------
        If txtWideNarrow(Index).Text <> "Wide" And txtWideNarrow(Index).Text <> "Nrw" And txtWideNarrow(Index).Text <> "4KHz" And txtWideNarrow(Index).Text <> "" Then
            ' Only "Wide", "Nrw", "4KHz" or an empty cell survive losing focus; anything else
            ' reverts to mstrWideNarrow.
            txtWideNarrow(Index).Text = mstrWideNarrow
        End If
    End Sub


    ''***** Enter Event *****
    Private Sub optWideNarrow_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optWideNarrow.Enter
        Dim Index As Short = optWideNarrow.GetIndex(eventSender)

        ' Tabbing onto an already checked option raises no CheckedChanged, so the handler is
        ' called directly to apply its value.
        optWideNarrow_CheckedChanged(optWideNarrow(Index), New System.EventArgs())
    End Sub

    ''***** CheckedChanged Event *****
    Private Sub optWideNarrow_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optWideNarrow.CheckedChanged
        Dim Index As Short = optWideNarrow.GetIndex(eventSender)

        ' Checked is read late-bound from the sender. Unchecking events are ignored, and nothing
        ' is applied during loading or while mintEventAction is 1.
        If eventSender.Checked Then
            If mblnInitializing = True Then
                Exit Sub
            End If

            '---------- Event Action Check ----------
            If mintEventAction = 1 Then Exit Sub

            '---------- Cell Set ----------
            Select Case Index
                ' The value goes into the row recorded in mintCurrentIndex. mstrWideNarrow is
                ' updated too, so the KeyUp undo and the Leave check keep the new choice.
                Case 0
                    txtWideNarrow(mintCurrentIndex).Text = "Wide"

                    '---------- Over-Write Check ----------
                    mstrWideNarrow = "Wide"
                Case 1
                    txtWideNarrow(mintCurrentIndex).Text = "Nrw"

                    '---------- Over-Write Check ----------
                    mstrWideNarrow = "Nrw"
                Case 2
                    txtWideNarrow(mintCurrentIndex).Text = "4KHz"

                    '---------- Over-Write Check ----------
                    mstrWideNarrow = "4KHz"
            End Select

            '---------- Y/N Control Of Default setting ----------
            gobjAfterCont = blnValidControl(mintCurrentIndex, txtWideNarrow(mintCurrentIndex).Tag, 1)
            ' Focus moves to the next valid control of the same row before the frame is hidden.
            gobjAfterCont(mintCurrentIndex).Focus()
            gobjAfterCont = Nothing

            '---------- Option-Frame Visible False ----------
            fraWNSelect.Visible = False
        End If
    End Sub

    ''***** Enter Event *****
    Private Sub txtMode_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMode.Enter
        Dim Index As Short = txtMode.GetIndex(eventSender)

        '---------- Current Cell Index ----------
        mintCurrentIndex = Index

        '---------- Erase Of Others Option Frame ----------
        fraWNSelect.Visible = False
        ' Mode follows the Wide/Narrow pattern: other frames are hidden, an empty frequency sends
        ' focus back, and otherwise fraMode is placed with the same offset formula.
        fraScan.Visible = False
        fraTxPower.Visible = False
        fraPMFM.Visible = False
        fraINV.Visible = False
        fraSH.Visible = False
        fraSR.Visible = False
        fraReference.Visible = False
        gfrmChannel.fraCTC(CShort(gstrRadioSelect)).Visible = False
        gfrmChannel.fraDCS(CShort(gstrRadioSelect)).Visible = False
        '---------- Add "Hide Help Frame" ----------
        gfrmChannel.fraHelp.Visible = False
        gfrmChannel.picShadow.Visible = False
        fraDigiAna.Visible = False
        fraThrough.Visible = False
        fraALGID.Visible = False
        fraEncryption.Visible = False
        fraEncryptionOnly.Visible = False

        '---------- Frequency Check ----------
        If txtFrequency(Index).Text = "" Then
            txtFrequency(Index).Focus()
        Else
            fraMode.Visible = True
            '---------- Change Option Frame Position ----------
            fraMode.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(txtMode(Index).Top + 48) + 270)

            '---------- Option-Frame Select Function ----------
            subOptionSelect()

            '---------- Over-Write Check ----------
            mstrMode = txtMode(Index).Text

            '---------- Text Area Highlight ----------
            txtMode(Index).SelectionStart = 0   'Cursor Position
            txtMode(Index).SelectionLength = Len(txtMode(Index).Text)   'Character Existing Position

            '---------- Scroll Check ----------
            If txtMode(Index).Left < HScrollBar1.Value Then
                ' Same scroll reset as for Wide/Narrow when the cell starts left of the visible
                ' area.
                HScrollBar1.Value = 0
                Panel2.Left = 0
            End If
        End If
    End Sub

    ''***** KeyDown Event *****
    Private Sub txtMode_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtMode.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = txtMode.GetIndex(eventSender)

        ' As in the Wide/Narrow KeyDown, the global keeps the Mode array only when blnCurSolCtrl
        ' returns True.
        gobjCurrentCont = txtMode

        'Cursor Soloution
        If Not blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1) Then
            gobjCurrentCont = Nothing
        End If
    End Sub

End Class
