' Validates and normalises the NAC and TGID entries on each row of the automatic-setting grid.
' KeyPress handlers filter characters and build a raw keystroke buffer (mstrInputNAC or
' mstrInputTGID). Leave, or Enter in KeyUp, hands that buffer to InputDataCheck. It parses a
' decimal or "$"-prefixed hex value, applies range and special-value rules, and stores the
' accepted decimal in mstrDecNAC or mstrDecTGID before ConvDecString rewrites the box. Enter and
' KeyDown handlers hide the floating option frames, run blnInputCheck, and send focus back to the
' frequency box while the row has no frequency; mintCurrentIndex, set on Enter, names the row that
' validation and navigation use.
Option Strict Off
Option Explicit On

Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class frmAutoSet
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Records the entered row in mintCurrentIndex, which InputDataCheck later uses for its
    ''' txtMode, txtNAC and txtThrough lookups, so it must be set before any validation on this row.
    ''' </summary>
    Private Sub txtNAC2_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtNAC2.Enter
        Dim Index As Short = txtNAC2.GetIndex(eventSender)

        mintCurrentIndex = Index

        ' Closes each pop-up selector frame and the shared help balloon so that no frame from
        ' another column stays open over the NAC box.
        fraMode.Visible = False
        fraWNSelect.Visible = False
        fraScan.Visible = False
        fraTxPower.Visible = False
        fraPMFM.Visible = False
        fraINV.Visible = False
        fraSR.Visible = False
        fraReference.Visible = False
        gfrmChannel.fraHelp.Visible = False
        fraDigiAna.Visible = False
        fraThrough.Visible = False  'ADD 020702
        fraALGID.Visible = False
        fraEncryption.Visible = False  'ADD 020703
        fraEncryptionOnly.Visible = False  'ADD 020706
        gfrmChannel.picShadow.Visible = False  'ADD 0801

        '// Check all items after Channel input
        gblnResult = blnInputCheck(Index)
        ' A row without a frequency cannot take a NAC; focus returns to the frequency box, and the
        ' stored decimal and saved caret position are left untouched.
        If txtFrequency(Index).Text = "" Then
            txtFrequency(Index).Focus()
            Exit Sub
        End If

        If txtNAC2(Index).Text = "" Then
            mstrDecNAC(Index) = ""

        ElseIf Len(txtNAC2(Index).Text) >= 6 Then
            ' Keeps all but the last six characters as the stored decimal value. Text shorter
            ' than six characters is not in the formatted layout, so the stored value is kept.
            mstrDecNAC(Index) = Mid(txtNAC2(Index).Text, 1, Len(txtNAC2(Index).Text) - 6)  'add 080302
        End If

        '// Save information
        mintKeyDownSelPos = txtNAC2(Index).SelectionStart
        ' If the box's right edge lies beyond the visible width of Panel1, the scroll jumps
        ' straight to the far right end rather than stepping; Panel2 is moved by the negative
        ' scroll value so the two stay in step.
        If HScrollBar1.Value + Panel1.Width < (txtNAC2(Index).Left + txtNAC2(Index).Width) Then
            HScrollBar1.Value = Panel2.Width - Panel1.Width - 1
            Panel2.Left = -HScrollBar1.Value
        End If
    End Sub
    ''' <summary>
    ''' Calls blnCurSolCtrl twice, with -1 before the row check and 1 after it; a False from either
    ''' clears gobjCurrentCont and ends handling. The caret position saved between the two calls
    ''' feeds the Left and Right edge tests in KeyUp.
    ''' </summary>
    Private Sub txtNAC2_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtNAC2.KeyDown
        Dim intKeyCode As Short = eventArgs.KeyCode
        ' Dividing KeyData by &H10000 turns the modifier flags into the VB6 shift code: Shift
        ' gives 1, Control 2 and Alt 4, summed when combined.
        Dim intShift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = txtNAC2.GetIndex(eventSender)

        '// Select current control
        gobjCurrentCont = txtNAC2
        If Not blnCurSolCtrl((Index), intKeyCode, intShift, gobjCurrentCont, -1) Then
            gobjCurrentCont = Nothing
            Exit Sub
        End If

        '// Check all items after Channel input
        gblnResult = blnInputCheck(Index)
        If txtFrequency(Index).Text = "" Then
            txtFrequency(Index).Focus()
            Exit Sub
        End If

        ' Captured before the key moves the caret, so KeyUp can tell whether Left was pressed at
        ' position 0 or Right at the end of the text.
        mintKeyDownSelPos = txtNAC2(Index).SelectionStart

        '// Select current control
        gobjCurrentCont = txtNAC2
        If Not blnCurSolCtrl((Index), intKeyCode, intShift, gobjCurrentCont, 1) Then
            gobjCurrentCont = Nothing
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' InputDataCheck parses the buffer mstrInputNAC, not the box text. The buffer restarts on the
    ''' first character or when typing over a selection, and grows by one upper-case character per
    ''' accepted key. A rejected key sets intKeyAscii to 0 and is swallowed through Handled.
    ''' </summary>
    Private Sub txtNAC2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtNAC2.KeyPress
        Dim Index As Short = txtNAC2.GetIndex(eventSender)
        Dim intKeyAscii As Short = Asc(eventArgs.KeyChar)

        ' Backspace drops the buffer's last character whatever the caret position, and the key
        ' still reaches the box.
        If intKeyAscii = 8 Then   'BackSpace
            If Len(mstrInputNAC) > 0 Then
                mstrInputNAC = Mid(mstrInputNAC, 1, Len(mstrInputNAC) - 1)
            End If
        Else
            ' The first character (empty box, or a selection about to be replaced) may only be a
            ' digit or "$"; "$" switches the entry to hexadecimal.
            If Len(txtNAC2(Index).Text) = 0 Or (Len(txtNAC2(Index).Text) <> 0 And txtNAC2(Index).SelectionLength <> 0) Then
                If InStr("0123456789$", Chr(intKeyAscii)) = 0 Then
                    intKeyAscii = 0
                Else
                    mstrInputNAC = UCase(Chr(intKeyAscii))
                End If

            Else
                ' Hex entry allows "$" plus three hex digits, since the length is checked before
                ' the key is added; "$FFF" is 4095, the NAC limit. Lower-case letters pass here,
                ' the buffer stores them upper-cased, and KeyUp upper-cases the box.
                If Mid(txtNAC2(Index).Text, 1, 1) = "$" Then
                    If Len(txtNAC2(Index).Text) < 4 Then
                        If InStr("0123456789ABCDEFabcdef", Chr(intKeyAscii)) = 0 Then
                            intKeyAscii = 0
                        Else
                            mstrInputNAC = mstrInputNAC & UCase(Chr(intKeyAscii))

                        End If
                    Else
                        intKeyAscii = 0
                    End If
                Else
                    ' Decimal entry allows up to four digits, so values such as 9999 get through
                    ' typing and are then rejected by the 4095 limit in InputDataCheck.
                    If Len(txtNAC2(Index).Text) < 4 Then
                        If InStr("0123456789", Chr(intKeyAscii)) = 0 Then
                            intKeyAscii = 0
                        Else
                            mstrInputNAC = mstrInputNAC & UCase(Chr(intKeyAscii))

                        End If
                    Else
                        intKeyAscii = 0
                    End If
                End If
            End If
        End If

        If intKeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    Private Sub txtNAC2_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtNAC2.KeyUp
        Dim intKeyCode As Short = eventArgs.KeyCode
        Dim intShift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = txtNAC2.GetIndex(eventSender)
        Dim nIndex As Short
        Dim intCursorPosition As Integer 'ADD 080302


        ' Setting Text resets the caret, so the position is saved and restored around upper-casing
        ' a typed hex letter. Enter validates by calling the Leave handler directly. When focus
        ' later really leaves, the buffer is already empty, so InputDataCheck returns True without
        ' parsing again.
        If System.Windows.Forms.Keys.A <= intKeyCode And intKeyCode <= System.Windows.Forms.Keys.F Then   '// [A] to [F] keys
            intCursorPosition = txtNAC2(Index).SelectionStart
            txtNAC2(Index).Text = txtNAC2(Index).Text.ToUpper()
            txtNAC2(Index).SelectionStart = intCursorPosition
        ElseIf intKeyCode = System.Windows.Forms.Keys.Enter Then
            '// The [Enter] key
            txtNAC2_Leave(eventSender, eventArgs)

        ElseIf intKeyCode = System.Windows.Forms.Keys.Left And mintKeyDownSelPos = 0 Then   '// The [Left] key
            ' Left at caret 0 (as saved by KeyDown) moves out of the box. The previous and next
            ' valid controls for this row and Tag are looked up, blnSetCursor picks the target
            ' from the key code, and the shared globals are cleared afterwards.
            nIndex = mintCurrentIndex
            gobjCurrentCont = txtNAC2(Index)
            gobjBeforeCont = blnValidControl(mintCurrentIndex, txtNAC2(Index).Tag, -1)
            gobjAfterCont = blnValidControl(nIndex, txtNAC2(Index).Tag, 1)
            gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(nIndex), intKeyCode)
            gobjCurrentCont = Nothing
            gobjBeforeCont = Nothing
            gobjAfterCont = Nothing

        ElseIf intKeyCode = System.Windows.Forms.Keys.Right And mintKeyDownSelPos = Len(txtNAC2(Index).Text) Then
            '// The [Right] key
            gobjCurrentCont = txtNAC2(Index)
            ' Right with the caret at the end of the text focuses the next valid control on the
            ' same row.
            gobjAfterCont = blnValidControl(Index, txtNAC2(Index).Tag, 1)
            gobjAfterCont(Index).Focus()
            gobjCurrentCont = Nothing
            gobjAfterCont = Nothing
        ElseIf intKeyCode = System.Windows.Forms.Keys.Up Or intKeyCode = System.Windows.Forms.Keys.Down Then   '// The [Up] & [Down] key   'ADD 080302
            ' Up and Down select the whole text, so the next keystroke replaces it and restarts
            ' the input buffer in KeyPress.
            txtNAC2(Index).SelectionStart = 0
            txtNAC2(Index).SelectionLength = Len(txtNAC2(Index).Text)
        End If
    End Sub
    ''' <summary>
    ''' cmd 1 makes InputDataCheck compare against txtNAC and reject 3966 and 3967 outright. On
    ''' failure the box is rebuilt from the last accepted decimal and fully selected for retyping.
    ''' In both paths the buffer is cleared, so the next keystroke starts a new entry.
    ''' </summary>
    Private Sub txtNAC2_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtNAC2.Leave
        Dim Index As Short = txtNAC2.GetIndex(eventSender)

        If InputDataCheck(Index, 1) Then    '// Input checking     '//0 : mode check ;  1: AutoSet
            '// Decimal -> Hexadecimal
            If gstrRadioSelect = 0 Then txtNAC2(Index).Text = ConvDecString(mstrDecNAC(Index), 3)
        Else
            '// Index number check
            txtNAC2(Index).Text = ConvDecString(mstrDecNAC(Index), 3)
            txtNAC2(Index).SelectionStart = 0
            txtNAC2(Index).SelectionLength = Len(txtNAC2(Index).Text)
        End If

        '// Save information
        mstrInputNAC = ""

    End Sub
    Private Sub txtNAC2_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtNAC2.MouseUp
        ' Converts to VB6-style values: dividing Button by &H100000 gives 1 for left and 2 for
        ' right, and X and Y become twips.
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        Dim Index As Short = txtNAC2.GetIndex(eventSender)

        If gfrmChannel.fraHelp.Visible Then
            gfrmChannel.fraHelp.Visible = False
            gfrmChannel.picShadow.Visible = False
        End If

        ' Any click selects the whole text, so typing replaces the value and KeyPress restarts the
        ' buffer.
        txtNAC2(Index).SelectionStart = 0
        txtNAC2(Index).SelectionLength = Len(txtNAC2(Index).Text)

        Exit Sub

    End Sub
    ''' <summary>
    ''' Matches the NAC Enter handler, except that it also hides the CTC and DCS frames of the
    ''' selected radio on gfrmChannel. The scroll also moves by mintDeltaScroll in the needed
    ''' direction instead of jumping to the end.
    ''' </summary>
    Private Sub txtTGID_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTGID.Enter
        Dim Index As Short = txtTGID.GetIndex(eventSender)

        mintCurrentIndex = Index

        fraMode.Visible = False
        fraWNSelect.Visible = False
        fraScan.Visible = False
        fraTxPower.Visible = False
        fraPMFM.Visible = False
        fraINV.Visible = False
        fraSR.Visible = False
        fraReference.Visible = False
        gfrmChannel.fraCTC(gstrRadioSelect).Visible = False
        gfrmChannel.fraDCS(gstrRadioSelect).Visible = False
        gfrmChannel.fraHelp.Visible = False
        fraDigiAna.Visible = False
        fraThrough.Visible = False  'ADD 020702
        fraALGID.Visible = False
        fraLCEncryption.Visible = False  'ADD 020703
        fraEncryptionOnly.Visible = False  'ADD 020706
        gfrmChannel.picShadow.Visible = False  'ADD 0801

        '// Check all items after Channel input
        gblnResult = blnInputCheck(Index)
        If txtFrequency(Index).Text = "" Then
            txtFrequency(Index).Focus()
            Exit Sub

        ElseIf HScrollBar1.Value + Panel1.Width < (txtTGID(Index).Left + txtTGID(Index).Width) Then
            ' A right edge past the visible area steps right, and a left edge before the scroll
            ' value steps left; only one step of mintDeltaScroll is taken per entry.
            HScrollBar1.Value = HScrollBar1.Value + mintDeltaScroll
            Panel2.Left = -HScrollBar1.Value
        ElseIf txtTGID(Index).Left < HScrollBar1.Value Then
            HScrollBar1.Value = HScrollBar1.Value - mintDeltaScroll
            Panel2.Left = -HScrollBar1.Value
        End If
    End Sub
    ''' <summary>
    ''' Unlike the NAC KeyDown handler, only the leading blnCurSolCtrl call with -1 is made and no
    ''' caret position is saved, so TGID navigation in KeyUp does not depend on caret edges.
    ''' </summary>
    Private Sub txtTGID_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtTGID.KeyDown
        Dim intKeyCode As Short = eventArgs.KeyCode
        Dim intShift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = txtTGID.GetIndex(eventSender)


        '// Select current control
        gobjCurrentCont = txtTGID
        If Not blnCurSolCtrl((Index), intKeyCode, intShift, gobjCurrentCont, -1) Then
            gobjCurrentCont = Nothing
            Exit Sub
        End If

        '// Check all items after Channel input
        gblnResult = blnInputCheck(Index)
        If txtFrequency(Index).Text = "" Then
            txtFrequency(Index).Focus()
            Exit Sub

        End If
    End Sub
    Private Sub txtTGID_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtTGID.KeyPress
        Dim Index As Short = txtTGID.GetIndex(eventSender)
        Dim intKeyAscii As Short = Asc(eventArgs.KeyChar)

        If intKeyAscii = 8 Then   'BackSpace
            If Len(mstrInputTGID) > 0 Then
                mstrInputTGID = Mid(mstrInputTGID, 1, Len(mstrInputTGID) - 1)
            End If
        Else
            ' The first character excludes "0", so a decimal TGID cannot start with zero; "$0"
            ' still reaches InputDataCheck and is rejected there as 0.
            If Len(txtTGID(Index).Text) = 0 Or (Len(txtTGID(Index).Text) <> 0 And txtTGID(Index).SelectionLength <> 0) Then
                If InStr("123456789$", Chr(intKeyAscii)) = 0 Then
                    intKeyAscii = 0
                Else
                    mstrInputTGID = UCase(Chr(intKeyAscii))
                End If

            Else
                If Mid(txtTGID(Index).Text, 1, 1) = "$" Then
                    ' Hex entry allows "$" plus up to four hex digits; "$FFFF" is 65535, the TGID
                    ' upper limit.
                    If Len(txtTGID(Index).Text) < 5 Then
                        If InStr("0123456789ABCDEFabcdef", Chr(intKeyAscii)) = 0 Then
                            intKeyAscii = 0
                        Else
                            mstrInputTGID = mstrInputTGID & UCase(Chr(intKeyAscii))

                        End If
                    Else
                        intKeyAscii = 0
                    End If
                Else
                    ' Up to five decimal digits are allowed, so 65536 to 99999 can be typed and
                    ' are rejected by InputDataCheck.
                    If Len(txtTGID(Index).Text) < 5 Then
                        If InStr("0123456789", Chr(intKeyAscii)) = 0 Then
                            intKeyAscii = 0
                        Else
                            mstrInputTGID = mstrInputTGID & UCase(Chr(intKeyAscii))

                        End If
                    Else
                        intKeyAscii = 0
                    End If
                End If
            End If
        End If

        If intKeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub
    Private Sub txtTGID_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtTGID.KeyUp
        Dim intKeyCode As Short = eventArgs.KeyCode
        Dim intShift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = txtTGID.GetIndex(eventSender)
        Dim nIndex As Short
        Dim intCursorPosition As Integer 'ADD 080302


        If System.Windows.Forms.Keys.A <= intKeyCode And intKeyCode <= System.Windows.Forms.Keys.F Then   '// [A] to [F] keys
            intCursorPosition = txtTGID(Index).SelectionStart
            txtTGID(Index).Text = txtTGID(Index).Text.ToUpper()
            txtTGID(Index).SelectionStart = intCursorPosition
        ElseIf intKeyCode = System.Windows.Forms.Keys.Enter Then   '// The [Enter] key
            ' Enter does nothing while the row's txtKEYID is empty, and the navigation below is
            ' skipped too.
            If txtKEYID(Index).Text = "" Then
                Exit Sub
            End If
            ' Repeats the txtTGID_Leave logic with width 4 instead of calling that handler.
            If InputDataCheck(Index, 2) Then   '// Input checking
                If gstrRadioSelect = 0 Then   '// Decimal -> Hexadecimal
                    txtTGID(Index).Text = ConvDecString(mstrDecTGID(Index), 4)
                End If
            Else '// Index number check
                txtTGID(Index).Text = ConvDecString(mstrDecTGID(Index), 4)
            End If

            '// Save information
            mstrInputTGID = ""
        End If

        ' Unlike the NAC handler, this navigation runs for every key that reaches this point,
        ' including A to F and Enter; blnSetCursor receives the key code to decide whether and
        ' where to move.
        nIndex = mintCurrentIndex  'ADD 080302
        gobjCurrentCont = txtTGID(Index)
        gobjBeforeCont = blnValidControl(mintCurrentIndex, txtTGID(Index).Tag, -1)
        gobjAfterCont = blnValidControl(nIndex, txtTGID(Index).Tag, 1)
        gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(nIndex), intKeyCode)
        gobjCurrentCont = Nothing
        gobjBeforeCont = Nothing
        gobjAfterCont = Nothing
        ' The selection is applied after blnSetCursor, to the box this event came from.
        If intKeyCode = System.Windows.Forms.Keys.Up Or intKeyCode = System.Windows.Forms.Keys.Down Then   '// The [Up] & [Down] key  ADD 080302
            txtTGID(Index).SelectionStart = 0
            txtTGID(Index).SelectionLength = Len(txtTGID(Index).Text)
        End If
    End Sub
    ''' <summary>
    ''' cmd 2 validates mstrInputTGID against 1 to 65535. Failure restores the last accepted decimal
    ''' but, unlike the NAC handler, does not select the text.
    ''' </summary>
    Private Sub txtTGID_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTGID.Leave
        Dim Index As Short = txtTGID.GetIndex(eventSender)

        If InputDataCheck(Index, 2) Then   '// Input checking
            If gstrRadioSelect = 0 Then   '// Decimal -> Hexadecimal
                txtTGID(Index).Text = ConvDecString(mstrDecTGID(Index), 4)
            End If
        Else '// Index number check
            txtTGID(Index).Text = ConvDecString(mstrDecTGID(Index), 4)
        End If

        '// Save information
        mstrInputTGID = ""

    End Sub
    ''' <summary>
    ''' Clicking closes the help balloon and its shadow, then selects all text, as the NAC handler
    ''' does.
    ''' </summary>
    Private Sub txtTGID_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtTGID.MouseUp
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        Dim Index As Short = txtTGID.GetIndex(eventSender)

        If gfrmChannel.fraHelp.Visible Then
            gfrmChannel.fraHelp.Visible = False
            gfrmChannel.picShadow.Visible = False  'ADD 0801
        End If
        txtTGID(Index).SelectionStart = 0
        txtTGID(Index).SelectionLength = Len(txtTGID(Index).Text)

    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    '   Name    : InputDataCheck
    '
    '   Input   :   intIndex        = Current control index. [Integer]
    '               intCmd    : Command ( 0 = Mode Check )
    '   Return  : True = Appropriate,  False = Inappropriate. [Boolean]
    '
    '   Comment : Check input data on NAC, TGID.
    '
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Function InputDataCheck(ByVal Index As Short, ByVal cmd As Short) As Boolean

        ' Any conversion error returns False with no message. For example, a buffer of just "$"
        ' yields CInt("&H"), which throws; the stored decimal stays unchanged.
        On Error GoTo Error_Renamed
        Dim strTempStatheta As String
        Dim strTempTGID As String
        Dim lngTempStathetaPRV As Integer
        Dim strKeyHex As String
        Dim strWork As String

        ' cmd 0 and 1 share the NAC rules and differ only in which box supplies the comparison
        ' value; cmd 2 checks TGID, and any other cmd falls through to True.
        Select Case cmd
            Case 0, 1 ' NAC Check
                ' An empty buffer (nothing typed, or all of it backspaced away) skips validation,
                ' and the field passes unchanged.
                If mstrInputNAC <> "" Then
                    '// String -> Numeric
                    If Mid(mstrInputNAC, 1, 1) = "$" Then
                        ' Worked example: "$F7F" gives strKeyHex "F7F", "&HF7F" converts to 3967,
                        ' and the value is kept as the string "3967".
                        strKeyHex = Mid(mstrInputNAC, 2, Len(mstrInputNAC) - 1)
                        strTempStatheta = CStr(CInt("&H" & strKeyHex))
                    Else
                        strTempStatheta = CStr(CInt(mstrInputNAC))
                    End If
                    ' When the comparison box is not empty, three characters starting four from
                    ' the end of its text are read as hex into lngTempStathetaPRV. The value stays
                    ' 0 for an empty box, and the duplicate test below also requires strWork to be
                    ' non-empty.
                    If cmd = 0 Then
                        strWork = txtNAC2(mintCurrentIndex).Text
                        If strWork <> "" Then
                            lngTempStathetaPRV = CInt("&H" & Mid(strWork, Len(strWork) - 3, 3))
                        End If

                    Else
                        strWork = txtNAC(mintCurrentIndex).Text
                        If strWork <> "" Then
                            lngTempStathetaPRV = CInt("&H" & Mid(strWork, Len(strWork) - 3, 3))
                        End If
                    End If

                    '   check of the NAC code
                    If Index Mod 2 = 0 Then
                        ' An even index is rejected when the value is over 4095, or equals the
                        ' non-empty comparison value, or is 3967 outside "Rpt" mode, or is 3966 or
                        ' 3967 under cmd 1. The 3966 and 3967 branches below are therefore reached
                        ' only with cmd 0. Rejection plays the information sound if enabled, shows
                        ' resource string 10082 and returns False without storing.
                        If CInt(strTempStatheta) > 4095 Or (CInt(strTempStatheta) = lngTempStathetaPRV And strWork <> "") _
                           Or (CInt(strTempStatheta) = 3967 And txtMode(mintCurrentIndex).Text <> "Rpt") _
                           Or (CInt(strTempStatheta) = 3967 And cmd = 1) _
                           Or (CInt(strTempStatheta) = 3966 And cmd = 1) Then 'ADD 0809,0810
                            '// Media player
                            If gintSoundOnOff Then
                                '// WAV File existence check.
                                glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                            End If
                            strTempTGID = VB6.LoadResString(10082)
                            gintResult = MsgBox(strTempTGID, MsgBoxStyle.Information, "InputDataCheck")
                            InputDataCheck = False
                            Exit Function
                        End If
                        ' 3967 in "Rpt" mode sets the following row's txtThrough to ON, then
                        ' empties, disables and greys the box (&HC0C0C0); mstrDecNAC, set just
                        ' below, still holds the value.
                        If CInt(strTempStatheta) = 3967 And txtMode(mintCurrentIndex).Text = "Rpt" Then 'ADD 0810
                            txtThrough(mintCurrentIndex + 1).Text = "ON"
                            gintResult = MsgBox("Repeat any NAC ($F7F), NAC pass-thru set to ON", MsgBoxStyle.Information, "InputDataCheck")
                            txtNAC2(Index).Text = ""
                            txtNAC2(Index).Enabled = False
                            txtNAC2(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        ElseIf CInt(strTempStatheta) = 3966 And txtMode(mintCurrentIndex).Text = "Rpt" Then
                            ' 3966 in "Rpt" mode is stored as 3967 with pass-through OFF, so both
                            ' inputs end as the same stored NAC and differ only in the txtThrough
                            ' setting.
                            strTempStatheta = "3967"
                            txtThrough(mintCurrentIndex + 1).Text = "OFF"
                            gintResult = MsgBox("Repeat any NAC ($F7F), NAC pass-thru set to OFF", MsgBoxStyle.Information, "InputDataCheck")
                            txtNAC2(Index).Text = ""
                            txtNAC2(Index).Enabled = False
                            txtNAC2(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        ElseIf CInt(strTempStatheta) = 3966 And txtMode(mintCurrentIndex).Text <> "Rpt" Then 'ADD 0810
                            gintResult = MsgBox("RX any NAC ($F7E)", MsgBoxStyle.Information, "InputDataCheck")
                            txtNAC2(Index).Text = ""
                            txtNAC2(Index).Enabled = False
                            txtNAC2(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        Else
                            ' An ordinary NAC resets pass-through to OFF and re-enables the box
                            ' with a white background, undoing any earlier special value.
                            txtThrough(mintCurrentIndex + 1).Text = "OFF" 'ADD 0831
                            txtNAC2(Index).Enabled = True
                            txtNAC2(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
                        End If
                        mstrDecNAC(Index) = strTempStatheta
                    Else
                        ' Odd indexes have no duplicate or mode rule: values over 4095, 3966 and
                        ' 3967 are all rejected with resource string 10032.
                        If CInt(strTempStatheta) > 4095 _
                           Or CInt(strTempStatheta) = 3966 _
                           Or CInt(strTempStatheta) = 3967 Then
                            '// Media player
                            If gintSoundOnOff Then
                                '// WAV File existence check.
                                glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                            End If
                            strTempTGID = VB6.LoadResString(10032)
                            gintResult = MsgBox(strTempTGID, MsgBoxStyle.Information, "InputDataCheck")
                            InputDataCheck = False
                            Exit Function
                        Else
                            mstrDecNAC(Index) = strTempStatheta
                        End If
                    End If
                End If

            Case 2
                ' A TGID must be 1 to 65535: "$FFFF" gives 65535 and passes, while "65536" or "$0"
                ' fail with resource string 10032 and leave mstrDecTGID unchanged.
                If mstrInputTGID <> "" Then
                    '// String -> Numeric
                    If Mid(mstrInputTGID, 1, 1) = "$" Then     ' ("F001") -> Hexa (16 --> Dec)
                        strKeyHex = Mid(mstrInputTGID, 2, Len(mstrInputTGID) - 1)
                        strTempStatheta = CStr(CInt("&H" & strKeyHex))

                    Else
                        strTempStatheta = CStr(CInt(mstrInputTGID))
                    End If
                    '   check of the TGID range
                    If CInt(strTempStatheta) > 65535 Or CInt(strTempStatheta) = 0 Then
                        '// Media player
                        If gintSoundOnOff Then
                            '// WAV File existence check.
                            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                        End If
                        strTempTGID = VB6.LoadResString(10032)
                        gintResult = MsgBox(strTempTGID, MsgBoxStyle.Information, "InputDataCheck")
                        InputDataCheck = False
                        Exit Function
                    End If
                    ' Reached only after the range check passes; mstrDecTGID keeps the decimal
                    ' string that the Leave and Enter paths pass to ConvDecString.
                    mstrDecTGID(Index) = strTempStatheta
                End If
        End Select

        InputDataCheck = True
        Exit Function

Error_Renamed:
        InputDataCheck = False

    End Function
End Class
