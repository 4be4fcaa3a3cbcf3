' Edits the channel steering settings (a mode, a base station unit ID and 20 NAC/channel pairs)
' that live in the shared byte array gbytMemoryMap. The constructor loads the bytes into the
' record mtypChannelSteeringRM71BS, and the 40 text boxes and the mode combo are edited against
' that record. KeyPress filters characters, while Enter in KeyUp and the Leave handlers call
' InputDataCheck; on success they commit to the record, and on failure SetCondition reloads every
' control from it. Closing needs blnFinalCheck to pass, then Closed clears half-filled pairs and
' writes the record back. mstrInputNAC and mstrDecNAC carry the NAC being typed between Enter,
' KeyPress, TextChanged and InputDataCheck.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class frmChannelSteering
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Byte stride between the 10 group entries scanned by SelectedIndexChanged and InputDataCheck;
    ''' entry i keeps its three-byte ID at &amp;H304 + i * &amp;H180, so entry 2 starts at
    ''' &amp;H604.
    ''' </summary>
    Const mGROUP_DATA As Integer = &H180
	''' <summary>
	''' Set wherever a message box is shown, so that the next KeyUp of the NAC/channel boxes is
	''' skipped once instead of being processed as a new Enter.
	''' </summary>
	Private mblnActionFlg As Boolean 'True:Action Flag
	Private mblnInitializing As Boolean 'True:during form initialize, False:Initialize is finished
	Private mblnCancelActivate As Boolean 'True:disable Form_Activate, False:enable Form_Activate
	Private mblnCancelRecursive As Boolean 'True:disable Recursive call, False:enable Recursive call
	''' <summary>
	''' Working copy of the settings; controls are restored from it by SetCondition and it is
	''' written back to the memory map only when the form closes.
	''' </summary>
	Private mtypChannelSteeringRM71BS As ChannelSteering_
	Private mstrUnitID As String
	Private mstrInputNAC As String 'String user input to TextBox
	''' <summary>
	''' Holds the validated NAC as decimal text, or "" for an empty box; InputDataCheck sets it and
	''' the Enter/Leave commits copy it into the record.
	''' </summary>
	Private mstrDecNAC As String 'Numeric value converted to String from mstrInputNAC
	''' <summary>
	''' Combo index captured when the combo gains focus, so SelectedIndexChanged can put the old
	''' mode back when the new one is refused.
	''' </summary>
	Private mintMode As Integer
	''' <summary>
	''' Even slot 2k is the NAC box of pair k and odd slot 2k+1 is its channel box; every handler
	''' below relies on this alternation through Index Mod 2 and Int(Index / 2).
	''' </summary>
	Dim txtArrayNACMoveChannel() As System.Windows.Forms.TextBox
	Dim mintCurPos As Integer 'Cursor position

	Public Sub New()
		MyBase.New()
		mblnInitializing = True
		InitializeComponent()
		mblnInitializing = False
		Me.ShowInTaskbar = False
		Me.Text = "FR9000 Programmer-" & Me.Text
		' The form colour comes from the global colour code, read with Val as an OLE colour value;
		' the frame and the two labels are painted to match.
		Me.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))
		fraAction.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))
		_labNAC.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))
		_labSteeringChannel.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))
		Dim i As Integer
		' Order alternates NAC and channel boxes per row, so Int(Index / 2) gives the pair number
		' used by the record and the memory map.
		Me.txtArrayNACMoveChannel = New System.Windows.Forms.TextBox() { _
			_txtNAC_0, _txtMoveChannel_0, _txtNAC_1, _txtMoveChannel_1, _
			_txtNAC_2, _txtMoveChannel_2, _txtNAC_3, _txtMoveChannel_3, _
			_txtNAC_4, _txtMoveChannel_4, _txtNAC_5, _txtMoveChannel_5, _
			_txtNAC_6, _txtMoveChannel_6, _txtNAC_7, _txtMoveChannel_7, _
			_txtNAC_8, _txtMoveChannel_8, _txtNAC_9, _txtMoveChannel_9, _
			_txtNAC_10, _txtMoveChannel_10, _txtNAC_11, _txtMoveChannel_11, _
			_txtNAC_12, _txtMoveChannel_12, _txtNAC_13, _txtMoveChannel_13, _
			_txtNAC_14, _txtMoveChannel_14, _txtNAC_15, _txtMoveChannel_15, _
			_txtNAC_16, _txtMoveChannel_16, _txtNAC_17, _txtMoveChannel_17, _
			_txtNAC_18, _txtMoveChannel_18, _txtNAC_19, _txtMoveChannel_19}
		' All 40 boxes share one set of handlers, each of which resolves its slot with
		' CtrlArray.GetIndex.
		For i = 0 To 39
			AddHandler txtArrayNACMoveChannel(i).Enter, AddressOf txtArrayNACMoveChannel_Enter
			AddHandler txtArrayNACMoveChannel(i).KeyDown, AddressOf txtArrayNACMoveChannel_KeyDown
			AddHandler txtArrayNACMoveChannel(i).KeyPress, AddressOf txtArrayNACMoveChannel_KeyPress
			AddHandler txtArrayNACMoveChannel(i).KeyUp, AddressOf txtArrayNACMoveChannel_KeyUp
			AddHandler txtArrayNACMoveChannel(i).Leave, AddressOf txtArrayNACMoveChannel_Leave
			AddHandler txtArrayNACMoveChannel(i).MouseUp, AddressOf txtArrayNACMoveChannel_MouseUp
			AddHandler txtArrayNACMoveChannel(i).TextChanged, AddressOf txtArrayNACMoveChannel_TextChanged
		Next i
		' Runs after mblnInitializing is cleared, so setting the combo index inside ReadMemoryMap
		' does reach SelectedIndexChanged.
		ReadMemoryMap()
		mblnCancelActivate = False
	End Sub
	
	Private Sub txtArrayNACMoveChannel_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim Index As Integer = CtrlArray.GetIndex(sender, txtArrayNACMoveChannel)

		If Index Mod 2 = 0 Then
			mstrInputNAC = txtArrayNACMoveChannel(Index).Text
			' Takes the NAC for this row from the memory map bytes, not from the record; 4368
			' equals &H1110, the table base used by WriteMemoryMap. For Index 6 (pair 3) it reads
			' bytes 4380 and 4381, so 1 and 44 give 300.
			mstrDecNAC = gbytMemoryMap(4368 + (Int(Index / 2) * 4)) * 256 + gbytMemoryMap(4368 + (Int(Index / 2) * 4) + 1)
			If mstrInputNAC <> "" Then
                txtArrayNACMoveChannel(Index + 1).Enabled = True
                txtArrayNACMoveChannel(Index + 1).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
			End If
		Else
			' A channel box whose NAC is empty may not keep focus; focus goes back to the NAC box
			' of the same row.
			If txtArrayNACMoveChannel(Index - 1).Text = "" Then
				txtArrayNACMoveChannel(Index - 1).Focus()
				Exit Sub
			End If
		End If

		Dim i As Integer
		' Enabled state and white/grey colour of each channel box follow whether its NAC box has
		' text.
		For i = 0 To 39 Step 2
			If txtArrayNACMoveChannel(i).Text <> "" Then
				txtArrayNACMoveChannel(i + 1).Enabled = True
                txtArrayNACMoveChannel(i + 1).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
			Else
				txtArrayNACMoveChannel(i + 1).Enabled = False
                txtArrayNACMoveChannel(i + 1).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			End If
		Next 'i

		' The caret is saved before the whole text is selected, so KeyDown can compare against it.
		mintCurPos = txtArrayNACMoveChannel(Index).SelectionStart
		txtArrayNACMoveChannel(Index).SelectionStart = 0
		txtArrayNACMoveChannel(Index).SelectionLength = Len(txtArrayNACMoveChannel(Index).Text)
		
	End Sub
	
	Private Sub txtArrayNACMoveChannel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
		Dim Index As Integer = CtrlArray.GetIndex(sender, txtArrayNACMoveChannel)
		Dim KeyCode As Short = e.KeyCode

		mintCurPos = txtArrayNACMoveChannel(Index).SelectionStart
		Select Case KeyCode
			Case System.Windows.Forms.Keys.Left
				' The caret moves to another box only from position 0 or when the whole text is
				' selected; Left in box 0 is swallowed.
				If mintCurPos = 0 Or txtArrayNACMoveChannel(Index).SelectionLength = Len(txtArrayNACMoveChannel(Index).Text) Then
					If Index <= 0 Then
						e.Handled = True
						Exit Sub 'exit from event
					Else
						' From a NAC box the previous box is the channel box of the row above,
						' unless that is empty; then it jumps to that row's NAC box. For Index 4
						' with box 3 empty, focus goes to 2.
						If Index Mod 2 = 0 Then
							If txtArrayNACMoveChannel(Index - 1).Text = "" Then
								Index = Index - 2
							Else
								Index = Index - 1
							End If
						Else
							Index = Index - 1
						End If
                        txtArrayNACMoveChannel(Index).Focus()
                        txtArrayNACMoveChannel(Index).SelectionStart = 0
                        txtArrayNACMoveChannel(Index).SelectionLength = Len(txtArrayNACMoveChannel(Index).Text)
					End If
				End If
			Case System.Windows.Forms.Keys.Right
				' Leaving to the right needs the caret at the end or the whole text selected;
				' otherwise the key edits the text as usual.
				If mintCurPos = Len(txtArrayNACMoveChannel(Index).Text) Or txtArrayNACMoveChannel(Index).SelectionLength = Len(txtArrayNACMoveChannel(Index).Text) Then
					If Index >= 39 Then
						e.Handled = True
						Exit Sub 'exit from event
					Else
						' An empty NAC box skips its own channel box and goes to the next NAC box;
						' at 38 no next row exists, so Index stays 38 and the same box is
						' refocused.
						If Index Mod 2 = 0 Then
							If txtArrayNACMoveChannel(Index).Text = "" Then
								If Index < 38 Then
									Index = Index + 2
								End If
							Else
								Index = Index + 1
							End If
						Else
							Index = Index + 1
						End If
                        ' The target is enabled and whitened before Focus, since a disabled box
                        ' could not take focus.
                        txtArrayNACMoveChannel(Index).Enabled = True
                        txtArrayNACMoveChannel(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
                        txtArrayNACMoveChannel(Index).Focus()
                        txtArrayNACMoveChannel(Index).SelectionStart = 0
                        txtArrayNACMoveChannel(Index).SelectionLength = Len(txtArrayNACMoveChannel(Index).Text)
					End If
				Else
					Exit Sub 'exit from event
				End If
			Case System.Windows.Forms.Keys.Up
				' Up keeps the column by stepping two slots; landing on a channel box whose NAC is
				' empty moves one more to that NAC. From 5 with box 2 empty the result is 2.
				If Index > 1 Then
					Index = Index - 2
					If Index Mod 2 = 1 Then
						If txtArrayNACMoveChannel(Index - 1).Text = "" Then
							Index = Index - 1
						End If
					End If
                    txtArrayNACMoveChannel(Index).Focus()
                    txtArrayNACMoveChannel(Index).SelectionStart = 0
                    txtArrayNACMoveChannel(Index).SelectionLength = Len(txtArrayNACMoveChannel(Index).Text)
				Else
					e.Handled = True
					Exit Sub 'exit from event
				End If
			Case System.Windows.Forms.Keys.Down
				' Down also steps two slots; from channel 3, box 5 is chosen, and if 5 is empty it
				' falls back to NAC box 4.
				If Index < 38 Then
					Index = Index + 2
					If Index Mod 2 = 1 And txtArrayNACMoveChannel(Index).Text = "" Then
						Index = Index - 1
					End If
                    txtArrayNACMoveChannel(Index).Focus()
                    txtArrayNACMoveChannel(Index).SelectionStart = 0
                    txtArrayNACMoveChannel(Index).SelectionLength = Len(txtArrayNACMoveChannel(Index).Text)
				Else
					e.Handled = True
					Exit Sub 'exit from event
				End If
			Case Else
		End Select
		
	End Sub
	
	Private Sub txtArrayNACMoveChannel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
		Dim Index As Integer = CtrlArray.GetIndex(sender, txtArrayNACMoveChannel)
		Dim KeyAscii As Short = Asc(e.KeyChar)

		' NAC boxes accept a leading "$" for hexadecimal; channel boxes take decimal digits only.
		If Index Mod 2 = 0 Then
			Select Case KeyAscii
				Case 8 'BackSpace
					' Backspace only trims the tracked input; the box itself handles the deletion,
					' and TextChanged later resets mstrInputNAC to the full text.
					If Len(mstrInputNAC) > 0 Then
						mstrInputNAC = Mid(mstrInputNAC, 1, Len(mstrInputNAC) - 1)
					End If
				Case Else
					' An empty box, or one whose text is selected and about to be replaced, starts
					' fresh; the first character must be a digit or "$".
					If Len(txtArrayNACMoveChannel(Index).Text) = 0 Or (Len(txtArrayNACMoveChannel(Index).Text) <> 0 And txtArrayNACMoveChannel(Index).SelectionLength <> 0) Then
						If InStr("0123456789$", Chr(KeyAscii)) = 0 Then
							KeyAscii = 0 'Clear KeyAscii
						Else
							mstrInputNAC = UCase(Chr(KeyAscii))
						End If
					ElseIf Mid(txtArrayNACMoveChannel(Index).Text, 1, 1) = "$" Then 'Hexadecimal
						If Len(txtArrayNACMoveChannel(Index).Text) < 4 Then
							If InStr("0123456789ABCDEFabcdef", Chr(KeyAscii)) = 0 Then
								KeyAscii = 0 'Clear KeyAscii
							Else
								mstrInputNAC = mstrInputNAC & UCase(Chr(KeyAscii))
							End If
						Else
							KeyAscii = 0 'Clear KeyAscii
						End If
					Else
						' Decimal text is also capped at 4 characters, enough for the 4095 limit
						' that InputDataCheck enforces.
						If Len(txtArrayNACMoveChannel(Index).Text) < 4 Then
							If InStr("0123456789", Chr(KeyAscii)) = 0 Then
								KeyAscii = 0 'Clear KeyAscii
							Else
								mstrInputNAC = mstrInputNAC & UCase(Chr(KeyAscii))
							End If
						Else
							KeyAscii = 0 'Clear KeyAscii
						End If
					End If
			End Select
		Else
			' Backspace passes through untouched; range checks for channels happen later in
			' InputDataCheck.
			Select Case KeyAscii
				Case 8 'BackSpace
				Case Else
					If InStr("0123456789", Chr(KeyAscii)) = 0 Then
						KeyAscii = 0 'Clear KeyAscii
					End If
			End Select
		End If

		' A cleared KeyAscii marks a rejected character, and Handled keeps it out of the box.
		If KeyAscii = 0 Then
			e.Handled = True
			Exit Sub 'exit from event
		End If

	End Sub
	
	Private Sub txtArrayNACMoveChannel_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
		Dim lngCurPos As Integer
		Dim i As Integer
		Dim Index As Integer = CtrlArray.GetIndex(sender, txtArrayNACMoveChannel)
		Dim KeyCode As Short = e.KeyCode
		' Consumes one KeyUp after a message box, so the key that dismissed it does not trigger
		' another validation.
		If mblnActionFlg Then
			mblnActionFlg = False
		Else
			If Index Mod 2 = 0 Then
				' Key codes 65 to 70 are A to F; the text is upper-cased and the caret put back,
				' since reassigning Text moves it.
				If (KeyCode >= 65 And KeyCode <= 70) Then
					lngCurPos = txtArrayNACMoveChannel(Index).SelectionStart
                    txtArrayNACMoveChannel(Index).Text = txtArrayNACMoveChannel(Index).Text.ToUpper
					txtArrayNACMoveChannel(Index).SelectionStart = lngCurPos
				ElseIf KeyCode = System.Windows.Forms.Keys.Enter Then
					' Enter validates the NAC; the record is only updated when gstrRadioSelect is
					' 0, matching ReadMemoryMap and WriteMemoryMap.
					If InputDataCheck(Index, i) Then
						If gstrRadioSelect = 0 Then
							txtArrayNACMoveChannel(Index).Text = ConvDecString(mstrDecNAC, 3)
							' An empty NAC is stored as "0", the marker the rest of the form
							' treats as unused.
							If mstrDecNAC = "" Then
								mtypChannelSteeringRM71BS.NAC_MoveCh(Int(Index / 2)).NAC = "0"
							Else
								mtypChannelSteeringRM71BS.NAC_MoveCh(Int(Index / 2)).NAC = mstrDecNAC
							End If
							' After an empty NAC, focus skips to the next NAC box; otherwise the
							' channel box of the row is opened and focused.
							If txtArrayNACMoveChannel(Index).Text = "" Then
								If Index < 38 Then
									txtArrayNACMoveChannel(Index + 2).Focus()
								End If
							Else
								txtArrayNACMoveChannel(Index + 1).Enabled = True
                                txtArrayNACMoveChannel(Index + 1).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
								txtArrayNACMoveChannel(Index + 1).Focus()
							End If
						End If
					Else
                        ' On failure the controls are rebuilt from the record, which undoes the
                        ' typed text, and the restored text is selected for retyping.
                        SetCondition()
						txtArrayNACMoveChannel(Index).SelectionStart = 0
						txtArrayNACMoveChannel(Index).SelectionLength = Len(txtArrayNACMoveChannel(Index).Text)
						' errno 4 is a duplicate NAC, which InputDataCheck reports without a
						' message of its own, so the message is shown here.
						If i = 4 Then
                            If gintSoundOnOff Then
                                glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                            End If
                            gintResult = MsgBox(VB6.LoadResString(10093), MsgBoxStyle.Information, "txtBaseStationUnitID")
							mblnActionFlg = True
						End If
					End If
				End If
			Else
				If KeyCode = System.Windows.Forms.Keys.Enter Then
					' A channel that fails the 1 to 500 check is cleared inside InputDataCheck
					' before SetCondition runs.
					If InputDataCheck(Index, i) Then
						If gstrRadioSelect = 0 Then
							If txtArrayNACMoveChannel(Index).Text = "" Then
								mtypChannelSteeringRM71BS.NAC_MoveCh(Int(Index / 2)).Ch = "0"
							Else
								mtypChannelSteeringRM71BS.NAC_MoveCh(Int(Index / 2)).Ch = txtArrayNACMoveChannel(Index).Text
							End If
							' Enter in a channel box moves to the next row's NAC box; the last box
							' (39) just reselects its text.
							If Index < 39 Then
								txtArrayNACMoveChannel(Index + 1).Focus()
							Else
								txtArrayNACMoveChannel(Index).SelectionStart = 0
								txtArrayNACMoveChannel(Index).SelectionLength = Len(txtArrayNACMoveChannel(Index).Text)
							End If
						End If
					Else
                        SetCondition()
						txtArrayNACMoveChannel(Index).SelectionStart = 0
						txtArrayNACMoveChannel(Index).SelectionLength = Len(txtArrayNACMoveChannel(Index).Text)
					End If
				End If
			End If
		End If

    End Sub
	
	Private Sub txtArrayNACMoveChannel_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim i As Integer
		Dim Index As Integer = CtrlArray.GetIndex(sender, txtArrayNACMoveChannel)
		' Leave repeats the Enter validation, so moving off with the mouse or Tab commits or rolls
		' back the same way.
		If Index Mod 2 = 0 Then
			If InputDataCheck(Index, i) Then
				If gstrRadioSelect = 0 Then
					' A decimal NAC of "0" is shown as a blank box rather than converted.
					If mstrDecNAC = "0" Then
						txtArrayNACMoveChannel(Index).Text = ""
					Else
						txtArrayNACMoveChannel(Index).Text = ConvDecString(mstrDecNAC, 3)
					End If
					If mstrDecNAC = "" Then
						mtypChannelSteeringRM71BS.NAC_MoveCh(Int(Index / 2)).NAC = "0"
					Else
						mtypChannelSteeringRM71BS.NAC_MoveCh(Int(Index / 2)).NAC = mstrDecNAC
					End If
				End If
			Else
                ' On failure focus is pulled back to the same box after the controls are rebuilt.
                SetCondition()
				If i = 4 Then
                    If gintSoundOnOff Then
                        glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                    End If
                    gintResult = MsgBox(VB6.LoadResString(10093), MsgBoxStyle.Information, "txtBaseStationUnitID")
				End If
				txtArrayNACMoveChannel(Index).Focus()
			End If
			' Clearing a NAC also clears its channel, both in the box and in the record.
			If txtArrayNACMoveChannel(Index).Text = "" Then
				txtArrayNACMoveChannel(Index + 1).Text = ""
				mtypChannelSteeringRM71BS.NAC_MoveCh(Int(Index / 2)).Ch = "0"
			End If
		Else
			' Channel boxes store their text directly, with "" saved as "0".
			If InputDataCheck(Index, i) Then
				If gstrRadioSelect = 0 Then
					If txtArrayNACMoveChannel(Index).Text = "" Then
						mtypChannelSteeringRM71BS.NAC_MoveCh(Int(Index / 2)).Ch = "0"
					Else
						mtypChannelSteeringRM71BS.NAC_MoveCh(Int(Index / 2)).Ch = txtArrayNACMoveChannel(Index).Text
					End If
				End If
			Else
                SetCondition()
				txtArrayNACMoveChannel(Index).Focus()
			End If
		End If
		
	End Sub

	Private Sub txtArrayNACMoveChannel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim Index As Integer = CtrlArray.GetIndex(sender, txtArrayNACMoveChannel)
		' A click anywhere selects the whole text so typing replaces it.
		mintCurPos = txtArrayNACMoveChannel(Index).SelectionStart
		txtArrayNACMoveChannel(Index).SelectionStart = 0
		txtArrayNACMoveChannel(Index).SelectionLength = Len(txtArrayNACMoveChannel(Index).Text)
	End Sub
	
	Private Sub txtArrayNACMoveChannel_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim Index As Integer = CtrlArray.GetIndex(sender, txtArrayNACMoveChannel)
		
		' Typing in a NAC box keeps mstrInputNAC in step with the box and enables or greys its
		' channel box at once.
		If Index Mod 2 = 0 Then
			mstrInputNAC = txtArrayNACMoveChannel(Index).Text
			If txtArrayNACMoveChannel(Index).Text <> "" Then
				txtArrayNACMoveChannel(Index + 1).Enabled = True
                txtArrayNACMoveChannel(Index + 1).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
			Else
				txtArrayNACMoveChannel(Index + 1).Enabled = False
                txtArrayNACMoveChannel(Index + 1).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			End If
		End If
		
	End Sub
	
	Private Sub frmChannelSteering_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Dim i As Integer
        ' Runs its body only on the first activation, since the flag is set at the end.
        If mblnCancelActivate Then
            Exit Sub 'exit from event
        End If
        SetCondition()
		For i = 0 To 39
			' Only combo index 1 (marked Master in SelectedIndexChanged) leaves the boxes
			' editable; any other mode greys all 40.
			If cboChannelSteeringMode.SelectedIndex <> 1 Then
				txtArrayNACMoveChannel(i).Enabled = False
                txtArrayNACMoveChannel(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			End If
		Next i
        mblnActionFlg = False
		mblnCancelActivate = True
		
	End Sub
	
	Private Sub _CmdAction_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _CmdAction_0.Click
		If blnFinalCheck Then
			Me.Close()
		Else
			Exit Sub 'exit from event
		End If
		
	End Sub
	
	''' <summary>
	''' Refuses to close while any pair has a NAC but channel "0", focusing that channel box and
	''' showing a message.
	''' </summary>
	Private Function blnFinalCheck() As Boolean
		Dim i As Integer
		
		For i = 0 To 19
			If mtypChannelSteeringRM71BS.NAC_MoveCh(i).NAC <> "0" And mtypChannelSteeringRM71BS.NAC_MoveCh(i).Ch = "0" Then
                txtArrayNACMoveChannel(i * 2 + 1).Enabled = True
                txtArrayNACMoveChannel(i * 2 + 1).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
				txtArrayNACMoveChannel(i * 2 + 1).Focus()
                If gintSoundOnOff Then
                    glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                End If
                gintResult = MsgBox(VB6.LoadResString(10094), MsgBoxStyle.Information, "txtBaseStationUnitID")
                mblnActionFlg = True
				blnFinalCheck = False
				Exit Function
			End If
		Next i
		blnFinalCheck = True
		
	End Function
	
	Private Sub frmChannelSteering_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
		' FinalModification must run before WriteMemoryMap so that pairs missing either half are
		' written as zeros.
		Call FinalModification()
		Call WriteMemoryMap()
		
	End Sub

	Private Sub FinalModification()
		Dim i As Integer
		
		For i = 0 To 19
			' A pair counts only when both halves are set; if either is "0", both become "0".
			If mtypChannelSteeringRM71BS.NAC_MoveCh(i).NAC = "0" Or mtypChannelSteeringRM71BS.NAC_MoveCh(i).Ch = "0" Then
				mtypChannelSteeringRM71BS.NAC_MoveCh(i).NAC = "0"
				mtypChannelSteeringRM71BS.NAC_MoveCh(i).Ch = "0"
			End If
		Next i
		
	End Sub

    Private Sub cboChannelSteeringMode_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboChannelSteeringMode.Enter
        ' Saved here, not in SelectedIndexChanged, so the value is the one in effect before the
        ' user's change.
        mintMode = cboChannelSteeringMode.SelectedIndex
    End Sub
	
	Private Sub cboChannelSteeringMode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboChannelSteeringMode.SelectedIndexChanged
		Dim i As Integer
        Dim strWork As String
		
		' Suppressed while InitializeComponent runs, when the boxes and record are not yet set up.
		If mblnInitializing Then
			Exit Sub 'exit from event
		End If
		
		' Master mode enables every NAC box and opens each channel box whose NAC has text,
		' refilling it from the record.
		If cboChannelSteeringMode.SelectedIndex = 1 Then 'Master
			For i = 0 To 19
                txtArrayNACMoveChannel(i * 2).Enabled = True
                txtArrayNACMoveChannel(i * 2).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
				If txtArrayNACMoveChannel(i * 2).Text = "" Then
					txtArrayNACMoveChannel(i * 2 + 1).Enabled = False
                    txtArrayNACMoveChannel(i * 2 + 1).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
				Else
					txtArrayNACMoveChannel(i * 2 + 1).Enabled = True
                    txtArrayNACMoveChannel(i * 2 + 1).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
					If mtypChannelSteeringRM71BS.NAC_MoveCh(i).Ch = "0" Then
						txtArrayNACMoveChannel(i * 2 + 1).Text = ""
					Else
						txtArrayNACMoveChannel(i * 2 + 1).Text = mtypChannelSteeringRM71BS.NAC_MoveCh(i).Ch
					End If
				End If
			Next i
		Else
			' Any other mode disables and greys all 40 boxes.
			For i = 0 To 39
				txtArrayNACMoveChannel(i).Enabled = False
                txtArrayNACMoveChannel(i).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			Next i
		End If
		
		' Any non-zero mode is refused when the record's ID equals an ID stored in one of the 10
		' group entries; the combo is set back to mintMode, which re-enters this handler with the
		' old index.
		If cboChannelSteeringMode.SelectedIndex > 0 Then
			For i = 0 To 9
                ' The three bytes form a 24-bit big-endian number, held as text for the
                ' comparison; bytes 1, 2, 3 give 66051.
                strWork = gbytMemoryMap(&H304 + mGROUP_DATA * i) * &H10000
                strWork = strWork + gbytMemoryMap(&H305 + mGROUP_DATA * i) * &H100
                strWork = strWork + gbytMemoryMap(&H306 + mGROUP_DATA * i)
				If strWork = mtypChannelSteeringRM71BS.ID Then
                    cboChannelSteeringMode.SelectedIndex = mintMode
                    If gintSoundOnOff Then
                        glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                    End If
                    gintResult = MsgBox(VB6.LoadResString(10090), MsgBoxStyle.Information, "SelectedIndexChanged")
					Exit For
				End If
			Next i
		End If
        
    End Sub
	
	Private Sub cboChannelSteeringMode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboChannelSteeringMode.Leave
		Dim i As Integer

		If mblnInitializing Then
			Exit Sub 'exit from event
		End If
		
		' Index -1 asks InputDataCheck to check only the unit ID; the mode is committed only if
		' that passes.
		If InputDataCheck(-1, i) Then
			If gstrRadioSelect = 0 Then
				mtypChannelSteeringRM71BS.Mode = cboChannelSteeringMode.SelectedIndex
			End If
		Else
            SetCondition()
		End If
		
	End Sub
	
	Private Sub txtBaseStationUnitID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBaseStationUnitID.KeyDown
		Dim KeyCode As Short = e.KeyCode

		Select Case KeyCode
			' Arrow keys are swallowed in the unit ID box, so they neither move the caret nor
			' leave the box.
			Case System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.Up, System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.Down
				e.Handled = True
			Case Else
		End Select
		
	End Sub
	
	Private Sub txtBaseStationUnitID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBaseStationUnitID.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        Dim blnHexMode As Boolean
        Dim intLen As Integer
        Dim intPos As Integer

		' Backspace always passes; other keys are filtered by the length and form of the current
		' text.
		If KeyAscii <> 8 Then 'BackSpace
			blnHexMode = False
			intLen = Len(txtBaseStationUnitID.Text)
			intPos = 0
			' intPos ends at the position of the first "(", or at the text length if none is
			' found, and blnHexMode records whether "(" was found.
			Do While intLen > 0
				If (Mid(txtBaseStationUnitID.Text, intPos + 1, 1) = "(") Then
                    blnHexMode = True
					Exit Do
				End If
				intPos = intPos + 1
				intLen = intLen - 1
			Loop 
			' Starting fresh (empty or selected text) allows only a digit or "$" and sets
			' MaxLength: 7 after "$", 8 for a digit, 17 when the text holds "(".
			If intPos = 0 Or (intPos <> 0 And txtBaseStationUnitID.SelectionLength <> 0) Then
				If (InStr("0123456789$", Chr(KeyAscii)) = 0) Then
					KeyAscii = 0 'Clear KeyAscii
				Else
                    If (Not blnHexMode) Then
                        If Chr(KeyAscii) = "$" Then
                            txtBaseStationUnitID.MaxLength = 7
                        Else
                            txtBaseStationUnitID.MaxLength = 8
                        End If
                    Else
                        txtBaseStationUnitID.MaxLength = 17
                    End If
				End If
			ElseIf (Mid(txtBaseStationUnitID.Text, 1, 1) = "$") Then 'Hexadecimal
				' With a leading "$", up to 7 characters in all, hexadecimal digits only.
				If (intPos < 7) Then
					If (InStr("0123456789ABCDEFabcdef", Chr(KeyAscii)) = 0) Then
						KeyAscii = 0 'Clear KeyAscii
					End If
				Else
					KeyAscii = 0 'Clear KeyAscii
				End If
			Else
				' Decimal text is limited to 8 digits.
				If (intPos < 8) Then
					If (InStr("0123456789", Chr(KeyAscii)) = 0) Then
						KeyAscii = 0 'Clear KeyAscii
					End If
				Else
					KeyAscii = 0 'Clear KeyAscii
				End If
			End If
		End If

		If KeyAscii = 0 Then
			e.Handled = True
			Exit Sub 'exit from event
		End If
		
	End Sub
	
	Private Sub txtBaseStationUnitID_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBaseStationUnitID.KeyUp
		Dim lngCurPos As Integer
		Dim i As Integer
		Dim KeyCode As Short = e.KeyCode

		' A to F keys upper-case the text while keeping the caret where it was.
		If (KeyCode >= 65 And KeyCode <= 70) Then
			lngCurPos = txtBaseStationUnitID.SelectionStart
            txtBaseStationUnitID.Text = txtBaseStationUnitID.Text.ToUpper
			txtBaseStationUnitID.SelectionStart = lngCurPos
		ElseIf KeyCode = System.Windows.Forms.Keys.Enter Then
			' Enter validates the ID; on success the box is reformatted through ConvDecString from
			' the decimal mstrUnitID and the record updated.
			If InputDataCheck(-1, i) Then
				If gstrRadioSelect = 0 Then
					txtBaseStationUnitID.Text = ConvDecString(mstrUnitID, 6)
					mtypChannelSteeringRM71BS.ID = mstrUnitID
					txtBaseStationUnitID.SelectionStart = 0
					txtBaseStationUnitID.SelectionLength = Len(txtBaseStationUnitID.Text)
				End If
			Else
                SetCondition()
				txtBaseStationUnitID.Focus()
				txtBaseStationUnitID.SelectionStart = 0
				txtBaseStationUnitID.SelectionLength = Len(txtBaseStationUnitID.Text)
				' errno 2 means the ID matches a group entry's ID; InputDataCheck shows no message
				' for it, so it is shown here.
				If i = 2 Then
                    If gintSoundOnOff Then
                        glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                    End If
                    gintResult = MsgBox(VB6.LoadResString(10091), MsgBoxStyle.Information, "txtBaseStationUnitID")
				End If
			End If
		End If
		
	End Sub
	
	Private Sub txtBaseStationUnitID_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBaseStationUnitID.Leave
		Dim i As Integer

		' Same commit or rollback as Enter, applied when focus leaves the box.
		If InputDataCheck(-1, i) Then
			If gstrRadioSelect = 0 Then
				txtBaseStationUnitID.Text = ConvDecString(mstrUnitID, 6)
				mtypChannelSteeringRM71BS.ID = mstrUnitID
			End If
		Else
            SetCondition()
			txtBaseStationUnitID.Focus()
			txtBaseStationUnitID.SelectionStart = 0
			txtBaseStationUnitID.SelectionLength = Len(txtBaseStationUnitID.Text)
			If i = 2 Then
				If gintSoundOnOff Then
                    glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                End If
                gintResult = MsgBox(VB6.LoadResString(10091), MsgBoxStyle.Information, "txtBaseStationUnitID")
			End If
		End If
		
	End Sub
	
	Private Sub txtBaseStationUnitID_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtBaseStationUnitID.MouseUp
        Dim Button As Short = e.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(e.X)
        Dim Y As Single = VB6.PixelsToTwipsY(e.Y)

        ' The whole ID is selected on each click so it can be retyped.
        txtBaseStationUnitID.SelectionStart = 0
		txtBaseStationUnitID.SelectionLength = Len(txtBaseStationUnitID.Text)
		
	End Sub
	
	''' <summary>
	''' Checks the unit ID on every call, then the box at index when index is 0 to 39; -1 checks the
	''' ID only. errno is 1 for ID out of range, 2 for ID already used by a group, 3 for invalid NAC
	''' and 4 for duplicate NAC; channel and conversion failures return False with errno left at 0.
	''' </summary>
	Private Function InputDataCheck(ByVal index As Integer, ByRef errno As Integer) As Boolean
        On Error GoTo ErrorHandler
        Dim intWork As Integer
		Dim strWork As String
		Dim lngWork As Long
        Dim wStr As String

		errno = 0
		If txtBaseStationUnitID.Text <> "" Then
			' A text ending in ")" is parsed from the characters before "("; a leading "$" is
			' parsed as hexadecimal through "&H"; anything else as decimal.
			If Mid(txtBaseStationUnitID.Text, Len(txtBaseStationUnitID.Text), 1) = ")" Then
				lngWork = CInt(Mid(txtBaseStationUnitID.Text, 1, InStr(txtBaseStationUnitID.Text, "(") - 1))
			ElseIf Mid(txtBaseStationUnitID.Text, 1, 1) = "$" Then
				strWork = Mid(txtBaseStationUnitID.Text, 2, Len(txtBaseStationUnitID.Text) - 1)
				lngWork = CInt("&H" & strWork)
			Else
				lngWork = CInt(txtBaseStationUnitID.Text)
			End If
			' Accepted IDs run from 1 to &HFFFFFF, the largest value that fits the three bytes
			' WriteMemoryMap writes.
			If lngWork < 1 Or &HFFFFFF < lngWork Then
                If gintSoundOnOff Then
                    wStr = gstrMediaPath & gstrInformation
                    glngPlaySoundA = sndPlaySound(wStr, 2)
                End If
                gintResult = MsgBox(VB6.LoadResString(10032), MsgBoxStyle.Information, "InputDataCheck")
				mblnActionFlg = True
				errno = 1
				InputDataCheck = False
				Exit Function
			End If
            ' Stored as decimal text so it can be compared with the text built from the group
            ' bytes below.
            mstrUnitID = CStr(lngWork)
            ' The group ID clash only matters when the mode is above 0, the same rule
            ' SelectedIndexChanged applies.
            If cboChannelSteeringMode.SelectedIndex > 0 Then
                For intWork = 0 To 9
                    strWork = gbytMemoryMap(&H304 + mGROUP_DATA * intWork) * &H10000
                    strWork = strWork + gbytMemoryMap(&H305 + mGROUP_DATA * intWork) * &H100
                    strWork = strWork + gbytMemoryMap(&H306 + mGROUP_DATA * intWork)
                    If strWork = mstrUnitID Then
                        errno = 2
                        InputDataCheck = False
                        Exit Function
                    End If
                Next
            End If
		End If
		' NAC boxes are parsed from mstrInputNAC, not from the box text, using the same three
		' forms as the unit ID.
		If index >= 0 And index < 40 Then
			If index Mod 2 = 0 Then
				If mstrInputNAC <> "" Then
					If Mid(mstrInputNAC, Len(mstrInputNAC), 1) = ")" Then
						lngWork = CInt(Mid(mstrInputNAC, 1, InStr(mstrInputNAC, "(") - 1))
					ElseIf Mid(mstrInputNAC, 1, 1) = "$" Then
						strWork = Mid(mstrInputNAC, 2, Len(mstrInputNAC) - 1)
						lngWork = CInt("&H" & strWork)
					Else
						lngWork = CInt(mstrInputNAC)
					End If
					' Values above 4095, 0, 3966 and 3967 are refused; for example "$FFF" gives
					' 4095 and passes, "$1000" gives 4096 and fails.
					If 4095 < lngWork Or 0 = lngWork Or 3966 = lngWork Or 3967 = lngWork Then
						If gintSoundOnOff Then
                            wStr = gstrMediaPath & gstrInformation
                            glngPlaySoundA = sndPlaySound(wStr, 2)
                        End If
                        gintResult = MsgBox(VB6.LoadResString(10032), MsgBoxStyle.Information, "InputDataCheck")
						mblnActionFlg = True
						errno = 3
						InputDataCheck = False
						Exit Function
					Else
						' The accepted value is kept in decimal form for the commit and the
						' duplicate scan.
						mstrDecNAC = lngWork
					End If
				Else
					' An empty box gives "" and skips the duplicate scan, so several empty rows
					' are allowed.
					mstrDecNAC = ""
				End If
				' Compares with every other row of the record; the row being edited, CInt(index /
				' 2), is left out so re-entering its own value passes.
				For intWork = 0 To 19
					If intWork <> CInt(index / 2) Then
						If mstrDecNAC <> "" Then
							If mtypChannelSteeringRM71BS.NAC_MoveCh(intWork).NAC = mstrDecNAC Then
								errno = 4
								InputDataCheck = False
								Exit Function
							End If
						End If
					End If
				Next intWork
			Else
				If txtArrayNACMoveChannel(index).Text <> "" Then
					If gstrRadioSelect = 0 Then
						' Channels must lie from 1 to 500; a value out of range is wiped from the
						' box before returning False.
						If Val(txtArrayNACMoveChannel(index).Text) < 1 Or 500 < Val(txtArrayNACMoveChannel(index).Text) Then
							If gintSoundOnOff Then
                                wStr = gstrMediaPath & gstrInformation
                                glngPlaySoundA = sndPlaySound(wStr, 2)
                            End If
                            gintResult = MsgBox(VB6.LoadResString(10043), MsgBoxStyle.Information, "InputDataCheck_CWIDChannel")
							txtArrayNACMoveChannel(index).Text = ""
							mblnActionFlg = True
							InputDataCheck = False
							Exit Function
						End If
					End If
				End If
			End If
		End If

        InputDataCheck = True
		Exit Function
