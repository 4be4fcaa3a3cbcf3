' Lets the user view and edit channel names kept as 8-byte records in the shared byte array
' gbytMemoryMap, fifty names at a time on pages chosen in cboPageNo. On first activation
' ReadMemoryMap decodes the records into gstrChannelName, using a start offset, a record stride
' and a channel count picked by gstrRadioSelect, and the first page is shown. ReplaceData refills
' the 50 boxes whenever the page changes. Key and text-change handlers write each edit straight
' into gstrChannelName at index page × 50 + box, and the arrow keys move focus through the boxes
' as five columns of ten. When the form closes, WriteMemoryMap encodes the names back into
' gbytMemoryMap.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmChannelName
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Creates the shared form lazily, and creates a new one once the previous instance has been
	''' disposed; m_InitializingDefInstance is True only while the constructor runs.
	''' </summary>
	Public Shared Property DefInstance() As frmChannelName
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmChannelName()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmChannelName)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	'**************************************************************************************
	Private Sub cboPageNo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboPageNo.SelectedIndexChanged
		
		' Skips the refresh while mblnInitializing is set, so changes made to the combo during
		' setup do not overwrite the boxes.
		If (mblnInitializing = True) Then Exit Sub
assigntext: 
		' The selected index is also the page number; ReplaceData multiplies it by 50 to find the
		' first channel shown.
		mintPageSele = cboPageNo.SelectedIndex
replace: 
		Call ReplaceData()
		
		' Puts focus back on the first box so typing continues on the new page.
		txtChannelMenu(0).Focus()
	End Sub
	'**************************************************************************************
	Private Sub cboPageNo_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboPageNo.TextChanged
		
		' Same guard and refresh as the SelectedIndexChanged handler, but focus is left where it
		' is.
		If (mblnInitializing = True) Then Exit Sub
assigntext: 
		mintPageSele = cboPageNo.SelectedIndex
spin: 
replace: 
		Call ReplaceData()
		
	End Sub
	'**************************************************************************************
	Private Sub CmdAction_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdAction.Click
        ' Index of the clicked button in the control array; only button 0 has an action, closing
        ' the form, which runs the Closed handler and so saves the names.
        Dim Index As Short = CmdAction.GetIndex(eventSender)
		Dim intButton As Short
		intButton = Index
		
		Select Case intButton
			Case 0
				Me.Close()
		End Select
	End Sub
	'**************************************************************************************
	Private Sub frmChannelName_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
		
		Dim intLoopControl As Short
		' mblnCancelActivate is set at the end of this handler, so the memory map is read and the
		' boxes filled only on the first activation; later activations leave the user's edits
		' alone.
		If (mblnCancelActivate = True) Then Exit Sub
readmemory: 
		' Must run before the loop below, which copies gstrChannelName entries 0 to 49 into the
		' boxes.
		Call ReadMemoryMap()
assigntext: 
		For intLoopControl = 0 To 49
			' Labels show one-based channel numbers, so box 0 is labelled 1.
			labChannelName(intLoopControl).Text = Str(intLoopControl + 1)
			txtChannelMenu(intLoopControl).Text = gstrChannelName(intLoopControl)
		Next 
		
		
		txtChannelMenu(0).Focus()
		txtChannelMenu(0).SelectionStart = 0
countpage: 
		' Selecting page 0 can raise the combo's change events, which call ReplaceData to redraw
		' the first page and show or hide boxes to match.
		cboPageNo.SelectedIndex = 0
        mblnCancelActivate = True
    End Sub
	'**************************************************************************************
	Private Sub frmChannelName_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
		
writememory: 
		' Every way of closing ends here, so edits typed into the boxes reach gbytMemoryMap
		' without a separate save step.
		Call WriteMemoryMap()
	End Sub
	'**************************************************************************************
	Private Sub frmChannelName_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
	End Sub
	'**************************************************************************************
	Private Sub mnuExit_Click()
