' Edits sixteen-character memory encode codes, and in one radio mode their eight-character names,
' stored as bytes in the shared gbytMemoryMap. The constructor calls blnGetMemoryEncode to unpack
' the bytes into the txtMemory and txtName boxes, and blnSetMemoryEncode packs the boxes back when
' the form closes. The name handlers also keep gstrMemoryName up to date on each keystroke.
' gstrRadioSelect picks the layout: 0 gives 16 code rows at address 384 plus names at 512, and 1
' gives 10 code rows at mMEM_ADRS with the names disabled. A tone-type field at byte 42 or byte
' 810 of the map decides which characters a code accepts and how they map to nibbles.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class frmMemoryEncode
	Inherits System.Windows.Forms.Form
	
	' * function This program manage MemoryEncode specific functions.
	
	'define const

	Private mintShift As Short
	''' <summary>
	''' Number of active code rows (16 or 10), set in the constructor from gstrRadioSelect. It
	''' bounds the Up/Down navigation and the pack and unpack loops.
	''' </summary>
	Private mintNumData As Short
	''' <summary>
	''' Start address of the code rows when gstrRadioSelect is not 0. Ten rows of 8 bytes occupy 854
	''' to 933.
	''' </summary>
	Private Const mMEM_ADRS As Short = 854
	''' <summary>
	''' Keys accepted while typing a 5-tone code; lower case is allowed because KeyUp upper-cases
	''' the box afterwards.
	''' </summary>
	Private Const mINKEY_5TONE As String = "0123456789ABCDEFabcdef"
	Private Const mINKEY_DTMF As String = "0123456789ABCD*#abcd"
	''' <summary>
	''' Nibble-to-character table for 5-tone codes: nibble n is the (n+1)th character, so the hex
	''' digit is shown unchanged.
	''' </summary>
	Private Const mCONVERT_5TONE As String = "0123456789ABCDEF"
	''' <summary>
	''' Nibble-to-character table for DTMF codes: nibble 0 shows as "D", nibble 10 as "0", and 1 to
	''' 9 as themselves.
	''' </summary>
	Private Const mCONVERT_DTMF As String = "D1234567890*#ABC"
	''' <summary>
	''' Characters allowed in a memory name, checked both per key in KeyPress and over the whole
	''' text in TextChanged.
	''' </summary>
	Private Const mINKEY_NAME As String = " 0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz.-+*=?<>,[]()#\_:;%$!/"
	
	'define variables
	
	Private mstrDataBuff As String
	''' <summary>
	''' Current allowed-character set or conversion table, chosen from the tone-type field. If that
	''' field holds an unlisted value, the previous set stays in effect.
	''' </summary>
	Private mstrValidData As String
	''' <summary>
	''' Text and cursor captured on MouseDown so that MouseUp can restore them when a mouse edit
	''' leaves an invalid code.
	''' </summary>
	Private mstrBackupText As String
	Private mintCursorPos As Short
	''' <summary>
	''' True only while InitializeComponent runs, so that txtName_TextChanged ignores the designer
	''' setting initial text.
	''' </summary>
	Private mblnInitializing As Boolean
	''' <summary>
	''' Makes the Activated handler focus the first code row only on the first activation, not each
	''' time the form regains focus.
	''' </summary>
	Private mblnCancelActivate As Boolean
	
	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		' The flag must be set before InitializeComponent because the designer can raise
		' TextChanged on the name boxes.
		mblnInitializing = True
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		mblnInitializing = False
		' Positions the form 450 twips below and 2000 twips right of the main menu, converting
		' through twips so the offsets are independent of screen DPI.
		Me.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(gfrmMainMenu.Top) + 450)
		Me.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(gfrmMainMenu.Left) + 2000)
		ShowInTaskbar = False
		Text = "FR9000 Programmer-" & Text
		BackColor = System.Drawing.ColorTranslator.FromOle(Val(gstrColorCode))
		fraMemoryEncodeSetting.BackColor = System.Drawing.ColorTranslator.FromOle(Val(gstrColorCode))
		fraAction.BackColor = System.Drawing.ColorTranslator.FromOle(Val(gstrColorCode))
		' Mode 0 has 16 code rows and mode 1 has 10; the Up/Down keys and the pack loops use this
		' count.
		If gstrRadioSelect = 0 Then
			mintNumData = 16
		Else
			mintNumData = 10
		End If
		' Fills the boxes from gbytMemoryMap; mintNumData must already be set because it sets how
		' many rows are read.
		gblnResult = blnGetMemoryEncode()
		CmdAction(1).Text = VB6.LoadResString(680)
		' In the 10-row layout, rows 10 to 15 and every name box are greyed and emptied so they
		' cannot be edited.
		If gstrRadioSelect <> 0 Then
			Dim intNum As Short
			lblMemoryName(11).ForeColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			For intNum = 10 To 15
				lblMemoryEncode(intNum).ForeColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
				txtMemory(intNum).Enabled = False
				txtMemory(intNum).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
				txtMemory(intNum).Text = ""
			Next
			For intNum = 0 To 15
				txtName(intNum).Enabled = False
				txtName(intNum).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
				txtName(intNum).Text = ""
			Next
		End If
		mblnCancelActivate = False
	End Sub
	
