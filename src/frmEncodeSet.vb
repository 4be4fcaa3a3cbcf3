' Builds a settings form whose controls, lists and lookup tables are set up according to the
' global gstrRadioSelect value. The constructor registers the default instance, then places and
' colours the form from the main-menu form and gstrColorCode. It loads captions from resource
' strings and fills the tone-period arrays, delay and format lists and character tables. After
' that it calls ReadMemoryMap and selects group 0. While InitializeComponent runs and while
' cboGroup.SelectedIndex is set, mblnInitializing is True, so change events raised by those steps
' see the flag set.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmEncodeSet
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		' The first instance becomes the shared default instance only if m_InitializingDefInstance
		' is True or this form's type declares the assembly entry point. The empty Catch swallows
		' any reflection failure, for example when EntryPoint is Nothing, and leaves the default
		' unset.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		mblnInitializing = True
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		mblnInitializing = False
		
		Dim intButtonNo As Short
		
		' Set position of menu off of the main menu
		Me.Top = modPublic.gfrmMainMenu.Top
		' Converts Left to twips, subtracts 50 twips and converts back, so at 96 DPI (15 twips per
		' pixel) the form sits about 3 pixels left of the main menu.
		Me.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(modPublic.gfrmMainMenu.Left) - 50)
		
		' Hide the taskbar button
		ShowInTaskbar = False
		
		Text = "FR9000 Programmer" & "-" & Text
		' Val reads only the leading numeric part of gstrColorCode, so text with no leading number
		' gives 0, which FromOle turns into black. A value outside Integer range makes CInt throw.
		Me.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))
		fraEncodeSetting.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))
		fraAction.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))
		fraEncodeMenu.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))
		fraSingleTone.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))
		chkSingleTone.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))
		' Only indexes 0, 2, 4, 6 and 7 of optEncodeMenu are touched. Their resource IDs do not
		' follow index order: index 2 reads 502 and index 4 reads 501.
		optEncodeMenu(0).BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))
		optEncodeMenu(2).BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))
		optEncodeMenu(4).BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))
		optEncodeMenu(6).BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))
		optEncodeMenu(7).BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))
		optEncodeMenu(0).Text = VB6.LoadResString(500)
		optEncodeMenu(2).Text = VB6.LoadResString(502)
		optEncodeMenu(4).Text = VB6.LoadResString(501)
		optEncodeMenu(6).Text = VB6.LoadResString(503)
		optEncodeMenu(7).Text = VB6.LoadResString(504)
		
		
		' Reads resource strings 520 through 549 into labels 0 through 29, so lblEncodeSetting
		' must hold every index in that range or the lookup throws.
		For intButtonNo = 0 To 29
			lblEncodeSetting(intButtonNo).Text = VB6.LoadResString(520 + intButtonNo)
		Next 
		
		chkSingleTone.Text = VB6.LoadResString(510)
		CmdAction(1).Text = VB6.LoadResString(580)
		
		' With Option Strict Off the string gstrRadioSelect is converted to a number for this
		' test, so non-numeric text throws. The Select Case further down compares it as text
		' instead.
		If gstrRadioSelect = 0 Then ' RM71BS
				
				mint5TonTonePeriod(0) = 1
				mint5TonTonePeriod(1) = 2
				mint5TonTonePeriod(2) = 3
				mint5TonTonePeriod(3) = 4
				mint5TonTonePeriod(4) = 5
				mint5TonTonePeriod(5) = 6
				mint5TonTonePeriod(6) = 7
				mint5TonTonePeriod(7) = 8
				mint5TonTonePeriod(8) = 9
				mint5TonTonePeriod(9) = 10
				
		Else ' RM71BR
				
				' This branch fills only entries 0 to 4. Entries 5 to 9 keep their default of 0,
				' while the other branch fills all ten with 1 to 10.
				mint5TonTonePeriod(0) = 2
				mint5TonTonePeriod(1) = 3
				mint5TonTonePeriod(2) = 4
				mint5TonTonePeriod(3) = 7
				mint5TonTonePeriod(4) = 10
			
		End If
		
		mintDtmfTonePeriod(0) = 1
		mintDtmfTonePeriod(1) = 2
		mintDtmfTonePeriod(2) = 3
		mintDtmfTonePeriod(3) = 4
		mintDtmfTonePeriod(4) = 5
		mintDtmfTonePeriod(5) = 6
		mintDtmfTonePeriod(6) = 7
		mintDtmfTonePeriod(7) = 8
		mintDtmfTonePeriod(8) = 9
		mintDtmfTonePeriod(9) = 10
		

		' For radio values 0 and 2, item n means n*70 ms, so index 3 is 210 ms. For any other
		' value the list starts at 70 ms, so index 3 is 280 ms. The same index therefore stands
		' for a different delay depending on the radio.
		cboEncodeDelay.Items.Clear()
		If gstrRadioSelect = 2 Then
			
            cboEncodeDelay.Items.Add("0 ms")
            cboEncodeDelay.Items.Add("70 ms")
            cboEncodeDelay.Items.Add("140 ms")
            cboEncodeDelay.Items.Add("210 ms")
            cboEncodeDelay.Items.Add("280 ms")
            cboEncodeDelay.Items.Add("350 ms")
            cboEncodeDelay.Items.Add("420 ms")
            cboEncodeDelay.Items.Add("490 ms")
            cboEncodeDelay.Items.Add("560 ms")
            cboEncodeDelay.Items.Add("630 ms")
            cboEncodeDelay.Items.Add("700 ms")
            cboEncodeDelay.Items.Add("770 ms")
            cboEncodeDelay.Items.Add("840 ms")
            cboEncodeDelay.Items.Add("910 ms")
            cboEncodeDelay.Items.Add("980 ms")
            cboEncodeDelay.Items.Add("1050 ms")
			
		ElseIf gstrRadioSelect = 0 Then 
            cboEncodeDelay.Items.Add("0 ms")
            cboEncodeDelay.Items.Add("70 ms")
            cboEncodeDelay.Items.Add("140 ms")
            cboEncodeDelay.Items.Add("210 ms")
            cboEncodeDelay.Items.Add("280 ms")
            cboEncodeDelay.Items.Add("350 ms")
            cboEncodeDelay.Items.Add("420 ms")
            cboEncodeDelay.Items.Add("490 ms")
            cboEncodeDelay.Items.Add("560 ms")
            cboEncodeDelay.Items.Add("630 ms")
            cboEncodeDelay.Items.Add("700 ms")
            cboEncodeDelay.Items.Add("770 ms")
            cboEncodeDelay.Items.Add("840 ms")
            cboEncodeDelay.Items.Add("910 ms")
            cboEncodeDelay.Items.Add("980 ms")
            cboEncodeDelay.Items.Add("1050 ms")
			
		Else
            cboEncodeDelay.Items.Add("70 ms")
            cboEncodeDelay.Items.Add("140 ms")
            cboEncodeDelay.Items.Add("210 ms")
            cboEncodeDelay.Items.Add("280 ms")
            cboEncodeDelay.Items.Add("350 ms")
            cboEncodeDelay.Items.Add("420 ms")
            cboEncodeDelay.Items.Add("490 ms")
            cboEncodeDelay.Items.Add("560 ms")
            cboEncodeDelay.Items.Add("630 ms")
            cboEncodeDelay.Items.Add("700 ms")
            cboEncodeDelay.Items.Add("770 ms")
            cboEncodeDelay.Items.Add("840 ms")
            cboEncodeDelay.Items.Add("910 ms")
            cboEncodeDelay.Items.Add("980 ms")
            cboEncodeDelay.Items.Add("1050 ms")
            cboEncodeDelay.Items.Add("1120 ms")
		End If
		
        ' The four fixed formats are added first. Both branches below then append the same fifth
        ' item, so every radio value ends up with five entries.
        cboEncodeFormat.Items.Clear()
        cboEncodeFormat.Items.Add("Encode")
        cboEncodeFormat.Items.Add("Encode + B + Decode")
        cboEncodeFormat.Items.Add("Encode + A.pause + Decode")
        cboEncodeFormat.Items.Add("Decode + A.pause + Encode")
		

			If gstrRadioSelect <> 0 Then
				cboEncodeFormat.Items.Add("Encode + ANI")
				
			ElseIf gstrRadioSelect = 0 Then
				cboEncodeFormat.Items.Add("Encode + ANI")
				
			End If
			
			' Only "1" and "2" set mintChannelMax and mintReplaceAddr. For "0" or any other text
			' both keep their default of 0. For "1", mintReplaceAddr is 50 when bit value 2 of
			' gbytMemoryMap(801) is set and 100 otherwise.
			Select Case gstrRadioSelect
				
				Case "0"
					optEncodeMenu(4).Enabled = False
					optEncodeMenu(6).Enabled = False
				Case "1"
					mintChannelMax = 200
					If (gbytMemoryMap(801) And 2) = 2 Then
						mintReplaceAddr = 50
					Else
						mintReplaceAddr = 100
					End If
				Case "2"
					mintChannelMax = 99
					mintReplaceAddr = 100
					optEncodeMenu(4).Enabled = False
					optEncodeMenu(6).Enabled = False
					
			End Select
			
			' For radio 0 the encode number is limited to 16 characters, and the four number boxes
			' start empty before ReadMemoryMap runs.
			If gstrRadioSelect = 0 Then
				
				txtEncodeNo.MaxLength = 16
				txtEncodeNo.Text = ""
				txtREncodeNo.Text = ""
				txtAniEncodeNo.Text = ""
				txtEmergencyNo.Text = ""
			End If
			
			' Each table holds 16 characters. The second set differs in order: the 5-tone table
			' starts at '1' and puts '0' after '9', and the DTMF table puts 'D' before '0' and 'A'
			' to 'C' last.
			If gstrRadioSelect = "0" Then ' RM71BS
				
				mstr5ToneTable = "0123456789ABCDEF"
				mstrDTMFTable = "0123456789ABCD*#"
				
			Else ' RM71BR
				
				mstr5ToneTable = "1234567890ABCDEF"
				mstrDTMFTable = "123456789D0*#ABC"
				
			End If
			
			' Runs only after the periods, lists, limits and character tables above have been
			' assigned.
			ReadMemoryMap()
			
			mblnCancelActivate = False
			mintGroupSelect = 0
			' Setting SelectedIndex raises cboGroup's change event, and the flag is True while
			' that happens. It is cleared right afterwards.
			mblnInitializing = True
			cboGroup.SelectedIndex = mintGroupSelect
			mblnInitializing = False
			
			mblnActionFlg = False
	End Sub
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Releases designer components only on an explicit dispose, not when called from
        ' finalization.
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public MainMenu1 As System.Windows.Forms.MainMenu
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents _CmdAction_1 As System.Windows.Forms.Button
	Public WithEvents _lblEncodeSetting_0 As System.Windows.Forms.Label
	Public WithEvents _lblEncodeSetting_1 As System.Windows.Forms.Label
	Public WithEvents _lblEncodeSetting_2 As System.Windows.Forms.Label
	Public WithEvents _lblEncodeSetting_3 As System.Windows.Forms.Label
	Public WithEvents _lblEncodeSetting_4 As System.Windows.Forms.Label
	Public WithEvents _lblEncodeSetting_5 As System.Windows.Forms.Label
	Public WithEvents _lblEncodeSetting_6 As System.Windows.Forms.Label
	Public WithEvents _lblEncodeSetting_7 As System.Windows.Forms.Label
	Public WithEvents _lblEncodeSetting_8 As System.Windows.Forms.Label
	Public WithEvents _lblEncodeSetting_9 As System.Windows.Forms.Label
    Public WithEvents cboEncodeDelay As System.Windows.Forms.ComboBox
    Public WithEvents cboEncodeFormat As System.Windows.Forms.ComboBox
    Friend WithEvents cboGroup As System.Windows.Forms.ComboBox
    Public WithEvents chkSingleTone As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Button control array. Only index 1 gets a caption here, from resource 580.
    ''' </summary>
    Public WithEvents CmdAction As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents fraAction As System.Windows.Forms.GroupBox
    Public WithEvents fraEncodeMenu As System.Windows.Forms.GroupBox
    Public WithEvents fraEncodeSetting As System.Windows.Forms.GroupBox
    Public WithEvents fraSingleTone As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Label control array indexed 0 through 29 by the constructor loop.
    ''' </summary>
    Public WithEvents lblEncodeSetting As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Friend WithEvents lblGroup As System.Windows.Forms.Label