writememory: 
		' Close then raises Closed, which calls WriteMemoryMap a second time with the same names.
		Call WriteMemoryMap()
		
		Me.Close()
	End Sub
    Public Sub mnuHelp_Popup(eventSender As Object, eventArgs As EventArgs) Handles mnuHelp.Popup
        ' Opening the Help menu shows the help topic at once by reusing the Click handler.
        mnuHelp_Click(eventSender, eventArgs)
    End Sub
	 
	'**************************************************************************************
	Public Sub mnuHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Click
analyze: 
assigntext: 
        With CommonDialog1
            ' With CancelError on, cancelling or failing in the help viewer raises an error; the
            ' On Error line sends it to ErrHandler, which just leaves the method.
            CommonDialog1.CancelError = True
            On Error GoTo ErrHandler
            ' The help file is looked for in the application folder, under the name held in
            ' gstrhelpfileName.
            .HelpFile = VB6.GetPath() & "\" & gstrhelpfileName
            .HelpCommand = MSComDlg.HelpConstants.cdlHelpKey
            .HelpKey = "Channel Name Menu"
            .ShowHelp()
        End With
        Exit Sub
ErrHandler:
        Exit Sub
		
SubExit:
	End Sub
	'**************************************************************************************
	'**************************************************************************************
	'New Add Code
	'**************************************************************************************
	'Sub Rotine List
	'--------------------------------------------------------------------------------------
	'Sub ReplaceData()
	'Sub ReadMemoryMap()
	'Sub WriteMemoryMap()
	'Function objUpdownFocus(intCurrentIndex As Integer, intUpDownSele As Integer)
	'**************************************************************************************
	'Replace data for another page
	'**************************************************************************************
	Private Sub ReplaceData()
		
		' Each page shows 50 consecutive channels, one per box.
		Const NOCHNS As Integer = 50
		Const NOPAGES As Integer = 2
		
		Dim intCurChanIndex As Short
        Dim intCtrlIndex As Short
		
		' Example: page 1 starts at channel index 50, so box 0 shows channel 51 and box 49 shows
		' channel 100.
		intCurChanIndex = mintPageSele * NOCHNS
		
		For intCtrlIndex = 0 To NOCHNS - 1
			' Boxes past the end of gstrChannelName are hidden along with their labels; if the
			' array's upper bound were 98, box 49 on page 1 (index 99) would be hidden.
			If intCurChanIndex > UBound(gstrChannelName) Then
				labChannelName(intCtrlIndex).Visible = False
				txtChannelMenu(intCtrlIndex).Visible = False
				LabColon(intCtrlIndex).Visible = False
			Else
				' Shows again any boxes that were hidden by an earlier visit to a shorter page.
				If Not txtChannelMenu(intCtrlIndex).Visible Then
					labChannelName(intCtrlIndex).Visible = True
					txtChannelMenu(intCtrlIndex).Visible = True
					LabColon(intCtrlIndex).Visible = True
				End If
				labChannelName(intCtrlIndex).Text = Str(intCurChanIndex + 1)
				' Setting Text raises txtChannelMenu_TextChanged, which validates the name and
				' stores it back at this same index unless mblnInitializing is set.
				txtChannelMenu(intCtrlIndex).Text = gstrChannelName(intCurChanIndex)
			End If
			intCurChanIndex = intCurChanIndex + 1
		Next intCtrlIndex
		
		
	End Sub
	'**************************************************************************************
	'**************************************************************************************
	'Read Programmer Memory Map
	'**************************************************************************************
	Private Sub ReadMemoryMap()
		
		Dim intAddressIndex As Short
		Dim intChannelIndex As Short
		Dim intLastPageNo As Short
		Dim intStartAddress As Short
		
		Dim intAccessChannelNoTable As Short
		Dim intChannelAllocateTable As Short
		Dim intChannelLastPageNo As Short
		Dim intStartChanNo As Short

		
		' Each gstrRadioSelect value has its own layout: the offset of the first name record, the
		' last channel index and the bound of the outer loop. Any value other than "0", "1" or "2"
		' leaves all three at zero.
		Select Case gstrRadioSelect
			Case "0"
				intStartAddress = &H310
				intAccessChannelNoTable = &H1AF6
				intChannelLastPageNo = &HFE
			Case "1"
				intStartAddress = &H190
				intAccessChannelNoTable = &H71F
				intChannelLastPageNo = &H31
			Case "2"
				intStartAddress = &H400
				intAccessChannelNoTable = &H717
				intChannelLastPageNo = &H62
		End Select
		
		intStartChanNo = 0
		' The outer loop variable is overwritten with the record offset and then advanced by the
		' inner loop, so it counts bytes rather than passes. For "0" and "2" the Select below
		' leaves after one pass. For "1" the first pass ends at offset &H190 + 50 × 8 = &H320,
		' still within &H71F, so a second pass reads channels 50 to 99 from &H590; it ends at
		' &H720, and Next then takes the variable past the bound.
		For intChannelIndex = 0 To intAccessChannelNoTable
			intChannelIndex = intStartAddress
            For intAddressIndex = intStartChanNo To intChannelLastPageNo
                ' A record whose first byte is 0 or &HFF counts as empty, whatever its other seven
                ' bytes hold.
                If gbytMemoryMap(intChannelIndex) = &H0 Or gbytMemoryMap(intChannelIndex) = &HFF Then
                    gstrChannelName(intAddressIndex) = ""
                Else
                    ' Otherwise all eight bytes become characters and trailing spaces are trimmed,
                    ' which undoes the space padding that WriteMemoryMap adds.
                    gstrChannelName(intAddressIndex) = Chr(gbytMemoryMap(intChannelIndex)) & Chr(gbytMemoryMap(intChannelIndex + &H1)) & Chr(gbytMemoryMap(intChannelIndex + &H2)) & Chr(gbytMemoryMap(intChannelIndex + &H3)) & Chr(gbytMemoryMap(intChannelIndex + 4)) & Chr(gbytMemoryMap(intChannelIndex + 5)) & Chr(gbytMemoryMap(intChannelIndex + 6)) & Chr(gbytMemoryMap(intChannelIndex + 7))
                    gstrChannelName(intAddressIndex) = RTrim(gstrChannelName(intAddressIndex))
                End If
                ' gstrRadioSelect is a string compared with 0 under Option Strict Off. For "0" the
                ' records are 24 bytes apart, otherwise 8, and the name is always in the first 8
                ' bytes; for "0", channel 2 starts at &H310 + 2 × 24 = &H340.
                If gstrRadioSelect = 0 Then
                    intChannelIndex = intChannelIndex + 24
                Else
                    intChannelIndex = intChannelIndex + 8
                End If
            Next intAddressIndex
            Select Case gstrRadioSelect
                Case "0"
                    Exit For
                Case "1"
                    ' After the inner loop intAddressIndex is one past the last channel, 50, so
                    ' the second pass continues the numbering.
                    intStartChanNo = intAddressIndex
                    intChannelLastPageNo = &H63
                    intStartAddress = &H590
                Case "2"
                    Exit For
            End Select
        Next intChannelIndex
		
	End Sub
	'**************************************************************************************
	'**************************************************************************************
	'Write Programmer Memory Map
	'**************************************************************************************
	Private Sub WriteMemoryMap()
		
		Const BK As Short = &H20
		
		Dim intAddressIndex As Short
		Dim intChannelIndex As Short
		Dim intLastPageNo As Short
		Dim intStartAddress As Short
		
		Dim intAccessChannelNoTable As Short
		Dim intChannelAllocateTable As Short
		Dim intChannelLastPageNo As Short
		Dim intStartChanNo As Short
		Dim strAscVal As Byte
		' An 8-character fixed-length string pads short names with spaces and cuts long ones to 8
		' characters, so each Mid below always yields one character.
		Dim strNameBuff As New VB6.FixedLengthString(8)
		
		Select Case gstrRadioSelect
			Case "0"
				intStartAddress = &H310
				intAccessChannelNoTable = &H1AF6
				intChannelLastPageNo = &HFE
				' Filler byte for empty names: 0 for "0" and "2", &HFF for "1"; ReadMemoryMap
				' treats either value as empty.
				strAscVal = &H0
			Case "1"
				intStartAddress = &H190
				intAccessChannelNoTable = &H71F
				intChannelLastPageNo = &H31
				strAscVal = &HFF
			Case "2"
				intStartAddress = &H400
				intAccessChannelNoTable = &H717
				intChannelLastPageNo = &H62
				strAscVal = &H0
		End Select
		
		intStartChanNo = 0
		' Walks the same offsets, strides and passes as ReadMemoryMap, so the two stay aligned
		' only if their tables are changed together.
		For intChannelIndex = 0 To intAccessChannelNoTable
			intChannelIndex = intStartAddress
			For intAddressIndex = intStartChanNo To intChannelLastPageNo
				' An empty name fills all eight bytes with the filler, so the first byte marks the
				' record as empty on the next read.
				If gstrChannelName(intAddressIndex) = "" Then
					gbytMemoryMap(intChannelIndex) = strAscVal
					gbytMemoryMap(intChannelIndex + &H1) = strAscVal
					gbytMemoryMap(intChannelIndex + &H2) = strAscVal
					gbytMemoryMap(intChannelIndex + &H3) = strAscVal
					gbytMemoryMap(intChannelIndex + 4) = strAscVal
					gbytMemoryMap(intChannelIndex + 5) = strAscVal
					gbytMemoryMap(intChannelIndex + 6) = strAscVal
					gbytMemoryMap(intChannelIndex + 7) = strAscVal
				Else
					' Clearing first resets the buffer to eight spaces before the new name is
					' copied in.
					strNameBuff.Value = ""
					strNameBuff.Value = gstrChannelName(intAddressIndex)
					' Each character is stored as one byte; for "0" the 16 bytes after each name
					' in its 24-byte record are not written.
					gbytMemoryMap(intChannelIndex) = Asc(Mid(strNameBuff.Value, 1, 1))
					gbytMemoryMap(intChannelIndex + &H1) = Asc(Mid(strNameBuff.Value, 2, 1))
					gbytMemoryMap(intChannelIndex + &H2) = Asc(Mid(strNameBuff.Value, 3, 1))
					gbytMemoryMap(intChannelIndex + &H3) = Asc(Mid(strNameBuff.Value, 4, 1))
					gbytMemoryMap(intChannelIndex + &H4) = Asc(Mid(strNameBuff.Value, 5, 1))
					gbytMemoryMap(intChannelIndex + &H5) = Asc(Mid(strNameBuff.Value, 6, 1))
					gbytMemoryMap(intChannelIndex + &H6) = Asc(Mid(strNameBuff.Value, 7, 1))
					gbytMemoryMap(intChannelIndex + &H7) = Asc(Mid(strNameBuff.Value, 8, 1))
				End If
				If gstrRadioSelect = 0 Then
					intChannelIndex = intChannelIndex + 24
				Else
					intChannelIndex = intChannelIndex + 8
				End If
			Next intAddressIndex
			Select Case gstrRadioSelect
				Case "0"
					Exit For
				Case "1"
					' Carries on from channel 50 at offset &H590, matching the second pass on the
					' read side.
					intStartChanNo = intAddressIndex
					intChannelLastPageNo = &H63
					intStartAddress = &H590
				Case "2"
					Exit For
			End Select
		Next intChannelIndex
		
	End Sub
	'**************************************************************************************
	Private Sub txtChannelMenu_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtChannelMenu.KeyDown
		
		Dim intCursorPos As Short
		Dim intLoopControl As Short
        Dim Index As Short = txtChannelMenu.GetIndex(eventSender)

        ' The high word of KeyData holds the modifier flags, so Shift, Ctrl or Alt makes this
        ' positive and the jump to abc ignores the key.
        Dim _Shift As Short = CShort(eventArgs.KeyData \ &H10000)
		Dim KeyCode As Short = eventArgs.KeyCode
		mintShift = _Shift
		
		If mintShift > 0 Then GoTo abc Else GoTo bca