#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As frmMemoryEncode
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As frmMemoryEncode
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmMemoryEncode()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmMemoryEncode)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region
	
	Private Sub frmMemoryEncode_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
	End Sub
	
	Private Sub frmMemoryEncode_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		' Focus goes to the first code row, with the caret at position 0, only on the first
		' activation.
		If mblnCancelActivate = True Then Exit Sub
		txtMemory(0).Focus()
		txtMemory(0).SelectionStart = 0
		txtMemory(0).SelectionLength = 0
		'F 番号にフォーカスをあてる
		mblnCancelActivate = True
	End Sub
	
	Private Sub txtMemory_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtMemory.KeyDown
		Dim KeyCode As Integer = eventArgs.KeyCode
		Dim Shift As Integer = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtMemory.GetIndex(eventSender)
		
		' Up and Down move focus between rows, clamped to 0 and mintNumData-1. Left and Right move
		' the caret within the 16 characters and are marked handled so the textbox does not move
		' it again.
		Select Case KeyCode
			Case System.Windows.Forms.Keys.Up 'UPキーが押された時の処理 *
				If Index > 0 Then
					Index = Index - 1
				End If
				txtMemory(Index).Focus()
				txtMemory(Index).SelectionStart = 0
				
			Case System.Windows.Forms.Keys.Down 'DOWNキーが押された時の処理 *
				If Index < (mintNumData - 1) Then
					Index = Index + 1
				End If
				txtMemory(Index).Focus()
				txtMemory(Index).SelectionStart = 0
				
			Case System.Windows.Forms.Keys.Right 'RIGHTキーが押された時の処理 *
				If txtMemory(Index).SelectionStart < 15 Then
					txtMemory(Index).SelectionStart = txtMemory(Index).SelectionStart + 1
				End If
				eventArgs.Handled = True
				
			Case System.Windows.Forms.Keys.Left 'LEFTキーが押された時の処理 *
				If txtMemory(Index).SelectionStart > 0 Then
					txtMemory(Index).SelectionStart = txtMemory(Index).SelectionStart - 1
				End If
				eventArgs.Handled = True
				
		End Select
		
		KeyCode = 0
	End Sub
	Private Sub txtMemory_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtMemory.KeyPress
		Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
		Dim Index As Short = txtMemory.GetIndex(eventSender)
		
		' The code is fixed at 16 characters, so a caret past the last one is pulled back to 15
		' and the key is dropped.
		If txtMemory(Index).SelectionStart > 15 Then
			txtMemory(Index).SelectionStart = 15
			KeyAscii = 0
			GoTo EventExitSub
		End If
		
		' Period and backspace are discarded so that no character is removed and the code keeps
		' its length of 16.
		Select Case KeyAscii
			Case 46 'ピリオドが押された時の処理 Deleteキーの処理
				KeyAscii = 0
				
			Case 8 'バックスペースが押された時の処理 *  Backspace の処理
				KeyAscii = 0
				
			Case Else
				
				' Mode 0 reads the low nibble of byte 42 (1 or 3 means 5-tone, 2 or 4 means DTMF).
				' Other modes read the low three bits of byte 810 (0 or 4 means 5-tone, 2 or 6
				' means DTMF).
				If gstrRadioSelect = 0 Then
					
					Select Case (gbytMemoryMap(42) And &HF)
						Case 1, 3
							mstrValidData = mINKEY_5TONE
						Case 2, 4
							mstrValidData = mINKEY_DTMF
					End Select
				Else
					
					Select Case (gbytMemoryMap(810) And &H7)
						Case 0, 4
							mstrValidData = mINKEY_5TONE
						Case 2, 6
							mstrValidData = mINKEY_DTMF
					End Select
				End If
				
				' The character under the caret is saved so that an invalid key can be undone by
				' writing it back in place.
				mstrDataBuff = Mid(txtMemory(Index).Text, txtMemory(Index).SelectionStart + 1, 1)
				' For an invalid key, the character under the caret is rewritten with itself,
				' which moves the caret forward, and then the caret steps back one place, so
				' nothing changes. For a valid key, the character under the caret is deleted
				' first, so the textbox's own insert acts as an overwrite and the length stays at
				' 16.
				If InStr(mstrValidData, Chr(KeyAscii)) = 0 Then
					
					txtMemory(Index).SelectionLength = 1
					txtMemory(Index).SelectedText = mstrDataBuff
					txtMemory(Index).SelectionLength = 0
					txtMemory(Index).SelectionStart = txtMemory(Index).SelectionStart - 1
					KeyAscii = 0
					
				Else
					txtMemory(Index).SelectionLength = 1
					txtMemory(Index).SelectedText = ""
					txtMemory(Index).SelectionLength = 0
					
				End If
				
		End Select
		
