' Edits four channel numbers and two on/off flags held in the shared byte array gbytMemoryMap. The
' constructor picks the channel limits from gstrRadioSelect and byte 801, then ReadMemoryMap
' copies bytes 802 to 805 and bits 6 and 7 of byte 844 into the string structure
' mtypPriorityChSet. Activated pushes that structure into the controls through SetCondition. Each
' control's Leave or Escape handler runs InputDataCheck: on success it stores that control's value
' in the structure, and on failure it restores every control from it. WriteMemoryMap copies the
' structure back into the array when the form closes, and subSetIniData separately copies the
' array into gPriorityChSet.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility.VB6
Friend Class frmPriorityCHSet
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Holds the same numbers (255, 100, 200, 99) that the constructor assigns to mintChannelMax as
	''' literals, one per radio type.
	''' </summary>
	Private Enum mCHANNEL_MAX_
		MAP_59KS = 255
		MAP_6KEN_S = 100
		MAP_6KEN_L = 200
		MAP_51BS = 99
	End Enum
	
	''' <summary>
	''' Working copy of the edited values, all kept as strings. An empty channel string means no
	''' channel and is written back as 255. The two flag fields hold "0" or "1" and double as the
	''' combo box indexes.
	''' </summary>
	Private Structure mPRIORITYCHSET_
		Dim P_PriorityChannelLOW As String
		Dim P_PriorityChannelHIGH As String
		Dim P_ScanPriorityCHLOW As String
		Dim P_ScanPriorityCHHIGH As String
		Dim P_PriorityCHChange As String
		Dim P_AutoScan As String
	End Structure
	
	''' <summary>
	''' Shared default instance returned by DefInstance.
	''' </summary>
	Private Shared m_vb6FormDefInstance As frmPriorityCHSet
	''' <summary>
	''' True only while DefInstance is constructing, telling the constructor to register the new
	''' object as the default.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean
	''' <summary>
	''' Highest channel number InputDataCheck accepts; set once in the constructor.
	''' </summary>
	Private mintChannelMax As Short
	''' <summary>
	''' Channels above this number are looked up in the second 8-byte record table, starting at
	''' offset 1024. Channels at or below it use the first table, starting at offset 0.
	''' </summary>
	Private mintReplaceAddr As Short
	Private mblnActionFlg As Boolean
	Private mtypPriorityChSet As mPRIORITYCHSET_
	''' <summary>
	''' Raised while a SelectedItemChanged handler assigns its own combo box, so the event that
	''' assignment fires returns at once.
	''' </summary>
	Private mblnEventSkip As Boolean
    Private mblnInitializing As Boolean

	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			' When DefInstance is building this form, the new object becomes the default.
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' Otherwise it becomes the default only if this form is the entry point's class.
				' Any reflection failure is ignored.
				Try
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		' Set around InitializeComponent so the SelectedItemChanged handlers return early while
		' designer code fills the combo boxes.
		mblnInitializing = True
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		mblnInitializing = False

		' Places the form 1800 twips below and 2500 twips to the right of the main menu.
		' Converting to twips and back keeps the offsets measured in twips.
		Me.Top = TwipsToPixelsY(PixelsToTwipsY(gfrmMainMenu.Top) + 1800)
		Me.Left = TwipsToPixelsX(PixelsToTwipsX(gfrmMainMenu.Left) + 2500)
		ShowInTaskbar = False
		Text = "FR9000 Programmer-" & Text
		' gstrColorCode is parsed with Val as an OLE color and applied to the form and both
		' frames.
		BackColor = System.Drawing.ColorTranslator.FromOle(Val(gstrColorCode))
		fraPriorityCHSet.BackColor = System.Drawing.ColorTranslator.FromOle(Val(gstrColorCode))
		fraAction.BackColor = System.Drawing.ColorTranslator.FromOle(Val(gstrColorCode))

		Dim intResNo As Short
		Dim objLabel As Object
		' Each label's caption comes from resource 800 plus its control-array index; label 3 gets
		' resource 803.
		For Each objLabel In lblPriorityCHSet
			intResNo = 800 + lblPriorityCHSet.GetIndex(objLabel)
			objLabel.Text = LoadResString(intResNo)
		Next objLabel

		' Example: in case 1 with bit 2 of byte 801 set, channels 1 to 50 use the first table and
		' 51 to 100 the second, where channel 51 maps to offset 1024. In cases 0 and 2,
		' mintReplaceAddr is above mintChannelMax, so only the first table is ever consulted.
		Select Case gstrRadioSelect
			Case 0
				mintChannelMax = 255
				mintReplaceAddr = 256
			Case 1
				If (gbytMemoryMap(801) And 2) = 2 Then
					mintChannelMax = 100
					mintReplaceAddr = 50
				Else
					mintChannelMax = 200
					mintReplaceAddr = 100
				End If
			Case 2
				mintChannelMax = 99
				mintReplaceAddr = 100
		End Select

		CmdAction(1).Text = LoadResString(780)
		' Must come after the limits are set, because ReadMemoryMap reads mintReplaceAddr to
		' choose between the two record tables.
		Call ReadMemoryMap()
	End Sub

	''' <summary>
	''' Returns the shared form, creating a new one when none exists or the previous one was
	''' disposed.
	''' </summary>
	Public Shared Property DefInstance() As frmPriorityCHSet
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmPriorityCHSet()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmPriorityCHSet)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	Private Sub frmPriorityCHSet_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
	End Sub
	
	''' <summary>
	''' Reloads every control from mtypPriorityChSet each time the form becomes active, so
	''' uncommitted text in the boxes is replaced.
	''' </summary>
	Private Sub frmPriorityCHSet_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		
		Call SetCondition()
	End Sub
	
	''' <summary>
	''' When validation fails after a flag change, restores all controls from the saved structure.
	''' The index assignment inside runs with mblnEventSkip raised, so the SelectedItemChanged it
	''' triggers is ignored.
	''' </summary>
	Private Sub updPriorityCHChange_SelectedItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles updPriorityCHChange.SelectedItemChanged
        If mblnInitializing Then Exit Sub

		If mblnEventSkip = True Then Exit Sub
		
		' InputDataCheck covers every enabled channel box, not just this combo box, so an invalid
		' entry elsewhere also triggers the restore.
		If InputDataCheck Then
		Else
			Call SetCondition()
			mblnEventSkip = True
			Select Case updPriorityCHChange.SelectedIndex
				Case 0
					' DISABLE
					updPriorityCHChange.SelectedIndex = 1
				Case 1
					' ENABLE
					updPriorityCHChange.SelectedIndex = 0
			End Select
			mblnEventSkip = False
		End If
	End Sub
	
	''' <summary>
	''' Same handling as updPriorityCHChange_SelectedItemChanged, for the auto scan flag.
	''' </summary>
	Private Sub updAutoScan_SelectedItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles updAutoScan.SelectedItemChanged
        If mblnInitializing Then Exit Sub

        If mblnEventSkip = True Then Exit Sub

        If InputDataCheck Then
        Else
            Call SetCondition()
            mblnEventSkip = True
            Select Case updAutoScan.SelectedIndex
                Case 0
                    ' DISABLE
                    updAutoScan.SelectedIndex = 1
                Case 1
                    ' ENABLE
                    updAutoScan.SelectedIndex = 0
            End Select
            mblnEventSkip = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the saved flag on entry. SetCondition and Leave both clear the selection to -1, so the
    ''' value is visible only while the control has focus.
    ''' </summary>
    Private Sub updPriorityCHChange_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles updPriorityCHChange.Enter

        updPriorityCHChange.SelectedIndex = CInt(Val(mtypPriorityChSet.P_PriorityCHChange))
    End Sub

    ''' <summary>
    ''' Escape with valid fields saves the selection, unless nothing is selected (index -1), clears
    ''' txtEndForcus and closes. With invalid fields, controls are restored, focus stays here and
    ''' txtEndForcus is marked "1".
    ''' </summary>
    Private Sub updPriorityCHChange_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles updPriorityCHChange.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)

        Select Case KeyAscii
            Case System.Windows.Forms.Keys.Escape
                If InputDataCheck = True Then
                    If updPriorityCHChange.SelectedIndex > -1 Then
                        mtypPriorityChSet.P_PriorityCHChange = CStr(updPriorityCHChange.SelectedIndex)
                    End If
                    txtEndForcus.Text = ""
                    Me.Close()

                Else
                    Call SetCondition()
                    updPriorityCHChange.Focus()
                    txtEndForcus.Text = "1"
                End If
        End Select

        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Saves the selection only when all fields validate and an item is selected, then clears the
    ''' selection to -1 in every case.
    ''' </summary>
    Private Sub updPriorityCHChange_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles updPriorityCHChange.Leave

        If InputDataCheck = False Then
            Call SetCondition()
        Else
            If updPriorityCHChange.SelectedIndex > -1 Then
                mtypPriorityChSet.P_PriorityCHChange = CStr(updPriorityCHChange.SelectedIndex)
            End If
        End If
        updPriorityCHChange.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Shows the saved auto scan flag while the control has focus, as updPriorityCHChange_Enter
    ''' does.
    ''' </summary>
    Private Sub updAutoScan_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles updAutoScan.Enter
        updAutoScan.SelectedIndex = CInt(Val(mtypPriorityChSet.P_AutoScan))
    End Sub

    ''' <summary>
    ''' Same Escape handling as updPriorityCHChange_KeyPress, storing into P_AutoScan.
    ''' </summary>
    Private Sub updAutoScan_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles updAutoScan.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)

        Select Case KeyAscii
            Case System.Windows.Forms.Keys.Escape
                If InputDataCheck = True Then
                    If updAutoScan.SelectedIndex > -1 Then
                        mtypPriorityChSet.P_AutoScan = CStr(updAutoScan.SelectedIndex)
                    End If
                    txtEndForcus.Text = ""
                    Me.Close()
                Else
                    Call SetCondition()
                    updAutoScan.Focus()
                    txtEndForcus.Text = "1"
                End If
        End Select

        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same as updPriorityCHChange_Leave, for the auto scan flag.
    ''' </summary>
    Private Sub updAutoScan_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles updAutoScan.Leave
        If InputDataCheck = False Then
            Call SetCondition()
        Else
            If updAutoScan.SelectedIndex > -1 Then
                mtypPriorityChSet.P_AutoScan = CStr(updAutoScan.SelectedIndex)
            End If
        End If
        updAutoScan.SelectedIndex = -1

    End Sub

    ''' <summary>
    ''' Escape with all fields valid stores the text and closes, jumping past the digit filter.
    ''' Otherwise the fields are restored and focus is kept here. Every other key except digits and
    ''' Backspace is swallowed. An Escape that failed validation is also swallowed, because Chr(27)
    ''' is not a digit.
    ''' </summary>
    Private Sub txtPriorityChannelLOW_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtPriorityChannelLOW.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Select Case KeyAscii
            Case System.Windows.Forms.Keys.Escape
                If InputDataCheck = True Then
                    mtypPriorityChSet.P_PriorityChannelLOW = txtPriorityChannelLOW.Text
                    txtEndForcus.Text = ""
                    Me.Close()
                    GoTo EventExitSub
                Else
                    Call SetCondition()
                    txtPriorityChannelLOW.Focus()
                    txtEndForcus.Text = "1"
                End If
        End Select

        ' Keys.Back is 8 and Keys.Escape is 27, the same as those characters' ASCII codes, which
        ' is why they compare directly with KeyAscii.
        If KeyAscii <> System.Windows.Forms.Keys.Back AndAlso InStr("0123456789", Chr(KeyAscii)) = 0 Then
            KeyAscii = 0
        End If

EventExitSub:
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Leaving the box commits its text to the structure only if every enabled field passes.
    ''' Otherwise all controls revert, focus is forced back here and txtEndForcus is marked "1".
    ''' </summary>
    Private Sub txtPriorityChannelLOW_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPriorityChannelLOW.Leave
        If InputDataCheck = True Then
            mtypPriorityChSet.P_PriorityChannelLOW = txtPriorityChannelLOW.Text
            txtEndForcus.Text = ""

        Else
            Call SetCondition()
            txtPriorityChannelLOW.Focus()
            txtEndForcus.Text = "1"

        End If
    End Sub

    ''' <summary>
    ''' Same key handling as txtPriorityChannelLOW_KeyPress, storing into P_PriorityChannelHIGH.
    ''' </summary>
    Private Sub txtPriorityChannelHIGH_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtPriorityChannelHIGH.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Select Case KeyAscii
            Case System.Windows.Forms.Keys.Escape
                If InputDataCheck = True Then
                    mtypPriorityChSet.P_PriorityChannelHIGH = txtPriorityChannelHIGH.Text
                    txtEndForcus.Text = ""
                    Me.Close()
                    GoTo EventExitSub
                Else
                    Call SetCondition()
                    txtPriorityChannelHIGH.Focus()
                    txtEndForcus.Text = "1"
                End If
        End Select

        If KeyAscii <> System.Windows.Forms.Keys.Back AndAlso InStr("0123456789", Chr(KeyAscii)) = 0 Then
            KeyAscii = 0
        End If

