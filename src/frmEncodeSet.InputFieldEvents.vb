' Handles the per-field input events of the encode settings form. Key filters block unwanted
' characters, and InputDataCheck validates a field when it loses focus or when Escape is pressed.
' Each accepted value is copied into one of two records: when gstrRadioSelect is 0 it goes to the
' current group's element mtypEncodeSetRM71BS(mintGroupSelect), otherwise to the single
' mtypEncodeSet record. Combo boxes load their value from that record on Enter, write it back on
' Leave, and then clear their selection. In most fields Escape saves the value and closes the
' form. A failed check instead calls SetCondition, usually returns focus to the field, and sets
' txtEndForcus to "1"; a successful save clears it to "".
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmEncodeSet
	Inherits System.Windows.Forms.Form
	
#Region "Windows Form Designer generated code "
#End Region
	
	''' <summary>
	''' Filters keys for the emergency key time box and treats Escape (27) as "validate, save and
	''' close". Digits, "." and Backspace pass. Any other key has KeyAscii set to 0, which the final
	''' If turns into Handled = True.
	''' </summary>
	Private Sub txtEmergencyKeyTime_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtEmergencyKeyTime.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Select Case KeyAscii
			Case 27
				' On a failed check the form stays open: SetCondition runs, focus returns to this
				' box, txtEndForcus is flagged "1", and the Escape key itself is swallowed.
				If Not InputDataCheck Then
					SetCondition()
					txtEmergencyKeyTime.Focus()
					txtEndForcus.Text = "1"
					KeyAscii = 0
				Else
					' The value is stored before Me.Close, so leaving with Escape keeps the edit.
					' A gstrRadioSelect of 0 targets the current group's element, and any other
					' value targets the single record.
					If gstrRadioSelect = 0 Then
						mtypEncodeSetRM71BS(mintGroupSelect).E_EmergencyKeyTime = txtEmergencyKeyTime.Text
					Else
						mtypEncodeSet.E_EmergencyKeyTime = txtEmergencyKeyTime.Text
					End If
					
					txtEndForcus.Text = ""
					Me.Close()
				End If
			' Keys.Back equals 8, the Backspace character code, so this empty case lets the key
			' through with KeyAscii unchanged.
			Case System.Windows.Forms.Keys.Back 'BackSpace: KeyAscii 입력
			Case Else
				'입력 가능 키
				If InStr("0123456789.", VB.Chr(KeyAscii)) = 0 Then
					' Example: typing "a" makes InStr return 0, so the key is dropped; typing "5"
					' or "." returns a position above 0 and the key is kept.
					KeyAscii = 0
				End If
		End Select
		' Zero is the shared "reject" marker for every branch above. Setting Handled stops the
		' TextBox from inserting the character.
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' When given the Return key code, rewrites the emergency key time text with one decimal place,
	''' e.g. "7" becomes "7.0". Any other key code leaves the text as it is.
	''' </summary>
	Private Sub txtPchWatchIntTime_KeyUp(ByRef KeyCode As Short, ByRef Shift As Short)
		If KeyCode = System.Windows.Forms.Keys.Return Then
			txtEmergencyKeyTime.Text = VB6.Format(txtEmergencyKeyTime.Text, "#0.0")
		End If
	End Sub
	
	''' <summary>
	''' Mirrors the Escape path without closing the form. A failed check pulls focus back into the
	''' box, so the user stays on it until InputDataCheck passes.
	''' </summary>
	Private Sub txtEmergencyKeyTime_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEmergencyKeyTime.Leave
		If Not InputDataCheck Then
			SetCondition()
			txtEmergencyKeyTime.Focus()
			txtEndForcus.Text = "1"
		Else
			If gstrRadioSelect = 0 Then
				mtypEncodeSetRM71BS(mintGroupSelect).E_EmergencyKeyTime = txtEmergencyKeyTime.Text
			Else
				mtypEncodeSet.E_EmergencyKeyTime = txtEmergencyKeyTime.Text
			End If
			
			txtEndForcus.Text = ""
		End If
	End Sub
	
	'UPGRADE_WARNING: Event updCallRepeaterNo.KeyPress may fire when form initializes. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updCallRepeaterNo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles updCallRepeaterNo.KeyPress
		' The combo KeyPress handlers act only on Escape and never zero KeyAscii, so every key,
		' Escape included, is left unhandled.
		Dim KeyAscii As Short = Asc(e.KeyChar)
		Select Case KeyAscii
			Case 27
				If Not InputDataCheck Then
					SetCondition()
					updCallRepeaterNo.Focus()
					txtEndForcus.Text = "1"
				Else
					' SelectedIndex is -1 when nothing is selected, which is also the state Leave
					' leaves behind. The stored value is overwritten only when a real item is
					' chosen.
					If Not updCallRepeaterNo.SelectedIndex < 0 Then
						
						If gstrRadioSelect = 0 Then
							mtypEncodeSetRM71BS(mintGroupSelect).E_CallRepeaterNo = updCallRepeaterNo.SelectedIndex
						Else
							mtypEncodeSet.E_CallRepeaterNo = updCallRepeaterNo.SelectedIndex
						End If
					End If
					
					
					txtEndForcus.Text = ""
					Me.Close()
				End If
		End Select
		If KeyAscii = 0 Then
			e.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Reloads the stored index each time the combo gains focus, because Leave clears the
	''' selection. The stored value must be -1 or a valid item index, or the ComboBox throws
	''' ArgumentOutOfRangeException.
	''' </summary>
	Private Sub updCallRepeaterNo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles updCallRepeaterNo.Enter
		If gstrRadioSelect = 0 Then
			updCallRepeaterNo.SelectedIndex = mtypEncodeSetRM71BS(mintGroupSelect).E_CallRepeaterNo
		Else
			updCallRepeaterNo.SelectedIndex = mtypEncodeSet.E_CallRepeaterNo
		End If
	End Sub
	
	''' <summary>
	''' Unlike the text boxes, a failed check here only calls SetCondition: focus is not forced back
	''' and txtEndForcus is left unchanged.
	''' </summary>
	Private Sub updCallRepeaterNo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles updCallRepeaterNo.Leave
		If Not InputDataCheck Then
			SetCondition()
		Else
			If Not updCallRepeaterNo.SelectedIndex < 0 Then
				If gstrRadioSelect = 0 Then
					mtypEncodeSetRM71BS(mintGroupSelect).E_CallRepeaterNo = updCallRepeaterNo.SelectedIndex
				Else
					mtypEncodeSet.E_CallRepeaterNo = updCallRepeaterNo.SelectedIndex
				End If
			End If
		End If
		
		' The selection is cleared after every Leave, whether or not a save happened, so the combo
		' shows blank while unfocused until Enter reloads it from the record.
		updCallRepeaterNo.SelectedIndex = -1
	End Sub
	
	''' <summary>
	''' Follows the same cycle as updCallRepeaterNo (load on Enter, save on Escape or Leave, clear
	''' on Leave), backed by E_LcdClearbyPtt.
	''' </summary>
	Private Sub updLcdClearbyPtt_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles updLcdClearbyPtt.Enter
		If gstrRadioSelect = 0 Then
			updLcdClearbyPtt.SelectedIndex = mtypEncodeSetRM71BS(mintGroupSelect).E_LcdClearbyPtt
		Else
			updLcdClearbyPtt.SelectedIndex = mtypEncodeSet.E_LcdClearbyPtt
		End If
	End Sub
	
	'UPGRADE_WARNING: Event updLcdClearbyPtt.KeyPress may fire when form initializes. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updLcdClearbyPtt_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles updLcdClearbyPtt.KeyPress
		Dim KeyAscii As Short = Asc(e.KeyChar)
		Select Case KeyAscii
			Case 27
				If Not InputDataCheck Then
					SetCondition()
					updLcdClearbyPtt.Focus()
					txtEndForcus.Text = "1"
				Else
					' The same -1 guard applies: an empty selection at Escape leaves
					' E_LcdClearbyPtt as it was before the form closes.
					If Not updLcdClearbyPtt.SelectedIndex < 0 Then
						
						If gstrRadioSelect = 0 Then
							mtypEncodeSetRM71BS(mintGroupSelect).E_LcdClearbyPtt = updLcdClearbyPtt.SelectedIndex
						Else
							mtypEncodeSet.E_LcdClearbyPtt = updLcdClearbyPtt.SelectedIndex
						End If
					End If
					
					
					txtEndForcus.Text = ""
					Me.Close()
				End If
		End Select
		If KeyAscii = 0 Then
			e.Handled = True
		End If
	End Sub
	
	Private Sub updLcdClearbyPtt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles updLcdClearbyPtt.Leave
		If Not InputDataCheck Then
			SetCondition()
		Else
			If Not updLcdClearbyPtt.SelectedIndex < 0 Then
				If gstrRadioSelect = 0 Then
					mtypEncodeSetRM71BS(mintGroupSelect).E_LcdClearbyPtt = updLcdClearbyPtt.SelectedIndex
				Else
					mtypEncodeSet.E_LcdClearbyPtt = updLcdClearbyPtt.SelectedIndex
				End If
			End If
		End If

        ' Resetting to -1 here is what makes the Enter handler's reload necessary the next time
        ' the combo gets focus.
        updLcdClearbyPtt.SelectedIndex = -1
    End Sub
	
	''' <summary>
	''' Same load, save and clear cycle, backed by E_DtmfEncode in whichever record gstrRadioSelect
	''' chooses.
	''' </summary>
	Private Sub updDtmfEncode_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles updDtmfEncode.Enter
		If gstrRadioSelect = 0 Then
			updDtmfEncode.SelectedIndex = mtypEncodeSetRM71BS(mintGroupSelect).E_DtmfEncode
		Else
			updDtmfEncode.SelectedIndex = mtypEncodeSet.E_DtmfEncode
		End If
	End Sub
	
	'UPGRADE_WARNING: Event updDtmfEncode.KeyPress may fire when form initializes. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updDtmfEncode_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles updDtmfEncode.KeyPress
		Dim KeyAscii As Short = Asc(e.KeyChar)
		Select Case KeyAscii
			Case 27
				If Not InputDataCheck Then
					SetCondition()
					updDtmfEncode.Focus()
					txtEndForcus.Text = "1"
				Else
					If Not updDtmfEncode.SelectedIndex < 0 Then
						If gstrRadioSelect = 0 Then
                            mtypEncodeSetRM71BS(mintGroupSelect).E_DtmfEncode = updDtmfEncode.SelectedIndex
                        Else
                            mtypEncodeSet.E_DtmfEncode = updDtmfEncode.SelectedIndex
						End If
					End If
					
					
					txtEndForcus.Text = ""
					Me.Close()
				End If
		End Select
		If KeyAscii = 0 Then
			e.Handled = True
		End If
	End Sub
	
	Private Sub updDtmfEncode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles updDtmfEncode.Leave
		If Not InputDataCheck Then
			SetCondition()
		Else
			If Not updDtmfEncode.SelectedIndex < 0 Then
				If gstrRadioSelect = 0 Then
                    mtypEncodeSetRM71BS(mintGroupSelect).E_DtmfEncode = updDtmfEncode.SelectedIndex
                Else
                    mtypEncodeSet.E_DtmfEncode = updDtmfEncode.SelectedIndex
                End If
			End If
		End If
		
        updDtmfEncode.SelectedIndex = -1
    End Sub
	
	''' <summary>
	''' Same cycle for the attach decode number combo, backed by E_AttachDecodeNo.
	''' </summary>
	Private Sub updAttachDecodeNo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles updAttachDecodeNo.Enter
		If gstrRadioSelect = 0 Then
			updAttachDecodeNo.SelectedIndex = mtypEncodeSetRM71BS(mintGroupSelect).E_AttachDecodeNo
		Else
			updAttachDecodeNo.SelectedIndex = mtypEncodeSet.E_AttachDecodeNo
		End If
	End Sub
	
	'UPGRADE_WARNING: Event updAttachDecodeNo.KeyPress may fire when form initializes. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updAttachDecodeNo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles updAttachDecodeNo.KeyPress
		Dim KeyAscii As Short = Asc(e.KeyChar)
		Select Case KeyAscii
			Case 27
				If Not InputDataCheck Then
					SetCondition()
					updAttachDecodeNo.Focus()
					txtEndForcus.Text = "1"
				Else
					If Not updAttachDecodeNo.SelectedIndex < 0 Then
						
						If gstrRadioSelect = 0 Then
							mtypEncodeSetRM71BS(mintGroupSelect).E_AttachDecodeNo = updAttachDecodeNo.SelectedIndex
						Else
							mtypEncodeSet.E_AttachDecodeNo = updAttachDecodeNo.SelectedIndex
						End If
					End If
					
					
					txtEndForcus.Text = ""
					Me.Close()
				End If
		End Select
		If KeyAscii = 0 Then
			e.Handled = True
		End If
	End Sub
	
	Private Sub updAttachDecodeNo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles updAttachDecodeNo.Leave
		If Not InputDataCheck Then
			SetCondition()
		Else
			If Not updAttachDecodeNo.SelectedIndex < 0 Then
				If gstrRadioSelect = 0 Then
					mtypEncodeSetRM71BS(mintGroupSelect).E_AttachDecodeNo = updAttachDecodeNo.SelectedIndex
				Else
					mtypEncodeSet.E_AttachDecodeNo = updAttachDecodeNo.SelectedIndex
				End If
			End If
		End If
		
        updAttachDecodeNo.SelectedIndex = -1
    End Sub
	
	''' <summary>
	''' Same cycle for the automatic ANI encode combo, backed by E_AutoANIencode.
	''' </summary>
	Private Sub updAutoANIencode_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles updAutoANIencode.Enter
		If gstrRadioSelect = 0 Then
			updAutoANIencode.SelectedIndex = mtypEncodeSetRM71BS(mintGroupSelect).E_AutoANIencode
		Else
			updAutoANIencode.SelectedIndex = mtypEncodeSet.E_AutoANIencode
		End If
	End Sub
	
	'UPGRADE_WARNING: Event updAutoANIencode.KeyPress may fire when form initializes. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updAutoANIencode_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles updAutoANIencode.KeyPress
		Dim KeyAscii As Short = Asc(e.KeyChar)
		Select Case KeyAscii
			Case 27
				If Not InputDataCheck Then
					SetCondition()
					updAutoANIencode.Focus()
					txtEndForcus.Text = "1"
				Else
					If Not updAutoANIencode.SelectedIndex < 0 Then
						
						If gstrRadioSelect = 0 Then
							mtypEncodeSetRM71BS(mintGroupSelect).E_AutoANIencode = updAutoANIencode.SelectedIndex
						Else
							mtypEncodeSet.E_AutoANIencode = updAutoANIencode.SelectedIndex
						End If
					End If
					
					
					txtEndForcus.Text = ""
					Me.Close()
				End If
		End Select
		If KeyAscii = 0 Then
			e.Handled = True
		End If
	End Sub
	
	Private Sub updAutoANIencode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles updAutoANIencode.Leave
		If Not InputDataCheck Then
			SetCondition()
		Else
			If Not updAutoANIencode.SelectedIndex < 0 Then
				If gstrRadioSelect = 0 Then
					mtypEncodeSetRM71BS(mintGroupSelect).E_AutoANIencode = updAutoANIencode.SelectedIndex
				Else
					mtypEncodeSet.E_AutoANIencode = updAutoANIencode.SelectedIndex
				End If
			End If
		End If
		
        updAutoANIencode.SelectedIndex = -1
    End Sub
	
	''' <summary>
	''' Same cycle for the emergency speaker combo, backed by E_EmergencySpeaker.
	''' </summary>
	Private Sub updEmergencySpeaker_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles updEmergencySpeaker.Enter
		If gstrRadioSelect = 0 Then
			updEmergencySpeaker.SelectedIndex = mtypEncodeSetRM71BS(mintGroupSelect).E_EmergencySpeaker
		Else
			updEmergencySpeaker.SelectedIndex = mtypEncodeSet.E_EmergencySpeaker
		End If
	End Sub
	
	'UPGRADE_WARNING: Event updEmergencySpeaker.KeyPress may fire when form initializes. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub updEmergencySpeaker_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles updEmergencySpeaker.KeyPress
		Dim KeyAscii As Short = Asc(e.KeyChar)
		Select Case KeyAscii
			Case 27
				If Not InputDataCheck Then
					SetCondition()
					updEmergencySpeaker.Focus()
					txtEndForcus.Text = "1"
				Else
					If Not updEmergencySpeaker.SelectedIndex < 0 Then
						
						If gstrRadioSelect = 0 Then
							mtypEncodeSetRM71BS(mintGroupSelect).E_EmergencySpeaker = updEmergencySpeaker.SelectedIndex
						Else
							mtypEncodeSet.E_EmergencySpeaker = updEmergencySpeaker.SelectedIndex
						End If
					End If
					
					
					txtEndForcus.Text = ""
					Me.Close()
				End If
		End Select
		If KeyAscii = 0 Then
			e.Handled = True
		End If
	End Sub
	
	Private Sub updEmergencySpeaker_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles updEmergencySpeaker.Leave
		If Not InputDataCheck Then
			SetCondition()
		Else
			If Not updEmergencySpeaker.SelectedIndex < 0 Then
				If gstrRadioSelect = 0 Then
					mtypEncodeSetRM71BS(mintGroupSelect).E_EmergencySpeaker = updEmergencySpeaker.SelectedIndex
				Else
					mtypEncodeSet.E_EmergencySpeaker = updEmergencySpeaker.SelectedIndex
				End If
			End If
		End If
		
        updEmergencySpeaker.SelectedIndex = -1
    End Sub
	
	Private Sub chkSingleTone_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSingleTone.CheckStateChanged
		
		' While mblnInitializing is set, check-state changes made during setup do not touch the
		' combo or the per-group flag.
		If mblnInitializing Then Exit Sub
		
		' Any state other than Unchecked, Indeterminate included, enables the encode time combo
		' with a white OLE background (&HFFFFFF) and sets the current group's flag. Unchecked
		' disables it, greys it (&HC0C0C0) and clears the flag.
		If chkSingleTone.CheckState <> System.Windows.Forms.CheckState.Unchecked Then
			cboSingleToneEncodeTime.Enabled = True
			cboSingleToneEncodeTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
			mblnSingleTone(mintGroupSelect) = True
		Else
			cboSingleToneEncodeTime.Enabled = False
			cboSingleToneEncodeTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			mblnSingleTone(mintGroupSelect) = False
		End If
	End Sub
	
	Private Sub chkSingleTone_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSingleTone.Leave
		' Writes only to mtypEncodeSetRM71BS(mintGroupSelect), whatever gstrRadioSelect is. When
		' checked it stores the combo's SelectedIndex, which is -1 if nothing is selected; when
		' unchecked it stores 0.
		If chkSingleTone.CheckState <> System.Windows.Forms.CheckState.Unchecked Then
			mtypEncodeSetRM71BS(mintGroupSelect).E_SingleTone = cboSingleToneEncodeTime.SelectedIndex
		Else
			mtypEncodeSetRM71BS(mintGroupSelect).E_SingleTone = 0
		End If
	End Sub
	
	Private Sub txtEncodeNo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEncodeNo.Enter
        ' SelectionStart values beyond the text length are clamped to the end. Example: with
        ' MaxLength 8 and text "123", the caret lands at position 3, after the last digit.
        txtEncodeNo.SelectionStart = txtEncodeNo.MaxLength
    End Sub
	
	Private Sub txtEncodeNo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEncodeNo.KeyPress
		Dim KeyAscii As Short = Asc(e.KeyChar)
		' Backspace is always allowed. Every other character must appear in mstrValidData,
		' otherwise it is swallowed through KeyAscii = 0.
		If KeyAscii <> System.Windows.Forms.Keys.Back Then
			If InStr(mstrValidData, VB.Chr(KeyAscii)) = 0 Then
				KeyAscii = 0
			End If
		End If
		If KeyAscii = 0 Then
			e.Handled = True
		End If
	End Sub
	
	Private Sub txtEncodeNo_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEncodeNo.Leave
		' The value is saved only after InputDataCheck passes. On failure SetCondition runs, focus
		' returns to this box, and txtEndForcus is flagged "1".
		If InputDataCheck Then
			If gstrRadioSelect = "0" Then
				mtypEncodeSetRM71BS(mintGroupSelect).E_EncodeNo = txtEncodeNo.Text
			Else
				mtypEncodeSet.E_EncodeNo = txtEncodeNo.Text
			End If
			
			txtEndForcus.Text = ""
		Else
			SetCondition()
			txtEncodeNo.Focus()
			txtEndForcus.Text = "1"
		End If
	End Sub
	
	Private Sub txtEncodeNo_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtEncodeNo.MouseUp
        ' Repeats the caret move after a click, so clicking inside the text still leaves the caret
        ' at the end rather than where the mouse landed.
        txtEncodeNo.SelectionStart = txtEncodeNo.MaxLength
    End Sub
	
	''' <summary>
	''' The reverse encode number box uses the same caret, filter and Leave pattern as txtEncodeNo,
	''' saving into E_REncodeNo.
	''' </summary>
	Private Sub txtREncodeNo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtREncodeNo.Enter
        txtREncodeNo.SelectionStart = txtREncodeNo.MaxLength
    End Sub
	
	''' <summary>
	''' Uses the same mstrValidData character set as the other encode number boxes.
	''' </summary>
	Private Sub txtREncodeNo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtREncodeNo.KeyPress
		Dim KeyAscii As Short = Asc(e.KeyChar)
		If KeyAscii <> System.Windows.Forms.Keys.Back Then
			If InStr(mstrValidData, VB.Chr(KeyAscii)) = 0 Then
				KeyAscii = 0
			End If
		End If
		If KeyAscii = 0 Then
			e.Handled = True
		End If
	End Sub
	
	Private Sub txtREncodeNo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtREncodeNo.Leave
		If InputDataCheck Then
			If gstrRadioSelect = 0 Then
				mtypEncodeSetRM71BS(mintGroupSelect).E_REncodeNo = txtREncodeNo.Text
			Else
				mtypEncodeSet.E_REncodeNo = txtREncodeNo.Text
			End If
			
			txtEndForcus.Text = ""
		Else
			SetCondition()
			txtREncodeNo.Focus()
			txtEndForcus.Text = "1"
		End If
	End Sub
	
	Private Sub txtREncodeNo_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtREncodeNo.MouseUp
        txtREncodeNo.SelectionStart = txtREncodeNo.MaxLength
    End Sub
	
	''' <summary>
	''' The ANI encode number box repeats the same pattern, saving into E_AniEncodeNo.
	''' </summary>
	Private Sub txtAniEncodeNo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAniEncodeNo.Enter
        txtAniEncodeNo.SelectionStart = txtAniEncodeNo.MaxLength
    End Sub
	
	Private Sub txtAniEncodeNo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAniEncodeNo.KeyPress
		Dim KeyAscii As Short = Asc(e.KeyChar)
		If KeyAscii <> System.Windows.Forms.Keys.Back Then
			If InStr(mstrValidData, VB.Chr(KeyAscii)) = 0 Then
				KeyAscii = 0
			End If
		End If
		If KeyAscii = 0 Then
			e.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' On a successful check txtEndForcus is cleared, so the flag reflects only the most recently
	''' validated field.
	''' </summary>
	Private Sub txtAniEncodeNo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAniEncodeNo.Leave
		If InputDataCheck Then
			If gstrRadioSelect = 0 Then
				mtypEncodeSetRM71BS(mintGroupSelect).E_AniEncodeNo = txtAniEncodeNo.Text
			Else
				mtypEncodeSet.E_AniEncodeNo = txtAniEncodeNo.Text
			End If
			
			txtEndForcus.Text = ""
		Else
			SetCondition()
			txtAniEncodeNo.Focus()
			txtEndForcus.Text = "1"
		End If
	End Sub
	
	Private Sub txtAniEncodeNo_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtAniEncodeNo.MouseUp
        txtAniEncodeNo.SelectionStart = txtAniEncodeNo.MaxLength
    End Sub
	
	''' <summary>
	''' Like the emergency key time handler, except that only digits 0 to 9 pass here: "." is
	''' rejected.
	''' </summary>
	Private Sub txtAniIntervalTime_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtAniIntervalTime.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Select Case KeyAscii
			Case 27
				If Not InputDataCheck Then
					SetCondition()
					txtAniIntervalTime.Focus()
					txtEndForcus.Text = "1"
					KeyAscii = 0
				Else
					If gstrRadioSelect = 0 Then
						mtypEncodeSetRM71BS(mintGroupSelect).E_AniIntervalTime = txtAniIntervalTime.Text
					Else
						mtypEncodeSet.E_AniIntervalTime = txtAniIntervalTime.Text
					End If
					
					txtEndForcus.Text = ""
					Me.Close()
				End If
			Case System.Windows.Forms.Keys.Back 'BackSpace: KeyAscii 입력
			Case Else
				'입력 가능 키
				If InStr("0123456789", VB.Chr(KeyAscii)) = 0 Then
					KeyAscii = 0
				End If
		End Select
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' The interval text is stored exactly as typed. Unlike txtEmergencyKeyTime, no reformatting
	''' happens on this path.
	''' </summary>
	Private Sub txtAniIntervalTime_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAniIntervalTime.Leave
		If InputDataCheck Then
			If gstrRadioSelect = 0 Then
				mtypEncodeSetRM71BS(mintGroupSelect).E_AniIntervalTime = txtAniIntervalTime.Text
			Else
				mtypEncodeSet.E_AniIntervalTime = txtAniIntervalTime.Text
			End If
			
			txtEndForcus.Text = ""
		Else
			SetCondition()
			txtAniIntervalTime.Focus()
			txtEndForcus.Text = "1"
		End If
	End Sub
	
	''' <summary>
	''' The emergency number box uses the caret, filter and Leave pattern of txtEncodeNo, saving
	''' into E_EmergencyNo.
	''' </summary>
	Private Sub txtEmergencyNo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmergencyNo.Enter
        txtEmergencyNo.SelectionStart = txtEmergencyNo.MaxLength
    End Sub
	
	Private Sub txtEmergencyNo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEmergencyNo.KeyPress
		Dim KeyAscii As Short = Asc(e.KeyChar)
		If KeyAscii <> System.Windows.Forms.Keys.Back Then
			If InStr(mstrValidData, VB.Chr(KeyAscii)) = 0 Then
				KeyAscii = 0
			End If
		End If
		If KeyAscii = 0 Then
			e.Handled = True
		End If
	End Sub
	
	Private Sub txtEmergencyNo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmergencyNo.Leave
		If InputDataCheck Then
			If gstrRadioSelect = 0 Then
				mtypEncodeSetRM71BS(mintGroupSelect).E_EmergencyNo = txtEmergencyNo.Text
			Else
				mtypEncodeSet.E_EmergencyNo = txtEmergencyNo.Text
			End If
			
			txtEndForcus.Text = ""
		Else
			SetCondition()
			txtEmergencyNo.Focus()
			txtEndForcus.Text = "1"
		End If
	End Sub
	
	Private Sub txtEmergencyNo_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtEmergencyNo.MouseUp
        txtEmergencyNo.SelectionStart = txtEmergencyNo.MaxLength
    End Sub
	
	''' <summary>
	''' The emergency channel box accepts only digits and Backspace, and Escape validates, saves and
	''' closes the form.
	''' </summary>
	Private Sub txtEmergencyChannel_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtEmergencyChannel.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Select Case KeyAscii
			Case 27
				If Not InputDataCheck Then
					SetCondition()
					txtEmergencyChannel.Focus()
					txtEndForcus.Text = "1"
					KeyAscii = 0
				Else
					If gstrRadioSelect = 0 Then
						mtypEncodeSetRM71BS(mintGroupSelect).E_EmergencyChannel = txtEmergencyChannel.Text
					Else
						mtypEncodeSet.E_EmergencyChannel = txtEmergencyChannel.Text
					End If
					
					txtEndForcus.Text = ""
					Me.Close()
				End If
			Case System.Windows.Forms.Keys.Back 'BackSpace: KeyAscii 입력
			Case Else
				'입력 가능 키
				If InStr("0123456789", VB.Chr(KeyAscii)) = 0 Then
					KeyAscii = 0
				End If
		End Select
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' A failed check keeps focus here and flags txtEndForcus; a successful one stores the raw text
	''' into E_EmergencyChannel.
	''' </summary>
	Private Sub txtEmergencyChannel_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEmergencyChannel.Leave
		If InputDataCheck Then
			If gstrRadioSelect = 0 Then
				mtypEncodeSetRM71BS(mintGroupSelect).E_EmergencyChannel = txtEmergencyChannel.Text
			Else
				mtypEncodeSet.E_EmergencyChannel = txtEmergencyChannel.Text
			End If
			
			txtEndForcus.Text = ""
		Else
			SetCondition()
			txtEmergencyChannel.Focus()
			txtEndForcus.Text = "1"
		End If
	End Sub
	
	''' <summary>
	''' The transfer channel box follows the same digit-only filter and Escape-to-close handling as
	''' txtEmergencyChannel.
	''' </summary>
	Private Sub txtTransferChannel_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtTransferChannel.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Select Case KeyAscii
			Case 27
				If Not InputDataCheck Then
					SetCondition()
					txtTransferChannel.Focus()
					txtEndForcus.Text = "1"
					KeyAscii = 0
				Else
					If gstrRadioSelect = 0 Then
						mtypEncodeSetRM71BS(mintGroupSelect).E_TransferChannel = txtTransferChannel.Text
					Else
						mtypEncodeSet.E_TransferChannel = txtTransferChannel.Text
					End If
					
					txtEndForcus.Text = ""
					Me.Close()
				End If
			Case System.Windows.Forms.Keys.Back 'BackSpace: KeyAscii 입력
			Case Else
				'입력 가능 키
				If InStr("0123456789", VB.Chr(KeyAscii)) = 0 Then
					KeyAscii = 0
				End If
		End Select
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Saves into E_TransferChannel in the record chosen by gstrRadioSelect, once InputDataCheck
	''' passes.
	''' </summary>
	Private Sub txtTransferChannel_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTransferChannel.Leave
		If InputDataCheck Then
			If gstrRadioSelect = 0 Then
				mtypEncodeSetRM71BS(mintGroupSelect).E_TransferChannel = txtTransferChannel.Text
			Else
				mtypEncodeSet.E_TransferChannel = txtTransferChannel.Text
			End If
			
			txtEndForcus.Text = ""
		Else
			SetCondition()
			txtTransferChannel.Focus()
			txtEndForcus.Text = "1"
		End If
	End Sub
	
	Private Sub txtTranferNo_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTranferNo.Enter
		
		' mintSelStart is reset before the length test, so it is 0 even when the box is empty and
		' the handler exits early.
		mintSelStart = 0
		
		If Len(txtTranferNo.Text) < 1 Then Exit Sub
		' When the box has text, the first character is selected, e.g. "42" gets selection start 0
		' and length 1, covering "4".
		txtTranferNo.SelectionStart = 0
		txtTranferNo.SelectionLength = 1
	End Sub
End Class