EventExitSub: 
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	Private Sub txtMemory_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtMemory.KeyUp
		Dim KeyCode As Integer = eventArgs.KeyCode
		Dim Shift As Integer = eventArgs.KeyData \ &H10000
		Dim Index As Short
		Dim i As Short
		
		Index = txtMemory.GetIndex(eventSender)
		
		If txtMemory(Index).SelectionStart > 15 Then
			txtMemory(Index).SelectionStart = 15
		End If
		' Upper-cases the whole code after each key so 5-tone "a" to "f" and DTMF "a" to "d" match
		' the conversion tables, restoring the caret that setting Text would reset.
		i = txtMemory(Index).SelectionStart
		txtMemory(Index).Text = UCase(txtMemory(Index).Text)
		txtMemory(Index).SelectionStart = i
		
		KeyCode = 0
	End Sub
	
	
	Private Sub txtMemory_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtMemory.MouseDown
		Dim Button As Integer = eventArgs.Button \ &H100000
		Dim Shift As Integer = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = Compatibility.VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = Compatibility.VB6.PixelsToTwipsY(eventArgs.Y)
		Dim Index As Short
		Index = txtMemory.GetIndex(eventSender)
		
		' Snapshot taken before a mouse action such as a drag or a context-menu paste can change
		' the text.
		mstrBackupText = txtMemory(Index).Text
		mintCursorPos = txtMemory(Index).SelectionStart
		
	End Sub
	
	Private Sub txtMemory_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtMemory.MouseUp
		Dim Button As Integer = eventArgs.Button \ &H100000
		Dim Shift As Integer = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = Compatibility.VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = Compatibility.VB6.PixelsToTwipsY(eventArgs.Y)
		Dim Index As Short
		Dim i As Short
		
		Index = txtMemory.GetIndex(eventSender)
		
        ' Same tone-type selection as in KeyPress, since a mouse edit can arrive without any key
        ' having set mstrValidData.
        If gstrRadioSelect = 0 Then
			
			Select Case (gbytMemoryMap(42) And &HF)
				Case 1, 3
					mstrValidData = mINKEY_5TONE
				Case 2, 4
					mstrValidData = mINKEY_DTMF
			End Select
		Else
			
			Select Case (gbytMemoryMap(810) And &H7)
				Case 0, 4
					mstrValidData = mINKEY_5TONE
				Case 2, 6
					mstrValidData = mINKEY_DTMF
			End Select
		End If
		
        ' Any of the 16 positions holding a disallowed character restores the snapshot. A position
        ' past the end of a short text reads an empty string, which InStr finds at 1, so short
        ' texts pass here and are caught by the length check below.
        For i = 0 To 15
			If InStr(mstrValidData, Mid$(txtMemory(Index).Text, i + 1, 1)) = 0 Then
				txtMemory(Index).Text = mstrBackupText
				txtMemory(Index).SelectionStart = mintCursorPos
                Exit Sub
			End If
		Next 
		
        ' Only a code of exactly 16 characters is kept, upper-cased; any other length reverts to
        ' the text from MouseDown.
        If Len(txtMemory(Index).Text) <> 16 Then
			txtMemory(Index).Text = mstrBackupText
			txtMemory(Index).SelectionStart = mintCursorPos
        Else
            txtMemory(Index).Text = UCase(txtMemory(Index).Text)
            txtMemory(Index).SelectionStart = mintCursorPos
        End If

    End Sub
	
	Private Sub txtName_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtName.TextChanged
		Dim Index As Short = txtName.GetIndex(eventSender)
		Dim intNum As Short
		
		' Skips checking while the designer sets up the controls.
		If mblnInitializing = True Then Exit Sub
		
        If gstrRadioSelect <> 0 Then Exit Sub
		
		' The loop runs one step past the end; Mid then yields an empty string, which InStr finds
		' at 1, so that step never rejects. Any character outside mINKEY_NAME clears the whole
		' name after a message.
		For intNum = 0 To Len(txtName(Index).Text)
			If InStr(mINKEY_NAME, Mid(txtName(Index).Text, intNum + 1, 1)) = 0 Then
				Dim strMessage As String
				strMessage = VB6.LoadResString(10032) & vbCr & """" & txtName(Index).Text & """"
				gintResult = MsgBox(strMessage, MsgBoxStyle.Information, "txtName_Change")
				txtName(Index).Text = ""
				Exit Sub
			End If
		Next 
		' Mirrors the accepted text into the shared name array that blnSetMemoryEncode writes to
		' the map.
		gstrMemoryName(Index) = txtName(Index).Text
		
	End Sub
	
	Private Sub txtName_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtName.KeyPress
		Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
		Dim Index As Short = txtName.GetIndex(eventSender)
		
        ' Names are only editable in mode 0, and backspace is passed through unchanged; KeyUp
        ' updates the name after the deletion.
        If gstrRadioSelect <> 0 Then GoTo EventExitSub

        If KeyAscii = 8 Then GoTo EventExitSub
        If InStr(mINKEY_NAME, Chr(KeyAscii)) = 0 Then
            KeyAscii = 0
        Else
            ' KeyPress runs before the textbox inserts the character, so the new name is computed
            ' here by inserting the key at the caret. For example, "AB" with the caret at 1 and
            ' key "X" gives "AXB".
            gstrMemoryName(Index) = strInsertChar((txtName(Index).Text), txtName(Index).SelectionStart, Chr(KeyAscii))
        End If