EventExitSub:
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Same as txtPriorityChannelLOW_Leave, for the high priority channel.
    ''' </summary>
    Private Sub txtPriorityChannelHIGH_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPriorityChannelHIGH.Leave
        If InputDataCheck = True Then
            mtypPriorityChSet.P_PriorityChannelHIGH = txtPriorityChannelHIGH.Text
            txtEndForcus.Text = ""

        Else
            Call SetCondition()
            txtPriorityChannelHIGH.Focus()
            txtEndForcus.Text = "1"

        End If

    End Sub

    ''' <summary>
    ''' Same key handling as txtPriorityChannelLOW_KeyPress, storing into P_ScanPriorityCHLOW.
    ''' </summary>
    Private Sub txtScanPriorityCHLOW_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtScanPriorityCHLOW.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Select Case KeyAscii
            Case System.Windows.Forms.Keys.Escape
                If InputDataCheck = True Then
                    mtypPriorityChSet.P_ScanPriorityCHLOW = txtScanPriorityCHLOW.Text
                    txtEndForcus.Text = ""
                    Me.Close()
                    GoTo EventExitSub
                Else
                    Call SetCondition()
                    txtScanPriorityCHLOW.Focus()
                    txtEndForcus.Text = "1"
                End If
        End Select

        If KeyAscii <> System.Windows.Forms.Keys.Back AndAlso InStr("0123456789", Chr(KeyAscii)) = 0 Then
            KeyAscii = 0
        End If

