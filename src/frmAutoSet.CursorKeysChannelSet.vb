' Provides the keyboard handling and channel write for the auto-set sheet, which holds two
' template rows of text-box arrays, and copies those rows into a range of channels on the main
' channel form gfrmChannel. The key handlers pass each key to blnCurSolCtrl, and a False return
' from it tells them to stop. blnChannelSet validates the inputs, checks every stepped frequency
' with blnCalcEachFreq before touching the main form, then scrolls the main form through
' vscChanPara and writes the rows. Shared state includes mintCurrentIndex (set on Enter and used
' for navigation), gobjCurrentCont, gobjBeforeCont/gobjAfterCont, and gblnAutoSet, which is True
' only while a write is running.
Option Strict Off
Option Explicit On

Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class frmAutoSet
	Inherits System.Windows.Forms.Form
#Region "Method"
	Private Function blnCurSolCtrl(ByVal intIndex As Short, ByVal intKeyCode As Short, ByVal intShift As Short, ByVal objCurrentCont As Object, ByVal intDirection As Short) As Boolean
		'********************************************************************************************************************************
		'*	機能：オートセットシートの機能処理
		'*	戻値：	True: 下位処理を行う  False: 下位処理を行わない
		'*	補足：	処理の共通化のため本体コントロールと相対ｽﾋﾟﾝコントロールの両方に適応
		'*	 　　intIndexは本体インデックス 相対インデックスは（本体インデックス＋１）
		'*									Integer
		'*	     intKeyCode               Down & Up キーコード
		'*	     intShift                 シフト
		'*	     objCurrentCont           カレントコントロール
		'*	     intDirection             方向（Downは+1 Upは-1）
		'********************************************************************************************************************************
		
		blnCurSolCtrl = True
		
		'ヘルプが出ていれば消す
		If gfrmChannel.fraHelp.Visible = True Then
			' Any key pressed while help is shown only closes the help and its shadow and returns
			' False, so the caller does nothing else with that key.
			gfrmChannel.fraHelp.Visible = False
			gfrmChannel.picShadow.Visible = False
			'/* add start 2006.5.9 */
			'UPGRADE_WARNING: オブジェクト blnCurSolCtrl の既定プロパティを解決できませんでした。 詳細については'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm'をクリックしてください。
			blnCurSolCtrl = False
			'/* add end */
			'/* add start 2006.5.10 *ディスプレイしている項目を消す*/
		Else
			' When help is not shown, the CTCSS and DCS pickers for the current radio are closed
			' before the key is acted on.
			If gfrmChannel.fraCTC(gstrRadioSelect).Visible = True Then
				gfrmChannel.fraCTC(gstrRadioSelect).Visible = False
			End If
			If gfrmChannel.fraDCS(gstrRadioSelect).Visible = True Then
				gfrmChannel.fraDCS(gstrRadioSelect).Visible = False
			End If
			'/* add end */
			Select Case intKeyCode
				Case System.Windows.Forms.Keys.D '「Ｄ」
					' intShift is KeyData \ &H10000, so Shift=1, Ctrl=2 and Alt=4. Only Ctrl+D
					' alone (value 2) clears the row, while Ctrl+Shift+D (3) does nothing. Name,
					' TGID, NAC and the other columns that blnChannelSet copies are not cleared
					' here.
					If intShift = 2 Then 'ＣＴＲＬキー
						txtFrequency(intIndex).Text = ""
						txtPrescaler(intIndex).Text = ""
						txtReference(intIndex).Text = ""
						txtWideNarrow(intIndex).Text = ""
						txtMode(intIndex).Text = ""
						txtScan(intIndex).Text = ""
						txtTxPower(intIndex).Text = ""
						txtCTCSS(intIndex).Text = ""
						txtCTCSS2(intIndex).Text = ""
						txtDCS(intIndex).Text = ""
						txtINV(intIndex).Text = ""
						' INV is reset to a light grey background as well as being emptied.
						txtINV(intIndex).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
						txtSH(intIndex).Text = ""
						txtSR(intIndex).Text = ""
						txtPMFM(intIndex).Text = ""
						mstrOverWr = "" '／／020813
					End If
					
				Case System.Windows.Forms.Keys.F1 'Ｆ１キー
					If gfrmChannel.fraHelp.Visible Then Exit Function
					' Help is placed at fixed twip positions converted to pixels, with the shadow
					' 180 twips lower than the frame.
					gfrmChannel.fraHelp.Top = VB6.TwipsToPixelsY(2450)
					gfrmChannel.picShadow.Top = VB6.TwipsToPixelsY(2630)
					gfrmChannel.fraHelp.Visible = True
					blnCurSolCtrl = False
				Case System.Windows.Forms.Keys.F2 'Ｆ２キー//020820//
					' F2 opens the CTCSS picker when the control's Tag is "8" and the DCS picker
					' when it is "9". Any other Tag does nothing, and F2 still returns True.
					If objCurrentCont(intIndex).Tag = "8" Then
						gfrmChannel.fraCTC(gstrRadioSelect).Top = VB6.TwipsToPixelsY(2450)
						gfrmChannel.fraCTC(gstrRadioSelect).Visible = True
					ElseIf objCurrentCont(intIndex).Tag = "9" Then
						gfrmChannel.fraDCS(gstrRadioSelect).Top = VB6.TwipsToPixelsY(3150)
						gfrmChannel.fraDCS(gstrRadioSelect).Visible = True
					End If
				Case System.Windows.Forms.Keys.Home 'Ｈｏｍｅ（移動なし）
					' Home and End keep focus on the same control and return False, so the caller
					' stops.
					objCurrentCont(intIndex).Focus()
					'/* add start 2006.5.9 */
					'UPGRADE_WARNING: オブジェクト blnCurSolCtrl の既定プロパティを解決できませんでした。 詳細については'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm'をクリックしてください。
					blnCurSolCtrl = False
					'/* add end */
				Case System.Windows.Forms.Keys.End 'Ｅｎｄ（移動なし）
					objCurrentCont(intIndex).Focus()
					'/* add start 2006.5.9 */
					'UPGRADE_WARNING: オブジェクト blnCurSolCtrl の既定プロパティを解決できませんでした。 詳細については'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm'をクリックしてください。
					blnCurSolCtrl = False
					'/* add end */
				Case System.Windows.Forms.Keys.PageUp
					'/* add start 2006.5.9 */
					'UPGRADE_WARNING: オブジェクト blnCurSolCtrl の既定プロパティを解決できませんでした。 詳細については'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm'をクリックしてください。
					blnCurSolCtrl = False
					'/* add end */
				Case System.Windows.Forms.Keys.PageDown
					'/* add start 2006.5.9 */
					'UPGRADE_WARNING: オブジェクト blnCurSolCtrl の既定プロパティを解決できませんでした。 詳細については'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm'をクリックしてください。
					blnCurSolCtrl = False
					'/* add end */
				Case System.Windows.Forms.Keys.Up
					' On row 0 Up does nothing. Shift+Up moves two rows only from row 2 or higher,
					' and otherwise moves one row. Up always returns False.
					If intIndex <> 0 Then
						If intShift = 1 And 1 < intIndex Then
							If objCurrentCont(intIndex - 2).Enabled = True Then
								objCurrentCont(intIndex - 2).Focus()
							Else
								' For a disabled target, blnValidControl is given mintCurrentIndex
								' rather than intIndex, so this relies on the Enter handler having
								' set mintCurrentIndex to this row. The array it returns is
								' indexed the same way, and the reference is cleared after
								' focusing.
								gobjBeforeCont = blnValidControl(mintCurrentIndex - 2, objCurrentCont(mintCurrentIndex).Tag, intDirection)
								gobjBeforeCont(mintCurrentIndex - 2).Focus()
								gobjBeforeCont = Nothing
							End If
						Else
							If objCurrentCont(intIndex - 1).Enabled = True Then
								objCurrentCont(intIndex - 1).Focus()
							Else
								gobjBeforeCont = blnValidControl(mintCurrentIndex - 1, objCurrentCont(mintCurrentIndex).Tag, intDirection)
								gobjBeforeCont(mintCurrentIndex - 1).Focus()
								gobjBeforeCont = Nothing
							End If
						End If
					End If
					'/* add start 2006.5.9 */
					'UPGRADE_WARNING: オブジェクト blnCurSolCtrl の既定プロパティを解決できませんでした。 詳細については'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm'をクリックしてください。
					blnCurSolCtrl = False
					'/* add end */
				Case System.Windows.Forms.Keys.Down
					' Down stays put and returns True on the last shown row (mintShowMaxLine) or
					' when mintCurrentIndex is 1.
					If CBool(intIndex = mintShowMaxLine Or mintCurrentIndex = 1) = True Then Exit Function 'D[980908]
					' Shift+Down moves two rows only while intIndex + 2 does not pass
					' mintShowMaxLine. Otherwise it falls back to a one-row move.
					If intShift = 1 And intIndex <= mintShowMaxLine - 2 Then
						If objCurrentCont(intIndex + 2).Enabled = True Then
							objCurrentCont(intIndex + 2).Focus()
						Else
							gobjAfterCont = blnValidControl(mintCurrentIndex + 2, objCurrentCont(mintCurrentIndex).Tag, intDirection)
							gobjAfterCont(mintCurrentIndex + 2).Focus()
							gobjAfterCont = Nothing
						End If
					Else
						If objCurrentCont(intIndex + 1).Enabled = True Then
							objCurrentCont(intIndex + 1).Focus()
						Else
							gobjAfterCont = blnValidControl(mintCurrentIndex + 1, objCurrentCont(mintCurrentIndex).Tag, intDirection)
							gobjAfterCont(mintCurrentIndex + 1).Focus()
							gobjAfterCont = Nothing
						End If
						' Only in the one-row branch: for direction -1, a Tag above 16 (compared
						' numerically under Option Strict Off) and a scroll value above twice
						' mintDeltaScroll, the sheet scrolls back one step. For example, with
						' Value 250 and delta 100, Value becomes 150 and Panel2.Left becomes -150.
						If intDirection = -1 And objCurrentCont(mintCurrentIndex).Tag > 16 And HScrollBar1.Value > mintDeltaScroll * 2 Then
							HScrollBar1.Value = HScrollBar1.Value - mintDeltaScroll
							Panel2.Left = -HScrollBar1.Value
						End If
					End If
			End Select
		End If
		
	End Function
	
	
	''' <summary>
	''' Returns the remainder by repeatedly subtracting the second argument from the first. For
	''' example, 10.5 and 3 give 7.5, then 4.5, then 1.5, which is returned. A first argument
	''' already below the second, including a negative one, comes back unchanged. The loop runs once
	''' per whole quotient.
	''' </summary>
	Public Function dblModData(ByVal dblDenominat As Double, ByVal dblNumerat As Double) As Double
		
		'********************************************************************************************************************************
		'*　名　称  ： dblModData
		'*　機　能  ： 割り算のあまり+被加数（for Decimal)
		'*　引　数  ： dblDenominat　：　被除数
		'*　          ： dblNumerat　：　除数
		'*　          ： dblModData　：　剰余（戻り値)
		'*
		'*　備　考  ： 言語依存：Visual Basic 5.00
		'*　修正履歴：Ver 1.01 2004/05/31
		'********************************************************************************************************************************
		
		Dim dblReminder As Double
		
		dblReminder = dblDenominat
		
		Do While dblReminder >= dblNumerat
			dblReminder = dblReminder - dblNumerat
		Loop 
		
		dblModData = dblReminder
		
	End Function
	
	''' <summary>
	''' Returns False after a message when inputs are missing or a stepped frequency fails
	''' blnCalcEachFreq, and returns True after the write. Each channel number uses two consecutive
	''' rows on the main form, filled from template rows 0 and 1.
	''' </summary>
	Public Function blnChannelSet() As Boolean
		'********************************************************************************************************************************
		'*　名　称  ： blnChannelSet()
		'*　機　能  ： 先頭項目と増減値を入力して範囲に値を設定した後、メイン画面にセットする
		'*　引　数  ： なし
		'*　          ： blnCalcEachFreq(intIndex As Integer)
		'*　          ： intIndex　：　配列要素インデックス
		'*　          ： blnChannelSet　：　チャンネルを計算可能か（戻り値）
		'*              ： gfrmChannel　：　メインのオブジェクトアドレス
		'*
		'*　修正履歴：Ver 1.01 2004/10/20
		'********************************************************************************************************************************
		
		Dim mMsg As String 'MSG
		Dim dblValue(1) As Double
		Dim dbltmpValue As Double
		Dim intIndex, intIndex2, intEnd, intStart, intChanIndex As Short
		Dim tmpResult As Boolean
		Dim tmpStringValue As String
		
		' Checks run in this order: both template frequencies empty (10061), step empty (10066),
		' then start or end number empty (10067). Each failure plays the attention sound if sound
		' is on, focuses the offending box and returns False. A single filled frequency is enough
		' to pass the first check.
		If txtFrequency(0).Text = "" And txtFrequency(1).Text = "" Then '051107
			If gintSoundOnOff <> 0 Then
				glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrAttention, 2)
			End If
			mMsg = VB6.LoadResString(10061)
			gintResult = MsgBox(mMsg, MsgBoxStyle.Exclamation, "blnChannelSet")
			txtFrequency(0).Focus()
			blnChannelSet = False
			Exit Function
		Else
			If txtValue.Text = "" Then
				If gintSoundOnOff <> 0 Then
					glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrAttention, 2)
				End If
				mMsg = VB6.LoadResString(10066)
				gintResult = MsgBox(mMsg, MsgBoxStyle.Exclamation, "blnChannelSet")
				txtValue.Focus()
				blnChannelSet = False
				Exit Function
			Else
				If txtStartNo.Text = "" Or txtEndNo.Text = "" Then
					If gintSoundOnOff <> 0 Then
						glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrAttention, 2)
					End If
					mMsg = VB6.LoadResString(10067)
					gintResult = MsgBox(mMsg, MsgBoxStyle.Exclamation, "blnChannelSet")
					txtStartNo.Focus()
					blnChannelSet = False
					Exit Function
				Else
					' From here on, every exit path resets gblnAutoSet to False.
					gblnAutoSet = True
					dblValue(0) = Val(txtFrequency(0).Text)
					dblValue(1) = Val(txtFrequency(1).Text)
					
					dbltmpValue = Val(txtStartNo.Text)
					' Val reads only the leading number (so "12abc" gives 12), and Fix truncates
					' toward zero.
					intStart = Fix(dbltmpValue)
					dbltmpValue = Val(txtEndNo.Text)
					intEnd = Fix(dbltmpValue)
					
					'前データを計算
					For intIndex = intStart To intEnd
						' This first pass is a dry run that tests every value that will later be
						' written, so a failure leaves the main form untouched. With mintSign 0
						' the step is added, and with 1 it is subtracted. For example, 150.0 with
						' step 0.0125 over channels 1 to 3 tests 150.0, 150.0125 and 150.025. A
						' row whose frequency is 0 (empty or non-numeric) is skipped.
						For intIndex2 = 0 To 1
							If dblValue(intIndex2) <> 0 Then
								tmpResult = blnCalcEachFreq(intIndex2, dblValue(intIndex2)) '< 2004.10.20 >
								If tmpResult = False Then
									If gintSoundOnOff <> 0 Then
										glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrAttention, 2)
									End If
									mMsg = VB6.LoadResString(10068) & Chr(13) & VB6.LoadResString(10069)
									gintResult = MsgBox(mMsg, MsgBoxStyle.Exclamation, "blnChannelSet")
									txtFrequency(0).Focus()
									blnChannelSet = False '偶数Chに転送する直前にエラーと判定
									gblnAutoSet = False
									Exit Function
								End If
								tmpStringValue = CStr(dblValue(intIndex2))
								If mintSign = 0 Then
									dblValue(intIndex2) = Val(tmpStringValue) + Val(txtValue.Text)
								ElseIf mintSign = 1 Then 
									dblValue(intIndex2) = Val(tmpStringValue) - Val(txtValue.Text)
								End If
							End If
						Next 
					Next 
					
					'値をＣｈに設定
					intChanIndex = 0
					' The values are reloaded because the first pass has already stepped them past
					' the end.
					dblValue(0) = Val(txtFrequency(0).Text)
					dblValue(1) = Val(txtFrequency(1).Text)
					'//000517//
					If (mintMaxMapByte + 1) / 2 - 8 < intStart Then
						gfrmChannel.vscChanPara.Value = mintMaxMapByte - 15
						gfrmChannel.vscChanPara_Change(gfrmChannel.vscChanPara.Value)
						intChanIndex = CShort((intStart - ((mintMaxMapByte + 1) / 2 - 7)) * 2)
					Else
						gfrmChannel.vscChanPara.Value = (intStart - 1) * 2
						gfrmChannel.vscChanPara_Change(gfrmChannel.vscChanPara.Value)
					End If
					'//000517//
					For intIndex = intStart To intEnd
						' intChanIndex advances even when a template row is skipped, which keeps
						' each channel's two rows paired.
						For intIndex2 = 0 To 1
							If dblValue(intIndex2) > 0 Then
								gfrmChannel.txtPrescaler(intChanIndex).Text = txtPrescaler(intIndex2).Text
								gfrmChannel.txtReference(intChanIndex).Text = txtReference(intIndex2).Text
								' The frequency is written with five decimals. All other fields
								' are copied as text from the same template row.
								gfrmChannel.txtFrequency(intChanIndex).Text = VB6.Format(dblValue(intIndex2), "####0.00000") '003003Ｃｈデータをセット
								gfrmChannel.txtWideNarrow(intChanIndex).Text = txtWideNarrow(intIndex2).Text
								gfrmChannel.txtMode(intChanIndex).Text = txtMode(intIndex2).Text
								gfrmChannel.txtScan(intChanIndex).Text = txtScan(intIndex2).Text
								gfrmChannel.txtTxPower(intChanIndex).Text = txtTxPower(intIndex2).Text
								gfrmChannel.txtCTCSS(intChanIndex).Text = txtCTCSS(intIndex2).Text
								gfrmChannel.txtCTCSS2(intChanIndex).Text = txtCTCSS2(intIndex2).Text
								gfrmChannel.txtDCS(intChanIndex).Text = txtDCS(intIndex2).Text
								gfrmChannel.txtINV(intChanIndex).Text = txtINV(intIndex2).Text
								gfrmChannel.txtSH(intChanIndex).Text = txtSH(intIndex2).Text
								gfrmChannel.txtSR(intChanIndex).Text = txtSR(intIndex2).Text
								gfrmChannel.txtPMFM(intChanIndex).Text = txtPMFM(intIndex2).Text
								gfrmChannel.txtName(intChanIndex).Text = txtName(intIndex2).Text
								gfrmChannel.txtDigiAna(intChanIndex).Text = txtDigiAna(intIndex2).Text
								gfrmChannel.txtThrough(intChanIndex).Text = txtThrough(intIndex2).Text
								' TGID is taken from mstrDecTGID, not from a visible text box.
								gfrmChannel.txtTGID(intChanIndex).Text = mstrDecTGID(intIndex2)
								gfrmChannel.txtTGIDName(intChanIndex).Text = txtTGIDName(intIndex2).Text '030404追加
								gfrmChannel.txtALGID(intChanIndex).Text = txtALGID(intIndex2).Text
								gfrmChannel.txtKEYID(intChanIndex).Text = txtKEYID(intIndex2).Text
								gfrmChannel.txtEncryption(intChanIndex).Text = txtEncryption(intIndex2).Text
								gfrmChannel.txtEncryptionOnly(intChanIndex).Text = txtEncryptionOnly(intIndex2).Text '030404追加
								'/* add start 2006.5.2 */
								If gfrmChannel.txtEncryption(intChanIndex).Text <> "" Then
									gfrmChannel.txtEncryption(intChanIndex).Enabled = True
									gfrmChannel.txtEncryption(intChanIndex).BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
								End If
								'/* add end 2006.5.2 */
								'/* add start 2006.5.10 */
								tmpStringValue = CStr(dblValue(intIndex2))
								' The value steps only after a row is actually written, which
								' matches the dry run above.
								If mintSign = 0 Then
									dblValue(intIndex2) = Val(tmpStringValue) + Val(txtValue.Text)
								ElseIf mintSign = 1 Then 
									dblValue(intIndex2) = Val(tmpStringValue) - Val(txtValue.Text)
								End If
								'/* add end 2006.5.10 */
								
								gstrChanPara(intChanIndex + gfrmChannel.vscChanPara.Value, 7) = txtCTCSS(intIndex2).Text
								' Along with the CTCSS line above, the tone values are also stored
								' in gstrChanPara at absolute row intChanIndex plus the scroll
								' value: columns 7 (CTCSS), 10 (DCS) and 8 (CTCSS2).
								gstrChanPara(intChanIndex + gfrmChannel.vscChanPara.Value, 10) = txtDCS(intIndex2).Text
								gstrChanPara(intChanIndex + gfrmChannel.vscChanPara.Value, 8) = txtCTCSS2(intIndex2).Text
								'/* add start 2006.5.10 */
								If Len(txtNAC(intIndex2).Text) > 6 Then
									' Keeps all but the last six characters and stores them as an
									' integer. Shorter text is not in the formatted layout, and the
									' stored value is kept.
									gstrChanPara(intChanIndex + gfrmChannel.vscChanPara.Value, 16) = CStr(CInt(Mid(txtNAC(intIndex2).Text, 1, Len(txtNAC(intIndex2).Text) - 6)))
								End If
								If Len(txtNAC2(intIndex2).Text) > 6 Then
									gstrChanPara(intChanIndex + gfrmChannel.vscChanPara.Value, 17) = CStr(CInt(Mid(txtNAC2(intIndex2).Text, 1, Len(txtNAC2(intIndex2).Text) - 6)))
								End If
								'/* add end 2006.5.10 */
							End If
							
							intChanIndex = intChanIndex + 1
						Next 
						' After each channel pair, once rows 14 and 15 are filled (intChanIndex
						' reaches 16) and channels remain, the main form scrolls down one pair and
						' writing continues at row 14. For example, starting at row 0, this first
						' happens after the eighth channel.
						If intChanIndex > 14 And intIndex < intEnd Then
							intChanIndex = 14
							gfrmChannel.vscChanPara.Value = gfrmChannel.vscChanPara.Value + 2
							gfrmChannel.vscChanPara_Change(gfrmChannel.vscChanPara.Value)
						End If
					Next 
					
					' The view returns to the top, and vscChanPara_Change is then called with 1
					' and then 0, so the display is rebuilt even though Value is already 0.
					gfrmChannel.vscChanPara.Value = 0 '再表示
					gfrmChannel.vscChanPara_Change(gfrmChannel.vscChanPara.Value)
					If (gfrmChannel.vscChanPara.Value = 0) Then
						gfrmChannel.vscChanPara_Change(1) '/* add */
					End If
					gfrmChannel.vscChanPara_Change(0)
					
					gblnAutoSet = False
					blnChannelSet = True
					
				End If
				
			End If
			
		End If
		
	End Function
	
	Private Sub HScrollBar1_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar1.Scroll
		
		' The panel moves left by the scroll value, the same mapping the Down handling applies
		' after it changes the scroll value.
		Panel2.Left = -HScrollBar1.Value
		
	End Sub
	
	''' <summary>
	''' Records this row in mintCurrentIndex for blnCurSolCtrl's navigation and closes every picker,
	''' the help and its shadow.
	''' </summary>
	Private Sub txtName_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtName.Enter
		Dim index As Short = txtName.GetIndex(eventSender)
		mintCurrentIndex = index
		fraMode.Visible = False
		fraWNSelect.Visible = False
		fraScan.Visible = False
		fraTxPower.Visible = False
		fraPMFM.Visible = False
		fraINV.Visible = False
		fraSR.Visible = False
		fraReference.Visible = False
		gfrmChannel.fraCTC(gstrRadioSelect).Visible = False
		gfrmChannel.fraDCS(gstrRadioSelect).Visible = False
		gfrmChannel.fraHelp.Visible = False
		fraDigiAna.Visible = False
		fraThrough.Visible = False
		fraALGID.Visible = False
		fraEncryption.Visible = False
		fraEncryptionOnly.Visible = False '030404追加
		gfrmChannel.picShadow.Visible = False
		
		gblnResult = blnInputCheck(index)
		' If the row has no frequency, focus moves to the frequency box, so a name cannot be typed
		' before a frequency exists. Otherwise the caret position is remembered.
		If txtFrequency(index).Text = "" Then
			txtFrequency(index).Focus()
		Else
			mintKeyDownSelPos = txtName(index).SelectionStart
		End If
		
	End Sub
	
	Private Sub txtName_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		' The modifier bits from KeyData are shifted down into the 1/2/4 form that blnCurSolCtrl
		' expects.
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = txtName.GetIndex(eventSender)
		'/* add start 2006.5.8 */
		If Index = 0 Then
			Select Case KeyCode
				Case System.Windows.Forms.Keys.Down
					txtFrequency(1).Focus()
					Exit Sub
			End Select
		End If
		'/* add end */
		gobjCurrentCont = txtName
		'UPGRADE_WARNING: オブジェクト blnCurSolCtrl の既定プロパティを解決できませんでした。 詳細については'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm'をクリックしてください。
		If blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, -1) = False Then
			gobjCurrentCont = Nothing
			Exit Sub
		End If
		
		' When the row has a frequency, the same key is passed again with direction +1. Keys that
		' return True there, such as Ctrl+D, F2 and Down, therefore reach both calls.
		gblnResult = blnInputCheck(Index)
		If txtFrequency(Index).Text = "" Then
			txtFrequency(Index).Focus()
		Else
			mintKeyDownSelPos = txtName(Index).SelectionStart
			gobjCurrentCont = txtName
			'UPGRADE_WARNING: オブジェクト blnCurSolCtrl の既定プロパティを解決できませんでした。 詳細については'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm'をクリックしてください。
			If blnCurSolCtrl(Index, KeyCode, Shift, gobjCurrentCont, 1) = False Then
				gobjCurrentCont = Nothing
				Exit Sub
			End If
		End If
	End Sub
	
	Private Sub txtName_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtName.KeyPress
		Dim Index As Short = txtName.GetIndex(eventSender)
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		'キャラクターチェック　キーパッド[x, ., ,]は入力のみ不許可
		If KeyAscii <> 8 Then '"Back Space"
			' Backspace always passes. Any other character outside the listed letters, digits,
			' space and symbols is zeroed.
			If InStr(" 0123456789" & "ABCDEFGHIJKLMNOPQRSTUVWXYZ" & "abcdefghijklmnopqrstuvwxyz" & ".-+*=?<>,[]()#\_:;%$!", Chr(KeyAscii)) = 0 Then KeyAscii = 0
		End If
		
		If KeyAscii = 0 Then
			' A zeroed character is marked Handled, so the text box drops it.
			eventArgs.Handled = True
		End If
	End Sub
#End Region
End Class