bca: 
		' The 50 boxes act as five columns of ten: Up and Down move by one index, Left and Right
		' move by ten.
		Select Case KeyCode
			Case System.Windows.Forms.Keys.Enter
				' Enter is passed to AutoChangePage with the box index and the key code.
				Call AutoChangePage(Index, intLoopControl, KeyCode)
			Case System.Windows.Forms.Keys.Up
				
				Select Case Index
					Case &H0
						' Up from the first box also goes to AutoChangePage.
						Call AutoChangePage(Index, intLoopControl, KeyCode)
					Case &HA
						' Up from the top of a column goes to the lowest visible, enabled box of
						' the previous column; from box 20, objUpdownFocus(10, 0) checks boxes 19
						' down to 10.
						Call objUpdownFocus(0, 0).Focus()
					Case &H14
						Call objUpdownFocus(10, 0).Focus()
					Case &H1E
						Call objUpdownFocus(20, 0).Focus()
					Case &H28
						Call objUpdownFocus(30, 0).Focus()
					Case Else
						txtChannelMenu(Index - 1).Focus()
				End Select
			Case System.Windows.Forms.Keys.Down
				Select Case Index
					Case 9
						' Down from the bottom of a column goes to the highest visible, enabled
						' box of the next column.
						Call objUpdownFocus(10, 1).Focus()
					Case 19
						Call objUpdownFocus(20, 1).Focus()
					Case 29
						Call objUpdownFocus(30, 1).Focus()
					Case 39
						Call objUpdownFocus(40, 1).Focus()
					Case &H30, &H31
						' Boxes 48 and 49 pass Down to AutoChangePage.
						Call AutoChangePage(Index, intLoopControl, KeyCode)
					Case Else
						' Moves down only when the next box is shown, so focus stops at the last
						' channel of a short page.
						Select Case txtChannelMenu(Index + 1).Visible
							Case True
								txtChannelMenu(Index + 1).Focus()
						End Select
				End Select
			Case System.Windows.Forms.Keys.Left
				' Left leaves the box only when the caret is already at its start; otherwise the
				' key just moves the caret.
				Select Case txtChannelMenu(Index).SelectionStart
					Case Is > 0
					Case Else
						Select Case Index
							Case &H0
								Select Case mintPageSele
                                    Case &H0
                                    Case &H1
                                        
								End Select
							Case &H1
								' From boxes 1 to 9 in the first column, focus goes to the
								' rightmost visible, enabled box of the row above; box 3 calls
								' objRightleftFocus(2, 0), which checks 42, 32, 22, 12 and then 2.
								Call objRightleftFocus(0, 0).Focus()
							Case &H2
								Call objRightleftFocus(1, 0).Focus()
							Case &H3
								Call objRightleftFocus(2, 0).Focus()
							Case &H4
								Call objRightleftFocus(3, 0).Focus()
							Case &H5
								Call objRightleftFocus(4, 0).Focus()
							Case &H6
								Call objRightleftFocus(5, 0).Focus()
							Case &H7
								Call objRightleftFocus(6, 0).Focus()
							Case &H8
								Call objRightleftFocus(7, 0).Focus()
							Case &H9
								Call objRightleftFocus(8, 0).Focus()
							Case Else
								' Other boxes move one column to the left.
								txtChannelMenu(Index - &HA).Focus()
						End Select
				End Select
			Case System.Windows.Forms.Keys.Right
				
				' Right leaves the box only when it is empty or the caret is at the end of the
				' text; otherwise the key moves the caret.
				Select Case txtChannelMenu(Index).Text
                    Case ""
                        GoTo tryit
                    Case Else
                        Select Case txtChannelMenu(Index).SelectionStart
                            Case Is < Len(txtChannelMenu(Index).Text)
                            Case Else
                                GoTo tryit
                        End Select
                End Select
                Exit Sub
