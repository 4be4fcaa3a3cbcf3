Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmChannel
	Inherits System.Windows.Forms.Form
	
	Private Sub optSH_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optSH.CheckedChanged
		' Acts only for the newly checked button, on the row saved in mintCurrentIndex.
		If eventSender.Checked Then
			Dim Index As Short = optSH.GetIndex(eventSender)

			If mblnInitializing Then Exit Sub
			If mintEventAction = 1 Then Exit Sub
			
			Select Case Index
				Case 0
					txtSH(mintCurrentIndex).Text = "ON"
				Case 1
					txtSH(mintCurrentIndex).Text = ""
			End Select
			gobjAfterCont = blnValidControl(mintCurrentIndex, txtSH(mintCurrentIndex).Tag, 1)
			gobjAfterCont(mintCurrentIndex).Focus()
			gobjAfterCont = Nothing
			fraSH.Visible = False
			
		End If
	End Sub
	'UPGRADE_WARNING: Event txtSR.Enter may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub txtSR_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSR.Enter
		Dim Index As Short = txtSR.GetIndex(eventSender)
		mintCurrentIndex = Index
		' Hide every other option panel and the help box so only fraSR can be open.
		fraMode.Visible = False
		fraWNSelect.Visible = False
		fraScan.Visible = False
		fraTxPower.Visible = False
		fraPMFM.Visible = False
		fraINV.Visible = False
		fraSH.Visible = False
		fraReference.Visible = False
		fraCTC(gstrRadioSelect).Visible = False
		fraDCS(gstrRadioSelect).Visible = False
		fraHelp.Visible = False
		picShadow.Visible = False
		fraDigiAna.Visible = False 'QRYG0009-3 20061229
		fraALGID.Visible = False 'QRYG0009-3 20061229
		fraIMBEEncryption.Visible = False 'EMEA-3756 13 Nov 2008
		fraLSDEncryption.Visible = False 'EMEA-3756 13 Nov 2008
		fraLCEncryption.Visible = False ' EMEA-3756 14 Nov 2008
		fraEncryption.Visible = False 'EMEA-4018 20081218
		fraThrough.Visible = False 'EMEA-2884
        fraEncryptionOnly.Visible = False  'EMEA-3756 02 Jan 2009
		gblnResult = blnInputCheck(Index)
		
		' An SR setting needs a frequency. Without one the cursor goes back to the frequency cell
		' and the panel is not shown.
		If txtFrequency(Index).Text = "" Then
			txtFrequency(Index).Focus()
		Else
			fraSR.Visible = True
			' Places the panel under the cell: the cell top plus 52 px, then plus 270 twips. At 15
			' twips per pixel, a top of 100 px gives 152 px = 2280 twips, + 270 = 2550 twips = 170
			' px.
			fraSR.Top = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(txtSR(Index).Top + 52)) + 270)
			Call subOptionSelect()
			' Saved so KeyUp and Leave can put the value back when anything other than a panel
			' choice was typed.
			mstrSR = txtSR(Index).Text ''RegF 395,873 6/16/06
			' Select the whole value so a key press replaces it.
			txtSR(Index).SelectionStart = 0
			txtSR(Index).SelectionLength = Len(txtSR(Index).Text)

			' Brings the cell into view by one mintDeltaScroll step only. The visible span runs
			' from HScrollBar1.Value to Value + Panel1.Width. A Value outside Minimum..Maximum
			' throws, so the step must keep it in range.
			If HScrollBar1.Value + Panel1.Width < txtSR(Index).Left + txtSR(Index).Width Then

				HScrollBar1.Value = HScrollBar1.Value + mintDeltaScroll
				' Panel2 moves opposite to the scroll value so its columns line up with the bar.
				' HScrollBar1_Scroll keeps the same rule.
				Panel2.Left = 0 - HScrollBar1.Value

			ElseIf txtSR(Index).Left < HScrollBar1.Value Then

				HScrollBar1.Value = HScrollBar1.Value - mintDeltaScroll
				Panel2.Left = 0 - HScrollBar1.Value


			End If


		End If
	End Sub

	Private Sub txtSR_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSR.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		' KeyData \ &H10000 turns Shift, Control and Alt (&H10000, &H20000, &H40000) into 1, 2 and
		' 4. Shift+Control gives 3.
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtSR.GetIndex(eventSender)
		
		gobjCurrentCont = txtSR
		' When blnCurSolCtrl returns False, the key is not processed further and the shared
		' reference is cleared.
		If Not blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, 1) Then
			gobjCurrentCont = Nothing
			Exit Sub
		End If
		' Even after the key is handled, a row without a frequency sends the cursor back to its
		' frequency cell.
		gblnResult = blnInputCheck(Index)
		If txtFrequency(Index).Text = "" Then
			txtFrequency(Index).Focus()
		End If
	End Sub
	
	Private Sub txtSR_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSR.KeyUp
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short
		Dim tint As Short
		Dim tstrData As String
		Index = txtSR.GetIndex(eventSender)
		
		tint = KeyCode
		' NumPad0 to NumPad9 (key codes 96 to 105) are shifted down by 48 onto the codes of "0" to
		' "9". So NumPad1 (97) compares like "1" (49).
		If tint >= 96 Then tint = tint - 48
		
		''RegF 395,873 6/16/06 Modified from here
		tstrData = txtSR(Index).Text
		' When the box holds exactly the key just typed, "1" or "2" picks the matching option. The
		' option is unchecked first so CheckedChanged fires even if it was already checked. Exit
		' Sub skips the cursor move below, because that handler moves focus itself.
		If tstrData = VB.Chr(tint) Then
			Select Case tstrData
				
				Case 1, 2
					optSR(tstrData - 1).Checked = False
					optSR(tstrData - 1).Checked = True
					Exit Sub
				Case Else
			End Select
		End If
		''RegF 395,873 6/16/06 Modified until here
		
		Dim tintSelect As Short
		tintSelect = mintCurrentIndex
		
		gobjCurrentCont = txtSR(Index)
		
		gobjBeforeCont = blnValidControl(mintCurrentIndex, txtSR(Index).Tag, -1)

		' Down keeps the target in the SR column itself. Every other key takes the next valid
		' control from blnValidControl.
		If KeyCode = System.Windows.Forms.Keys.Down Then
			gobjAfterCont = txtSR
		Else
			gobjAfterCont = blnValidControl(tintSelect, txtSR(Index).Tag, 1)
		End If

		gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(tintSelect), KeyCode)
		gobjCurrentCont = Nothing
		gobjBeforeCont = Nothing
		gobjAfterCont = Nothing
        '** GENE-7596
		txtSR(Index).Text = mstrSR
		txtSR(Index).SelectionStart = 0
		txtSR(Index).SelectionLength = Len(txtSR(Index).Text)
		'** GENE-7596
	End Sub
	
	'UPGRADE_WARNING: Form event txtSR.MouseUp has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="DFAB629F-2EE4-46A5-9C3A-85C714EF1CAF"'
	Private Sub txtSR_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtSR.MouseUp
		' MouseButtons.Left (&H100000) becomes 1 and Right (&H200000) becomes 2.
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Dim Index As Short = txtSR.GetIndex(eventSender)
		
		If fraHelp.Visible Then
			fraHelp.Visible = False
			picShadow.Visible = False
		End If
		
		' Reselect everything after a click, which would otherwise leave only a caret.
		txtSR(Index).SelectionStart = 0
		txtSR(Index).SelectionLength = Len(txtSR(Index).Text)
	End Sub
	
	Private Sub txtSR_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSR.TextChanged
		Dim Index As Short = txtSR.GetIndex(eventSender)
        ' Skipped while the grid is being filled or a program change is running, so loaded text is
        ' not written back.
        If mblnInitializing Then Exit Sub
        If mintEventAction = 1 Then Exit Sub
        txtSR(Index).Text = UCase(txtSR(Index).Text)
        ' The data row is the scroll offset plus the visible row. For example, visible row 3 at
        ' offset 10 writes row 13, column 13.
        gstrChanPara(vscChanPara.Value + Index, 13) = txtSR(Index).Text
	End Sub
	
	
	Private Sub txtSR_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSR.Leave
		Dim Index As Short = txtSR.GetIndex(eventSender)
		
		' When mblnCancelLeave is set, the cell is left without check or store.
		If mblnCancelLeave Then Exit Sub
        ' Only "ON" and "" are accepted. Anything else reverts to the value saved on Enter.
        If txtSR(Index).Text = "ON" Or txtSR(Index).Text = "" Then
            txtSR(Index).Text = UCase(txtSR(Index).Text)
            gstrChanPara(vscChanPara.Value + Index, 13) = txtSR(Index).Text
        Else
            txtSR(Index).Text = mstrSR ''RegF 395,873 6/16/06
        End If
	End Sub
	
	Private Sub optSR_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optSR.Enter
		Dim Index As Short = optSR.GetIndex(eventSender)
		' Entering an option that is already checked raises no CheckedChanged, so the handler is
		' called directly to apply it.
		optSR_CheckedChanged(optSR(Index), New System.EventArgs())
	End Sub
	
	Private Sub optSR_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optSR.CheckedChanged
		' CheckedChanged also fires for the button being unchecked; only the newly checked one
		' acts.
		If eventSender.Checked Then
			Dim Index As Short = optSR.GetIndex(eventSender)

			If mblnInitializing Then Exit Sub
			If mintEventAction = 1 Then Exit Sub
			
			Select Case Index
				Case 0
					' Writes into the row saved by txtSR_Enter. The TextChanged handler then
					' stores the value in gstrChanPara.
					txtSR(mintCurrentIndex).Text = "ON"
				Case 1
					txtSR(mintCurrentIndex).Text = ""
			End Select
			' Focus moves to the next valid control before the panel is hidden.
			gobjAfterCont = blnValidControl(mintCurrentIndex, txtSR(mintCurrentIndex).Tag, 1)
			gobjAfterCont(mintCurrentIndex).Focus()
			gobjAfterCont = Nothing
			fraSR.Visible = False
			
		End If
	End Sub
	
	Private Sub txtInputChannel_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtInputChannel.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If fraHelp.Visible Then
			fraHelp.Visible = False
			picShadow.Visible = False
		End If
		' Backspace (8) and digits pass. Every other key is swallowed by setting Handled.
		If KeyAscii <> 8 Then
			If InStr("0123456789", VB.Chr(KeyAscii)) = 0 Then
				KeyAscii = 0
			End If
		End If
		
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub txtInputChannel_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtInputChannel.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		If KeyCode = System.Windows.Forms.Keys.Enter Then
			' An empty box does nothing. Each channel takes two grid rows, so valid channels run
			' from 1 to (mintMaxMapByte + 1) / 2; with mintMaxMapByte 31 that is 1 to 16.
			If txtInputChannel.Text = "" Then Exit Sub
			' Reg. BC240 5/28/07 EMEAF124
			'UPGRADE_WARNING: Couldn't resolve default property of object txtInputChannel.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			'UPGRADE_WARNING: Couldn't resolve default property of object mintMaxMapByte. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If Val(txtInputChannel.Text) < 1 Or Val(txtInputChannel.Text) > (mintMaxMapByte + 1) / 2 Then
				Dim strText As String
				If gintSoundOnOff Then
					glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrAttention, 2)
				End If
				strText = VB6.LoadResString(10032)
				'UPGRADE_WARNING: Couldn't resolve default property of object strText. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gintResult = MsgBox(strText, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "txtInputChannel_KeyDown")
				txtInputChannel.Focus()
				txtInputChannel.Text = ""
				Exit Sub
			End If
			' Near the end the jump is clamped so the last page stays full. With mintMaxMapByte 31
			' and mintShowMaxLine 7, any channel above (31 - 7) / 2 = 12 scrolls to row 24 instead
			' of row 2 * N - 2.
			If Val(txtInputChannel.Text) > (mintMaxMapByte - mintShowMaxLine) / 2 Then ' Reg. BC240 5/28/07 EMEAF124
				vscChanPara.Value = (mintMaxMapByte - mintShowMaxLine)
			Else
				' Channel N starts at row 2 * N - 2. For example, channel 5 scrolls to row 8.
				vscChanPara.Value = Val(txtInputChannel.Text) * 2 - 2
			End If
			vscChanPara_Change(vscChanPara.Value)
			txtInputChannel.Visible = False
			LabFuncMenu(4).Visible = False
			LabChannelRange.Visible = False
			txtFrequency(0).Focus()
		End If
	End Sub
	
	Private Sub txtInputChannel_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtInputChannel.Leave
		' Leaving with text applies the same range check and scroll as pressing Enter, and refills
		' the rows for the new position. This path does not move focus.
		If txtInputChannel.Text <> "" Then 'EMEA-5263
			' Reg. BC240 5/28/07 EMEAF124
			'UPGRADE_WARNING: Couldn't resolve default property of object txtInputChannel.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			'UPGRADE_WARNING: Couldn't resolve default property of object mintMaxMapByte. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If Val(txtInputChannel.Text) < 1 Or Val(txtInputChannel.Text) > (mintMaxMapByte + 1) / 2 Then
				Dim strText As String
				If gintSoundOnOff Then
					glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrAttention, 2)
				End If
				strText = VB6.LoadResString(10032)
				'UPGRADE_WARNING: Couldn't resolve default property of object strText. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gintResult = MsgBox(strText, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "txtInputChannel_KeyDown")
				txtInputChannel.Focus()
				txtInputChannel.Text = ""
				Exit Sub
			End If
			If Val(txtInputChannel.Text) > (mintMaxMapByte - mintShowMaxLine) / 2 Then ' Reg. BC240 5/28/07 EMEAF124
				vscChanPara.Value = (mintMaxMapByte - mintShowMaxLine)
			Else
				vscChanPara.Value = Val(txtInputChannel.Text) * 2 - 2
			End If
			vscChanPara_Change(vscChanPara.Value)
        End If
		LabFuncMenu(4).Visible = False
		txtInputChannel.Visible = False
		LabChannelRange.Visible = False
	End Sub
	
	Private Sub HScrollBar1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar1.Scroll
		Panel2.Left = 0 - HScrollBar1.Value
	End Sub
	
    ''' <summary>
    ''' Copies rows from gstrChanPara, starting at the scroll position, into the visible text boxes
    ''' (columns 0 to 26). It also sets which cells are editable.
    ''' </summary>
    Private Function blnChanDataChange() As Boolean
		Dim i As Short
        Dim inttmp As Short
        ' Reg. BC243 6/7/07 EMEAF130
        'UPGRADE_WARNING: Couldn't resolve default property of object vscChanPara. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        inttmp = vscChanPara.Value
		' The loop is inclusive and fills mintShowMaxLine + 1 rows. Rows past the end of
		' gstrChanPara keep their old text, but the INV step below still runs for them.
		For i = 0 To mintShowMaxLine
            If (i + inttmp) <= UBound(gstrChanPara, 1) Then

                'UPGRADE_WARNING: Couldn't resolve default property of object gstrChanPara(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                txtPrescaler(i).Text = gstrChanPara(i + inttmp, 0)
                'UPGRADE_WARNING: Couldn't resolve default property of object gstrChanPara(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                txtReference(i).Text = gstrChanPara(i + inttmp, 1)
                'UPGRADE_WARNING: Couldn't resolve default property of object gstrChanPara(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                txtFrequency(i).Text = gstrChanPara(i + inttmp, 2)
                'UPGRADE_WARNING: Couldn't resolve default property of object gstrChanPara(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                txtWideNarrow(i).Text = gstrChanPara(i + inttmp, 3)
                'UPGRADE_WARNING: Couldn't resolve default property of object gstrChanPara(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                txtMode(i).Text = gstrChanPara(i + inttmp, 4)
                'UPGRADE_WARNING: Couldn't resolve default property of object gstrChanPara(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                txtScan(i).Text = gstrChanPara(i + inttmp, 5)
                'UPGRADE_WARNING: Couldn't resolve default property of object gstrChanPara(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                txtTxPower(i).Text = gstrChanPara(i + inttmp, 6)
                'UPGRADE_WARNING: Couldn't resolve default property of object gstrChanPara(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                txtCTCSS(i).Text = gstrChanPara(i + inttmp, 7)
                ' The second tone is cleared and greyed when the first tone is empty or "CLONE",
                ' or on a TX row.
                If txtCTCSS(i).Text = "" Or txtCTCSS(i).Text = "CLONE" Or labChanParaTxRx(i).Text = "TX" Then
                    txtCTCSS2(i).Text = ""
                    txtCTCSS2(i).Enabled = False
                    txtCTCSS2(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                Else
                    'UPGRADE_WARNING: Couldn't resolve default property of object gstrChanPara(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                    txtCTCSS2(i).Text = gstrChanPara(i + inttmp, 8)
                    txtCTCSS2(i).Enabled = True
                    txtCTCSS2(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
                End If
                'UPGRADE_WARNING: Couldn't resolve default property of object gstrChanPara(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                txtPMFM(i).Text = gstrChanPara(i + inttmp, 9)
                'UPGRADE_WARNING: Couldn't resolve default property of object gstrChanPara(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                txtDCS(i).Text = gstrChanPara(i + inttmp, 10)
                'UPGRADE_WARNING: Couldn't resolve default property of object gstrChanPara(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                txtINV(i).Text = gstrChanPara(i + inttmp, 11)
                'UPGRADE_WARNING: Couldn't resolve default property of object gstrChanPara(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                txtSH(i).Text = gstrChanPara(i + inttmp, 12)
                'UPGRADE_WARNING: Couldn't resolve default property of object gstrChanPara(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                txtSR(i).Text = gstrChanPara(i + inttmp, 13)
                'UPGRADE_WARNING: Couldn't resolve default property of object gstrChanPara(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                txtName(i).Text = gstrChanPara(i + inttmp, 14)
                'UPGRADE_WARNING: Couldn't resolve default property of object gstrChanPara(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                txtDigiAna(i).Text = gstrChanPara(i + inttmp, 15)
                'LYJ-00002 10July2012 - Implementar NAC 2 - BEGIN
                'UPGRADE_WARNING: Couldn't resolve default property of object gstrChanPara(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                If "" <> gstrChanPara(i + inttmp, 16) Then
                    txtNAC(i).Text = ConvDecString(gstrChanPara(i + inttmp, 16), 3)
                Else
                    txtNAC(i).Text = ""
                End If
                'UPGRADE_WARNING: Couldn't resolve default property of object gstrChanPara(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                If "0" <> gstrChanPara(i + inttmp, 17) Then
                    ' Column 17 uses "0" for no value, where column 16 uses "". Either way the
                    ' cell shows empty.
                    txtNAC2(i).Text = ConvDecString(gstrChanPara(i + inttmp, 17), 3)
                Else
                    txtNAC2(i).Text = ""
                End If
                ' Either of these two NAC values clears and greys NAC2, whatever column 17 holds.
                If txtNAC(i).Text = "3966($F7E)" Or txtNAC(i).Text = "3967($F7F)" Then
                    txtNAC2(i).Text = ""
                    txtNAC2(i).Enabled = False
                    txtNAC2(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                End If
                'UPGRADE_WARNING: Couldn't resolve default property of object gstrChanPara(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                If "" <> gstrChanPara(i + inttmp, 18) Then
                    'UPGRADE_WARNING: Couldn't resolve default property of object gstrChanPara(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                    txtTGID(i).Text = ConvDecString(gstrChanPara(i + inttmp, 18), 4)
                Else
                    txtTGID(i).Text = ""
                End If
                'LYJ-00002 10July2012 - Implementar NAC 2 - END
                'UPGRADE_WARNING: Couldn't resolve default property of object gstrChanPara(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                txtTGIDName(i).Text = gstrChanPara(i + inttmp, 19)
                'UPGRADE_WARNING: Couldn't resolve default property of object gstrChanPara(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                txtALGID(i).Text = gstrChanPara(i + inttmp, 20)
                'UPGRADE_WARNING: Couldn't resolve default property of object gstrChanPara(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                txtKEYID(i).Text = gstrChanPara(i + inttmp, 21)
                'UPGRADE_WARNING: Couldn't resolve default property of object gintDSPUse. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                If labChanParaTxRx(i).Text = "TX" Or gintDSPUse = 0 Then
                    ' Encryption cells are greyed and emptied on TX rows and when gintDSPUse is 0.
                    ' Columns 24 and 25 are read only otherwise.
                    txtEncryption(i).Enabled = False
                    txtEncryption(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                    txtEncryption(i).Text = ""
                    txtEncryptionOnly(i).Enabled = False
                    txtEncryptionOnly(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                    txtEncryptionOnly(i).Text = ""
                Else
                    txtEncryption(i).Enabled = True
                    txtEncryption(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
                    'UPGRADE_WARNING: Couldn't resolve default property of object gstrChanPara(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                    txtEncryption(i).Text = gstrChanPara(i + inttmp, 24)
                    txtEncryptionOnly(i).Enabled = True
                    txtEncryptionOnly(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
                    'UPGRADE_WARNING: Couldn't resolve default property of object gstrChanPara(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                    txtEncryptionOnly(i).Text = gstrChanPara(i + inttmp, 25)
                End If
                'UPGRADE_WARNING: Couldn't resolve default property of object gstrChanPara(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                txtThrough(i).Text = gstrChanPara(i + inttmp, 26)
            End If

			'UPGRADE_WARNING: Couldn't resolve default property of object txtDCS(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If txtDCS(i).Text = "" Then
				' INV is editable only when the row has a DCS code.
				txtINV(i).Enabled = False
				txtINV(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			Else
				txtINV(i).Enabled = True
				txtINV(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
			End If
		Next 
		' Always returns True.
		blnChanDataChange = True
	End Function
End Class