#End Region
	
	''' <summary>
	''' Shared default instance, set at most once by the first constructor that meets the
	''' entry-point or initializing test.
	''' </summary>
	Private Shared m_vb6FormDefInstance As frmEncodeSet
	Private Shared m_InitializingDefInstance As Boolean
	
	Private mstrFixData As String
	Private mstrValidData As String
	Private mstrValidTable As String
	Private mstr5ToneTable As String
	Private mstrDTMFTable As String
	Private mintSelStart As Short
	''' <summary>
	''' Holds 50 or 100 for radio "1", 100 for "2", and 0 otherwise.
	''' </summary>
	Private mintReplaceAddr As Short
	''' <summary>
	''' Holds 200 for radio "1", 99 for "2", and 0 otherwise.
	''' </summary>
	Private mintChannelMax As Short
	''' <summary>
	''' Ten entries, indexes 0 to 9. For radio 0 they hold 1 to 10. Otherwise only 0 to 4 are set,
	''' to 2, 3, 4, 7 and 10.
	''' </summary>
	Private mint5TonTonePeriod(9) As Short
	''' <summary>
	''' Ten entries holding 1 to 10 for every radio value.
	''' </summary>
	Private mintDtmfTonePeriod(9) As Short
	Private mintCallRepeaterNoIndex As Integer
	Private mintLcdClearbyPttIndex As Integer
	Private mintDtmfEncodeIndex As Integer
	Private mintAttachDecodeNoIndex As Integer
	Private mintAutoANIencodeIndex As Integer
	Private mintEmergencySpeakerIndex As Integer
	''' <summary>
	''' Index given to cboGroup in the constructor, starting at 0.
	''' </summary>
	Private mintGroupSelect As Integer
	Private mblnActionFlg As Boolean
	Private mblnEventSkip As Boolean
	''' <summary>
	''' True during InitializeComponent and during the group selection in the constructor.
	''' </summary>
	Private mblnInitializing As Boolean
	Private mblnInvalidData As Boolean
	Private mblnCancelActivate As Boolean
	Private mblnGroupSelect As Boolean
	
	
	''' <summary>
	''' Ten entries, indexes 0 to 9, all False until assigned.
	''' </summary>
	Private mblnSingleTone(9) As Boolean
	Private mtypEncodeSet As mENCODESET_
	''' <summary>
	''' Ten entries, indexes 0 to 9, matching the size of the other per-index arrays.
	''' </summary>
	Private mtypEncodeSetRM71BS(9) As mENCODESET_
	
End Class