tryit: 
                ' On page 1, Right at the end of box 48 keeps focus where it is.
                If txtChannelMenu(48).SelectionStart = Len(txtChannelMenu(48).Text) And mintPageSele = 1 And Index = 48 Then
                    Exit Sub
                Else
                    Select Case Index
                        Case 40
                            ' From the last column, focus goes to the leftmost visible, enabled
                            ' box of the next row; box 40 calls objRightleftFocus(1, 1), which
                            ' checks 1, 11, 21, 31 and then 41.
                            Call objRightleftFocus(1, 1).Focus()
                        Case 41
                            Call objRightleftFocus(2, 1).Focus()
                        Case 42
                            Call objRightleftFocus(3, 1).Focus()
                        Case 43
                            Call objRightleftFocus(4, 1).Focus()
                        Case 44
                            Call objRightleftFocus(5, 1).Focus()
                        Case 45
                            Call objRightleftFocus(6, 1).Focus()
                        Case 46
                            Call objRightleftFocus(7, 1).Focus()
                        Case 47
                            Call objRightleftFocus(8, 1).Focus()
                        Case 48
                            Call objRightleftFocus(9, 1).Focus()
                        Case 49
                            Select Case mintPageSele
                                Case &H0
                                Case &H1
                                   
                            End Select
                        Case 39
                            ' From box 39, focus moves to box 49 only when that box is visible.
                            Select Case txtChannelMenu(49).Visible
                                Case False
                                    Select Case mintPageSele
                                        Case 0
                                            Exit Sub
                                        Case 1
                                            GoTo controlend
                                    End Select