EventExitSub:
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Same as txtPriorityChannelLOW_Leave, for the low scan channel.
    ''' </summary>
    Private Sub txtScanPriorityCHLOW_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtScanPriorityCHLOW.Leave
        If InputDataCheck = True Then
            mtypPriorityChSet.P_ScanPriorityCHLOW = txtScanPriorityCHLOW.Text
            txtEndForcus.Text = ""

        Else
            Call SetCondition()
            txtScanPriorityCHLOW.Focus()
            txtEndForcus.Text = "1"

        End If
    End Sub

    ''' <summary>
    ''' Same key handling as txtPriorityChannelLOW_KeyPress, storing into P_ScanPriorityCHHIGH.
    ''' </summary>
    Private Sub txtScanPriorityCHHIGH_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtScanPriorityCHHIGH.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Select Case KeyAscii
            Case System.Windows.Forms.Keys.Escape
                If InputDataCheck = True Then
                    mtypPriorityChSet.P_ScanPriorityCHHIGH = txtScanPriorityCHHIGH.Text
                    txtEndForcus.Text = ""
                    Me.Close()
                    GoTo EventExitSub
                Else
                    Call SetCondition()
                    txtScanPriorityCHHIGH.Focus()
                    txtEndForcus.Text = "1"
                End If
        End Select

        If KeyAscii <> System.Windows.Forms.Keys.Back AndAlso InStr("0123456789", Chr(KeyAscii)) = 0 Then
            KeyAscii = 0
        End If

