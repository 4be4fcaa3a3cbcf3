' Runs the channel-table form's lifecycle and its prescaler and reference cells, with one shared
' instance handed out through DefInstance. Scrolling rebuilds the visible rows from the shared
' gstrChanPara arrays, enables or greys each cell by RX/TX row and radio family, and snapshots the
' current row's values. On close, any cell of that row whose text falls outside its allowed set
' gets its snapshot back, the data is saved through blnPutChanPara and, for family 0, group
' entries that point at empty channels are cleared. mintEventAction = 1 marks a refresh made by
' code, so text-change handlers skip writing into gstrChanPara. KeyDown and KeyUp hand the
' current, before and after control globals from one to the other.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmChannel
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Byte stride between consecutive group blocks in gbytMemoryMap. Group g's two
    ''' channel-reference bytes sit at 784 + 384 * g and the byte after it. For example, group 2
    ''' uses bytes 1552 and 1553.
    ''' </summary>
    Private Const mGROUP_DATA As Integer = 384

    ''' <summary>
    ''' Lazily creates the shared form and creates it again once the old one has been disposed, so
    ''' callers never receive a closed form. m_InitializingDefInstance is True only while the
    ''' constructor runs. The setter replaces the instance outright, with no disposal check.
    ''' </summary>
    Public Shared Property DefInstance() As frmChannel
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmChannel()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmChannel)
            m_vb6FormDefInstance = Value
        End Set
    End Property
	
    Private Sub frmChannel_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Runs its body only while mblnCancelActivate is False, and sets that flag at the end, so
    ''' later activations return at once while it stays True. Each pass stores Nothing in the
    ''' clipboard data object under the format name "8", which the null-conditional call skips when
    ''' there is no data object. It then focuses the first frequency cell and clears the auto and
    ''' frequency edit flags that vscChanPara_Change checks.
    ''' </summary>
    Private Sub frmChannel_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        Dim Dataobject As System.Windows.Forms.IDataObject

        If mblnCancelActivate Then Exit Sub

        Dataobject = System.Windows.Forms.Clipboard.GetDataObject()
        Dataobject?.SetData(CStr(8), Nothing)

        txtFrequency.Item(0).Focus()
        
        mblnActive = True
        mblnAutoSetting = False
        mblnFreqSetting = False
        mblnCancelActivate = True
        
    End Sub
    
	''' <summary>
	''' Only button index 0 does anything: it closes the form, which raises frmChannel_Closed. Other
	''' indexes fall through the empty Case Else.
	''' </summary>
	Private Sub CmdAction_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdAction.Click
		Dim Index As Short = CmdAction.GetIndex(eventSender)

        Select Case Index
            Case 0
                Close()
            Case Else
        End Select
	End Sub

	''' <summary>
	''' Validates the current row before saving. Each cell whose text is not in its allowed set gets
	''' the value that vscChanPara_Change last snapshot into the matching mstr field.
	''' </summary>
	Private Sub frmChannel_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
		Dim intGroupNo As Short
        Dim intChNo As Integer
        
        ' Each check below joins the comparisons with non-short-circuit And, so a value is kept
        ' only when it matches one of the listed words.
        If txtWideNarrow.Item(mintCurrentIndex).Text <> "Wide" And txtWideNarrow.Item(mintCurrentIndex).Text <> "Nrw" And txtWideNarrow.Item(mintCurrentIndex).Text <> "4KHz" And txtWideNarrow.Item(mintCurrentIndex).Text <> "" Then
            txtWideNarrow.Item(mintCurrentIndex).Text = mstrWideNarrow
        End If
        If txtMode.Item(mintCurrentIndex).Text <> "Simp" And txtMode.Item(mintCurrentIndex).Text <> "Semi" And txtMode.Item(mintCurrentIndex).Text <> "Dupl" And txtMode.Item(mintCurrentIndex).Text <> "Rpt" And txtMode.Item(mintCurrentIndex).Text <> "" Then
            txtMode.Item(mintCurrentIndex).Text = mstrMode
        End If
        If txtScan.Item(mintCurrentIndex).Text <> "ON" And txtScan.Item(mintCurrentIndex).Text <> "OFF" And txtScan.Item(mintCurrentIndex).Text <> "" Then
            txtScan.Item(mintCurrentIndex).Text = mstrScan
        End If
        If txtTxPower.Item(mintCurrentIndex).Text <> "High" And txtTxPower.Item(mintCurrentIndex).Text <> "Low" And txtTxPower.Item(mintCurrentIndex).Text <> "" Then
            txtTxPower.Item(mintCurrentIndex).Text = mstrTxPower
        End If
        If txtINV.Item(mintCurrentIndex).Text <> "ON" And txtINV.Item(mintCurrentIndex).Text <> "" Then
            txtINV.Item(mintCurrentIndex).Text = mstrINV
        End If
        ' PMFM, Through and EncryptionOnly have no "" in their allowed lists, so an empty cell in
        ' these is also replaced by its snapshot. INV, SH and SR accept only "ON" or empty.
        If txtPMFM.Item(mintCurrentIndex).Text <> "Norm" And txtPMFM.Item(mintCurrentIndex).Text <> "Flat" Then
            txtPMFM.Item(mintCurrentIndex).Text = mstrPMFM
        End If
        If txtSH.Item(mintCurrentIndex).Text <> "ON" And txtSH.Item(mintCurrentIndex).Text <> "" Then
            txtSH.Item(mintCurrentIndex).Text = mstrSH
        End If
        If txtSR.Item(mintCurrentIndex).Text <> "ON" And txtSR.Item(mintCurrentIndex).Text <> "" Then
            txtSR.Item(mintCurrentIndex).Text = mstrSR
        End If
        If txtThrough.Item(mintCurrentIndex).Text <> "ON" And txtThrough.Item(mintCurrentIndex).Text <> "OFF" Then
            txtThrough.Item(mintCurrentIndex).Text = mstrThrough
        End If
        If txtEncryptionOnly.Item(mintCurrentIndex).Text <> "ON (w/o Beep)" And txtEncryptionOnly.Item(mintCurrentIndex).Text <> "ON (w/ Beep)" And txtEncryptionOnly.Item(mintCurrentIndex).Text <> "OFF" Then
            txtEncryptionOnly.Item(mintCurrentIndex).Text = mstrEncryptionOnly
        End If
        
        ' Clears the pending frequency overwrite text, so the value that vscChanPara_Change copies
        ' into column 2 of gstrChanPara does not survive into a later session.
        mstrOverWr = ""
        'Decide the valid channel group
        gblnResult = blnPutChanPara()
        
        ' This runs after blnPutChanPara on purpose, so the empty-channel test sees the channel
        ' data just saved and not the state before the edit. Only family 0 has these group
        ' blocks; bytes 784/785 hold other data in the other maps.
        If gstrRadioSelect = "0" Then
        ' Scans the ten group blocks 0 to 9. gstrRadioSelect is a string here, so the family test
        ' compares text, while the Select Case blocks elsewhere rely on the loose conversion
        ' Option Strict Off allows.
        For intGroupNo = 0 To 9
            ' Builds the group's channel number high byte first. For example, bytes 0x00 and 0x03
            ' give 3. A value of 0 means the group has no channel, so it is left as is.
            intChNo = gbytMemoryMap(784 + mGROUP_DATA * intGroupNo) * 256 + gbytMemoryMap(785 + mGROUP_DATA * intGroupNo)
            If intChNo > 0 Then
                ' Turns the 1-based channel number into the offset of its 48-byte record, which
                ' starts at &H1200. For example, channel 3 gives (3 - 1) * 48 + 4608 = 4704.
                intChNo = (intChNo - 1) * 48 + &H1200
                ' A record whose first two bytes are both zero counts as empty, and the group's
                ' reference bytes are then zeroed so the group no longer points at it.
                If gbytMemoryMap(intChNo + 0) = 0 And gbytMemoryMap(intChNo + 1) = 0 Then
                    gbytMemoryMap(784 + mGROUP_DATA * intGroupNo) = 0
                    gbytMemoryMap(785 + mGROUP_DATA * intGroupNo) = 0
                End If
            End If
        Next intGroupNo
        End If
        
        ' Marks the form inactive. Only frmChannel_Activated sets it back to True.
        mblnActive = False
    End Sub
	
    'UPGRADE_WARNING: Event txtCTCSS.KeyPress may fire when form is initialized.
    Private Sub txtCTCSS_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtCTCSS.KeyPress
        ' KeyAscii is a local copy, so setting it to 0 does not change the key itself. Only
        ' eventArgs.Handled suppresses it.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Index As Short = txtCTCSS.GetIndex(eventSender)

        ' Swallows Enter and puts the cell's MaxLength back to 5 characters. Any other key passes
        ' through unchanged. A character whose code is 0 is also marked handled by the second
        ' test.
        If KeyAscii = 13 Then
            KeyAscii = 0
            txtCTCSS.Item(Index).MaxLength = 5
        End If

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    'UPGRADE_WARNING: Event txtCTCSS2.KeyPress may fire when form is initialized.
    Private Sub txtCTCSS2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtCTCSS2.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Index As Short = txtCTCSS2.GetIndex(eventSender)
        
        ' Same handling as txtCTCSS: Enter is swallowed and MaxLength is set back to 5.
        If KeyAscii = 13 Then
            KeyAscii = 0
            txtCTCSS2.Item(Index).MaxLength = 5
        End If
        
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    'UPGRADE_WARNING: Event txtDCS.KeyPress may fire when form is initialized.
    Private Sub txtDCS_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtDCS.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Index As Short = txtDCS.GetIndex(eventSender)
        
        ' Same pattern with a 3-character limit for the DCS cell.
        If KeyAscii = 13 Then
            KeyAscii = 0
            txtDCS.Item(Index).MaxLength = 3
        End If
        
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    
    ''' <summary>
    ''' Redraws the visible rows for a new top channel index. It can be called directly with a value
    ''' as well as from the scroll handler.
    ''' </summary>
    Public Sub vscChanPara_Change(ByVal newScrollValue As Integer)
        Dim i As Short
        Dim blnResult As Boolean
        Dim objForm1 As System.Windows.Forms.Form
        
        objForm1 = System.Windows.Forms.Form.ActiveForm

        ' Holds TextChanged handlers off for the whole refresh, so the text loaded into the cells
        ' is not copied back into gstrChanPara. It is reset to 0 at the end.
        mintEventAction = 1
        
        ' Commits a pending manual frequency edit (mstrOverWr) to the channel it belonged to,
        ' mintChNoBk, before the rows move. An automatic setting is not committed.
        If mblnFreqSetting And Not mblnAutoSetting Then
            gstrChanPara(mintChNoBk, 2) = mstrOverWr
        End If
        mblnFreqSetting = False
        
        gintChannelNo = newScrollValue

        ' Fills row slots 0 through mintShowMaxLine. It stops at the first slot that would read
        ' past the end of gstrChanParaNo, and rows below that point keep their earlier content and
        ' state.
        For i = 0 To mintShowMaxLine
            If i + newScrollValue > UBound(gstrChanParaNo) Then
                Exit For
            End If
            ' The "##0" format prints the number with no leading zeros and at least one digit.
            labChanParaNo.Item(i).Text = VB6.Format(gstrChanParaNo(i + newScrollValue), "##0")
            txtReference.Item(i).Enabled = False
            ' In this form, &HC0C0C0 (grey) marks a disabled cell and &HFFFFFF (white) marks an
            ' editable one. Both are OLE colours converted with ColorTranslator.
            txtReference.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
            labChanParaTxRx.Item(i).Text = gstrChanParaTxRx(i + newScrollValue)
            If labChanParaTxRx.Item(i).Text = "RX" Then
                txtName.Item(i).Enabled = True
                txtName.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)

                txtScan.Item(i).Enabled = False
                txtScan.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)

                txtTxPower.Item(i).Enabled = False
                txtTxPower.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)

                ' Family 0 enables wide/narrow, SH, mode and NAC2 on RX rows. It also enables TGID
                ' and TGIDName, but only when gintDSPUse = 1. Family 1 enables only SH, and family
                ' 2 enables wide/narrow and mode.
                Select Case gstrRadioSelect
                    Case 0
                        txtWideNarrow.Item(i).Enabled = True
                        txtWideNarrow.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)

                        txtSH.Item(i).Enabled = True
                        txtSH.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)

                        txtMode.Item(i).Enabled = True
                        txtMode.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)

                        txtThrough.Item(i).Enabled = False
                        txtThrough.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)

                        txtSR.Item(i).Enabled = False
                        txtSR.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)

                        txtNAC2.Item(i).Enabled = True
                        txtNAC2.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)

                        If gintDSPUse = 1 Then
                            txtTGID.Item(i).Enabled = True
                            txtTGID.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
                            txtTGIDName.Item(i).Enabled = True
                            txtTGIDName.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
                        End If

                    Case 1
                        txtSH.Item(i).Enabled = True
                        txtSH.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
                    Case 2
                        txtWideNarrow.Item(i).Enabled = True
                        txtWideNarrow.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
                        txtMode.Item(i).Enabled = True
                        txtMode.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
                End Select

                ' Groups hold 50 channels each. For example, channel 50 gives 49 \ 50 + 1 = 1, and
                ' channel 51 gives 50 \ 50 + 1 = 2. Integer division keeps the result whole.
                lblGroup.Item(i).Text = CStr((CInt(labChanParaNo.Item(i).Text) - 1) \ 50 + 1)
            ElseIf labChanParaTxRx.Item(i).Text = "TX" Then
                txtName.Item(i).Enabled = False
                txtName.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)

                txtScan.Item(i).Enabled = False
                txtScan.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)

                txtTxPower.Item(i).Enabled = True
                txtTxPower.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)

                Select Case gstrRadioSelect
                    Case 0
                        txtSH.Item(i).Enabled = False
                        txtSH.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)

                        txtMode.Item(i).Enabled = False
                        txtMode.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)

                        txtTGID.Item(i).Enabled = False
                        txtTGID.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtTGIDName.Item(i).Enabled = False
                        txtTGIDName.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtALGID.Item(i).Enabled = False
                        txtALGID.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtKEYID.Item(i).Enabled = False
                        txtKEYID.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtEncryption.Item(i).Enabled = False
                        txtEncryption.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)

                        txtSR.Item(i).Enabled = False
                        txtSR.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)

                        txtEncryptionOnly.Item(i).Enabled = False
                        txtEncryptionOnly.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtCTCSS2.Item(i).Enabled = False
                        txtCTCSS2.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)

                        txtNAC2.Item(i).Enabled = False
                        txtNAC2.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)

                        If gintDSPUse = 1 Then
                            txtThrough.Item(i).Enabled = False
                            txtThrough.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        End If

                    Case 1
                        txtSH.Item(i).Enabled = False
                        txtSH.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                    Case 2
                        txtWideNarrow.Item(i).Enabled = False
                        txtWideNarrow.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtMode.Item(i).Enabled = False
                        txtMode.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                End Select
                ' The group number is shown only on RX rows.
                lblGroup.Item(i).Text = ""
            End If

        Next i

        ' Moves focus only when this form is already the active one, so a refresh run while
        ' another window is in front does not take focus away. mblnCancelLeave is True only across
        ' the Focus call.
        If objForm1 Is Me Then
            mblnCancelLeave = True
            txtFrequency.Item(mintCurrentIndex).Focus()
            mblnCancelLeave = False
        End If


        ' Loads the channel data for the new position. The snapshots below are taken after it, so
        ' they reflect the freshly shown current row.
        blnResult = blnChanDataChange()

        ' These snapshots are the fallback values that frmChannel_Closed writes back when a cell
        ' ends up with text outside its allowed set.
        mstrWideNarrow = txtWideNarrow.Item(mintCurrentIndex).Text
        mstrReference = txtReference.Item(mintCurrentIndex).Text
        mstrMode = txtMode.Item(mintCurrentIndex).Text
        mstrScan = txtScan.Item(mintCurrentIndex).Text
        mstrTxPower = txtTxPower.Item(mintCurrentIndex).Text
        mstrCTCSS = txtCTCSS.Item(mintCurrentIndex).Text
        mstrDCS = txtDCS.Item(mintCurrentIndex).Text
        mstrINV = txtINV.Item(mintCurrentIndex).Text
        mstrPMFM = txtPMFM.Item(mintCurrentIndex).Text
        mstrSH = txtSH.Item(mintCurrentIndex).Text
        mstrSR = txtSR.Item(mintCurrentIndex).Text
        mstrThrough = txtThrough.Item(mintCurrentIndex).Text
        mstrEncryptionOnly = txtEncryptionOnly.Item(mintCurrentIndex).Text

        Call subOptionSelect()

        ' Hides every popup selector and help frame, so none stays open over a row that now holds
        ' a different channel. fraCTC and fraDCS are indexed by the family string.
        fraMode.Visible = False
        fraWNSelect.Visible = False
        fraScan.Visible = False
        fraTxPower.Visible = False
        fraPMFM.Visible = False
        fraINV.Visible = False
        fraSH.Visible = False
        fraSR.Visible = False
        fraReference.Visible = False
        fraCTC.Item(gstrRadioSelect).Visible = False
        fraDCS.Item(gstrRadioSelect).Visible = False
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

        mintEventAction = 0

    End Sub

    'UPGRADE_WARNING: Event vscChanPara.Scroll may fire when form is initialized.
    Private Sub vscChanPara_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles vscChanPara.Scroll
        ' Refreshes only when scrolling ends, so dragging the thumb does not rebuild the rows on
        ' every intermediate value.
        Select Case eventArgs.Type
            Case System.Windows.Forms.ScrollEventType.EndScroll
                vscChanPara_Change(eventArgs.NewValue)
        End Select
    End Sub

    ''' <summary>
    ''' Records the row, closes any open popup frames and sends focus straight on to the reference
    ''' cell of the same row. That runs txtReference_Enter, so the prescaler cell never keeps focus
    ''' through Enter.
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
        fraCTC.Item(gstrRadioSelect).Visible = False
        fraDCS.Item(gstrRadioSelect).Visible = False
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

        ' Focus moves here after the popup frames have been hidden, and txtReference_Enter then
        ' decides whether to open the reference selector.
        txtReference.Item(Index).Focus()

    End Sub

    'UPGRADE_WARNING: Event txtPrescaler.KeyDown may fire when form is initialized.
    Private Sub txtPrescaler_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtPrescaler.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        ' Dividing KeyData by &H10000 moves the Shift, Control and Alt flags into the low bits as
        ' 1, 2 and 4.
        Dim KeyShift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = txtPrescaler.GetIndex(eventSender)

        ' gobjCurrentCont is shared with the KeyUp handler, which passes it to blnSetCursor and
        ' then clears it. If blnCurSolCtrl returns False it is cleared here, so KeyUp then passes
        ' Nothing.
        gobjCurrentCont = txtPrescaler
        If blnCurSolCtrl(Index, KeyCode, KeyShift, CType(gobjCurrentCont, System.Object), 1) = False Then
            gobjCurrentCont = Nothing
            Exit Sub
        End If

        ' Validates the row after a key that blnCurSolCtrl allowed. If the row still has no
        ' frequency, focus is sent back to the frequency cell.
        gblnResult = blnInputCheck(Index)
        If txtFrequency.Item(Index).Text = "" Then
            txtFrequency.Item(Index).Focus()
        End If
    End Sub

    'UPGRADE_WARNING: Event txtPrescaler.KeyUp may fire when form is initialized.
    Private Sub txtPrescaler_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtPrescaler.KeyUp
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim KeyShift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = txtPrescaler.GetIndex(eventSender)

        ' Gives blnSetCursor the neighbouring cells for this row, the prescaler before and the
        ' reference after, together with the control array that KeyDown stored.
        gobjBeforeCont = txtPrescaler.Item(Index)
        gobjAfterCont = txtReference.Item(Index)

        gblnResult = blnSetCursor(CType(gobjCurrentCont, System.Object), CType(gobjBeforeCont, System.Object), CType(gobjAfterCont, System.Object), KeyCode)
        ' All three shared control globals are cleared after each key, so the next key cycle
        ' starts from Nothing.
        gobjCurrentCont = Nothing
        gobjBeforeCont = Nothing
        gobjAfterCont = Nothing
    End Sub

    'UPGRADE_WARNING: Event txtPrescaler.MouseUp may fire when form is initialized.
    Private Sub txtPrescaler_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtPrescaler.MouseUp
        ' Dividing by &H100000 maps the MouseButtons values Left, Right and Middle to 1, 2 and 4.
        ' The only action taken on a click is closing the help popup and its shadow.
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        Dim Index As Short = txtPrescaler.GetIndex(eventSender)
        
        If fraHelp.Visible Then
            fraHelp.Visible = False
            picShadow.Visible = False
        End If


    End Sub

    'UPGRADE_WARNING: Event txtPrescaler.TextChanged may fire when form is initialized.
    Private Sub txtPrescaler_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrescaler.TextChanged
        Dim Index As Short = txtPrescaler.GetIndex(eventSender)

        ' Ignores changes during form initialisation and during a refresh marked by
        ' mintEventAction = 1, so only user edits reach the channel data.
        If mblnInitializing Then Exit Sub

        If mintEventAction = 1 Then Exit Sub

        ' Stores the text in column 0 of the channel's entry, whose index is the scroll offset
        ' plus the row. For example, with the scroll value at 20, row 3 writes entry 23.
        gstrChanPara(vscChanPara.Value + Index, 0) = txtPrescaler.Item(Index).Text

    End Sub

    'UPGRADE_WARNING: Event txtReference.Enter may fire when form is initialized.
    Private Sub txtReference_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtReference.Enter
        Dim Index As Short = txtReference.GetIndex(eventSender)

        ' Hides every popup before deciding whether this cell may open its own selector.
        mintCurrentIndex = Index

        fraMode.Visible = False
        fraWNSelect.Visible = False
        fraScan.Visible = False
        fraTxPower.Visible = False
        fraPMFM.Visible = False
        fraINV.Visible = False
        fraSH.Visible = False
        fraSR.Visible = False

        fraCTC.Item(gstrRadioSelect).Visible = False
        fraDCS.Item(gstrRadioSelect).Visible = False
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

        ' When the row already has a frequency, focus moves to the frequency cell and the selector
        ' is not opened.
        If txtFrequency.Item(Index).Text <> "" Then
            txtFrequency.Item(Index).Focus()
        Else
            ' Keeps the current reference text as the fallback, selects all of it and sets
            ' mintEventAction to 1, which the TextChanged handlers treat as a refresh and skip
            ' while the selector is open.
            mstrReference = txtReference.Item(Index).Text
            txtReference.Item(Index).SelectionStart = 0
            txtReference.Item(Index).SelectionLength = Len(txtReference.Item(Index).Text)
            mintEventAction = 1
            fraReference.Visible = True
            ' Places the selector 270 twips below the cell's top, converting pixels to twips and
            ' back.
            fraReference.Top = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(txtReference.Item(Index).Top) + 270))
            ' Families 2 and 0 both show option 0 and its label. Other families leave their
            ' visibility as it was.
            If gstrRadioSelect = 2 Then
                optReference.Item(0).Visible = True
                Label1.Item(0).Visible = True
            ElseIf gstrRadioSelect = 0 Then
                optReference.Item(0).Visible = True
                Label1.Item(0).Visible = True
            End If


            Call subOptionSelect()

            ' Scrolls the selector's inner panel back to its left edge each time it opens.
            HScrollBar1.Value = 0
            Panel2.Left = 0

        End If

    End Sub

    'UPGRADE_WARNING: Event txtReference.KeyDown may fire when form is initialized.
    Private Sub txtReference_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtReference.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim KeyShift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = txtReference.GetIndex(eventSender)

    End Sub
End Class