controlend: 
                                Case True
                                    txtChannelMenu(49).Focus()
                            End Select
                        Case Else
                            ' Other boxes move one column to the right.
                            txtChannelMenu(Index + &HA).Focus()
                    End Select
                End If

            ' Back, Delete and all other keys are left to the text box; the KeyUp handler stores
            ' the result of Back and Delete.
            Case System.Windows.Forms.Keys.Back
                Exit Sub
			Case System.Windows.Forms.Keys.Delete
				Exit Sub
			Case Else
				Exit Sub
		End Select
abc: 
	End Sub
	'**************************************************************************************
	Private Sub txtChannelMenu_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtChannelMenu.KeyPress
		
		Dim Index As Short
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Index = txtChannelMenu.GetIndex(eventSender)
       

        Select Case KeyAscii
            ' Backspace passes through; the KeyUp handler stores the new text.
            Case &H8
            
            Case Else
                ' Characters not in strChrVal are swallowed: KeyAscii becomes 0 and the jump marks
                ' the event as handled.
                If InStr(strChrVal, Chr(KeyAscii)) = 0 Then
                    KeyAscii = 0
                    GoTo ExitKeyCode
                End If
InputKeyCode: 
                ' For gstrRadioSelect "1", the stored name gets the upper-case form of the letter.
                If gstrRadioSelect = 1 Then
                    KeyAscii = Asc(UCase(Chr(KeyAscii)))
                End If
        
                ' Stores the text as it will look after the keystroke, at index page × 50 + box;
                ' box 3 on page 1 updates channel index 53.
                gstrChannelName((mintPageSele * 50) + Index) = strInsertChar(txtChannelMenu(Index).Text, txtChannelMenu(Index).SelectionStart, Chr(KeyAscii))
                ' Once the caret reaches the last allowed position, AutoChangePage is called with
                ' 13, the Enter key code, as its third argument, the same as in the Enter branch
                ' of KeyDown.
                If txtChannelMenu(Index).SelectionStart >= txtChannelMenu(Index).MaxLength - 1 Then
                    Dim intLoopControl As Short = &HD
                    Call AutoChangePage(Index, KeyAscii, intLoopControl)
                End If
        End Select
