' Handles key, mouse, focus and text events for the per-row arrays of TGID, TGID name and ALGID
' text boxes on the channel grid, and stores accepted values in gstrChanPara at row
' vscChanPara.Value + Index (column 18 for TGID, 19 for the name). TGID keystrokes are mirrored
' into the buffer mstrInputTGID. On Enter or Leave, InputDataCheck parses that buffer into
' mstrDecTGID, and ConvDecString redisplays the value. The flags mblnCancelLeave,
' mblnInitializing, mintEventAction, gblnAutoSet and mblnCancelRecursive decide whether a handler
' does anything. Cursor movement goes through the shared globals gobjCurrentCont, gobjBeforeCont
' and gobjAfterCont, which are set just before blnValidControl/blnSetCursor and cleared right
' after.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmChannel
	Inherits System.Windows.Forms.Form
	
	'current index of the textbox control which the operation is implemented
	'the variables to judge whether the current event procedure is implemented in the program
	
#Region "Windows Form Designer generated code "
#End Region 
	
	''' <summary>
	''' Filters TGID keystrokes and mirrors each accepted one into mstrInputTGID. A key that lands
	''' in an empty box, or replaces a selection, restarts the buffer and must be 1-9 or "$". After
	''' a "$", hex digits are accepted; otherwise decimal digits are. Either way a key is accepted
	''' only while the box holds fewer than 5 characters, so "$FFFF" or "99999" is the longest
	''' entry.
	''' </summary>
	Private Sub txtTGID_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtTGID.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Index As Short = txtTGID.GetIndex(eventSender)
		
		Select Case KeyAscii
			' Backspace only trims the buffer's last character. KeyAscii stays non-zero, so the
			' TextBox still deletes as usual.
			Case System.Windows.Forms.Keys.Back 'BackSpace
				If Len(mstrInputTGID) > 0 Then
					mstrInputTGID = Mid(mstrInputTGID, 1, Len(mstrInputTGID) - 1)
				End If
				
			Case Else
				' A selection of any length makes this keystroke the first character of a new
				' value.
				If Len(txtTGID(Index).Text) = 0 Or (Len(txtTGID(Index).Text) <> 0 And txtTGID(Index).SelectionLength <> 0) Then
					If InStr("123456789$", Chr(KeyAscii)) = 0 Then
						KeyAscii = 0
					Else
						mstrInputTGID = UCase(Chr(KeyAscii))
					End If
				Else
					' The leading "$" already in the box decides whether the rest is read as hex
					' or decimal.
					If Mid(txtTGID(Index).Text, 1, 1) = "$" Then
						If Len(txtTGID(Index).Text) < 5 Then
							If InStr("0123456789ABCDEFabcdef", Chr(KeyAscii)) = 0 Then
								KeyAscii = 0
							Else
								' Lowercase hex is stored uppercase, so typing "$1a" leaves "$1A"
								' in the buffer.
								mstrInputTGID = mstrInputTGID & UCase(Chr(KeyAscii))
							End If
						Else
							KeyAscii = 0
						End If
					Else
						If Len(txtTGID(Index).Text) < 5 Then
							If InStr("0123456789", Chr(KeyAscii)) = 0 Then
								KeyAscii = 0
							Else
								mstrInputTGID = mstrInputTGID & UCase(Chr(KeyAscii))
							End If
						Else
							KeyAscii = 0
						End If
					End If
				End If
		End Select
		
		' Marking the event handled keeps a rejected character out of the box.
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' A-F keys force the box text to upper case. Return validates and commits the TGID like Leave
	''' does, then moves focus to the same row's name box. Every key is then passed to blnSetCursor
	''' for possible navigation.
	''' </summary>
	Private Sub txtTGID_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtTGID.KeyUp
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short
		Dim intPos As Integer
		
		Index = txtTGID.GetIndex(eventSender)
		
		Select Case KeyCode
			Case 65 To 70 'A-F
				intPos = txtTGID(Index).SelectionStart
				' Assigning Text resets the caret, so the saved position is restored afterwards.
				txtTGID(Index).Text = txtTGID(Index).Text.ToUpper()
				txtTGID(Index).SelectionStart = intPos
			Case System.Windows.Forms.Keys.Return
				' On failure, the box is reverted to the last accepted mstrDecTGID, because
				' InputDataCheck only updates it on success.
				If InputDataCheck(Index, 2) Then
					If gstrRadioSelect = 0 Then
						txtTGID(Index).Text = ConvDecString(mstrDecTGID, 4)
						gstrChanPara(vscChanPara.Value + Index, 18) = mstrDecTGID
					End If
				Else
					txtTGID(Index).Text = ConvDecString(mstrDecTGID, 4)
				End If
				
				' Clearing the buffer makes the next edit start fresh.
				mstrInputTGID = ""
				
				txtTGIDName.Item(Index).Focus()
		End Select
		
		' mintCurrentIndex is copied before the first blnValidControl call. The after-control
		' lookup uses this copy, while the before-control is indexed by mintCurrentIndex as it
		' stands after that call.
		Dim intBeforeIndex As Short = mintCurrentIndex
		gobjCurrentCont = txtTGID(Index)
		gobjBeforeCont = blnValidControl(mintCurrentIndex, txtTGID(Index).Tag, -1)
		gobjAfterCont = blnValidControl(intBeforeIndex, txtTGID(Index).Tag, 1)
		gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(intBeforeIndex), KeyCode)
		gobjCurrentCont = Nothing
		gobjBeforeCont = Nothing
		gobjAfterCont = Nothing
		
		' After Up or Down, the whole text of this row's box is selected.
		If (KeyCode = System.Windows.Forms.Keys.Up) Or (KeyCode = System.Windows.Forms.Keys.Down) Then
			txtTGID(Index).SelectionStart = 0
			txtTGID(Index).SelectionLength = Len(txtTGID(Index).Text)
		End If
	End Sub
	
	''' <summary>
	''' Commits the TGID when focus leaves, unless mblnCancelLeave suppresses it. An empty buffer
	''' passes the check unchanged, so the box is simply reformatted from the existing mstrDecTGID.
	''' </summary>
	Private Sub txtTGID_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTGID.Leave
		Dim Index As Short = txtTGID.GetIndex(eventSender)
		If mblnCancelLeave Then Exit Sub
		
		If InputDataCheck(Index, 2) Then
			If gstrRadioSelect = 0 Then
				txtTGID(Index).Text = ConvDecString(mstrDecTGID, 4)
				gstrChanPara(vscChanPara.Value + Index, 18) = mstrDecTGID
			End If
		Else
			txtTGID(Index).Text = ConvDecString(mstrDecTGID, 4)
		End If
		
		mstrInputTGID = ""
	End Sub
	
	''' <summary>
	''' Clicking hides the help popup and selects all the text, so the next keystroke is treated by
	''' KeyPress as the first character of a new value.
	''' </summary>
	Private Sub txtTGID_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtTGID.MouseUp
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Dim Index As Short
		
		Index = txtTGID.GetIndex(eventSender)
		
		If fraHelp.Visible = True Then
			fraHelp.Visible = False
			picShadow.Visible = False
		End If
		
		txtTGID(Index).SelectionStart = 0
		txtTGID(Index).SelectionLength = Len(txtTGID(Index).Text)
		
	End Sub
	
	''' <summary>
	''' Stores typed text directly only when auto-set is on and the form is neither initializing nor
	''' in event action 1.
	''' </summary>
	Private Sub txtTGID_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTGID.TextChanged
		Dim Index As Short = txtTGID.GetIndex(eventSender)
		If mblnInitializing Then Exit Sub
		
		If mintEventAction = 1 Then Exit Sub
		If gblnAutoSet = False Then Exit Sub
		If mblnCancelRecursive Then Exit Sub
		
		' Writing Text below raises TextChanged again; the flag makes that nested call return at
		' once.
		mblnCancelRecursive = True
		
		' The raw box text is taken as the decimal value, redisplayed via ConvDecString and
		' written to column 18.
		mstrDecTGID = txtTGID(Index).Text
		txtTGID(Index).Text = ConvDecString(mstrDecTGID, 4)
		gstrChanPara(vscChanPara.Value + Index, 18) = mstrDecTGID
		
		mblnCancelRecursive = False
	End Sub
	
	''' <summary>
	''' cmd 0 and 1 validate the NAC buffer mstrInputNAC against the txtNAC2 and txtNAC boxes
	''' respectively; cmd 2 validates the TGID buffer. A buffer starting with "$" is parsed as hex,
	''' otherwise as decimal. Rejected values play the information sound when enabled, show a
	''' message and return False, and any runtime error (such as a failed conversion) jumps to
	''' InputErr and returns False too. An empty buffer returns True and leaves the stored decimal
	''' value untouched.
	''' </summary>
	Private Function InputDataCheck(ByVal Index As Short, ByVal cmd As Short) As Boolean
		
		Dim strErrMsg As String
		Dim lngInputValue As Long
		Dim lngInputValue2 As Long
		Dim strTempData, strInputData, strData As String
		
		On Error GoTo InputErr
		
		
		Select Case cmd
			Case 0, 1
				If mstrInputNAC <> "" Then
					If Mid(mstrInputNAC, 1, 1) = "$" Then
						strInputData = Mid(mstrInputNAC, 2, Len(mstrInputNAC) - 1)
						lngInputValue = CInt("&H" & strInputData)
					Else
						lngInputValue = CInt(mstrInputNAC)
					End If
					
					' The row's other NAC box is parsed as hex to detect a duplicate of the new
					' value.
					If cmd = 0 Then
						strTempData = txtNAC2(mintCurrentIndex).Text
						If strTempData <> "" Then
							lngInputValue2 = CInt("&H" & Mid(strTempData, Len(strTempData) - 3, 3))
						End If
					Else
						strTempData = txtNAC(mintCurrentIndex).Text
						If strTempData <> "" Then
							lngInputValue2 = CInt("&H" & Mid(strTempData, Len(strTempData) - 3, 3))
						End If
					End If
					
					' Even rows apply the full NAC rules; odd rows only reject values above 4095
					' and the two special values 3967 and 3966.
					If ((vscChanPara.Value + Index) Mod 2) = 0 Then
						' Rejects values over 4095, a duplicate of the other box, 3967 outside
						' "Rpt" mode, and 3967 or 3966 when cmd is 1.
						If (lngInputValue > 4095) Or (lngInputValue = lngInputValue2 And strTempData <> "") Or ((lngInputValue = 3967) And (txtMode(mintCurrentIndex).Text <> "Rpt")) Or ((lngInputValue = 3967) And (cmd = 1)) Or ((lngInputValue = 3966) And (cmd = 1)) Then  'invalid NAC
							If gintSoundOnOff Then
								strData = gstrMediaPath & gstrInformation
								glngPlaySoundA = sndPlaySound(strData, 2)
							End If
							strErrMsg = VB6.LoadResString(10083)
							gintResult = MsgBox(strErrMsg, MsgBoxStyle.Information, "InputDataCheck")
							Return False
						ElseIf (lngInputValue = 3967) And (txtMode(mintCurrentIndex).Text = "Rpt") Then
							txtThrough(mintCurrentIndex + 1).Text = "ON"
							
							gintResult = MsgBox("Set to repeat any NAC ($F7F) with NAC pass-thru set to ON.", MsgBoxStyle.Information, "InputDataCheck")
							txtNAC2(Index).Text = ""
							gstrChanPara(vscChanPara.Value + Index, 17) = ""
							txtNAC2(Index).Enabled = False
							txtNAC2(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
						ElseIf (lngInputValue = 3966) And (txtMode(mintCurrentIndex).Text = "Rpt") Then
							' 3966 in "Rpt" mode is stored as 3967 with pass-thru OFF. For
							' example, entering "$F7E" on a repeater row saves "3967".
							lngInputValue = 3967
							txtThrough(mintCurrentIndex + 1).Text = "OFF"
							
							gintResult = MsgBox("Changed to repeat any NAC ($F7F) with NAC pass-thru set to OFF.", MsgBoxStyle.Information, "InputDataCheck")
							txtNAC2(Index).Text = ""
							gstrChanPara(vscChanPara.Value + Index, 17) = ""
							txtNAC2(Index).Enabled = False
							txtNAC2(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
						ElseIf (lngInputValue = 3966) And (txtMode(mintCurrentIndex).Text <> "Rpt") Then
							gintResult = MsgBox("Set to RX any NAC ($F7E).", MsgBoxStyle.Information, "InputDataCheck")
							txtNAC2(Index).Text = ""
							gstrChanPara(vscChanPara.Value + Index, 17) = ""
							txtNAC2(Index).Enabled = False
							txtNAC2(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
						Else
							' Any ordinary NAC sets pass-thru OFF and re-enables txtNAC2 with a
							' white background.
							txtThrough(mintCurrentIndex + 1).Text = "OFF"
							txtNAC2(Index).Enabled = True
							txtNAC2(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
						End If
						mstrDecNAC = CStr(lngInputValue)
					Else
						If (lngInputValue > 4095) Or (lngInputValue = 3967) Or (lngInputValue = 3966) Then  'invalid NAC
							If gintSoundOnOff Then
								strData = gstrMediaPath & gstrInformation
								glngPlaySoundA = sndPlaySound(strData, 2)
							End If
							strErrMsg = VB6.LoadResString(10032)
							gintResult = MsgBox(strErrMsg, MsgBoxStyle.Information, "InputDataCheck")
							Return False
						Else
							mstrDecNAC = CStr(lngInputValue)
						End If
					End If
				End If '?--If mstrInputNAC
				
			Case 2
				If mstrInputTGID <> "" Then
					If Mid(mstrInputTGID, 1, 1) = "$" Then
						strInputData = Mid(mstrInputTGID, 2, Len(mstrInputTGID) - 1)
						lngInputValue = CInt("&H" & strInputData)
					Else
						lngInputValue = CInt(mstrInputTGID)
					End If
					
					' A TGID must be 1 to 65535: "$FFFF" gives 65535 and is accepted, while
					' "99999" or "$0" is rejected.
					If lngInputValue > 65535 Or lngInputValue = 0 Then
						If gintSoundOnOff Then
							strData = gstrMediaPath & gstrInformation
							glngPlaySoundA = sndPlaySound(strData, 2)
						End If
						strErrMsg = VB6.LoadResString(10032)
						gintResult = MsgBox(strErrMsg, MsgBoxStyle.Information, "InputDataCheck")
						Return False
					Else
						mstrDecTGID = CStr(lngInputValue)
					End If
				End If '?--If mstrInputTGID
		End Select
		
		Return True
		
InputErr: 
		Return False
	End Function
	
	
	''' <summary>
	''' Records the row, closes every popup and the help frame, and runs blnInputCheck. A row
	''' without a frequency sends focus back to txtFrequency.
	''' </summary>
	Private Sub txtTGIDName_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTGIDName.Enter
		Dim Index As Short = txtTGIDName.GetIndex(eventSender)
		
		'record the current TextBox control index
		mintCurrentIndex = Index
		
		'close all the option pop-up menu and help message fraHelp
		fraMode.Visible = False
		fraWNSelect.Visible = False
		fraScan.Visible = False
		fraTxPower.Visible = False
		fraPMFM.Visible = False
		fraINV.Visible = False
		fraSR.Visible = False
		fraReference.Visible = False
		fraCTC(CShort(gstrRadioSelect)).Visible = False
		fraDCS(CShort(gstrRadioSelect)).Visible = False
		fraHelp.Visible = False
		
		fraDigiAna.Visible = False
		fraALGID.Visible = False
		fraIMBEEncryption.Visible = False
		fraLSDEncryption.Visible = False
		fraLCEncryption.Visible = False
		fraEncryption.Visible = False
		fraThrough.Visible = False
		fraEncryptionOnly.Visible = False
		
		
		picShadow.Visible = False
		
		gblnResult = blnInputCheck(Index)
		
		If txtFrequency(Index).Text = "" Then
			txtFrequency.Item(Index).Focus()
			Exit Sub
		End If
		
		' The caret is placed using txtName's MaxLength as position, and the result is saved for
		' the arrow-key edge test in KeyUp.
		txtTGIDName(Index).SelectionStart = txtName(Index).MaxLength
		
		mintKeyDownSelPos = txtTGIDName(Index).SelectionStart '-???????--????????????????
		
		'?????????HScrollBar??????????
		If (HScrollBar1.Value + Panel1.Width < txtTGIDName(Index).Left + txtTGIDName(Index).Width) Then
			HScrollBar1.Value = HScrollBar1.Value + mintDeltaScroll
			Panel2.Left = -HScrollBar1.Value
		ElseIf txtTGIDName(Index).Left < HScrollBar1.Value Then 
			HScrollBar1.Value = HScrollBar1.Value - mintDeltaScroll
			Panel2.Left = -HScrollBar1.Value
		End If
	End Sub
	
	''' <summary>
	''' PageUp, PageDown, Home, End and Down first commit the name through the Leave handler.
	''' blnCurSolCtrl then decides whether processing continues.
	''' </summary>
	Private Sub txtTGIDName_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtTGIDName.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtTGIDName.GetIndex(eventSender)
		
		If KeyCode = System.Windows.Forms.Keys.PageUp Or KeyCode = System.Windows.Forms.Keys.PageDown Or KeyCode = System.Windows.Forms.Keys.Home Or KeyCode = System.Windows.Forms.Keys.End Or KeyCode = System.Windows.Forms.Keys.Down Then
			txtTGIDName_Leave(txtTGIDName(Index), New System.EventArgs())
		End If
		
		'check if this current control has the solidary control index
		gobjCurrentCont = txtTGIDName
		
		If Not (blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1)) Then
			gobjCurrentCont = Nothing
			Exit Sub
		End If
		
		gblnResult = blnInputCheck(Index)
		
		If txtFrequency(Index).Text = "" Then
			txtFrequency.Item(Index).Focus()
			Exit Sub
		End If
		
		' The caret position is captured before the key moves it, so KeyUp can tell whether it was
		' already at an edge.
		mintKeyDownSelPos = txtTGIDName(Index).SelectionStart '-???????--????????????????
	End Sub
	
	''' <summary>
	''' Only the listed characters and Backspace reach the name box; anything else is swallowed.
	''' </summary>
	Private Sub txtTGIDName_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtTGIDName.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Index As Short = txtTGIDName.GetIndex(eventSender)
		
		If KeyAscii <> System.Windows.Forms.Keys.Back Then 'BackSpace
			If InStr(" 0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz.-+*=?<>,[]()#\_:;%$!", Chr(KeyAscii)) = 0 Then
				KeyAscii = 0
			End If
		End If
		
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Enter with a non-empty name moves focus to the next valid control. An arrow key leaves the
	''' box only if, at KeyDown, the caret was already at the edge: Right or Up at the end, Left or
	''' Down at the start. For "AB", Right with the caret at 2 exits, but with the caret at 1 it
	''' just moves within the text.
	''' </summary>
	Private Sub txtTGIDName_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtTGIDName.KeyUp
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short
		
		Dim intCurIndex As Short
		Index = txtTGIDName.GetIndex(eventSender)
		Select Case KeyCode
			Case System.Windows.Forms.Keys.Enter
				If txtTGIDName(Index).Text = "" Then Exit Sub
				
				gobjAfterCont = blnValidControl(mintCurrentIndex, txtTGIDName(mintCurrentIndex).Tag, 1)
				gobjAfterCont(mintCurrentIndex).Focus()
				gobjAfterCont = Nothing

			Case System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.Up, System.Windows.Forms.Keys.Down
				'the cursor move out of the text box
				If ((KeyCode = System.Windows.Forms.Keys.Right Or KeyCode = System.Windows.Forms.Keys.Up) And (mintKeyDownSelPos = Len(txtTGIDName(Index).Text))) Or ((KeyCode = System.Windows.Forms.Keys.Left Or KeyCode = System.Windows.Forms.Keys.Down) And (mintKeyDownSelPos = 0)) Then
					intCurIndex = mintCurrentIndex
					gobjCurrentCont = txtTGIDName(Index)
					gobjBeforeCont = blnValidControl(mintCurrentIndex, txtTGIDName(Index).Tag, -1)
					gobjAfterCont = blnValidControl(intCurIndex, txtTGIDName(Index).Tag, 1)
					gblnResult = blnSetCursor(gobjCurrentCont, gobjBeforeCont(mintCurrentIndex), gobjAfterCont(intCurIndex), KeyCode)
					gobjCurrentCont = Nothing
					gobjBeforeCont = Nothing
					gobjAfterCont = Nothing
				End If
		End Select
	End Sub
	
	Private Sub txtTGIDName_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTGIDName.Leave
		
		Dim Index As Short
		Index = txtTGIDName.GetIndex(eventSender)
		
		If mblnCancelLeave Then Exit Sub
		' The name is written to column 19 only when gstrRadioSelect is 0.
		If gstrRadioSelect = 0 Then
			mstrTGIDName = txtTGIDName(Index).Text
			gstrChanPara(vscChanPara.Value + Index, 19) = mstrTGIDName
		End If
	End Sub
	
	Private Sub txtTGIDName_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtTGIDName.MouseUp
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Dim Index As Short
		
		Index = txtTGIDName.GetIndex(eventSender)
		
		If fraHelp.Visible = True Then
			fraHelp.Visible = False
			picShadow.Visible = False
		End If
		
	End Sub
	
	''' <summary>
	''' With auto-set on, every edit is written straight to column 19, subject to the same
	''' initializing and event-action guards as the TGID box.
	''' </summary>
	Private Sub txtTGIDName_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTGIDName.TextChanged
		Dim Index As Short = txtTGIDName.GetIndex(eventSender)
		If mblnInitializing Then Exit Sub
		
		If mintEventAction = 1 Then Exit Sub
		If gblnAutoSet = False Then Exit Sub
		
		mstrTGIDName = txtTGIDName(Index).Text
		gstrChanPara(vscChanPara.Value + Index, 19) = mstrTGIDName
	End Sub
	
	''' <summary>
	''' Prepares the ALGID row like the name box does, then reopens the ALGID popup under the box.
	''' Its Top is the box Top plus 52 pixels, converted to twips, plus 270 twips, then converted
	''' back to pixels. The current text is kept in mstrALGID before the view is scrolled into
	''' range.
	''' </summary>
	Private Sub txtALGID_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtALGID.Enter
		Dim Index As Short = txtALGID.GetIndex(eventSender)
		
		'record the current TextBox control index
		mintCurrentIndex = Index
		
		'close all the option pop-up menu and help message fraHelp
		fraMode.Visible = False
		fraWNSelect.Visible = False
		fraScan.Visible = False
		fraTxPower.Visible = False
		fraPMFM.Visible = False
		fraINV.Visible = False
		fraSR.Visible = False
		fraReference.Visible = False
		fraCTC(CShort(gstrRadioSelect)).Visible = False
		fraDCS(CShort(gstrRadioSelect)).Visible = False
		fraHelp.Visible = False
		
		fraDigiAna.Visible = False
		fraALGID.Visible = False
		fraIMBEEncryption.Visible = False
		fraLSDEncryption.Visible = False
		fraLCEncryption.Visible = False
		fraEncryption.Visible = False
		fraThrough.Visible = False
		fraEncryptionOnly.Visible = False


		picShadow.Visible = False
		
		gblnResult = blnInputCheck(Index)
		
		If txtFrequency(Index).Text = "" Then
			txtFrequency.Item(Index).Focus()
			Exit Sub
		End If
		
		fraALGID.Visible = True
		fraALGID.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(txtALGID.Item(Index).Top + 52) + 270)
		
		subOptionSelect()
		
		mstrALGID = txtALGID(Index).Text
		
		'?????????HScrollBar??????????
		If (HScrollBar1.Value + Panel1.Width < txtALGID.Item(Index).Left + txtALGID.Item(Index).Width) Then
			HScrollBar1.Value = HScrollBar1.Value + mintDeltaScroll
			Panel2.Left = -HScrollBar1.Value
		ElseIf txtALGID.Item(Index).Left < HScrollBar1.Value Then 
			HScrollBar1.Value = HScrollBar1.Value - mintDeltaScroll
			Panel2.Left = -HScrollBar1.Value
		End If
	End Sub
	
	''' <summary>
	''' Stops if blnCurSolCtrl rejects the key; otherwise re-runs blnInputCheck and returns focus to
	''' the frequency box when it is empty.
	''' </summary>
	Private Sub txtALGID_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtALGID.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtALGID.GetIndex(eventSender)
		'check if this current control has the solidary control index
		gobjCurrentCont = txtALGID
		
		If Not (blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1)) Then
			gobjCurrentCont = Nothing
			Exit Sub
		End If
		
		gblnResult = blnInputCheck(Index)
		
		If txtFrequency(Index).Text = "" Then
			txtFrequency.Item(Index).Focus()
			Exit Sub
		End If
	End Sub
	
End Class