EventExitSub:
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Same as txtPriorityChannelLOW_Leave, for the high scan channel.
    ''' </summary>
    Private Sub txtScanPriorityCHHIGH_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtScanPriorityCHHIGH.Leave
        If InputDataCheck = True Then
            mtypPriorityChSet.P_ScanPriorityCHHIGH = txtScanPriorityCHHIGH.Text
            txtEndForcus.Text = ""

        Else
            Call SetCondition()
            txtScanPriorityCHHIGH.Focus()
            txtEndForcus.Text = "1"

        End If
    End Sub

    ''' <summary>
    ''' Escape on any action button closes the form without running InputDataCheck. The Closed
    ''' handler then writes the structure.
    ''' </summary>
    Private Sub CmdAction_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles CmdAction.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Index As Short = CmdAction.GetIndex(eventSender)

        Select Case KeyAscii
            Case System.Windows.Forms.Keys.Escape
                Me.Close()
        End Select

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Only button index 1, captioned from resource 780, acts by closing the form; other indexes do
    ''' nothing.
    ''' </summary>
    Private Sub CmdAction_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdAction.Click
        Dim Index As Short = CmdAction.GetIndex(eventSender)

        Select Case Index
            Case 1
                Me.Close()

            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Every close path ends here and writes mtypPriorityChSet back to gbytMemoryMap. Only values
    ''' already committed to the structure reach the array.
    ''' </summary>
    Private Sub frmPriorityCHSet_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        Call WriteMemoryMap()
    End Sub

    ''' <summary>
    ''' txtEndForcus serves as a marker that handlers set to "1" when validation failed and focus
    ''' was forced back. Entering it with "1" only clears the mark. Entering it empty writes the
    ''' structure and closes, and the Closed handler then writes the same values again.
    ''' </summary>
    Private Sub txtEndForcus_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEndForcus.Enter

        If txtEndForcus.Text <> "" Then
            txtEndForcus.Text = ""
        Else
            Call WriteMemoryMap()
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Sends focus to txtEndForcus, which writes and closes unless a validation failure is marked.
    ''' </summary>
    Private Sub mnuExit_Click()

        txtEndForcus.Focus()
    End Sub

    ''' <summary>
    ''' Opening the help menu shows help at once, the same as clicking it.
    ''' </summary>
    Public Sub mnuHelp_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Popup
        mnuHelp_Click(eventSender, eventArgs)
    End Sub

    ''' <summary>
    ''' Opens the .chm under GetPath() at the key "Priority Channel Set Menu". CancelError plus On
    ''' Error send any dialog error to ErrHandler, which does nothing.
    ''' </summary>
    Public Sub mnuHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Click
        With CommonDialog1
            CommonDialog1.CancelError = True
            On Error GoTo ErrHandler
            ' change the name of the help file as appropriate
            .HelpFile = GetPath() & "\FR9000_HTMLHelp.chm"
            .HelpCommand = MSComDlg.HelpConstants.cdlHelpKey
            .HelpKey = "Priority Channel Set Menu"
            .ShowHelp()
        End With
        Exit Sub