ExitKeyCode: 
		' Setting Handled stops the text box from inserting a rejected character.
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	'**************************************************************************************
	Private Sub txtChannelMenu_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtChannelMenu.KeyUp
        Dim Index As Short = txtChannelMenu.GetIndex(eventSender)
        Dim _Shift As Short = CShort(eventArgs.KeyData \ &H10000)
        Dim KeyCode As Short = eventArgs.KeyCode
		
        Select Case KeyCode
            ' &H2E is Delete and &H8 is Backspace. Delete raises no KeyPress, and KeyPress stores
            ' nothing for Backspace, so the box text is copied after the key has acted.
            Case &H2E
                gstrChannelName((mintPageSele * 50) + Index) = txtChannelMenu(Index).Text

            Case &H8
                gstrChannelName((mintPageSele * 50) + Index) = txtChannelMenu(Index).Text
        End Select

    End Sub
	'**************************************************************************************
	Private Sub txtChannelMenu_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtChannelMenu.TextChanged
		Dim Index As Short = txtChannelMenu.GetIndex(eventSender)
		
		Dim intLoopControl As Short
		Dim strMessage As String
		
		' Skips validation while the boxes are being filled during setup.
		If (mblnInitializing = True) Then Exit Sub
		
		' Checks each character of the box against strChrVal. The first one not found brings up a
		' message with resource string 10032 and the text, and then the box is cleared, which
		' raises this handler again with empty text.
		For intLoopControl = 0 To Len(txtChannelMenu(Index).Text)
			If InStr(strChrVal, Mid(txtChannelMenu(Index).Text, intLoopControl + 1, 1)) = 0 Then
				strMessage = VB6.LoadResString(10032) & vbCr & """" & txtChannelMenu(Index).Text & """"
				gintResult = MsgBox(strMessage, MsgBoxStyle.Information, "txtChannelMenu_Change")
				txtChannelMenu(Index).Text = ""
				Exit Sub
			End If
		Next 
		
		' Valid text is stored at page × 50 + box, the same index that ReplaceData and the key
		' handlers use.
		gstrChannelName((mintPageSele * 50) + Index) = txtChannelMenu(Index).Text
	End Sub
	'**************************************************************************************
	'**************************************************************************************
	'New ADD FUNCTION
	'New for auto change Page
	Private Function objUpdownFocus(ByVal intCurrentIndex As Short, ByVal intUpDownSele As Short) As Object
		
		' A column holds ten boxes.
		Const NOCHN As Short = 10
		
		Dim intLoopControl As Short
		
		' Box 0 is returned when no box in the range is both visible and enabled.
		objUpdownFocus = txtChannelMenu(0)
		
		' Mode 0 searches from intCurrentIndex + 9 down to intCurrentIndex, and mode 1 searches
		' upward from intCurrentIndex; callers pass the first index of a column, so 30 covers
		' boxes 30 to 39.
		Select Case intUpDownSele
			Case 0 '0 Up
				For intLoopControl = NOCHN - 1 To 0 Step -1
					If txtChannelMenu(intCurrentIndex + intLoopControl).Visible And txtChannelMenu(intCurrentIndex + intLoopControl).Enabled Then
						objUpdownFocus = txtChannelMenu(intCurrentIndex + intLoopControl)
						Exit For
					End If
				Next 
			Case 1 '1 DownIntCurrentIndex
				For intLoopControl = 0 To NOCHN - 1
					If txtChannelMenu(intCurrentIndex + intLoopControl).Visible And txtChannelMenu(intCurrentIndex + intLoopControl).Enabled Then
						objUpdownFocus = txtChannelMenu(intCurrentIndex + intLoopControl)
						Exit For
					End If
				Next 
		End Select
	End Function
	'New for auto change Page
	Private Function objRightleftFocus(ByVal intCurrentIndex As Short, ByVal intRightleftSele As Short) As Object
		
		' A row spans five boxes, each ten indexes apart.
		Const NOCHN As Short = 5
		
		Dim intLoopControl As Short
		
		objRightleftFocus = txtChannelMenu(0)
		
		' Mode 0 checks a row from the rightmost column leftward, and mode 1 from the leftmost
		' column rightward; row 4 covers boxes 4, 14, 24, 34 and 44.
		Select Case intRightleftSele
			Case 0 '0 Left
				For intLoopControl = NOCHN - 1 To 0 Step -1
					If txtChannelMenu(intCurrentIndex + (intLoopControl * 10)).Visible And txtChannelMenu(intCurrentIndex + (intLoopControl * 10)).Enabled Then
						objRightleftFocus = txtChannelMenu(intCurrentIndex + (intLoopControl * 10))
						Exit For
					End If
				Next 
			Case 1 '1 Right IntCurrentIndex
				For intLoopControl = 0 To NOCHN - 1
					If txtChannelMenu(intCurrentIndex + (intLoopControl * 10)).Visible And txtChannelMenu(intCurrentIndex + (intLoopControl * 10)).Enabled Then
						objRightleftFocus = txtChannelMenu(intCurrentIndex + (intLoopControl * 10))
						Exit For
					End If
				Next 
		End Select
	End Function
	'PARAMETERS (Input): Nothing
	'PARAMETERS (Output): True-Successful otherwise False
	'**************************************************************************************
	Function subSetIniData() As Boolean
        ' Decodes gbytMemoryMap into gstrChannelName with the same layouts, empty-record test and
        ' passes as ReadMemoryMap, without touching the boxes.
        Dim intAddressIndex As Short
        Dim intChannelIndex As Short
        Dim intLastPageNo As Short
        Dim intStartAddress As Short
        Dim intAccessChannelNoTable As Short
        Dim intChannelAllocateTable As Short
        Dim intChannelLastPageNo As Short
        Dim intStartChanNo As Short

        Select Case gstrRadioSelect
            Case "0"
                intStartAddress = &H310
                intAccessChannelNoTable = &H1AF6
                intChannelLastPageNo = &HFE
            Case "1"
                intStartAddress = &H190
                intAccessChannelNoTable = &H71F
                intChannelLastPageNo = &H31
            Case "2"
                intStartAddress = &H400
                intAccessChannelNoTable = &H717
                intChannelLastPageNo = &H62
        End Select
        intStartChanNo = 0
        For intChannelIndex = 0 To intAccessChannelNoTable
            intChannelIndex = intStartAddress
            For intAddressIndex = intStartChanNo To intChannelLastPageNo
                If gbytMemoryMap(intChannelIndex) = &H0 Or gbytMemoryMap(intChannelIndex) = &HFF Then
                    gstrChannelName(intAddressIndex) = ""
                Else
                    gstrChannelName(intAddressIndex) = Chr(gbytMemoryMap(intChannelIndex)) & _
                    Chr(gbytMemoryMap(intChannelIndex + &H1)) & _
                    Chr(gbytMemoryMap(intChannelIndex + &H2)) & _
                    Chr(gbytMemoryMap(intChannelIndex + &H3)) & _
                    Chr(gbytMemoryMap(intChannelIndex + 4)) & _
                    Chr(gbytMemoryMap(intChannelIndex + 5)) & _
                    Chr(gbytMemoryMap(intChannelIndex + 6)) & _
                    Chr(gbytMemoryMap(intChannelIndex + 7))
                        gstrChannelName(intAddressIndex) = RTrim(gstrChannelName(intAddressIndex))
                End If
                If gstrRadioSelect = 0 Then
                    intChannelIndex = intChannelIndex + 24
                Else
                    intChannelIndex = intChannelIndex + 8
                End If
            Next intAddressIndex
            Select Case gstrRadioSelect
                Case "0"
                    Exit For
                Case "1"
                    intStartChanNo = intAddressIndex
                    intChannelLastPageNo = &H63
                    intStartAddress = &H590
                Case "2"
                Exit For
            End Select
        Next intChannelIndex
        ' Returns True whenever the loops finish.
        subSetIniData =  True

    End Function
End Class
