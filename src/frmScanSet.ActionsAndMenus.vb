' Handles the scan-set form's controls and menus. A scan time that passes InputDataCheck is stored
' as the text of its combo index: in the mtypScanSetRM71BS entry picked by cboGroup when
' gstrRadioSelect is 0, otherwise in mtypScanSet. A failed check calls SetCondition instead.
' mblnInitializing suppresses these handlers while the controls are being filled. Escape, the
' Enter button, menu exit and an empty txtEndForcus all lead to Close, and WriteMemoryMap also
' runs when the form closes.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmScanSet
	Inherits System.Windows.Forms.Form
	
	Private Sub cboScanTime_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles cboScanTime.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		Select Case KeyAscii
			Case System.Windows.Forms.Keys.Escape
				' Escape closes only after a valid check. Otherwise focus returns to the combo,
				' and txtEndForcus is marked "1" so that its next Enter clears the mark instead of
				' closing.
				If InputDataCheck = True Then
					If gstrRadioSelect = 0 Then
						mtypScanSetRM71BS(mintGroupSelect).S_ScanTime = CStr(cboScanTime.SelectedIndex)
					Else
						mtypScanSet.S_ScanTime = CStr(cboScanTime.SelectedIndex)
					End If
					txtEndForcus.Text = ""
					Close()
				Else
					SetCondition()
					cboScanTime.Focus()
					txtEndForcus.Text = "1"
				End If
			Case Else
		End Select
		
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub cboScanTime_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboScanTime.SelectedIndexChanged
		
		If mblnInitializing = True Then
			
		ElseIf InputDataCheck = True Then
			If gstrRadioSelect = 0 Then
				mtypScanSetRM71BS(mintGroupSelect).S_ScanTime = CStr(cboScanTime.SelectedIndex)
			Else
				mtypScanSet.S_ScanTime = CStr(cboScanTime.SelectedIndex)
			End If
		Else
			SetCondition()
		End If
		
	End Sub
	
	Private Sub CmdAction_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles CmdAction.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Index As Short = CmdAction.GetIndex(eventSender)
		
		Select Case KeyAscii
			Case System.Windows.Forms.Keys.Escape
				Close()
			Case Else
		End Select
		
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	Private Sub CmdAction_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdAction.Click
		Dim Index As Short = CmdAction.GetIndex(eventSender)
		' Index 1 saves and closes; index 0 takes no action in this handler.
		Select Case Index
			Case 1 ' Button is Enter
				WriteMemoryMap()
				Close()
			Case 0 'Button is Quit
		End Select
	End Sub

	Private Sub frmScanSet_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
		WriteMemoryMap()
	End Sub

	
	Private Sub txtEndForcus_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEndForcus.Enter
		' Text left here is the mark from a failed Escape check, so reaching the box just clears
		' it. An empty box saves and closes.
		If txtEndForcus.Text <> "" Then
			txtEndForcus.Text = ""
		Else
			WriteMemoryMap()
			Close()
		End If
	End Sub
	
	Private Sub cboGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGroup.SelectedIndexChanged
		If mblnInitializing = True Then
			
		Else
			' Combo items are 1-based group numbers, so item "3" selects array entry 2.
			mintGroupSelect = CInt(cboGroup.SelectedItem) - 1
			SetCondition()
		End If
	End Sub
	
	Private Sub mnuExit_Click()
		WriteMemoryMap()
		Close()
	End Sub
	
	Public Sub mnuHelp_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Popup
		' Opening the Help menu shows the help topic at once, the same as clicking it.
		mnuHelp_Click(eventSender, eventArgs)
	End Sub
	
	Public Sub mnuHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Click
		With CommonDialog1
			CommonDialog1.CancelError = True
			' With CancelError set, any error raised while showing help jumps to ErrHandler and
			' the sub ends silently.
			On Error GoTo ErrHandler
			.HelpFile = VB6.GetPath & "\" & gstrhelpfileName
			.HelpCommand = MSComDlg.HelpConstants.cdlHelpKey
			.HelpKey = "Scan Set Menu"
			.ShowHelp()
		End With
		Exit Sub
ErrHandler:
	End Sub
	
End Class