ErrHandler:

    End Sub

    ''' <summary>
    ''' Checks the four channel boxes in order, skipping any that is empty or disabled. The first
    ''' failure plays the information sound when gintSoundOnOff is nonzero, shows a resource message
    ''' and returns False; only when all pass does it return True. Each box must differ in text from
    ''' its pair, lie in 1 to mintChannelMax, and refer to a record whose first byte is not 255. The
    ''' two scan boxes also need bit 64 of the record's second byte.
    ''' </summary>
    Private Function InputDataCheck() As Boolean
        Dim strErrorText As String
        Dim strSoundFile As String

        ' Starts False so every Exit Function below reports failure.
        InputDataCheck = False

        If txtPriorityChannelLOW.Text <> "" And txtPriorityChannelLOW.Enabled = True Then
            ' The same equality test runs again from the HIGH box, so the clash is caught even
            ' when only one of the pair is enabled.
            If txtPriorityChannelLOW.Text = txtPriorityChannelHIGH.Text Then
                If gintSoundOnOff <> 0 Then
                    strSoundFile = gstrMediaPath & gstrInformation
                    glngPlaySoundA = sndPlaySound(strSoundFile, 2)
                End If
                strErrorText = LoadResString(10044)
                gintResult = MsgBox(strErrorText, MsgBoxStyle.Information, "InputDataCheck")
                Exit Function
            End If
            ' With mintChannelMax 100, "0" and "101" both fail here. Non-digit text cannot arrive
            ' from the keyboard because KeyPress filters it.
            If (Val(txtPriorityChannelLOW.Text) <= 0) Or (Val(txtPriorityChannelLOW.Text) > mintChannelMax) Then
                If gintSoundOnOff <> 0 Then
                    strSoundFile = gstrMediaPath & gstrInformation
                    glngPlaySoundA = sndPlaySound(strSoundFile, 2)
                End If
                strErrorText = LoadResString(10043)
                gintResult = MsgBox(strErrorText, MsgBoxStyle.Information, "InputDataCheck")

                Exit Function
            End If
            If Val(txtPriorityChannelLOW.Text) > mintReplaceAddr Then
                ' Channels above mintReplaceAddr index the second table: with mintReplaceAddr 100,
                ' channel 150 reads byte (150 - 101) * 8 + 1024 = 1416.
                If gbytMemoryMap(((Val(txtPriorityChannelLOW.Text) - (mintReplaceAddr + 1)) * 8) + 1024) = 255 Then
                    If gintSoundOnOff <> 0 Then
                        strSoundFile = gstrMediaPath & gstrInformation
                        glngPlaySoundA = sndPlaySound(strSoundFile, 2)
                    End If
                    strErrorText = LoadResString(10038)
                    gintResult = MsgBox(strErrorText, MsgBoxStyle.Information, "InputDataCheck")

                    Exit Function
                End If
            Else
                ' Channels at or below mintReplaceAddr index the first table from 0: channel 5
                ' reads byte (5 - 1) * 8 = 32.
                If gbytMemoryMap((Val(txtPriorityChannelLOW.Text) - 1) * 8) = 255 Then
                    If gintSoundOnOff <> 0 Then
                        strSoundFile = gstrMediaPath & gstrInformation
                        glngPlaySoundA = sndPlaySound(strSoundFile, 2)
                    End If
                    strErrorText = LoadResString(10038)
                    gintResult = MsgBox(strErrorText, MsgBoxStyle.Information, "InputDataCheck")
                    Exit Function
                End If
            End If

        End If

        ' Same three checks for the high priority channel.
        If txtPriorityChannelHIGH.Text <> "" And txtPriorityChannelHIGH.Enabled = True Then
            If txtPriorityChannelHIGH.Text = txtPriorityChannelLOW.Text Then
                If gintSoundOnOff <> 0 Then
                    strSoundFile = gstrMediaPath & gstrInformation
                    glngPlaySoundA = sndPlaySound(strSoundFile, 2)
                End If
                strErrorText = LoadResString(10044)
                gintResult = MsgBox(strErrorText, MsgBoxStyle.Information, "InputDataCheck")
                Exit Function
            End If
            If Val(txtPriorityChannelHIGH.Text) <= 0 Or Val(txtPriorityChannelHIGH.Text) > mintChannelMax Then
                If gintSoundOnOff <> 0 Then
                    strSoundFile = gstrMediaPath & gstrInformation
                    glngPlaySoundA = sndPlaySound(strSoundFile, 2)
                End If
                strErrorText = LoadResString(10043)
                gintResult = MsgBox(strErrorText, MsgBoxStyle.Information, "InputDataCheck")

                Exit Function
            End If
            If Val(txtPriorityChannelHIGH.Text) > mintReplaceAddr Then
                If gbytMemoryMap(((Val(txtPriorityChannelHIGH.Text) - (mintReplaceAddr + 1)) * 8) + 1024) = 255 Then
                    If gintSoundOnOff <> 0 Then
                        strSoundFile = gstrMediaPath & gstrInformation
                        glngPlaySoundA = sndPlaySound(strSoundFile, 2)
                    End If
                    strErrorText = LoadResString(10038)
                    gintResult = MsgBox(strErrorText, MsgBoxStyle.Information, "InputDataCheck")

                    Exit Function
                End If
            Else
                If gbytMemoryMap((Val(txtPriorityChannelHIGH.Text) - 1) * 8) = 255 Then
                    If gintSoundOnOff <> 0 Then
                        strSoundFile = gstrMediaPath & gstrInformation
                        glngPlaySoundA = sndPlaySound(strSoundFile, 2)
                    End If
                    strErrorText = LoadResString(10038)
                    gintResult = MsgBox(strErrorText, MsgBoxStyle.Information, "InputDataCheck")
                    Exit Function

                End If

            End If


        End If

        ' Same checks for the low scan channel, plus the bit 64 test below.
        If txtScanPriorityCHLOW.Text <> "" And txtScanPriorityCHLOW.Enabled = True Then
            If txtScanPriorityCHLOW.Text = txtScanPriorityCHHIGH.Text Then
                If gintSoundOnOff <> 0 Then
                    strSoundFile = gstrMediaPath & gstrInformation
                    glngPlaySoundA = sndPlaySound(strSoundFile, 2)
                End If
                strErrorText = LoadResString(10044)
                gintResult = MsgBox(strErrorText, MsgBoxStyle.Information, "InputDataCheck")
                Exit Function
            End If
            If Val(txtScanPriorityCHLOW.Text) <= 0 Or Val(txtScanPriorityCHLOW.Text) > mintChannelMax Then
                If gintSoundOnOff <> 0 Then
                    strSoundFile = gstrMediaPath & gstrInformation
                    glngPlaySoundA = sndPlaySound(strSoundFile, 2)
                End If
                strErrorText = LoadResString(10043)
                gintResult = MsgBox(strErrorText, MsgBoxStyle.Information, "InputDataCheck")

                Exit Function
            End If
            If Val(txtScanPriorityCHLOW.Text) > mintReplaceAddr Then
                If gbytMemoryMap(((Val(txtScanPriorityCHLOW.Text) - (mintReplaceAddr + 1)) * 8) + 1024) = 255 Then
                    If gintSoundOnOff <> 0 Then
                        strSoundFile = gstrMediaPath & gstrInformation
                        glngPlaySoundA = sndPlaySound(strSoundFile, 2)
                    End If
                    strErrorText = LoadResString(10038)
                    gintResult = MsgBox(strErrorText, MsgBoxStyle.Information, "InputDataCheck")

                    Exit Function
                End If
                ' Scan channels also need bit 64 of the byte after the record's first. With
                ' mintReplaceAddr 100, channel 150 tests byte 1417.
                If (gbytMemoryMap(((Val(txtScanPriorityCHLOW.Text) - (mintReplaceAddr + 1)) * 8) + 1 + 1024) And 64) = 0 Then
                    If gintSoundOnOff <> 0 Then
                        strSoundFile = gstrMediaPath & gstrInformation
                        glngPlaySoundA = sndPlaySound(strSoundFile, 2)
                    End If
                    strErrorText = LoadResString(10045) & vbCr & LoadResString(10046)
                    gintResult = MsgBox(strErrorText, MsgBoxStyle.Information, "InputDataCheck")
                    Exit Function
                End If
            Else
                If gbytMemoryMap((Val(txtScanPriorityCHLOW.Text) - 1) * 8) = 255 Then
                    If gintSoundOnOff <> 0 Then
                        strSoundFile = gstrMediaPath & gstrInformation
                        glngPlaySoundA = sndPlaySound(strSoundFile, 2)
                    End If
                    strErrorText = LoadResString(10038)
                    gintResult = MsgBox(strErrorText, MsgBoxStyle.Information, "InputDataCheck")

                    Exit Function
                End If
                ' First-table form of the same test: channel 5 tests bit 64 of byte 33.
                If (gbytMemoryMap(((Val(txtScanPriorityCHLOW.Text) - 1) * 8) + 1) And 64) = 0 Then
                    If gintSoundOnOff <> 0 Then
                        strSoundFile = gstrMediaPath & gstrInformation
                        glngPlaySoundA = sndPlaySound(strSoundFile, 2)
                    End If
                    strErrorText = LoadResString(10045) & vbCr & LoadResString(10046)
                    gintResult = MsgBox(strErrorText, MsgBoxStyle.Information, "InputDataCheck")

                    Exit Function
                End If
            End If

        End If

        ' Same checks as the low scan channel, for the high scan channel.
        If txtScanPriorityCHHIGH.Text <> "" And txtScanPriorityCHHIGH.Enabled = True Then
            If txtScanPriorityCHHIGH.Text = txtScanPriorityCHLOW.Text Then
                If gintSoundOnOff <> 0 Then
                    strSoundFile = gstrMediaPath & gstrInformation
                    glngPlaySoundA = sndPlaySound(strSoundFile, 2)
                End If
                strErrorText = LoadResString(10044)
                gintResult = MsgBox(strErrorText, MsgBoxStyle.Information, "InputDataCheck")

                Exit Function
            End If
            If Val(txtScanPriorityCHHIGH.Text) <= 0 Or Val(txtScanPriorityCHHIGH.Text) > mintChannelMax Then
                If gintSoundOnOff <> 0 Then
                    strSoundFile = gstrMediaPath & gstrInformation
                    glngPlaySoundA = sndPlaySound(strSoundFile, 2)
                End If
                strErrorText = LoadResString(10043)
                gintResult = MsgBox(strErrorText, MsgBoxStyle.Information, "InputDataCheck")

                Exit Function
            End If
            If Val(txtScanPriorityCHHIGH.Text) > mintReplaceAddr Then
                If gbytMemoryMap(((Val(txtScanPriorityCHHIGH.Text) - (mintReplaceAddr + 1)) * 8) + 1024) = 255 Then
                    If gintSoundOnOff <> 0 Then
                        strSoundFile = gstrMediaPath & gstrInformation
                        glngPlaySoundA = sndPlaySound(strSoundFile, 2)
                    End If
                    strErrorText = LoadResString(10038)
                    gintResult = MsgBox(strErrorText, MsgBoxStyle.Information, "InputDataCheck")

                    Exit Function
                End If
                If (gbytMemoryMap(((Val(txtScanPriorityCHHIGH.Text) - (mintReplaceAddr + 1)) * 8) + 1 + 1024) And 64) = 0 Then
                    If gintSoundOnOff <> 0 Then
                        strSoundFile = gstrMediaPath & gstrInformation
                        glngPlaySoundA = sndPlaySound(strSoundFile, 2)
                    End If
                    strErrorText = LoadResString(10045) & vbCr & LoadResString(10046)
                    gintResult = MsgBox(strErrorText, MsgBoxStyle.Information, "InputDataCheck")

                    Exit Function
                End If
            Else
                If gbytMemoryMap((Val(txtScanPriorityCHHIGH.Text) - 1) * 8) = 255 Then
                    If gintSoundOnOff <> 0 Then
                        strSoundFile = gstrMediaPath & gstrInformation
                        glngPlaySoundA = sndPlaySound(strSoundFile, 2)
                    End If
                    strErrorText = LoadResString(10038)
                    gintResult = MsgBox(strErrorText, MsgBoxStyle.Information, "InputDataCheck")

                    Exit Function
                End If
                If (gbytMemoryMap(((Val(txtScanPriorityCHHIGH.Text) - 1) * 8) + 1) And 64) = 0 Then
                    If gintSoundOnOff <> 0 Then
                        strSoundFile = gstrMediaPath & gstrInformation
                        glngPlaySoundA = sndPlaySound(strSoundFile, 2)
                    End If
                    strErrorText = LoadResString(10045) & vbCr & LoadResString(10046)
                    gintResult = MsgBox(strErrorText, MsgBoxStyle.Information, "InputDataCheck")

                    Exit Function
                End If
            End If
        End If

        ' Reached only when no enabled, non-empty field failed.
        InputDataCheck = True

    End Function
    ''' <summary>
    ''' Copies the saved structure into all controls, replacing any uncommitted edits. The combo
    ''' indexes are set from the saved flags and then cleared to -1, so no item shows until an Enter
    ''' handler sets it again.
    ''' </summary>
    Private Sub SetCondition()
        mblnActionFlg = True

        txtPriorityChannelLOW.Text = mtypPriorityChSet.P_PriorityChannelLOW
        txtPriorityChannelHIGH.Text = mtypPriorityChSet.P_PriorityChannelHIGH
        txtScanPriorityCHLOW.Text = mtypPriorityChSet.P_ScanPriorityCHLOW
        txtScanPriorityCHHIGH.Text = mtypPriorityChSet.P_ScanPriorityCHHIGH

        updPriorityCHChange.SelectedIndex = CInt(mtypPriorityChSet.P_PriorityCHChange)
        updAutoScan.SelectedIndex = CInt(mtypPriorityChSet.P_AutoScan)

        updPriorityCHChange.SelectedIndex = -1
        updAutoScan.SelectedIndex = -1

        mblnActionFlg = False
    End Sub
    ''' <summary>
    ''' Fills mtypPriorityChSet from gbytMemoryMap for each enabled control; disabled ones stay
    ''' empty or "0". A channel byte whose high nibble is all ones (240 to 255) reads as no channel.
    ''' So does one whose record's first byte is 255, and in that case the channel byte itself is
    ''' rewritten to 255 in the shared array.
    ''' </summary>
    Private Sub ReadMemoryMap()
        mtypPriorityChSet.P_PriorityChannelLOW = ""

        If txtPriorityChannelLOW.Enabled And Not ((gbytMemoryMap(802) And &HF0) = &HF0) Then
            If gbytMemoryMap(802) > mintReplaceAddr Then
                ' With bit 2 of byte 801 set, values above 100 read as empty without consulting a
                ' record or changing the byte.
                If (((gbytMemoryMap(801) And 2) = 2) And gbytMemoryMap(802) > 100) Then
                    mtypPriorityChSet.P_PriorityChannelLOW = ""
                ElseIf gbytMemoryMap(((gbytMemoryMap(802) - (mintReplaceAddr + 1)) * 8) + 1024) = 255 Then
                    gbytMemoryMap(802) = 255
                    mtypPriorityChSet.P_PriorityChannelLOW = ""
                Else
                    mtypPriorityChSet.P_PriorityChannelLOW = CStr(gbytMemoryMap(802))
                End If
            Else
                ' Example: byte 802 = 3 checks record byte (3 - 1) * 8 = 16.
                If gbytMemoryMap((gbytMemoryMap(802) - 1) * 8) = 255 Then
                    gbytMemoryMap(802) = 255
                    mtypPriorityChSet.P_PriorityChannelLOW = ""
                Else
                    mtypPriorityChSet.P_PriorityChannelLOW = CStr(gbytMemoryMap(802))
                End If
            End If
        End If

        ' Same decoding for byte 804.
        mtypPriorityChSet.P_PriorityChannelHIGH = ""

        If txtPriorityChannelHIGH.Enabled And Not ((gbytMemoryMap(804) And &HF0) = &HF0) Then
            If gbytMemoryMap(804) > mintReplaceAddr Then
                If (((gbytMemoryMap(801) And 2) = 2) And gbytMemoryMap(804) > 100) Then
                    mtypPriorityChSet.P_PriorityChannelHIGH = ""
                ElseIf gbytMemoryMap(((gbytMemoryMap(804) - (mintReplaceAddr + 1)) * 8) + 1024) = 255 Then
                    gbytMemoryMap(804) = 255
                    mtypPriorityChSet.P_PriorityChannelHIGH = ""
                Else
                    mtypPriorityChSet.P_PriorityChannelHIGH = CStr(gbytMemoryMap(804))
                End If
            Else
                If gbytMemoryMap((gbytMemoryMap(804) - 1) * 8) = 255 Then
                    gbytMemoryMap(804) = 255
                    mtypPriorityChSet.P_PriorityChannelHIGH = ""
                Else
                    mtypPriorityChSet.P_PriorityChannelHIGH = CStr(gbytMemoryMap(804))
                End If
            End If
        End If

        ' Same decoding for byte 803.
        mtypPriorityChSet.P_ScanPriorityCHLOW = ""

        If txtScanPriorityCHLOW.Enabled And Not ((gbytMemoryMap(803) And &HF0) = &HF0) Then
            If gbytMemoryMap(803) > mintReplaceAddr Then
                If (((gbytMemoryMap(801) And 2) = 2) And gbytMemoryMap(803) > 100) Then
                    mtypPriorityChSet.P_ScanPriorityCHLOW = ""
                ElseIf gbytMemoryMap(((gbytMemoryMap(803) - (mintReplaceAddr + 1)) * 8) + 1024) = 255 Then
                    gbytMemoryMap(803) = 255
                    mtypPriorityChSet.P_ScanPriorityCHLOW = ""
                Else
                    mtypPriorityChSet.P_ScanPriorityCHLOW = CStr(gbytMemoryMap(803))
                End If
            Else
                If gbytMemoryMap((gbytMemoryMap(803) - 1) * 8) = 255 Then
                    gbytMemoryMap(803) = 255
                    mtypPriorityChSet.P_ScanPriorityCHLOW = ""
                Else
                    mtypPriorityChSet.P_ScanPriorityCHLOW = CStr(gbytMemoryMap(803))
                End If
            End If
        End If

        ' Same decoding for byte 805.
        mtypPriorityChSet.P_ScanPriorityCHHIGH = ""

        If txtScanPriorityCHHIGH.Enabled And Not ((gbytMemoryMap(805) And &HF0) = &HF0) Then
            If gbytMemoryMap(805) > mintReplaceAddr Then
                If (((gbytMemoryMap(801) And 2) = 2) And gbytMemoryMap(805) > 100) Then
                    mtypPriorityChSet.P_ScanPriorityCHHIGH = ""
                ElseIf gbytMemoryMap(((gbytMemoryMap(805) - (mintReplaceAddr + 1)) * 8) + 1024) = 255 Then
                    gbytMemoryMap(805) = 255
                    mtypPriorityChSet.P_ScanPriorityCHHIGH = ""
                Else
                    mtypPriorityChSet.P_ScanPriorityCHHIGH = CStr(gbytMemoryMap(805))
                End If
            Else
                If gbytMemoryMap((gbytMemoryMap(805) - 1) * 8) = 255 Then
                    gbytMemoryMap(805) = 255
                    mtypPriorityChSet.P_ScanPriorityCHHIGH = ""
                Else
                    mtypPriorityChSet.P_ScanPriorityCHHIGH = CStr(gbytMemoryMap(805))
                End If
            End If
        End If

        mtypPriorityChSet.P_PriorityCHChange = "0"

        If updPriorityCHChange.Enabled Then
            ' Bit 6 of byte 844 becomes "0" or "1": 844 = &HC5 gives (&HC5 And &H40) / &H40 = 1.
            mtypPriorityChSet.P_PriorityCHChange = CStr((gbytMemoryMap(844) And &H40) / &H40)
        End If

        mtypPriorityChSet.P_AutoScan = "0"

        If updAutoScan.Enabled Then
            ' Bit 7 of the same byte; &HC5 also gives 1.
            mtypPriorityChSet.P_AutoScan = CStr((gbytMemoryMap(844) And &H80) / &H80)
        End If


    End Sub

    ''' <summary>
    ''' Reverses ReadMemoryMap for enabled controls only. A stored channel string goes back as a
    ''' byte and an empty one as 255, while disabled controls leave their bytes untouched.
    ''' </summary>
    Private Sub WriteMemoryMap()
        If txtPriorityChannelLOW.Enabled Then
            If mtypPriorityChSet.P_PriorityChannelLOW <> "" Then
                ' Channel strings come either from CStr of a byte or from text validated to at
                ' most mintChannelMax, which is 255 or less, so CByte receives a value in byte
                ' range.
                gbytMemoryMap(802) = CByte(mtypPriorityChSet.P_PriorityChannelLOW)
            Else
                gbytMemoryMap(802) = 255
            End If
        End If

        If txtPriorityChannelHIGH.Enabled Then
            If mtypPriorityChSet.P_PriorityChannelHIGH <> "" Then
                gbytMemoryMap(804) = CByte(mtypPriorityChSet.P_PriorityChannelHIGH)
            Else
                gbytMemoryMap(804) = 255
            End If
        End If

        If txtScanPriorityCHLOW.Enabled Then
            If mtypPriorityChSet.P_ScanPriorityCHLOW <> "" Then
                gbytMemoryMap(803) = CByte(mtypPriorityChSet.P_ScanPriorityCHLOW)
            Else
                gbytMemoryMap(803) = 255
            End If
        End If

        If txtScanPriorityCHHIGH.Enabled Then
            If mtypPriorityChSet.P_ScanPriorityCHHIGH <> "" Then
                gbytMemoryMap(805) = CByte(mtypPriorityChSet.P_ScanPriorityCHHIGH)
            Else
                gbytMemoryMap(805) = 255
            End If
        End If

        If updPriorityCHChange.Enabled Then
            ' Clears bit 6 with &HBF and adds the flag times &H40: 844 = &HC5 with flag "0" gives
            ' &H85.
            gbytMemoryMap(844) = (gbytMemoryMap(844) And &HBF) + (CDbl(mtypPriorityChSet.P_PriorityCHChange) * &H40)
        End If

        If updAutoScan.Enabled Then
            ' Clears bit 7 with &H7F and adds the flag times &H80: &H85 with flag "1" stays &H85,
            ' and with "0" becomes &H05.
            gbytMemoryMap(844) = (gbytMemoryMap(844) And &H7F) + (CDbl(mtypPriorityChSet.P_AutoScan) * &H80)
        End If
    End Sub

    ''' <summary>
    ''' Copies the raw bytes into gPriorityChSet without the record lookups ReadMemoryMap does, so
    ''' only bytes from 240 to 255 become empty. The two flags are stored as the combo box item text
    ''' at index 0 or 1 rather than as a number. Always returns True.
    ''' </summary>
    Public Function subSetIniData() As Boolean
        gPriorityChSet.PRI_PriorityChannelLOW = ""

        If txtPriorityChannelLOW.Enabled And Not ((gbytMemoryMap(802) And &HF0) = &HF0) Then
            gPriorityChSet.PRI_PriorityChannelLOW = CStr(gbytMemoryMap(802))
        End If

        gPriorityChSet.PRI_PriorityChannelHIGH = ""

        If txtPriorityChannelHIGH.Enabled And Not ((gbytMemoryMap(804) And &HF0) = &HF0) Then
            gPriorityChSet.PRI_PriorityChannelHIGH = CStr(gbytMemoryMap(804))
        End If

        gPriorityChSet.PRI_ScanPriorityCHLOW = ""

        If txtScanPriorityCHLOW.Enabled And Not ((gbytMemoryMap(803) And &HF0) = &HF0) Then
            gPriorityChSet.PRI_ScanPriorityCHLOW = CStr(gbytMemoryMap(803))
        End If

        gPriorityChSet.PRI_ScanPriorityCHHIGH = ""

        If txtScanPriorityCHHIGH.Enabled And Not ((gbytMemoryMap(805) And &HF0) = &HF0) Then
            gPriorityChSet.PRI_ScanPriorityCHHIGH = CStr(gbytMemoryMap(805))
        End If

        gPriorityChSet.PRI_PriorityCHChange = ""

        If updPriorityCHChange.Enabled Then
            ' GetItemString takes the item text at the index given by bit 6 of byte 844, 0 or 1.
            gPriorityChSet.PRI_PriorityCHChange = Microsoft.VisualBasic.Compatibility.VB6.Support.GetItemString(updPriorityCHChange, (gbytMemoryMap(844) And &H40) / &H40)
        End If

        gPriorityChSet.PRI_AutoScan = ""

        If updAutoScan.Enabled Then
            ' Same lookup for auto scan, using bit 7 of byte 844.
            gPriorityChSet.PRI_AutoScan = Microsoft.VisualBasic.Compatibility.VB6.Support.GetItemString(updAutoScan, (gbytMemoryMap(844) And &H80) / &H80)
        End If

        subSetIniData = True

    End Function
End Class
