' Handles keyboard, mouse and focus events for the SH and SR columns of per-row text boxes, a sign
' selector (updSign) and a step value box (txtValue) on the auto-setting form. SH and SR boxes
' hold only "ON" or blank: typing 1 or 2 checks the matching option button, and its handler writes
' the value into the box at mintCurrentIndex, moves focus to the next valid control and hides the
' popup frame. Any other key in those boxes goes to blnSetCursor for cursor movement, and the box
' text is then restored from mstrSH or mstrSR. Entry handlers first hide every popup frame,
' including the CTC, DCS and help frames on gfrmChannel. mblnInitializing and mintEventAction stop
' the option handlers from writing back during programmatic changes. txtValue is checked only when
' Enter is released; a valid entry is reformatted and focus moves to txtStartNo.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmAutoSet
	Inherits System.Windows.Forms.Form

	'=========================================================
	'bod［書式変数定義］
	'------------------------------------------------------------------------------


	'------------------------------------------------------------------
	'一般変数
	'------------------------------------------------------------------
	'------------------------------------------------------------------
	'eod］
	'=========================================================


	Private Sub txtSH_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSH.KeyUp
		' On key release in an SH box, a typed 1 or 2 is applied through the SH option buttons.
		' Any other key is treated as navigation, after which the box is reset to mstrSH and fully
		' selected, so free typing never stays in the field.
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000

		'bod［書式変数定義］
		'------------------------------------------------------------------
		Dim intStartNo As Short
		Dim intIndex As Short
		Dim intTag As Short
		'------------------------------------------------------------------
		'eod］

		'bod［初期処理］
		intIndex = txtSH.GetIndex(eventSender)
		intTag = KeyCode
		' Numeric keypad digits have key codes 96 to 105. Subtracting 48 maps them onto the codes
		' of "0" to "9", so keypad 1 (97) gives 49, the same code as the main-row 1 key.
		If 96 <= intTag Then
			intTag = intTag - 48
		End If
		'eod］


		'==============================================================================
		'SH入力チェック
		'------------------------------------------------------------------------------
		'処理概要：数字［１－９］以外の時は型チェックを行し、正常時処理を行う。
		'------------------------------------------------------------------------------

		'bod［SH入力チェック］
		'-------------------------------------------------------------------------

		Select Case txtSH(intIndex).Text
			' Matches only when the box holds exactly the single character of the key just
			' released, e.g. text "1" after key 49 or keypad 97.
			Case Chr(intTag)
				Select Case txtSH(intIndex).Text
					' With Option Strict Off the text is compared as a number: "1" selects
					' optSH(0), which writes ON, and "2" selects optSH(1), which clears the box.
					Case 1, 2
						' Unchecking first makes the following check a real change, so
						' CheckedChanged fires even when that button was already checked.
						optSH(txtSH(intIndex).Text - 1).Checked = False
						optSH(txtSH(intIndex).Text - 1).Checked = True
						Exit Sub
				End Select
		End Select

		' The backward and forward lookups each get their own index variable. Each returned
		' control array is indexed below by the variable passed to its own lookup.
		intStartNo = mintCurrentIndex
		gobjCurrentCont = txtSH(intIndex)
		gobjBeforeCont = blnValidControl(mintCurrentIndex, txtSH(intIndex).Tag, -1)
		gobjAfterCont = blnValidControl(intStartNo, txtSH(intIndex).Tag, 1)
		' blnSetCursor receives the current box, its neighbouring controls in both directions and
		' the key code. The shared globals are cleared right after, so no control references stay
		' behind in them.
		gblnResult = blnSetCursor(gobjCurrentCont, _
		gobjBeforeCont(mintCurrentIndex), gobjAfterCont(intStartNo), KeyCode)
		gobjCurrentCont = Nothing
		gobjBeforeCont = Nothing
		gobjAfterCont = Nothing
		' Whatever was typed is discarded: the box returns to mstrSH and its whole text is
		' selected, so the next key replaces it.
		txtSH(intIndex).Text = mstrSH
		txtSH(intIndex).SelectionStart = 0
		txtSH(intIndex).SelectionLength = Len(txtSH(intIndex).Text)
		'=========================================================================
		'eod］

	End Sub

	''' <summary>
	''' Clicking an SH box closes the help frame and its shadow on gfrmChannel if they are shown,
	''' then selects the whole text.
	''' </summary>
	Private Sub txtSH_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtSH.MouseUp
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Dim intIndex As Short
		intIndex = txtSH.GetIndex(eventSender)
		'ヘルプが表示されていればヘルPを消す
		If gfrmChannel.fraHelp.Visible Then
			gfrmChannel.fraHelp.Visible = False
			gfrmChannel.picShadow.Visible = False
		End If
		txtSH(intIndex).SelectionStart = 0
		txtSH(intIndex).SelectionLength = Len(txtSH(intIndex).Text)
	End Sub

	''' <summary>
	''' On leaving, any text other than "ON" or empty is replaced by mstrSH.
	''' </summary>
	Private Sub txtSH_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSH.Leave
		'bod［変数定義］
		'------------------------------------------------------------------------------
		Dim intIndex As Short
		'eod］

		'bod［初期処理］
		intIndex = txtSH.GetIndex(eventSender)
		'eod］

		'bod［入力チェック＆オブジェクト値設定］
		'----------------------------------------------------------------------------
		If Not (txtSH(intIndex).Text = "ON") And Not (txtSH(intIndex).Text = "") Then
			txtSH(intIndex).Text = mstrSH
		End If
		'eod］
	End Sub



	'UPGRADE_WARNING: イベント optSH.CheckedChanged はデフォルト プロパティを更新するよう要求します。 詳しくは、'ms-help://MS.VSCC.v100/dv_commoner/local/redirect.htm のクリックしてください。
	Private Sub optSH_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optSH.Enter
		' Calling the change handler directly on focus lets an already checked button still apply
		' its value and move focus on, which CheckedChanged alone would not do.
		Dim Index As Short = optSH.GetIndex(eventSender)
		optSH_CheckedChanged(optSH(Index), New System.EventArgs())
	End Sub
	Private Sub optSH_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optSH.CheckedChanged
		Dim Index As Short = optSH.GetIndex(eventSender)
		' Only the newly checked button acts; the button losing its check also raises
		' CheckedChanged and is ignored here.
		If eventSender.Checked Then


			'----------------------------------------------------------------------------
			'チェックボタン変更処理
			'----------------------------------------------------------------------------

			'bod［終了チェック］
			'--------------------------------------------------------------------------
			Select Case mblnInitializing
				' Changes made while the form initialises, or while mintEventAction is 1, neither
				' write to the text box nor move focus.
				Case True
					Exit Sub
			End Select

			Select Case mintEventAction
				Case 1
					Exit Sub
			End Select
			'eod］

			'bod［値設定＆フォーカス移動］
			'--------------------------------------------------------------------------
			Select Case Index
				' The target is the SH box at mintCurrentIndex, not the option button's own index:
				' index 0 writes "ON" and index 1 clears it.
				Case 0
					txtSH(mintCurrentIndex).Text = "ON"
				Case 1
					txtSH(mintCurrentIndex).Text = ""
			End Select

			' Focus goes to the next valid control after the current SH box, and only then is the
			' popup frame hidden.
			gobjAfterCont = blnValidControl(mintCurrentIndex, txtSH(mintCurrentIndex).Tag, 1)
			gobjAfterCont(mintCurrentIndex).Focus()
			gobjAfterCont = Nothing
			fraSH.Visible = False
			'eod］

		End If
	End Sub


	''' <summary>
	''' Entering an SR box records its row in mintCurrentIndex, which the SR option handlers use as
	''' their target, and hides all other popups.
	''' </summary>
	Private Sub txtSR_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSR.Enter
		Dim Index As Short = txtSR.GetIndex(eventSender)
		mintCurrentIndex = Index

		'----------------------------------------------------------------------------
		'bod　（WINDOW ACTIVATE HIDE　CONTROL）
		'----------------------------------------------------------------------------
		fraMode.Visible = False
		fraWNSelect.Visible = False
		fraScan.Visible = False
		fraTxPower.Visible = False
		fraPMFM.Visible = False
		fraINV.Visible = False
		fraSH.Visible = False
		fraReference.Visible = False
		' The CTC and DCS frames on gfrmChannel are arrays indexed by CShort(gstrRadioSelect), so
		' only the frames for the selected radio are hidden.
		gfrmChannel.fraCTC(CShort(gstrRadioSelect)).Visible = False
		gfrmChannel.fraDCS(CShort(gstrRadioSelect)).Visible = False
		gfrmChannel.fraHelp.Visible = False
		gfrmChannel.picShadow.Visible = False
		fraDigiAna.Visible = False
		fraThrough.Visible = False
		fraALGID.Visible = False
		fraEncryption.Visible = False
		fraEncryptionOnly.Visible = False

		'----------------------------------------------------------------------------
		'eod

		If txtFrequency(Index).Text = "" Then
			' A row without a frequency cannot take an SR setting, so focus is sent to that row's
			' frequency box instead and fraSR stays hidden.
			txtFrequency(Index).Focus()
		Else
			fraSR.Visible = True
			' Places fraSR below the box: 48 pixels are added to its Top, the sum is converted to
			' twips, 270 twips are added and the result is converted back. At 15 twips per pixel,
			' a Top of 100 gives (100+48)*15+270 = 2490 twips, which is 166 pixels.
			fraSR.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY((txtSR(Index).Top + 48)) + 270) '圧縮テスト完了：Top属性に画層が入ると修正が必要
			subOptionSelect()

			' The current text is saved in mstrSR so that KeyUp and Leave can restore it.
			mstrSR = txtSR(Index).Text
			txtSR(Index).SelectionStart = 0
			txtSR(Index).SelectionLength = Len(txtSR(Index).Text)
			'---Start(V4.0 変更) 2015/03/30（隠れコントロールがある場合にフォーカスを持ってきたときに表示位置を調整する）--->
			If HScrollBar1.Value + Panel1.Width < txtSR(Index).Left + txtSR(Index).Width Then
				' If the box's right edge lies beyond the visible width that starts at the scroll
				' value, the view scrolls right by mintDeltaScroll. If its left edge lies before
				' the scroll value, it scrolls left by the same step. Panel2 moves to the negative
				' scroll value, so its content slides with the bar. Only one step is taken per
				' entry.
				HScrollBar1.Value = HScrollBar1.Value + mintDeltaScroll
				Panel2.Left = -HScrollBar1.Value
			ElseIf txtSR(Index).Left < HScrollBar1.Value Then
				HScrollBar1.Value = HScrollBar1.Value - mintDeltaScroll
				Panel2.Left = -HScrollBar1.Value
			End If
			'---End<---
		End If
	End Sub

	''' <summary>
	''' Arrow and Tab handling for SR is handed to blnCurSolCtrl with the row index, key, shift
	''' state, the whole txtSR array and -1. The global current control is cleared only when that
	''' call returns False.
	''' </summary>
	Private Sub txtSR_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSR.KeyDown
		'bod［変数定義＆初期処理］
		'----------------------------------------------------------------------------------
		Dim Index As Short
		'----------------------------------------------------------------------------------
		'eod］

		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		'============================================================================
		'カーソル移動制御処理（方向キー＆TAB）
		'----------------------------------------------------------------------------
		'処理概要：方向キー、TABキー押下の場合、カーソル移動制御を行う。
		'----------------------------------------------------------------------------

		'------------------------------------------------------------------------
		'bod
		'------------------------------------------------------------------------

		Index = txtSR.GetIndex(eventSender)
		gobjCurrentCont = txtSR
		If blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1) = False Then
			gobjCurrentCont = Nothing
		End If
	End Sub

	''' <summary>
	''' Follows the same scheme as the SH handler: a typed 1 or 2 drives optSR(0) or optSR(1). Any
	''' other key goes to blnSetCursor, and the box is restored to mstrSR, the value saved on entry.
	''' </summary>
	Private Sub txtSR_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtSR.KeyUp
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000

		'bod［書式変数定義］
		'------------------------------------------------------------------
		Dim intStartNo As Short
		Dim intIndex As Short
		Dim intTag As Short
		'------------------------------------------------------------------
		'eod］

		'bod［初期処理］
		intIndex = txtSR.GetIndex(eventSender)
		intTag = KeyCode
		If 96 <= intTag Then
			intTag = intTag - 48
		End If
		'eod］


		'==============================================================================
		'SR入力チェック
		'------------------------------------------------------------------------------

		'bod［SR入力チェック］
		'-------------------------------------------------------------------------

		Select Case txtSR(intIndex).Text
			Case Chr(intTag)
				Select Case txtSR(intIndex).Text
					Case 1, 2
						' Toggling off and then on forces CheckedChanged even if the button was
						' already checked.
						optSR(txtSR(intIndex).Text - 1).Checked = False
						optSR(txtSR(intIndex).Text - 1).Checked = True
						Exit Sub
				End Select
		End Select

		intStartNo = mintCurrentIndex
		gobjCurrentCont = txtSR(intIndex)
		gobjBeforeCont = blnValidControl(mintCurrentIndex, txtSR(intIndex).Tag, -1)
		gobjAfterCont = blnValidControl(intStartNo, txtSR(intIndex).Tag, 1)
		gblnResult = blnSetCursor(gobjCurrentCont, _
		gobjBeforeCont(mintCurrentIndex), gobjAfterCont(intStartNo), KeyCode)
		gobjCurrentCont = Nothing
		gobjBeforeCont = Nothing
		gobjAfterCont = Nothing
		' The typed key is discarded in favour of the value saved on entry, and the whole text is
		' selected.
		txtSR(intIndex).Text = mstrSR
		txtSR(intIndex).SelectionStart = 0
		txtSR(intIndex).SelectionLength = Len(txtSR(intIndex).Text)
		'=========================================================================
		'eod］

	End Sub

	''' <summary>
	''' Same as the SH mouse handler: closes the help frame and shadow if shown, then selects the
	''' whole text.
	''' </summary>
	Private Sub txtSR_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtSR.MouseUp
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Dim intIndex As Short
		intIndex = txtSR.GetIndex(eventSender)
		'ヘルプが表示されていればヘルPを消す
		If gfrmChannel.fraHelp.Visible Then
			gfrmChannel.fraHelp.Visible = False
			gfrmChannel.picShadow.Visible = False
		End If
		txtSR(intIndex).SelectionStart = 0
		txtSR(intIndex).SelectionLength = Len(txtSR(intIndex).Text)
	End Sub

	''' <summary>
	''' Keeps only "ON" or empty; any other text falls back to mstrSR.
	''' </summary>
	Private Sub txtSR_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSR.Leave
		'bod［変数定義］
		'------------------------------------------------------------------------------
		Dim Index As Short
		'eod］

		'bod［初期処理］
		Index = txtSR.GetIndex(eventSender)
		'eod］

		'bod［入力チェック＆オブジェクト値設定］
		'----------------------------------------------------------------------------
		If Not (txtSR(Index).Text = "ON") And Not (txtSR(Index).Text = "") Then
			txtSR(Index).Text = mstrSR
		End If
		'eod］
	End Sub

	'UPGRADE_WARNING: イベント optSR.CheckedChanged はデフォルト プロパティを更新するよう要求します。 詳しくは、'ms-help://MS.VSCC.v100/dv_commoner/local/redirect.htm のクリックしてください。
	Private Sub optSR_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optSR.Enter
		' Applies an already checked SR option when it gains focus, as optSH_Enter does.
		Dim Index As Short = optSR.GetIndex(eventSender)
		optSR_CheckedChanged(optSR(Index), New System.EventArgs())
	End Sub
	Private Sub optSR_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optSR.CheckedChanged
		Dim Index As Short = optSR.GetIndex(eventSender)
		If eventSender.Checked Then

			'----------------------------------------------------------------------------
			'チェックボタン変更処理
			'----------------------------------------------------------------------------

			'bod［終了チェック］
			'--------------------------------------------------------------------------
			Select Case mblnInitializing
				' Initialisation or mintEventAction = 1 suppresses writing to the SR box and
				' moving focus.
				Case True
					Exit Sub
			End Select

			Select Case mintEventAction
				Case 1
					Exit Sub
			End Select
			'eod］

			'bod［値設定＆フォーカス移動］
			'--------------------------------------------------------------------------
			Select Case Index
				Case 0
					' Index 0 writes "ON" and index 1 clears txtSR(mintCurrentIndex).
					txtSR(mintCurrentIndex).Text = "ON"
				Case 1
					txtSR(mintCurrentIndex).Text = ""
			End Select

			' When the current row is 1 and txtPMFM(1) is disabled, focus jumps straight to
			' updSign instead of to the control found by blnValidControl.
			If mintCurrentIndex = 1 And Not txtPMFM(1).Enabled Then
				updSign.Focus()
			Else
				gobjAfterCont = blnValidControl(mintCurrentIndex, txtSR(mintCurrentIndex).Tag, 1)
				gobjAfterCont(mintCurrentIndex).Focus()
				gobjAfterCont = Nothing
			End If
			' fraSR is hidden only after focus has moved.
			fraSR.Visible = False
			'eod］

		End If
	End Sub


	''' <summary>
	''' Stores the selector's position in mintSign after closing every popup frame. Changes while
	''' mblnInitializing is set are ignored and leave mintSign unchanged.
	''' </summary>
	Private Sub updSign_SelectedItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles updSign.SelectedItemChanged
		If mblnInitializing Then
			Exit Sub
		End If
		'----------------------------------------------------------------------------
		'bod　（WINDOW ACTIVATE HIDE　CONTROL）
		'----------------------------------------------------------------------------
		fraMode.Visible = False
		fraWNSelect.Visible = False
		fraScan.Visible = False
		fraTxPower.Visible = False
		fraPMFM.Visible = False
		fraINV.Visible = False
		fraSH.Visible = False
		fraSR.Visible = False
		fraReference.Visible = False
		gfrmChannel.fraCTC(CShort(gstrRadioSelect)).Visible = False
		gfrmChannel.fraDCS(CShort(gstrRadioSelect)).Visible = False
		gfrmChannel.fraHelp.Visible = False
		gfrmChannel.picShadow.Visible = False
		fraDigiAna.Visible = False
		fraThrough.Visible = False
		fraALGID.Visible = False
		fraEncryption.Visible = False
		fraEncryptionOnly.Visible = False
		' mintSign holds the selected position and is what the Enter and Leave handlers read back.
		mintSign = updSign.SelectedIndex

		'----------------------------------------------------------------------------
		'eod
	End Sub

	''' <summary>
	''' On focus, closes the popups and re-selects the stored mintSign position.
	''' </summary>
	Private Sub updSign_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updSign.Enter
		'----------------------------------------------------------------------------
		'bod　（WINDOW ACTIVATE HIDE　CONTROL）
		'----------------------------------------------------------------------------
		fraMode.Visible = False
		fraWNSelect.Visible = False
		fraScan.Visible = False
		fraTxPower.Visible = False
		fraPMFM.Visible = False
		fraINV.Visible = False
		fraSH.Visible = False
		fraSR.Visible = False
		fraReference.Visible = False
		gfrmChannel.fraCTC(CShort(gstrRadioSelect)).Visible = False
		gfrmChannel.fraDCS(CShort(gstrRadioSelect)).Visible = False
		gfrmChannel.fraHelp.Visible = False
		gfrmChannel.picShadow.Visible = False
		fraDigiAna.Visible = False
		fraThrough.Visible = False
		fraALGID.Visible = False
		fraEncryption.Visible = False
		fraEncryptionOnly.Visible = False

		'----------------------------------------------------------------------------
		'eod

		updSign.SelectedIndex = CInt(mintSign)
	End Sub

	''' <summary>
	''' Ends with no item selected, after briefly selecting the stored mintSign position.
	''' </summary>
	Private Sub updSign_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updSign.Leave

		updSign.SelectedIndex = -1
		updSign.SelectedIndex = CInt(mintSign)
		updSign.SelectedIndex = -1

	End Sub

	''' <summary>
	''' A mouse press on the selector closes every popup frame, as Enter does, without touching the
	''' selection.
	''' </summary>
	Private Sub updSign_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles updSign.MouseDown
		'----------------------------------------------------------------------------
		'bod　（WINDOW ACTIVATE HIDE　CONTROL）
		'----------------------------------------------------------------------------
		fraMode.Visible = False
		fraWNSelect.Visible = False
		fraScan.Visible = False
		fraTxPower.Visible = False
		fraPMFM.Visible = False
		fraINV.Visible = False
		fraSH.Visible = False
		fraSR.Visible = False
		fraReference.Visible = False
		gfrmChannel.fraCTC(CShort(gstrRadioSelect)).Visible = False
		gfrmChannel.fraDCS(CShort(gstrRadioSelect)).Visible = False
		gfrmChannel.fraHelp.Visible = False
		gfrmChannel.picShadow.Visible = False
		fraDigiAna.Visible = False
		fraThrough.Visible = False
		fraALGID.Visible = False
		fraEncryption.Visible = False
		fraEncryptionOnly.Visible = False
		'----------------------------------------------------------------------------
		'eod
	End Sub

	''' <summary>
	''' Entering the value box closes all popups and selects any existing text so typing replaces
	''' it.
	''' </summary>
	Private Sub txtValue_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtValue.Enter
		System.Windows.Forms.Clipboard.GetDataObject?.SetData(CStr(8), Nothing)
		'----------------------------------------------------------------------------
		'bod（WINDOW ACTIVATE HIDE CONTROL）
		'----------------------------------------------------------------------------

		fraMode.Visible = False
		fraWNSelect.Visible = False
		fraScan.Visible = False
		fraTxPower.Visible = False
		fraPMFM.Visible = False
		fraINV.Visible = False
		fraSH.Visible = False
		fraSR.Visible = False
		fraReference.Visible = False
		gfrmChannel.fraCTC(CShort(gstrRadioSelect)).Visible = False
		gfrmChannel.fraDCS(CShort(gstrRadioSelect)).Visible = False
		gfrmChannel.fraHelp.Visible = False
		gfrmChannel.picShadow.Visible = False
		fraDigiAna.Visible = False
		fraThrough.Visible = False
		fraALGID.Visible = False
		fraEncryption.Visible = False
		fraEncryptionOnly.Visible = False

		'-----------------------------------------------------------------------------
		'eod
		'bod［入力値が表示されていれば反転表示する］
		'-----------------------------------------------------------------------------
		If txtValue.Text <> "" Then
			txtValue.SelectionStart = 0
			txtValue.SelectionLength = Len(txtValue.Text)
		End If
		'eod
	End Sub

	''' <summary>
	''' Enter is swallowed so the text box does not handle it, and MaxLength is set to 4 at that
	''' moment. Every KeyUp path for non-empty text ends by setting it back to 8.
	''' </summary>
	Private Sub txtValue_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtValue.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			KeyAscii = 0
			txtValue.MaxLength = 4
		End If
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	''' <summary>
	''' The entry is checked only when Enter is released, in this order: allowed characters, at most
	''' one dot, value below 1000, then step fit. Each failure optionally plays a sound, shows a
	''' message built from resource strings and clears the box; the first three also refocus it and
	''' exit.
	''' </summary>
	Private Sub txtValue_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtValue.KeyUp
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000

		'bod［変数定義］
		'------------------------------------------------------------------------------
		Dim intCheck As Short
		Dim strRange As String
		Dim strAttention As String
		Dim dblModCheck As Double
		Dim intStartPos As Short
		'eod］

		'bod［数値未入力か否か］
		'------------------------------------------------------------------------------
		If txtValue.Text = "" Then
			' An empty box has nothing to check, and MaxLength is left as it is.
			Exit Sub
		End If
		'eod］

		'bod［入力値の形式チェック］
		'------------------------------------------------------------------------------
		If KeyCode = 13 Then
			For intCheck = 1 To Len(txtValue.Text)
				' Only digits and "." are allowed; e.g. "12a" fails on "a" at position 3.
				Select Case Mid(txtValue.Text, intCheck, 1)
					Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "."
					Case Else
						'bod［範囲指定の表示］
						'-----------------------------------------------------------------------------
						If gintSoundOnOff Then
							' A sound plays only when gintSoundOnOff is nonzero. Character and dot
							' errors use gstrInformation, while range and step errors use
							' gstrAttention.
							strAttention = gstrMediaPath & gstrInformation
							glngPlaySoundA = sndPlaySound(strAttention, 2)
						End If
						strRange = VB6.LoadResString(10032) & Chr(13) & VB6.LoadResString(10033)
						gintResult = MsgBox(strRange, MsgBoxStyle.Information, "txtValue_KeyUp")
						txtValue.Text = ""
						txtValue.Focus()
						txtValue.MaxLength = 8
						Exit Sub
						'eod］
				End Select
			Next intCheck

			' InStr returns the first dot's position, or 0 when there is none, so the second
			' search starts just after the first dot or at 1. "1.2.5" has dots at 2 and 4 and is
			' rejected, while "12" and "1.25" pass.
			intStartPos = InStr(txtValue.Text, ".")
			If InStr(intStartPos + 1, txtValue.Text, ".") Then
				'bod［範囲指定の表示］
				'-----------------------------------------------------------------------------
				If gintSoundOnOff Then
					strAttention = gstrMediaPath & gstrInformation
					glngPlaySoundA = sndPlaySound(strAttention, 2)
				End If
				strRange = VB6.LoadResString(10032) & Chr(13) & VB6.LoadResString(10070)
				gintResult = MsgBox(strRange, MsgBoxStyle.Information, "txtValue_KeyUp")
				txtValue.Text = ""
				txtValue.Focus()
				txtValue.MaxLength = 8
				Exit Sub
				'eod］
			End If

			' Val of "999.9" passes, and "1000" or anything larger is rejected.
			If Val(txtValue.Text) >= 1000 Or Val(txtValue.Text) < 0 Then
				'bod［範囲指定の表示］
				'-----------------------------------------------------------------------------
				If gintSoundOnOff Then
					strAttention = gstrMediaPath & gstrAttention
					glngPlaySoundA = sndPlaySound(strAttention, 2)
				End If
				strRange = VB6.LoadResString(10032)
				gintResult = MsgBox(strRange, MsgBoxStyle.Exclamation, "txtValue_KeyUp")
				txtValue.Text = ""
				txtValue.Focus()
				txtValue.MaxLength = 8
				Exit Sub
				'eod］
			End If

			'eod］

			'bod［倍数入力の適正チェック］
			'------------------------------------------------------------------------------
			dblModCheck = Val(txtValue.Text)
			' Scales the entry by 1000 before the step checks, e.g. "12.5" becomes 12500 and
			' "0.00625" becomes 6.25.
			dblModCheck = dblModCheck * 1000
			' gstrRadioSelect is a string compared numerically. For 0 and 2 a step of 2.5 is also
			' tried; other values test only 5, 6.25, 10 and 12.5. The entry is rejected only when
			' dblModData gives a nonzero result for every step tried.
			If (gstrRadioSelect = 0 Or gstrRadioSelect = 2) Then
				If dblModData(dblModCheck, 2.5) <> 0 And dblModData(dblModCheck, 5) <> 0 And _
				dblModData(dblModCheck, 6.25) <> 0 And dblModData(dblModCheck, 10) <> 0 And dblModData(dblModCheck, 12.5) <> 0 Then
					'bod［範囲指定の表示］
					'-----------------------------------------------------------------------------
					If gintSoundOnOff Then
						strAttention = gstrMediaPath & gstrAttention
						glngPlaySoundA = sndPlaySound(strAttention, 2)
					End If
					strRange = VB6.LoadResString(10031)
					gintResult = MsgBox(strRange, MsgBoxStyle.Exclamation, "txtValue_KeyUp")
					' On a step mismatch the box is cleared without Exit Sub, so control falls
					' through to the MaxLength reset at the end.
					txtValue.Text = ""
					txtValue.Focus()
					'eod］

				Else
					txtValue.MaxLength = 8
					' An accepted entry is formatted with five decimals, e.g. "12.5" becomes
					' "12.50000", and focus moves on to txtStartNo.
					txtValue.Text = VB6.Format(txtValue.Text, "####0.00000")
					txtStartNo.Focus()
				End If
			Else
				If dblModData(dblModCheck, 5) <> 0 And dblModData(dblModCheck, 6.25) <> 0 And _
				dblModData(dblModCheck, 10) <> 0 And dblModData(dblModCheck, 12.5) <> 0 Then
					'bod［範囲指定の表示］
					'-----------------------------------------------------------------------------
					If gintSoundOnOff Then
						strAttention = gstrMediaPath & gstrAttention
						glngPlaySoundA = sndPlaySound(strAttention, 2)
					End If
					strRange = VB6.LoadResString(10031)
					gintResult = MsgBox(strRange, MsgBoxStyle.Exclamation, "txtValue_KeyUp")
					txtValue.Text = ""
					txtValue.Focus()
					'eod］
				Else
					txtValue.MaxLength = 8
					txtValue.Text = VB6.Format(txtValue.Text, "####0.00000")
					txtStartNo.Focus()
				End If
			End If
		End If

		' Restores the limit of 8 characters, including after releases of keys other than Enter.
		txtValue.MaxLength = 8
		'eod］
	End Sub
End Class
