' Runs the auto-setting dialog for channel rows: a frequency, a prescaler and a reference step per
' row, with other per-row fields that are only tabbable once a frequency is set. The constructor
' sizes the buffers, reads the model IF and passes it to the shared channel helpers, while
' DefInstance gives one reusable form. Focus moves between fields through the Enter, KeyDown and
' KeyUp handlers and the shared cursor helpers, using the shared gobj* control slots. Entering a
' blank row's reference opens a picker frame, and picking an option writes its step into that row.
' The OK button runs blnChannelSet while the channel editor's mblnAutoSetting flag is raised.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class frmAutoSet
	Inherits System.Windows.Forms.Form

    'dimensions for any variable that are used for multiple purposes and event procedures

    Public Sub New()
        MyBase.New()
        ' The tone tables hold 56 and 105 entries, and the NAC and TGID buffers one per row.
        ReDim mstrFixedCTC(55)
        ReDim mstrFixedDCS(104)
        ReDim mstrDecNAC(1)
        ReDim mstrDecTGID(1)
        ' CheckedChanged returns early while this flag is True, so option buttons that the
        ' designer code checks during InitializeComponent write no reference value.
        mblnInitializing = True
        InitializeComponent()
        mblnInitializing = False

        ' Prefixes a fixed label and a dash to the title set by the designer.
        Text = "FR9000 Programmer" & "-" & Text
        ' gstrColorCode is read with Val as an OLE colour, and the form and the button frame get
        ' the same background.
        BackColor = System.Drawing.ColorTranslator.FromOle(Val(gstrColorCode))
        fraAction.BackColor = System.Drawing.ColorTranslator.FromOle(Val(gstrColorCode))
        ' Two rows: the RX start row 0 and the TX start row 1.
        mintShowMaxLine = 1
        ' The same step the channel editor scrolls by; the scroll loops need it above 0.
        mintDeltaScroll = 100 * (System.Windows.Forms.Form.GetAutoScaleSize(Me.Font).Width / 5.43789673)
        ' The IF of the model, read as the channel editor reads it.
        Select Case gstrRadioSelect
            ' Matched as strings here, while later handlers compare gstrRadioSelect with the
            ' numbers 0 and 2. VB converts "2" = 2 to True, so both forms agree. Any other value
            ' leaves the IF unset.
            Case "0"
                gblnResult = blnChanIniSet(gtypRM71BS(gbytMemoryMap(97)).MODEL_IF)
            Case "1"
                gblnResult = blnChanIniSet(gtypRM6Ken(gbytMemoryMap(1016)).MODEL_IF)
            Case "2"
                gblnResult = blnChanIniSet(gtypRM51BS(gbytMemoryMap(1016)).MODEL_IF)
        End Select
        gblnResult = blnChanLabChange(1000)
        gblnResult = blnChanLabColor(gstrColorCode)
    End Sub

	''' <summary>
	''' Lazily builds one shared instance and builds a new one if the old one was disposed, so
	''' reopening after Close works. The setter lets callers replace or clear the instance.
	''' </summary>
	Public Shared Property DefInstance() As frmAutoSet
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				' Raised only while the constructor runs, so other code can tell that the default
				' instance is being built.
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmAutoSet()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmAutoSet)
			m_vb6FormDefInstance = Value
		End Set
	End Property

    Private Sub frmAutoSet_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Activated fires each time the form regains focus. mblnCancelActivate makes this setup run
    ''' only on the first pass, so later activations do not pull focus back to row 0.
    ''' </summary>
    Private Sub frmAutoSet_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated

        If mblnCancelActivate = True Then Exit Sub

        ' The ?. skips SetData when GetDataObject returns Nothing.
        System.Windows.Forms.Clipboard.GetDataObject?.SetData(CStr(8), Nothing) 'clear clipboard
        txtFrequency(0).Focus()
        ' Both slots start on the row 0 frequency box, which is the concrete control behind
        ' txtFrequency(0).
        mobjCur = _txtFrequency_0
        mobjFrom = _txtFrequency_0

        mblnCancelActivate = True

    End Sub

    ''' <summary>
    ''' Button 0 closes the form. Button 1 applies the auto setting with a wait cursor, and the form
    ''' stays open when blnChannelSet returns False.
    ''' </summary>
    Private Sub CmdAction_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdAction.Click
        Dim Index As Short = CmdAction.GetIndex(eventSender)

        Select Case Index
            Case 0
                Me.Close()

            Case 1
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                ' The channel editor's flag stays raised for the whole blnChannelSet call and is
                ' cleared afterwards whether or not the call succeeded, including after Me.Close.
                gfrmChannel.mblnAutoSetting = True
                If blnChannelSet = True Then
                    Me.Close()
                End If
                gfrmChannel.mblnAutoSetting = False
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End Select

    End Sub


    ''' <summary>
    ''' The channel editor's CTC and DCS frames are indexed by the radio selection, so only the
    ''' current model's pair is hidden.
    ''' </summary>
    Private Sub frmAutoSet_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        gfrmChannel.fraHelp.Visible = False
        gfrmChannel.picShadow.Visible = False
        gfrmChannel.fraCTC(gstrRadioSelect).Visible = False
        gfrmChannel.fraDCS(gstrRadioSelect).Visible = False

    End Sub

    ''' <summary>
    ''' Only Enter is swallowed, and it resets the box's MaxLength to 5. Every other key passes
    ''' through unchanged.
    ''' </summary>
    Private Sub txtCTCSS_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtCTCSS.KeyPress
        Dim Index As Short = txtCTCSS.GetIndex(eventSender)
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)


        If KeyAscii = 13 Then
            KeyAscii = 0
            txtCTCSS(Index).MaxLength = 5
        End If

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    Private Sub txtCTCSS2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtCTCSS2.KeyPress
        Dim Index As Short = txtCTCSS2.GetIndex(eventSender)
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        If KeyAscii = 13 Then
            KeyAscii = 0
            txtCTCSS2(Index).MaxLength = 5
        End If

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub


    ''' <summary>
    ''' Same as the CTCSS handler, but the DCS code length is 3.
    ''' </summary>
    Private Sub txtDCS_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtDCS.KeyPress
        Dim Index As Short = txtDCS.GetIndex(eventSender)
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        If KeyAscii = 13 Then
            KeyAscii = 0
            txtDCS(Index).MaxLength = 3
        End If

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' The prescaler never keeps focus from Enter. It hides every picker frame and passes focus to
    ''' the same row's reference box, whose own Enter may pass it on to the frequency box.
    ''' </summary>
    Private Sub txtPrescaler_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrescaler.Enter
        Dim Index As Short = txtPrescaler.GetIndex(eventSender)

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

        gfrmChannel.fraCTC(gstrRadioSelect).Visible = False
        gfrmChannel.fraDCS(gstrRadioSelect).Visible = False
        gfrmChannel.fraHelp.Visible = False
        gfrmChannel.picShadow.Visible = False
        fraDigiAna.Visible = False

        fraThrough.Visible = False
        fraALGID.Visible = False
        fraEncryption.Visible = False
        fraEncryptionOnly.Visible = False

        txtReference(Index).Focus()

    End Sub

    Private Sub txtPrescaler_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtPrescaler.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        ' KeyData's modifier bits divided by &H10000 give 1 for Shift, 2 for Control and 4 for
        ' Alt, the VB6 Shift mask.
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = txtPrescaler.GetIndex(eventSender)

        ' The whole prescaler array is stored, so blnCurSolCtrl can address other rows by Index.
        ' On False the slot is cleared, so the later KeyUp gets Nothing.
        gobjCurrentCont = txtPrescaler
        If blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, 1) = True Then
        Else
            gobjCurrentCont = Nothing
            Exit Sub
        End If

    End Sub

    Private Sub txtPrescaler_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtPrescaler.KeyUp
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = txtPrescaler.GetIndex(eventSender)

        ' The neighbours passed to blnSetCursor are this row's prescaler and its reference box.
        ' All three shared slots are cleared afterwards so no control reference outlives the
        ' keystroke.
        gobjBeforeCont = txtPrescaler(Index)
        gobjAfterCont = txtReference(Index)
        'solve cursor when key press up
        gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont, gobjAfterCont, KeyCode)
        gobjCurrentCont = Nothing
        gobjBeforeCont = Nothing
        gobjAfterCont = Nothing

    End Sub

    Private Sub txtPrescaler_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtPrescaler.MouseUp
        ' MouseButtons.Left (&H100000) divided by &H100000 gives 1, Right gives 2 and Middle gives
        ' 4, the VB6 Button values.
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        Dim Index As Short = txtPrescaler.GetIndex(eventSender)


        If gfrmChannel.fraHelp.Visible = True Then
            gfrmChannel.fraHelp.Visible = False
            gfrmChannel.picShadow.Visible = False
        End If

    End Sub


    ''' <summary>
    ''' The reference picker opens only for rows whose frequency is blank. A filled row sends focus
    ''' straight back to its frequency box.
    ''' </summary>
    Private Sub txtReference_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtReference.Enter
        Dim Index As Short = txtReference.GetIndex(eventSender)

        mintCurrentIndex = Index

        fraMode.Visible = False
        fraWNSelect.Visible = False
        fraScan.Visible = False
        fraTxPower.Visible = False
        fraPMFM.Visible = False
        fraINV.Visible = False
        fraSH.Visible = False
        fraSR.Visible = False
        gfrmChannel.fraCTC(gstrRadioSelect).Visible = False
        gfrmChannel.fraDCS(gstrRadioSelect).Visible = False
        gfrmChannel.fraHelp.Visible = False
        gfrmChannel.picShadow.Visible = False
        fraDigiAna.Visible = False

        fraThrough.Visible = False
        fraALGID.Visible = False
        fraEncryption.Visible = False
        fraEncryptionOnly.Visible = False


        If txtFrequency(Index).Text <> "" Then
            txtFrequency(Index).Focus()
            Exit Sub
        End If

        ' mstrReference keeps the value shown before editing, and KeyUp restores it after each
        ' key. Selecting all lets a typed digit replace the whole text.
        mstrReference = txtReference(Index).Text
        txtReference(Index).SelectionStart = 0
        txtReference(Index).SelectionLength = Len(txtReference(Index).Text)


        ' While this is 1, CheckedChanged ignores option changes, so subOptionSelect can set the
        ' buttons without writing a new reference value.
        mintEventAction = 1
        fraReference.Visible = True

        'position the reference option box
        fraReference.Top = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(txtReference(Index).Top)) + 270)

        'set the option button
        If gstrRadioSelect = 2 Then
            optReference(0).Visible = True
            Label1(8).Visible = True
        ElseIf gstrRadioSelect = 0 Then
            optReference(0).Visible = True
            Label1(8).Visible = True
        End If

        Call subOptionSelect()
        ' Scrolls back to the left end, where the reference column sits.
        HScrollBar1.Value = 0
        Panel2.Left = 0

    End Sub

    ''' <summary>
    ''' A typed digit picks an option by number instead of staying in the box. Arrows move between
    ''' rows and fields, and other keys go to blnCurSolCtrl.
    ''' </summary>
    Private Sub txtReference_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtReference.KeyUp
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = txtReference.GetIndex(eventSender)
        Dim lngTemp As Short
        Dim lngChar As Short
        Dim strValCompare As String

        lngTemp = KeyCode
        ' Numpad keys 96 to 105 are mapped to the ASCII digits. For example, numpad 3 gives
        ' KeyCode 99, and 99 - 48 = 51, which is Chr(51) = "3". The top-row 3 already has KeyCode
        ' 51.
        If 96 <= lngTemp Then lngTemp = lngTemp - 48
        lngChar = lngTemp
        strValCompare = txtReference(Index).Text
        ' The box text is restored before any test, so the typed character never stays.
        ' strValCompare still holds what was typed, and it equals the digit only when the whole
        ' selection was replaced.
        txtReference(Index).Text = mstrReference

        If strValCompare = Chr(lngChar) Then
            If gstrRadioSelect = 2 Then
                Select Case strValCompare
                    Case "1", "2", "3", "4", "5"
                        ' Unchecking and then checking forces a CheckedChanged with Checked True
                        ' even when the option was already on. Digit n maps to option n - 1, so
                        ' with model 2 the key "4" picks option 3, which is "10.00".
                        optReference(strValCompare - 1).Checked = False
                        optReference(strValCompare - 1).Checked = True
                        Exit Sub
                End Select
            ElseIf gstrRadioSelect = 0 Then
                Select Case strValCompare
                    Case "1", "2", "3", "4", "5", "6"
                        optReference(strValCompare - 1).Checked = False
                        optReference(strValCompare - 1).Checked = True
                        Exit Sub
                End Select
            Else
                Select Case strValCompare
                    ' Under this model only options 1 to 4 carry values, so digits 2 to 5 are the
                    ' only ones accepted.
                    Case "2", "3", "4", "5"
                        optReference(strValCompare - 1).Checked = False
                        optReference(strValCompare - 1).Checked = True
                        Exit Sub
                End Select
            End If
        End If

        If KeyCode = System.Windows.Forms.Keys.Left Then
            ' Row 0 has nothing to its left, so the key is ignored and the text is not reselected.
            If Index = 0 Then Exit Sub

            If txtEncryption(mintCurrentIndex - 1).Enabled = True Then
                txtEncryption(mintCurrentIndex - 1).Focus()
            Else
                ' If the previous row's encryption box is disabled, blnValidControl is asked for a
                ' usable control array in direction -1, and its member for that row gets focus.
                gobjCurrentCont = txtEncryption(mintCurrentIndex - 1)
                gobjAfterCont = blnValidControl(mintCurrentIndex - 1, txtEncryption(mintCurrentIndex - 1).Tag, -1)
                gobjAfterCont(mintCurrentIndex - 1).Focus()
                gobjCurrentCont = Nothing
                gobjAfterCont = Nothing
            End If

            If txtFrequency(0).Text <> "" Then
                ' Scrolls the panel fully to its right end so the previous row's last column is
                ' visible. For example, Panel2.Width 1200 and Panel1.Width 500 give Value 699 and
                ' Left -699.
                HScrollBar1.Value = Panel2.Width - Panel1.Width - 1
                Panel2.Left = 0 - HScrollBar1.Value
            End If

        ElseIf KeyCode = System.Windows.Forms.Keys.Right Then
            txtFrequency(mintCurrentIndex).Focus()
        Else
            gobjCurrentCont = txtReference
            ' When blnCurSolCtrl returns False, the handler exits without reselecting the text.
            If blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, 1) = True Then
            Else
                gobjCurrentCont = Nothing
                Exit Sub
            End If
        End If

        ' Reselects all of the text so the next digit replaces the whole value.
        txtReference(Index).SelectionStart = 0
        txtReference(Index).SelectionLength = Len(txtReference(Index).Text)

    End Sub

    Private Sub txtReference_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtReference.MouseUp
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        Dim Index As Short = txtReference.GetIndex(eventSender)

        If gfrmChannel.fraHelp.Visible = True Then
            gfrmChannel.fraHelp.Visible = False
            gfrmChannel.picShadow.Visible = False
        End If

        ' A click would otherwise leave a caret inside the text, so the text is reselected and the
        ' next digit still replaces all of it.
        txtReference(Index).SelectionStart = 0
        txtReference(Index).SelectionLength = Len(txtReference(Index).Text)

    End Sub

    '-- option button presse
    Private Sub optReference_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optReference.Enter
        Dim Index As Short = optReference.GetIndex(eventSender)
        ' WinForms raises CheckedChanged only when the state changes. Calling it directly lets
        ' focusing an already-checked option still apply its value.
        optReference_CheckedChanged(optReference.Item(Index), New System.EventArgs())

    End Sub


    Private Sub optReference_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optReference.CheckedChanged
        Dim Index As Short = optReference.GetIndex(eventSender)

        ' Unchecking raises this event too and is ignored. Only a newly checked option, outside
        ' form setup and while mintEventAction is not 1, writes a value.
        If eventSender.Checked Then
            'determine if we are initializing the form or already setting up
            If mblnInitializing = True Then Exit Sub
            If mintEventAction = 1 Then Exit Sub

            'Determine which radio button was selected
            If gstrRadioSelect = 2 Then
                Select Case Index
                    Case 0
                        ' The text box and mstrReference are set together, so the next KeyUp
                        ' restore does not undo the choice.
                        txtReference(mintCurrentIndex).Text = "2.50"
                        mstrReference = "2.50"
                    Case 1
                        txtReference(mintCurrentIndex).Text = "5.00"
                        mstrReference = "5.00"
                    Case 2
                        txtReference(mintCurrentIndex).Text = "6.25"
                        mstrReference = "6.25"
                    Case 3
                        txtReference(mintCurrentIndex).Text = "10.00"
                        mstrReference = "10.00"
                    Case 4
                        txtReference(mintCurrentIndex).Text = "12.50"
                        mstrReference = "12.50"
                End Select
            ElseIf gstrRadioSelect = 0 Then
                ' This model has one more step, 7.50, at option 3, so "10.00" and "12.50" move to
                ' options 4 and 5.
                Select Case Index
                    Case 0
                        txtReference(mintCurrentIndex).Text = "2.50"
                        mstrReference = "2.50"
                    Case 1
                        txtReference(mintCurrentIndex).Text = "5.00"
                        mstrReference = "5.00"
                    Case 2
                        txtReference(mintCurrentIndex).Text = "6.25"
                        mstrReference = "6.25"
                    Case 3
                        txtReference(mintCurrentIndex).Text = "7.50"
                        mstrReference = "7.50"
                    Case 4
                        txtReference(mintCurrentIndex).Text = "10.00"
                        mstrReference = "10.00"
                    Case 5
                        txtReference(mintCurrentIndex).Text = "12.50"
                        mstrReference = "12.50"
                End Select
            Else
                ' Other models have no option 0. Index 0 sets no value but still moves focus and
                ' closes the frame below.
                Select Case Index
                    Case 1
                        txtReference(mintCurrentIndex).Text = "5.00"
                        mstrReference = "5.00"
                    Case 2
                        txtReference(mintCurrentIndex).Text = "6.25"
                        mstrReference = "6.25"
                    Case 3
                        txtReference(mintCurrentIndex).Text = "10.00"
                        mstrReference = "10.00"
                    Case 4
                        txtReference(mintCurrentIndex).Text = "12.50"
                        mstrReference = "12.50"
                End Select

            End If


            ' blnValidControl returns the control array to move to from this row's reference, in
            ' direction +1, and the same row of that array gets focus.
            gobjAfterCont = blnValidControl(mintCurrentIndex, txtReference(mintCurrentIndex).Tag, 1)
            gobjAfterCont(mintCurrentIndex).Focus()
            gobjAfterCont = Nothing

            'make the frame invisible
            fraReference.Visible = False
        End If

    End Sub

    Private Sub txtFrequency_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFrequency.Enter
        Dim Index As Short = txtFrequency.GetIndex(eventSender)

        System.Windows.Forms.Clipboard.GetDataObject?.SetData(CStr(8), Nothing) 'clear clipboard

        mintCurrentIndex = Index
        ' mstrOverWr keeps the row's frequency as it was on entry.
        mstrOverWr = txtFrequency(Index).Text

        fraMode.Visible = False
        fraWNSelect.Visible = False
        fraScan.Visible = False
        fraTxPower.Visible = False
        fraPMFM.Visible = False
        fraINV.Visible = False

        fraSH.Visible = False
        fraSR.Visible = False
        fraReference.Visible = False

        gfrmChannel.fraCTC(gstrRadioSelect).Visible = False
        gfrmChannel.fraDCS(gstrRadioSelect).Visible = False
        gfrmChannel.fraHelp.Visible = False
        gfrmChannel.picShadow.Visible = False
        fraDigiAna.Visible = False

        fraThrough.Visible = False
        fraALGID.Visible = False
        fraEncryption.Visible = False
        fraEncryptionOnly.Visible = False


        'disable other controls if field is blank
        If txtFrequency(Index).Text = "" Then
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

        'clean up if another point was entered
        If txtFrequency(Index).SelectionStart = Len(txtFrequency(Index).Text) Then
        Else
            txtFrequency(Index).SelectionStart = 0
        End If


        HScrollBar1.Value = 0
        Panel2.Left = 0

    End Sub

    Private Sub txtFrequency_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtFrequency.KeyPress
        Dim Index As Short = txtFrequency.GetIndex(eventSender)
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        ' Backspace (8), digits and "." pass through. Any other character is swallowed. Pasting is
        ' not checked here.
        If KeyAscii <> 8 Then
            If InStr("0123456789.", Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If

        If KeyAscii = 0 Then eventArgs.Handled = True

    End Sub

    Private Sub txtFrequency_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtFrequency.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = txtFrequency.GetIndex(eventSender)

        'Set up the current controls
        gobjCurrentCont = txtFrequency
        ' The frequency array is stored so blnCurSolCtrl can move between rows. On False the
        ' shared slot is cleared and nothing else happens.
        If blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, 1) = True Then
            'Continue, if the value entered is valid.
        Else
            gobjCurrentCont = Nothing
            Exit Sub
        End If

    End Sub

    '**********************************************************************************************
End Class