EventExitSub:
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
	
	Private Sub txtName_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyDown
		Dim KeyCode As Integer = eventArgs.KeyCode
		Dim Shift As Integer = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtName.GetIndex(eventSender)
		
        If gstrRadioSelect <> 0 Then Exit Sub

        ' Nothing is done while a modifier such as Shift is held.
        mintShift = Shift
        If mintShift > 0 Then GoTo EventExitSub
        ' Enter and Down move to the next name and Up to the previous one, bounded by mintNumData.
        ' Left, Right, Backspace and Delete are left to the textbox.
        Select Case KeyCode
            Case 13
                If Index < (mintNumData - 1) Then
                    txtName(Index + 1).Focus()
                    txtName(Index).SelectionLength = 0
                End If
            Case 38
                If Index > 0 Then
                    txtName(Index - 1).Focus()
                    txtName(Index).SelectionLength = 0
                End If
            Case 40
                If Index < (mintNumData - 1) Then
                    txtName(Index + 1).Focus()
                    txtName(Index).SelectionLength = 0
                End If
            Case 37
            Case 39
            Case 8
            Case 46
        End Select
EventExitSub:
    End Sub
	
	Private Sub txtName_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyUp
		Dim KeyCode As Integer = eventArgs.KeyCode
		Dim Shift As Integer = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtName.GetIndex(eventSender)
		
        If gstrRadioSelect <> 0 Then Exit Sub

        ' Delete raises no KeyPress and backspace is not stored there, so after either key the
        ' shared name is synced from the box here.
        Select Case KeyCode
            Case 46
                gstrMemoryName(Index) = txtName(Index).Text
            Case 8
                gstrMemoryName(Index) = txtName(Index).Text
        End Select
    End Sub
	
	Private Sub txtName_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtName.MouseUp
		Dim Button As Integer = eventArgs.Button \ &H100000
		Dim Shift As Integer = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = Compatibility.VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = Compatibility.VB6.PixelsToTwipsY(eventArgs.Y)
		Dim Index As Short = txtName.GetIndex(eventSender)
		
	End Sub
	
	
	Private Sub mnuExit_Click()
		'メニューの選択が呼び出された時の処理
		gblnResult = blnSetMemoryEncode
		Me.Close()
	End Sub
	
	
	Public Sub mnuHelp_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Popup
		Call mnuHelp_Click(eventSender, eventArgs)
	End Sub
	
    Public Sub mnuHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Click
        ' With CancelError on, a cancelled or failed help request jumps to HelpErr and is ignored.
        With CommonDialog1
            CommonDialog1.CancelError = True
            On Error GoTo HelpErr

            '.HelpFile は PATH 情報を含まない .PATH を付ける
            .HelpFile = Compatibility.VB6.GetPath & "\" & gstrhelpfileName

            .HelpCommand = MSComDlg.HelpConstants.cdlHelpKey
            .HelpKey = "Memory Encode Menu"
            .ShowHelp()
        End With

