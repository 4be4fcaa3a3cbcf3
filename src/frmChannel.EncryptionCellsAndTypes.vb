' Edits three cells in each row of a scrolling channel grid: encryption, "through" and
' encryption-only. Each cell is a text box control array whose text is stored in gstrChanPara at
' row vscChanPara.Value + Index, in columns 24, 26 and 25. Entering a cell hides the other pop-up
' frames, shows the cell's own option frame just below it, and saves the current text so anything
' typed can be reverted. A digit key or an option button picks a value, writes it into the cell of
' row mintCurrentIndex, moves focus to the next cell found by blnValidControl and hides the frame.
' Private enums and structures of fixed constants close the class; this file does not reference
' them.
Option Strict Off
Option Explicit On
Partial Friend Class frmChannel
	Inherits System.Windows.Forms.Form
	
    Private Sub txtEncryption_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtEncryption.MouseUp
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        Dim Index As Short = txtEncryption.GetIndex(eventSender)

        ' A click in the cell closes an open help frame together with its shadow picture.
        If fraHelp.Visible = True Then
            fraHelp.Visible = False
            picShadow.Visible = False
        End If

        ' Selecting the whole text means the next keystroke replaces the value instead of
        ' inserting into it.
        txtEncryption(Index).SelectionStart = 0
        txtEncryption(Index).SelectionLength = Len(txtEncryption(Index).Text)

    End Sub

    Private Sub txtEncryption_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEncryption.TextChanged
        Dim Index As Short = txtEncryption.GetIndex(eventSender)

        ' When either flag is set, the change is ignored and gstrChanPara is left as it was.
        If mblnInitializing = True Then Exit Sub
        If mintEventAction = 1 Then Exit Sub

        txtEncryption(Index).Text = UCase(txtEncryption(Index).Text)
        ' The data row is the scroll position plus the visible row. For example, vscChanPara.Value
        ' 10 and Index 3 store into row 13, column 24.
        gstrChanPara(vscChanPara.Value + Index, 24) = txtEncryption(Index).Text
    End Sub

    Private Sub optEncryption_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optEncryption.CheckedChanged
        Dim Index As Short = optEncryption.GetIndex(eventSender)
        ' CheckedChanged fires for the button that loses its check as well as for the one that
        ' gains it. Only the newly checked button acts.
        If eventSender.Checked Then

            If mblnInitializing = True Then Exit Sub
            If mintEventAction = 1 Then Exit Sub

            ' Index 0 and 1 each map to one fixed setting string. mstrEncryption is updated to
            ' match, so a later revert restores the chosen value.
            Select Case Index
                Case 0
                    txtEncryption(mintCurrentIndex).Text = "IMBE-ON LSD-ON LC-OFF"
                    mstrEncryption = "IMBE-ON LSD-ON LC-OFF"
                Case 1
                    txtEncryption(mintCurrentIndex).Text = "IMBE-ON LSD-ON LC-ON"
                    mstrEncryption = "IMBE-ON LSD-ON LC-ON"
            End Select

            ' With direction 1, blnValidControl returns an indexable set of controls for the next
            ' cell. Row mintCurrentIndex of that set gets focus, which raises that cell's Enter
            ' handler.
            gobjAfterCont = blnValidControl(mintCurrentIndex, txtEncryption(mintCurrentIndex).Tag, 1)
            gobjAfterCont(mintCurrentIndex).Focus()
            gobjAfterCont = Nothing

            ' The frame is hidden only after focus has left it.
            fraEncryption.Visible = False

        End If
    End Sub

    Private Sub optEncryption_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optEncryption.Enter
        Dim Index As Short = optEncryption.GetIndex(eventSender)
        ' Runs the CheckedChanged logic for the focused button. It acts only if that button is
        ' already checked, so re-entering the selected button applies its value again and advances
        ' focus.
        optEncryption_CheckedChanged(optEncryption.Item(Index), New System.EventArgs())
    End Sub

    Private Sub txtThrough_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtThrough.Enter
        Dim Index As Short = txtThrough.GetIndex(eventSender)
        ' Records the row for the option handlers, which write into the cell of row
        ' mintCurrentIndex rather than the sender's row.
        mintCurrentIndex = Index

        ' Hides every other pop-up frame so that only this cell's frame can be visible. fraCTC and
        ' fraDCS are arrays indexed by gstrRadioSelect.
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
        fraPMFM.Visible = False
        fraEncryptionOnly.Visible = False
        picShadow.Visible = False
        fraDigiAna.Visible = False
        fraALGID.Visible = False
        fraEncryption.Visible = False

        ' Runs blnInputCheck on the row and keeps its result in the shared gblnResult.
        gblnResult = blnInputCheck(Index)

        ' The cell cannot be edited while the row's frequency is empty. Focus goes back to the
        ' frequency cell and no frame is shown.
        If txtFrequency(Index).Text = "" Then
            txtFrequency(Index).Focus()
            Exit Sub
        End If

        fraThrough.Visible = True

        ' Places the frame below the cell. The cell's Top plus 52 pixels is converted to twips,
        ' 270 twips are added, and the sum is converted back. At 15 twips per pixel, Top 100 gives
        ' 152 px, 2280 + 270 = 2550 twips, so the frame sits at 170 px.
        fraThrough.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(txtThrough(Index).Top + 52) + 270)
        subOptionSelect()

        gobjCurrentCont = txtThrough(Index)
        ' gobjCurrentCont is shared, so it is set just for the blnIniCursorPos call and cleared
        ' right after.
        gblnResult = blnIniCursorPos(gobjCurrentCont)
        gobjCurrentCont = Nothing

        ' This snapshot is what KeyUp and Leave restore when the text is not an accepted value.
        mstrThrough = txtThrough(Index).Text
        txtThrough(Index).SelectionStart = 0
        txtThrough(Index).SelectionLength = Len(txtThrough(Index).Text)

        ' If the cell's right edge lies past the visible width of Panel1, the scroll bar steps
        ' right by mintDeltaScroll until the edge is visible. Panel2 moves left by the scroll
        ' value. For example, value 0, width 500, right edge 620 and step 100 take two steps,
        ' ending at 200.
        If HScrollBar1.Value + Panel1.Width < txtThrough(Index).Left + txtThrough(Index).Width Then
            Do Until HScrollBar1.Value + Panel1.Width >= txtThrough(Index).Left + txtThrough(Index).Width
                HScrollBar1.Value = HScrollBar1.Value + mintDeltaScroll
                Panel2.Left = -HScrollBar1.Value
            Loop
        ElseIf txtThrough(Index).Left < HScrollBar1.Value Then
            ' A cell whose left edge is hidden moves the view back by exactly one step.
            HScrollBar1.Value = HScrollBar1.Value - mintDeltaScroll
            Panel2.Left = -HScrollBar1.Value
        End If

    End Sub

    Private Sub txtThrough_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtThrough.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = txtThrough.GetIndex(eventSender)

        ' Unlike KeyUp, this passes the whole control array rather than the single cell. When
        ' blnCurSolCtrl returns False, the handler stops before running the input check.
        gobjCurrentCont = txtThrough
        If blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1) = False Then
            gobjCurrentCont = Nothing
            Exit Sub
        End If

        gblnResult = blnInputCheck(Index)

        If txtFrequency(Index).Text = "" Then
            txtFrequency(Index).Focus()
        End If

    End Sub

    Private Sub txtThrough_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtThrough.KeyUp
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = txtThrough.GetIndex(eventSender)
        Dim tempIndex As Short
        Dim tempKeyCode As Short
        tempKeyCode = KeyCode
        ' Converts numeric keypad codes to digit characters. NumPad2 is &H62, and &H62 - &H30 =
        ' &H32, which is "2". Top-row digits already use &H30–&H39.
        If tempKeyCode >= &H60 Then tempKeyCode = tempKeyCode - &H30S

        ' If the cell holds only the digit just typed, 1 or 2 selects option button 0 or 1. Under
        ' Option Strict Off, the text "2" matches Case 2, and "2" - 1 gives index 1. Unchecking
        ' first makes CheckedChanged fire even when that button is already checked.
        If txtThrough(Index).Text = Chr(tempKeyCode) Then
            Select Case txtThrough(Index).Text
                Case 1, 2
                    optThrough(txtThrough(Index).Text - 1).Checked = False
                    optThrough(txtThrough(Index).Text - 1).Checked = True
                    Exit Sub
            End Select
        End If

        ' Any other key is handled as navigation. blnSetCursor receives the current cell plus the
        ' previous (-1) and next (1) cells, each looked up with its own row variable.
        tempIndex = mintCurrentIndex
        gobjCurrentCont = txtThrough(Index)
        gobjBeforeCont = blnValidControl(mintCurrentIndex, txtThrough(Index).Tag, -1)
        gobjAfterCont = blnValidControl(tempIndex, txtThrough(Index).Tag, 1)
        gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(tempIndex), KeyCode)
        gobjCurrentCont = Nothing
        gobjBeforeCont = Nothing
        gobjAfterCont = Nothing

        ' Typed text is always discarded here. The cell shows the snapshot again, so the value
        ' changes only through the digit shortcut or an option button.
        txtThrough(Index).Text = mstrThrough
        txtThrough(Index).SelectionStart = 0
        txtThrough(Index).SelectionLength = Len(txtThrough(Index).Text)

    End Sub

    Private Sub txtThrough_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtThrough.Leave
        Dim Index As Short = txtThrough.GetIndex(eventSender)

        ' When mblnCancelLeave is set, the text is neither stored nor reverted.
        If mblnCancelLeave = True Then Exit Sub

        ' Only "ON" or "OFF" are stored in column 26. Any other text is replaced by the snapshot
        ' taken on Enter.
        If txtThrough(Index).Text = "ON" Or _
           txtThrough(Index).Text = "OFF" Then

            txtThrough(Index).Text = UCase(txtThrough(Index).Text)
            gstrChanPara(vscChanPara.Value + Index, 26) = txtThrough(Index).Text
        Else
            txtThrough(Index).Text = mstrThrough
        End If
    End Sub

    Private Sub txtThrough_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtThrough.MouseUp
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        Dim Index As Short = txtThrough.GetIndex(eventSender)

        If fraHelp.Visible = True Then
            fraHelp.Visible = False
            picShadow.Visible = False
        End If

        txtThrough(Index).SelectionStart = 0
        txtThrough(Index).SelectionLength = Len(txtThrough(Index).Text)

    End Sub

    Private Sub txtThrough_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtThrough.TextChanged
        Dim Index As Short = txtThrough.GetIndex(eventSender)

        If mblnInitializing = True Then Exit Sub
        If mintEventAction = 1 Then Exit Sub

        ' Text is upper-cased before it goes into column 26 of row vscChanPara.Value + Index.
        txtThrough(Index).Text = UCase(txtThrough(Index).Text)
        gstrChanPara(vscChanPara.Value + Index, 26) = txtThrough(Index).Text
    End Sub

    ''' <summary>
    ''' Index 0 writes "ON" and index 1 writes "OFF". The snapshot mstrThrough is not changed here.
    ''' </summary>
    Private Sub optThrough_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optThrough.CheckedChanged
        If eventSender.Checked Then
            Dim Index As Short = optThrough.GetIndex(eventSender)

            If mblnInitializing = True Then Exit Sub
            If mintEventAction = 1 Then Exit Sub

            Select Case Index
                Case 0
                    txtThrough(mintCurrentIndex).Text = "ON"
                Case 1
                    txtThrough(mintCurrentIndex).Text = "OFF"
            End Select

            gobjAfterCont = blnValidControl(mintCurrentIndex, txtThrough(mintCurrentIndex).Tag, 1)
            gobjAfterCont(mintCurrentIndex).Focus()
            gobjAfterCont = Nothing

            fraThrough.Visible = False
        End If
    End Sub

    Private Sub optThrough_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optThrough.Enter
        Dim Index As Short = optThrough.GetIndex(eventSender)
        ' Same as the encryption option buttons: entering the button reruns its CheckedChanged
        ' logic with the button as sender.
        optThrough_CheckedChanged(optThrough.Item(Index), New System.EventArgs())
    End Sub

    ''' <summary>
    ''' The set of frames hidden here differs from txtThrough_Enter. It leaves fraCTC, fraDCS,
    ''' fraHelp and picShadow alone, hides fraThrough, and makes no scroll adjustment afterwards.
    ''' </summary>
    Private Sub txtEncryptionOnly_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEncryptionOnly.Enter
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

        If txtFrequency(Index).Text = "" Then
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

    Private Sub txtEncryptionOnly_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtEncryptionOnly.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = txtEncryptionOnly.GetIndex(eventSender)

        gobjCurrentCont = txtEncryptionOnly
        If blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1) = False Then
            gobjCurrentCont = Nothing
            Exit Sub
        End If

        gblnResult = blnInputCheck(Index)

        If txtFrequency(Index).Text = "" Then
            txtFrequency(Index).Focus()
        End If

    End Sub

    Private Sub txtEncryptionOnly_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtEncryptionOnly.KeyUp
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = txtEncryptionOnly.GetIndex(eventSender)
        Dim tempIndex As Short
        Dim tempKeyCode As Short
        Dim strTmp As String

        tempKeyCode = KeyCode
        If tempKeyCode >= &H60 Then tempKeyCode = tempKeyCode - &H30S

        ' Digits 1–3 map to option buttons 0–2. Choosing "2" or "3" is refused when txtDigiAna of
        ' row mintCurrentIndex + 1 reads "Analog". For example, typing "3" in row 4 checks
        ' txtDigiAna(5).
        If txtEncryptionOnly(Index).Text = Chr(tempKeyCode) Then
            Select Case txtEncryptionOnly(Index).Text
                Case 1, 2, 3
                    If txtDigiAna(mintCurrentIndex + 1).Text = "Analog" And _
                       (txtEncryptionOnly(Index).Text = "2" Or txtEncryptionOnly(Index).Text = "3") Then

                        ' The sound plays only when gintSoundOnOff is non-zero. The warning text
                        ' comes from string resource 10081.
                        If gintSoundOnOff <> 0 Then glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrAttention, 2)
                        strTmp = LoadResString(10081)
                        ' Style 48 shows an exclamation icon with an OK button. The caption is the
                        ' handler name given as a literal.
                        gintResult = MsgBox(strTmp, 48, "optEncryptionOnly_CheckedChanged")

                        ' After the refusal, the old value is restored and focus stays in the
                        ' cell.
                        txtEncryptionOnly(mintCurrentIndex).Text = mstrEncryptionOnly
                        txtEncryptionOnly(mintCurrentIndex).Focus()
                    Else
                        optEncryptionOnly(txtEncryptionOnly(Index).Text - 1).Checked = False
                        optEncryptionOnly(txtEncryptionOnly(Index).Text - 1).Checked = True
                    End If

                    Exit Sub
            End Select
        End If

        tempIndex = mintCurrentIndex
        gobjCurrentCont = txtEncryptionOnly(Index)
        gobjBeforeCont = blnValidControl(mintCurrentIndex, txtEncryptionOnly(Index).Tag, -1)
        gobjAfterCont = blnValidControl(tempIndex, txtEncryptionOnly(Index).Tag, 1)

        gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(tempIndex), KeyCode)
        gobjCurrentCont = Nothing
        gobjBeforeCont = Nothing
        gobjAfterCont = Nothing

        ' As in the through cell, anything typed is replaced by the snapshot taken on Enter.
        txtEncryptionOnly(Index).Text = mstrEncryptionOnly
        txtEncryptionOnly(Index).SelectionStart = 0
        txtEncryptionOnly(Index).SelectionLength = Len(txtEncryptionOnly(Index).Text)

    End Sub

    Private Sub txtEncryptionOnly_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEncryptionOnly.Leave
        Dim Index As Short = txtEncryptionOnly.GetIndex(eventSender)

        If mblnCancelLeave = True Then Exit Sub

        ' Only these three exact strings are stored in column 25. Anything else reverts to the
        ' snapshot.
        If txtEncryptionOnly(Index).Text = "ON (w/o Beep)" Or _
           txtEncryptionOnly(Index).Text = "ON (w/ Beep)" Or _
           txtEncryptionOnly(Index).Text = "OFF" Then
            gstrChanPara(vscChanPara.Value + Index, 25) = txtEncryptionOnly(Index).Text
        Else
            txtEncryptionOnly(Index).Text = mstrEncryptionOnly
        End If

    End Sub

    Private Sub txtEncryptionOnly_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtEncryptionOnly.MouseUp
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        Dim Index As Short = txtEncryptionOnly.GetIndex(eventSender)

        ' Goes through gfrmChannel rather than this instance's own controls.
        If gfrmChannel.fraHelp.Visible = True Then
            gfrmChannel.fraHelp.Visible = False
            gfrmChannel.picShadow.Visible = False
        End If

        txtEncryptionOnly(Index).SelectionStart = 0
        txtEncryptionOnly(Index).SelectionLength = Len(txtEncryptionOnly(Index).Text)

    End Sub

    Private Sub txtEncryptionOnly_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEncryptionOnly.TextChanged
        Dim Index As Short = txtEncryptionOnly.GetIndex(eventSender)

        If mblnInitializing = True Then Exit Sub
        If mintEventAction = 1 Then Exit Sub

        ' Unlike the other two cells, the text is not upper-cased, because the accepted values
        ' contain lower-case "w/o" and "w/".
        txtEncryptionOnly(Index).Text = txtEncryptionOnly(Index).Text
        gstrChanPara(vscChanPara.Value + Index, 25) = txtEncryptionOnly(Index).Text
    End Sub

    Private Sub optEncryptionOnly_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optEncryptionOnly.CheckedChanged
        If eventSender.Checked Then
            Dim Index As Short = optEncryptionOnly.GetIndex(eventSender)
            Dim strPara As String

            If mblnInitializing = True Then Exit Sub
            If mintEventAction = 1 Then Exit Sub

            ' Index 0 writes "OFF", 1 writes "ON (w/o Beep)" and 2 writes "ON (w/ Beep)". Only the
            ' two ON choices update mstrEncryptionOnly.
            Select Case Index
                Case 0
                    txtEncryptionOnly(mintCurrentIndex).Text = "OFF"

                Case 1, 2
                    ' Both ON choices are refused for a row whose txtDigiAna at mintCurrentIndex +
                    ' 1 reads "Analog".
                    If txtDigiAna(mintCurrentIndex + 1).Text = "Analog" Then

                        If gintSoundOnOff <> 0 Then glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrAttention, 2)
                        strPara = LoadResString(10081)
                        gintResult = MsgBox(strPara, 48, "optEncryptionOnly_CheckedChanged")

                        txtEncryptionOnly(mintCurrentIndex).Text = mstrEncryptionOnly
                        txtEncryptionOnly(mintCurrentIndex).Focus()

                        ' The refusal exits before focus moves, so the option frame stays visible.
                        Exit Sub
                    End If

                    If Index = 1 Then
                        txtEncryptionOnly(mintCurrentIndex).Text = "ON (w/o Beep)"
                    Else
                        txtEncryptionOnly(mintCurrentIndex).Text = "ON (w/ Beep)"
                    End If
                    mstrEncryptionOnly = txtEncryptionOnly(mintCurrentIndex).Text
            End Select

            gobjAfterCont = blnValidControl(mintCurrentIndex, txtEncryptionOnly(mintCurrentIndex).Tag, 1)
            gobjAfterCont(mintCurrentIndex).Focus()
            gobjAfterCont = Nothing

            fraEncryptionOnly.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only when attached with AddHandler or called directly.
    ''' </summary>
    Private Sub optEncryptionOnly_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = optEncryptionOnly.GetIndex(eventSender)
        optEncryptionOnly_CheckedChanged(optEncryptionOnly.Item(Index), New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Two named results, OK = 0 and NG = 1.
    ''' </summary>
    Private Enum mACTION_
        OK = 0
        NG = 1
    End Enum

    ''' <summary>
    ''' Pairs an Integer field with a Byte field.
    ''' </summary>
    Private Structure mCOUNTER_
        Dim PROGRAMBLE As Integer
        Dim SWALLOW As Byte
    End Structure

    ''' <summary>
    ''' Same values as the literal 1 and -1 direction arguments passed to blnValidControl and
    ''' blnCurSolCtrl above.
    ''' </summary>
    Private Enum mDIRECTION_
        PLUS = 1
        MINUS = -1
    End Enum

    ''' <summary>
    ''' Its field names match the members of the mRANGE_ enums, so one enum's three values can be
    ''' copied into one instance.
    ''' </summary>
    Private Structure mFREQ_RANGE_
        Dim RANGE As Double
        Dim PRES_LOW As Single
        Dim PRES_HIGH As Single
    End Structure

    ''' <summary>
    ''' Names three choices with the values 0, 1 and 2.
    ''' </summary>
    Private Enum mRADIO_
        MAP_59KS = 0
        MAP_6KEN = 1
        MAP_51BS = 2
    End Enum

    ''' <summary>
    ''' Same three values as mRANGE_59KS_ and mRANGE_71BS_.
    ''' </summary>
    Private Enum mRANGE_51BS_
        RANGE = 300000000
        PRES_LOW = 128
        PRES_HIGH = 64
    End Enum

    Private Enum mRANGE_59KS_
        RANGE = 300000000
        PRES_LOW = 128
        PRES_HIGH = 64
    End Enum

    ''' <summary>
    ''' RANGE is one fifth of the other range enums (60000000 against 300000000), and PRES_LOW and
    ''' PRES_HIGH are half of theirs (64 and 32 against 128 and 64).
    ''' </summary>
    Private Enum mRANGE_6KEN_
        RANGE = 60000000
        PRES_LOW = 64
        PRES_HIGH = 32
    End Enum

    Private Enum mRANGE_71BS_
        RANGE = 300000000
        PRES_LOW = 128
        PRES_HIGH = 64
    End Enum

    ''' <summary>
    ''' TX is 0 and RX is 1.
    ''' </summary>
    Private Enum mRXTX_
        TX = 0
        RX = 1
    End Enum
End Class
