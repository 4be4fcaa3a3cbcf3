' Sets up a settings dialog whose twelve scan fields are each enabled or disabled by one character
' of a per-radio flag string, and whose channel limit and address base are picked from the
' selected radio type. The constructor lays out the form, pulls label text from resources, applies
' the flags, then reads the memory map and selects the first group while the initializing flag is
' raised. Dispose releases the designer's component container.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmScanSet
	Inherits System.Windows.Forms.Form
	
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	''' <summary>
	''' Declared WithEvents so the form can handle the dialog control's events; the form itself
	''' declares no handlers for it.
	''' </summary>
	Public WithEvents CommonDialog1 As AxMSComDlg.AxCommonDialog
	Public WithEvents txtEndForcus As System.Windows.Forms.TextBox
	Public WithEvents _CmdAction_1 As System.Windows.Forms.Button
	Public WithEvents fraAction As System.Windows.Forms.GroupBox
	Public WithEvents txtPchWatchIntTime As System.Windows.Forms.TextBox
	Public WithEvents txtScanStartDelayTime As System.Windows.Forms.TextBox
	Public WithEvents txtPrgScanPchHIGH As System.Windows.Forms.TextBox
	Public WithEvents cboScanTime As System.Windows.Forms.ComboBox
	Public WithEvents txtPrgScanPchLOW As System.Windows.Forms.TextBox
	Public WithEvents txtAllScanPchLOW As System.Windows.Forms.TextBox
	Public WithEvents txtAllScanPchHIGH As System.Windows.Forms.TextBox
	Public WithEvents _lblScanSet_11 As System.Windows.Forms.Label
	Public WithEvents _lblScanSet_10 As System.Windows.Forms.Label
	Public WithEvents _lblScanSet_9 As System.Windows.Forms.Label
	Public WithEvents _lblScanSet_8 As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	Public WithEvents _lblScanSet_0 As System.Windows.Forms.Label
	Public WithEvents _lblScanSet_1 As System.Windows.Forms.Label
	Public WithEvents _lblScanSet_2 As System.Windows.Forms.Label
	Public WithEvents _lblScanSet_3 As System.Windows.Forms.Label
	Public WithEvents _lblScanSet_4 As System.Windows.Forms.Label
	Public WithEvents _lblScanSet_5 As System.Windows.Forms.Label
	Public WithEvents _lblScanSet_6 As System.Windows.Forms.Label
	Public WithEvents _lblScanSet_7 As System.Windows.Forms.Label
	Public WithEvents fraScanSet As System.Windows.Forms.GroupBox
	Public WithEvents CmdAction As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public MainMenu1 As System.Windows.Forms.MainMenu
	
	''' <summary>
	''' Holds the VB6-style default instance, which the constructor records under two conditions:
	''' the default-instance initializer is running, or this form is the application's entry point
	''' type.
	''' </summary>
	Private Shared m_vb6FormDefInstance As frmScanSet
	Private Shared m_InitializingDefInstance As Boolean
	
	'----------------------------------------------------------------------------
	'''' <summary>
	'''' SAã@î\ÉuÉçÉbÉNÇÃÉfÅ[É^çÄñ⁄ íËêî
	'''' </summary>
	Private Const mGROUP_DATA As Integer = 384
	
	''' <summary>
	''' Set in the constructor only for radio selections "1" and "2"; for "0" it keeps its default
	''' of zero.
	''' </summary>
	Private mintChannelMax As Short 'É`ÉÉÉìÉlÉãî‘çÜìKê´É`ÉFÉbÉNóp
	Private mintReplaceAddr As Short 'SAã@î\ÉuÉçÉbÉNÉâÉxÉãÉfÅ[É^êÊì™ÉAÉhÉåÉXÅ`READÇÃRepalceÇ™7
	'----------------------------------------------------------------------------
	Private mintScanDecodeQuitIndex As Integer
	Private mintRemoteScanControlIndex As Integer
	Private mintRemoteScanChannelIndex As Integer
	Private mintPriorityChannelChangeIndex As Integer
	Private mintAutoAllChannelScanIndex As Integer
	Private mintGroupSelect As Integer
	Private mblnActionFlg As Boolean
	'----------------------------------------------------------------------------
	Private mblnEventSkip As Boolean
	Private mblnInitializing As Boolean
	Private mblnCancelActivate As Boolean
	Private mtypScanSet As mSCANSET_
	''' <summary>
	''' Bounds 0 to 9 give ten elements of the scan-set structure.
	''' </summary>
	Private mtypScanSetRM71BS(9) As mSCANSET_
	
	''' <summary>
	''' The default-instance check must run before InitializeComponent so that the shared reference
	''' is set before any control exists.
	''' </summary>
	Public Sub New()
		MyBase.New()
		
		'Windows Form ÉfÉUÉCÉiÉTÉ|Å[ÉgÇ™ïKóvÇåƒÇ—èoÇµÇ‹Ç∑ÅB
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					' Any exception here, such as one from a missing entry point, is swallowed by
					' the empty Catch, and the instance is then not recorded.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		
		' The flag is True during InitializeComponent so that code reading it while designer
		' events fire sees setup in progress.
		mblnInitializing = True
		'------------------------------------------
		InitializeComponent()
		'------------------------------------------
		mblnInitializing = False
		
		' Offsets are added in twips and converted back to pixels; at 15 twips per pixel, the 600
		' and 2500 twip offsets become 40 and about 167 pixels from the main menu's corner.
		Me.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(gfrmMainMenu.Top) + 600)
		Me.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(gfrmMainMenu.Left) + 2500)
		
		ShowInTaskbar = False
		Me.Text = "FR9000 Programmer-" & Me.Text
		
		' Val turns the stored string into a number, which FromOle reads as an OLE colour; a
		' non-numeric string yields zero.
		Me.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))
		fraScanSet.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))
		fraAction.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))
		'----------------------------------------------------------
		Dim i, j As Short
		
		' Label i takes its text from resource ID 700 + i, so IDs 700 through 711 are used.
		For i = 0 To 11
			Me.lblScanSet(i).Text = VB6.LoadResString(700 + i)
		Next i
		
		'Initialize: Display
		j = CShort(gstrRadioSelect)
		For i = 0 To 11
			' Character i + 1 of the flag string controls label i; CBool accepts "0" or "1", and a
			' string shorter than twelve characters makes Mid return an empty string, which CBool
			' rejects with an exception.
			Me.lblScanSet(i).Enabled = CBool(Mid(gstrIniScn(j), i + 1, 1))
		Next i
		
		' The controls follow the same order as the labels, with flag positions 1 through 12 in
		' order from the low all-scan channel to auto all-channel scan.
		txtAllScanPchLOW.Enabled = CBool(Mid(gstrIniScn(j), 0 + 1, 1))
		txtAllScanPchHIGH.Enabled = CBool(Mid(gstrIniScn(j), 1 + 1, 1))
		txtPrgScanPchLOW.Enabled = CBool(Mid(gstrIniScn(j), 2 + 1, 1))
		txtPrgScanPchHIGH.Enabled = CBool(Mid(gstrIniScn(j), 3 + 1, 1))
		cboScanTime.Enabled = CBool(Mid(gstrIniScn(j), 4 + 1, 1))
		updScanDecodeQuit.Enabled = CBool(Mid(gstrIniScn(j), 5 + 1, 1))
		txtScanStartDelayTime.Enabled = CBool(Mid(gstrIniScn(j), 6 + 1, 1))
		txtPchWatchIntTime.Enabled = CBool(Mid(gstrIniScn(j), 7 + 1, 1))
		updRemoteScanControl.Enabled = CBool(Mid(gstrIniScn(j), 8 + 1, 1))
		updRemoteScanChannel.Enabled = CBool(Mid(gstrIniScn(j), 9 + 1, 1))
		updPriorityChannelChange.Enabled = CBool(Mid(gstrIniScn(j), 10 + 1, 1))
		updAutoAllChannelScan.Enabled = CBool(Mid(gstrIniScn(j), 11 + 1, 1))
		
		' These two labels share flags 7 and 8 with the two time text boxes, so each label's state
		' matches its box.
		Me.Label1(0).Enabled = CBool(Mid(gstrIniScn(j), 6 + 1, 1))
		Me.Label1(1).Enabled = CBool(Mid(gstrIniScn(j), 7 + 1, 1))
		
		' Each disabled control is given the same fixed background colour; enabled controls keep
		' their designer colour.
		If txtAllScanPchLOW.Enabled = False Then
			txtAllScanPchLOW.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(12632256))
		End If
		
		If txtAllScanPchHIGH.Enabled = False Then
			txtAllScanPchHIGH.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(12632256))
		End If
		
		If txtPrgScanPchLOW.Enabled = False Then
			txtPrgScanPchLOW.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(12632256))
		End If
		
		If txtPrgScanPchHIGH.Enabled = False Then
			txtPrgScanPchHIGH.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(12632256))
		End If
		
		If cboScanTime.Enabled = False Then
			cboScanTime.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(12632256))
		End If
		
		If updScanDecodeQuit.Enabled = False Then
			updScanDecodeQuit.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(12632256))
		End If
		
		If txtScanStartDelayTime.Enabled = False Then
			txtScanStartDelayTime.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(12632256))
		End If
		
		If txtPchWatchIntTime.Enabled = False Then
			txtPchWatchIntTime.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(12632256))
		End If
		
		If updRemoteScanControl.Enabled = False Then
			updRemoteScanControl.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(12632256))
		End If
		
		If updRemoteScanChannel.Enabled = False Then
			updRemoteScanChannel.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(12632256))
		End If
		
		If updPriorityChannelChange.Enabled = False Then
			updPriorityChannelChange.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(12632256))
		End If
		
		If updAutoAllChannelScan.Enabled = False Then
			updAutoAllChannelScan.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(12632256))
		End If
		
		Select Case gstrRadioSelect
			
			Case CStr(0)
				
			Case CStr(1)
				' When bit &H2 of map byte 801 is set, the limit and address base are halved to
				' 100 and 50; otherwise they are 200 and 100.
				If (gbytMemoryMap(801) And &H2) = &H2 Then
					mintChannelMax = 100
					mintReplaceAddr = 50
				Else
					mintChannelMax = 200
					mintReplaceAddr = 100
				End If
			Case CStr(2)
				mintChannelMax = 99
				mintReplaceAddr = 100
		End Select
		
		' The text of action button 1 is loaded from resource ID 780.
		Me.CmdAction(1).Text = VB6.LoadResString(780)
		
		'Initialize: Memory
		Call ReadMemoryMap()
		
		' The memory map is read after the channel limit and address base are set, and before the
		' first group is selected.
		mintGroupSelect = 0
		mblnInitializing = True
		' The flag is raised around this assignment so that the SelectedIndexChanged event it
		' triggers runs while initializing is True.
		Me.cboGroup.SelectedIndex = mintGroupSelect
		mblnInitializing = False
		'----------------------------------------------------------
		mblnCancelActivate = False
		
	End Sub
	
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Managed components are released only on an explicit Dispose, not when the method is
		' called from finalization.
		If Disposing AndAlso Not components Is Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(Disposing)
	End Sub
End Class