HelpErr:
    End Sub

	Private Sub CmdAction_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdAction.Click
		Dim Index As Short = CmdAction.GetIndex(eventSender)
		
		' Button 1 closes the form, and the Closed handler then stores the edits; other buttons do
		' nothing.
		Select Case Index
			Case 1
				Me.Close()
			Case Else
				
		End Select
		
	End Sub
	
	Private Sub frmMemoryEncode_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		
		' Every way the form closes ends here, so the edits reach gbytMemoryMap when the form is
		' dismissed.
		gblnResult = blnSetMemoryEncode
	End Sub
	
    Private Function blnSetMemoryEncode() As Boolean
        Dim intMemory As Short
        Dim intNum As Short
        Dim intBaseAddrs As Short
        Dim strVar As String

        ' Mode 0 codes occupy 384 to 511 (16 rows of 8 bytes), and mode 1 codes occupy 854 to 933
        ' (10 rows).
        If gstrRadioSelect = 0 Then
            intBaseAddrs = 384
        Else
            intBaseAddrs = mMEM_ADRS
        End If

        Select Case (gstrRadioSelect)
            Case 0
                For intMemory = 0 To mintNumData - 1
                    With txtMemory(intMemory)
                        strVar = ""
                        ' For DTMF, each character is turned back into its nibble by its position
                        ' in mCONVERT_DTMF. For example, "0" sits at position 11, which gives 10
                        ' and hex "A", and "D" at position 1 gives "0".
                        If (gbytMemoryMap(42) And &HF) = &H2 Or (gbytMemoryMap(42) And &HF) = &H4 Then
                            For intNum = 0 To 15
                                strVar = strVar & Hex(InStr(mCONVERT_DTMF, Mid$(.Text, intNum + 1, 1)) - 1)
                            Next
                        Else
                            strVar = .Text
                        End If
                        ' Two hex digits make one byte, with the first as the low nibble. For
                        ' example, "12" gives 1 + 2*16 = &H21.
                        For intNum = 0 To 15 Step 2
                            gbytMemoryMap(intBaseAddrs) = Val("&H" & Mid(strVar, intNum + 1, 1))
                            gbytMemoryMap(intBaseAddrs) = gbytMemoryMap(intBaseAddrs) + (Val("&H" & Mid(strVar, intNum + 2, 1)) * 16)
                            intBaseAddrs = intBaseAddrs + 1
                        Next
                    End With
                Next
            Case 1
                For intMemory = 0 To mintNumData - 1
                    With txtMemory(intMemory)
                        strVar = ""
                        If (gbytMemoryMap(810) And &H7) = &H2 Or (gbytMemoryMap(810) And &H7) = &H6 Then
                            For intNum = 0 To 15
                                strVar = strVar & Hex(InStr(mCONVERT_DTMF, Mid$(.Text, intNum + 1, 1)) - 1)
                            Next
                        Else
                            strVar = .Text
                        End If
                        For intNum = 0 To 15 Step 2
                            gbytMemoryMap(intBaseAddrs) = Val("&H" & Mid(strVar, intNum + 1, 1))
                            gbytMemoryMap(intBaseAddrs) = gbytMemoryMap(intBaseAddrs) + (Val("&H" & Mid(strVar, intNum + 2, 1)) * 16)
                            intBaseAddrs = intBaseAddrs + 1
                        Next
                    End With
                Next
        End Select

        ' Names use 16 blocks of 8 bytes from 512. Short names are padded with spaces (&H20), and
        ' only the first 8 characters are stored.
        If gstrRadioSelect = 0 Then
            intBaseAddrs = 512
            For intMemory = 0 To 15
                For intNum = 1 To 8
                    If intNum > Len(gstrMemoryName(intMemory)) Then
                        gbytMemoryMap(intBaseAddrs) = &H20
                    Else
                        gbytMemoryMap(intBaseAddrs) = Asc(Mid(gstrMemoryName(intMemory), intNum, 1))
                    End If
                    intBaseAddrs = intBaseAddrs + 1
                Next
            Next 'intMemory
        End If
        blnSetMemoryEncode = True
    End Function
	
    Private Function blnGetMemoryEncode() As Boolean
        Dim intMemory As Short
        Dim intNum As Short
        Dim intBaseAddrs As Short
        Dim strVar As String
        If gstrRadioSelect = 0 Then
            intBaseAddrs = 384
        Else
            intBaseAddrs = mMEM_ADRS
        End If

        ' Same tone-type test as the key handlers, but this picks the conversion table from nibble
        ' to displayed character.
        If gstrRadioSelect = 0 Then
            Select Case (gbytMemoryMap(42) And &HF)
                Case 1, 3
                    mstrValidData = mCONVERT_5TONE
                Case 2, 4
                    mstrValidData = mCONVERT_DTMF
            End Select
        Else
            Select Case (gbytMemoryMap(810) And &H7)
                Case 0, 4
                    mstrValidData = mCONVERT_5TONE
                Case 2, 6
                    mstrValidData = mCONVERT_DTMF
            End Select
        End If

        If gstrRadioSelect <> 2 Then
            If gstrRadioSelect = 1 Then
                ' Mode 1 relabels all 16 rows from resource strings 600 to 615.
                With lblMemoryEncode
                    For intMemory = 0 To 15
                         .Item(intMemory).Text = VB6.LoadResString(600 + intMemory)
                    Next
                End With
            End If
            For intMemory = 0 To mintNumData - 1
                With txtMemory(intMemory)
                    .Text = ""
                    ' Each byte is shown low nibble first, the reverse of the packing. For
                    ' example, &H21 gives "12", so a pack followed by an unpack round-trips.
                    For intNum = 0 To 15 Step 2
                        .Text = .Text & Hex(gbytMemoryMap(intBaseAddrs) And &HF)
                        .Text = .Text & Hex((gbytMemoryMap(intBaseAddrs) And &HF0) / 16)
                        intBaseAddrs = intBaseAddrs + 1
                    Next
                    strVar = ""
                    For intNum = 0 To 15
                        ' Each hex digit is then mapped through the table. In 5-tone mode it stays
                        ' the same, and in DTMF mode "0" becomes "D" and "A" becomes "0".
                        strVar = strVar & Mid(mstrValidData, Val("&H" & Mid(.Text, intNum + 1, 1)) + 1, 1)
                    Next
                    .Text = strVar
                End With
            Next
        End If

        If gstrRadioSelect = 0 Then
            intBaseAddrs = 512
            For intMemory = 0 To 15
                With txtName(intMemory)
                    .Text = ""
                    ' A name block whose first byte is 0 is treated as empty and skipped whole. An
                    ' all-space block is also shown as empty, matching the padding used when
                    ' saving.
                    If gbytMemoryMap(intBaseAddrs) <> 0 Then
                        For intNum = 0 To 7
                            .Text = .Text & Chr(gbytMemoryMap(intBaseAddrs))
                            gstrMemoryName(intMemory) = gstrMemoryName(intMemory) & Chr(gbytMemoryMap(intBaseAddrs))
                            intBaseAddrs = intBaseAddrs + 1
                        Next
                        If .Text = New String(" "c, 8) Then
                            .Text = ""
                            gstrMemoryName(intMemory) = ""
                        End If
                    Else
                        intBaseAddrs = intBaseAddrs + 8
                    End If
                End With
            Next 'intMemory
        End If

        blnGetMemoryEncode = True
    End Function
	
	Private Function strInsertChar(ByVal strText As String, ByVal intCurPos As Short, ByVal strAscii As String) As String
		Dim intNum As Short
		
        ' Builds the result one character at a time, adding strAscii before the character at the
        ' zero-based intCurPos. A position equal to the length appends at the end, so "ABC" at 3
        ' with "X" gives "ABCX".
        For intNum = 0 To Len(strText)
            If intNum = intCurPos Then
                strInsertChar = strInsertChar & strAscii
            End If
            If intNum >= Len(strText) Then
                Exit For
            End If
            strInsertChar = strInsertChar & VB.Mid((strText), intNum + 1, 1)
        Next
	End Function
	
End Class