' Any conversion error, such as an over-long number or "$" alone, lands here and fails the check
' without a message.
ErrorHandler: 
		InputDataCheck = False
		
	End Function
	
	''' <summary>
	''' Pushes the record back into every control; setting the combo index and texts fires
	''' SelectedIndexChanged and TextChanged, which redo the enabled states.
	''' </summary>
	Private Sub SetCondition()
		Dim i As Integer
		
		If gstrRadioSelect = 0 Then
			' Mode is kept in the record as text and turned back into the combo index with Val.
			cboChannelSteeringMode.SelectedIndex = Val(mtypChannelSteeringRM71BS.Mode)
			txtBaseStationUnitID.Text = ConvDecString(mtypChannelSteeringRM71BS.ID, 6)
			For i = 0 To 19
				If mtypChannelSteeringRM71BS.NAC_MoveCh(i).NAC = "0" Then
					txtArrayNACMoveChannel(i * 2).Text = ""
				Else
					txtArrayNACMoveChannel(i * 2).Text = ConvDecString(mtypChannelSteeringRM71BS.NAC_MoveCh(i).NAC, 3)
				End If
				' A blank NAC forces its channel blank even if the record still holds a channel
				' value.
				If txtArrayNACMoveChannel(i * 2).Text = "" Then
					txtArrayNACMoveChannel(i * 2 + 1).Text = ""
				Else
					If mtypChannelSteeringRM71BS.NAC_MoveCh(i).Ch = "0" Then
						txtArrayNACMoveChannel(i * 2 + 1).Text = ""
					Else
						txtArrayNACMoveChannel(i * 2 + 1).Text = mtypChannelSteeringRM71BS.NAC_MoveCh(i).Ch
					End If
				End If
			Next i
		End If
		
	End Sub
	
	''' <summary>
	''' Copies the record into the global gChannelSteeringRM71BS when gstrRadioSelect is 0, copying
	''' each value only when it is not "".
	''' </summary>
	Public Function subSetIniData() As Boolean
		Dim i As Integer
		
		If gstrRadioSelect = 0 Then
			gChannelSteeringRM71BS.Mode = ""
			If mtypChannelSteeringRM71BS.Mode <> "" Then
				' The global keeps the mode as the combo item text at the stored index, not as the
				' index number.
				gChannelSteeringRM71BS.Mode = VB6.GetItemString(cboChannelSteeringMode, CInt(mtypChannelSteeringRM71BS.Mode))
			End If
			gChannelSteeringRM71BS.ID = ""
			If mtypChannelSteeringRM71BS.ID <> "" Then
				gChannelSteeringRM71BS.ID = mtypChannelSteeringRM71BS.ID
			End If
            ' Fresh array for the global, so no entries are shared with the form's record.
            gChannelSteeringRM71BS.NAC_MoveCh = New NAC_MoveCh_(20) {}
			For i = 0 To 19
				gChannelSteeringRM71BS.NAC_MoveCh(i).NAC = ""
				If mtypChannelSteeringRM71BS.NAC_MoveCh(i).NAC <> "" Then
					gChannelSteeringRM71BS.NAC_MoveCh(i).NAC = mtypChannelSteeringRM71BS.NAC_MoveCh(i).NAC
				End If
				gChannelSteeringRM71BS.NAC_MoveCh(i).Ch = ""
				If mtypChannelSteeringRM71BS.NAC_MoveCh(i).Ch <> "" Then
					gChannelSteeringRM71BS.NAC_MoveCh(i).Ch = mtypChannelSteeringRM71BS.NAC_MoveCh(i).Ch
				End If
			Next i
		End If
		
	End Function
	
	Private Sub ReadMemoryMap()
		Dim j As Integer
		Dim intWork As Integer
		
		' The pairs exist for every family, as Exit and Closed read them; only radio 0 fills them.
		' They start as "0", the empty marker, so that Exit finds no NAC waiting for a channel.
		mtypChannelSteeringRM71BS.NAC_MoveCh = New NAC_MoveCh_(20) {}
		For intWork = 0 To 19
			mtypChannelSteeringRM71BS.NAC_MoveCh(intWork).NAC = "0"
			mtypChannelSteeringRM71BS.NAC_MoveCh(intWork).Ch = "0"
		Next intWork
		If gstrRadioSelect = 0 Then
			' Byte &H1100 holds the mode index and is both shown in the combo and kept in the
			' record.
			intWork = gbytMemoryMap(&H1100)
			cboChannelSteeringMode.SelectedIndex = intWork
			mtypChannelSteeringRM71BS.Mode = intWork
			' Unit ID is three big-endian bytes at &H1103 to &H1105, combined into one number up
			' to &HFFFFFF.
			mtypChannelSteeringRM71BS.ID = gbytMemoryMap(&H1103) * &H10000 + gbytMemoryMap(&H1104) * &H100 + gbytMemoryMap(&H1105)
			' 4368 is &H1110; each pair takes 4 bytes, NAC high and low then channel high and low,
			' so pair 19 ends at 4368 + 79.
			j = 4368
			For intWork = 0 To 19
                mtypChannelSteeringRM71BS.NAC_MoveCh(intWork).NAC = gbytMemoryMap(j + intWork * 4) * 256 + gbytMemoryMap(j + intWork * 4 + 1)
                mtypChannelSteeringRM71BS.NAC_MoveCh(intWork).Ch = gbytMemoryMap(j + intWork * 4 + 2) * 256 + gbytMemoryMap(j + intWork * 4 + 3)
			Next intWork
		End If
		
	End Sub
	
	''' <summary>
	''' Mirror of ReadMemoryMap for the same addresses; runs only from the Closed handler, after
	''' FinalModification.
	''' </summary>
	Private Sub WriteMemoryMap()
		Dim i As Integer
		
		If gstrRadioSelect = 0 Then
            gbytMemoryMap(&H1100) = mtypChannelSteeringRM71BS.Mode
            ' The ID is split back into three bytes by mask and division; 66051 gives 1, 2 and 3.
            gbytMemoryMap(&H1103) = (CLng(mtypChannelSteeringRM71BS.ID) And &HFF0000) / &H10000
            gbytMemoryMap(&H1104) = (CLng(mtypChannelSteeringRM71BS.ID) And &HFF00&) / &H100
            gbytMemoryMap(&H1105) = CLng(mtypChannelSteeringRM71BS.ID) And &HFF
            Dim strWork As Integer = &H1110
            For i = 0 To 19
                If mtypChannelSteeringRM71BS.NAC_MoveCh(i).NAC = "" Then
                    gbytMemoryMap(strWork + i * 4) = 0
                    gbytMemoryMap(strWork + i * 4 + 1) = 0
                Else
                    ' Each value is split into a high and a low byte: NAC 300 gives 1 and 44, and
                    ' "0" gives two zero bytes.
                    gbytMemoryMap(strWork + i * 4) = (CLng(mtypChannelSteeringRM71BS.NAC_MoveCh(i).NAC) And &HFF00&) / &H100
                    gbytMemoryMap(strWork + i * 4 + 1) = CLng(mtypChannelSteeringRM71BS.NAC_MoveCh(i).NAC) And &HFF
                End If
                If mtypChannelSteeringRM71BS.NAC_MoveCh(i).Ch = "" Then
                    gbytMemoryMap(strWork + i * 4 + 2) = 0
                    gbytMemoryMap(strWork + i * 4 + 3) = 0
                Else
                    gbytMemoryMap(strWork + i * 4 + 2) = (CLng(mtypChannelSteeringRM71BS.NAC_MoveCh(i).Ch) And &HFF00&) / &H100
                    gbytMemoryMap(strWork + i * 4 + 3) = CLng(mtypChannelSteeringRM71BS.NAC_MoveCh(i).Ch) And &HFF
                End If
            Next i
		End If
		
	End Sub
	
	Private Sub mnuHelp_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Popup
		' Opening the Help menu shows the help at once, by forwarding to the click handler.
		Call mnuHelp_Click(eventSender, eventArgs)
		
	End Sub
	
	Public Sub mnuHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Click
		' Keeps the Activated handler from running its setup again when focus returns from the
		' help window; any error from ShowHelp is shown in a message box.
		mblnCancelActivate = True
		On Error GoTo Err_Renamed
		Call Help.ShowHelp(Me, "FR9000_HTMLHelp.chm", HelpNavigator.KeywordIndex, "Channel Steering Menu")
		
		Exit Sub 'exit from event
Err_Renamed: 
		MsgBox(Err.Description)
	End Sub
End Class
