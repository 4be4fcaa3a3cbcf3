' Reacts to a change of the decode-menu option buttons on the decode settings form. The clicked
' button's index is stored in the active settings record. A flag row from gstrIniDec then enables
' or disables each input control, and each control is recoloured to match. The menu choice decides
' which character set the code fields use and how the group and reset lists are filled.
' mstrFixData remembers the current set ("F" or "C"), and mstrValidTable/mstrValidData form a
' from/to pair that the closing loops use to translate each stored code character by position;
' gstrRadioSelect = 0 routes reads and writes to mtypDecodeSetRM71BS(mintGroupSelect), any other
' value to mtypDecodeSet.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class frmDecodeSet
	Inherits System.Windows.Forms.Form

'--------------------------------------------------------------------------------'
'                                Option Button Has Changed (optdecodemenu)
'--------------------------------------------------------------------------------'
	Private Sub optDecodeMenu_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optDecodeMenu.CheckedChanged
		' Row of gstrIniDec used for enabling; it stays 0 unless the scan below finds a checked
		' button at index 0, 3, 4 or 7.
		Dim intCheckedMenu As Short
		' Only the button that became checked does any work; the button that was unchecked by the
		' same click also raises this event and falls through. eventSender is late-bound under
		' Option Strict Off, so Checked is resolved at run time.
		If eventSender.Checked Then
			
			Dim intDecodeMenu As Short
			Dim iテンポラリー As Short
			Dim i As Short
			
			
			' Index of the sender within the optDecodeMenu control array; this is the value stored
			' in the record and the one the Select Case below branches on.
			intDecodeMenu = optDecodeMenu.GetIndex(eventSender)
			
			'処理続行判定
			If mblnInitializing Then Exit Sub
			' Stored as a string, so clicking button 3 stores "3". gstrRadioSelect = 0 writes to
			' the currently selected group's record, any other value to the single mtypDecodeSet.
			If gstrRadioSelect = 0 Then
				mtypDecodeSetRM71BS(mintGroupSelect).D_DecodeMenu = CStr(intDecodeMenu)
			Else
				mtypDecodeSet.D_DecodeMenu = CStr(intDecodeMenu)
			End If
			
			'賤テンポラリー変数セット
			'DTMFリセットは除く
			For iテンポラリー = 0 To 7
				' Indices 1, 2, 5 and 6 are skipped, so when one of them is the checked button
				' intCheckedMenu keeps 0 and the flag row of menu 0 drives the enabling below.
				If iテンポラリー <> 1 And iテンポラリー <> 2 And iテンポラリー <> 5 And iテンポラリー <> 6 Then
					If optDecodeMenu(iテンポラリー).Checked = True Then
						'賤デコードメニューセット
						intCheckedMenu = iテンポラリー
					End If
				End If
			Next 
			
			For iテンポラリー = 0 To 20
				' Each character of gstrIniDec(gstrRadioSelect, intCheckedMenu) is a flag
				' converted to Boolean by late binding: "1" enables and "0" disables. Positions 1
				' to 21 map to lblDecodeSetting(0) to lblDecodeSetting(20), so the row must hold
				' at least 21 convertible characters.
				If Mid(gstrIniDec(gstrRadioSelect, intCheckedMenu), iテンポラリー + 1, 1) Then
					lblDecodeSetting(iテンポラリー).Enabled = True
				Else
					lblDecodeSetting(iテンポラリー).Enabled = False
				End If
			Next 
			' The same flag positions then drive the input controls: position 1 txtDecodeNo, 2
			' cboBeepTime, and so on up to 20 txtKillNo; position 21 affects only its label. For
			' example, a row starting "1101" enables txtDecodeNo, cboBeepTime and updGroupMode and
			' disables cboGroupNo.
			If Mid(gstrIniDec(gstrRadioSelect, intCheckedMenu), 1, 1) Then
				txtDecodeNo.Enabled = True
			Else
				txtDecodeNo.Enabled = False
			End If
			If Mid(gstrIniDec(gstrRadioSelect, intCheckedMenu), 2, 1) Then
				cboBeepTime.Enabled = True
			Else
				cboBeepTime.Enabled = False
			End If
			If Mid(gstrIniDec(gstrRadioSelect, intCheckedMenu), 3, 1) Then
				cboGroupNo.Enabled = True
			Else
				cboGroupNo.Enabled = False
			End If
			If Mid(gstrIniDec(gstrRadioSelect, intCheckedMenu), 4, 1) Then
				updGroupMode.Enabled = True
			Else
				updGroupMode.Enabled = False
			End If
			If Mid(gstrIniDec(gstrRadioSelect, intCheckedMenu), 5, 1) Then
				cboGroupDigit.Enabled = True
			Else
				cboGroupDigit.Enabled = False
			End If
			If Mid(gstrIniDec(gstrRadioSelect, intCheckedMenu), 6, 1) Then
				cboMonitorOutMode.Enabled = True
			Else
				cboMonitorOutMode.Enabled = False
			End If
			If Mid(gstrIniDec(gstrRadioSelect, intCheckedMenu), 7, 1) Then
				txtAnswerNo.Enabled = True
			Else
				txtAnswerNo.Enabled = False
			End If
			If Mid(gstrIniDec(gstrRadioSelect, intCheckedMenu), 8, 1) Then
				cboAnswerTime.Enabled = True
			Else
				cboAnswerTime.Enabled = False
			End If
			If Mid(gstrIniDec(gstrRadioSelect, intCheckedMenu), 9, 1) Then
				txtAutoResetTime.Enabled = True
			Else
				txtAutoResetTime.Enabled = False
			End If
			' Position 9 is read a second time so that Label1 follows txtAutoResetTime.
			If Mid(gstrIniDec(gstrRadioSelect, intCheckedMenu), 9, 1) Then
				Label1.Enabled = True
			Else
				Label1.Enabled = False
			End If
			If Mid(gstrIniDec(gstrRadioSelect, intCheckedMenu), 10, 1) Then
				cboAutoResetMode.Enabled = True
			Else
				cboAutoResetMode.Enabled = False
			End If
			If Mid(gstrIniDec(gstrRadioSelect, intCheckedMenu), 11, 1) Then
				cboResetNo.Enabled = True
			Else
				cboResetNo.Enabled = False
			End If
			If Mid(gstrIniDec(gstrRadioSelect, intCheckedMenu), 12, 1) Then
				cboDisplayDigit.Enabled = True
			Else
				cboDisplayDigit.Enabled = False
			End If
			
			If Mid(gstrIniDec(gstrRadioSelect, intCheckedMenu), 13, 1) Then
				cboDisplayNo.Enabled = True
			Else
				cboDisplayNo.Enabled = False
			End If
			If Mid(gstrIniDec(gstrRadioSelect, intCheckedMenu), 14, 1) Then
				txtFixDsplayDigit.Enabled = True
			Else
				txtFixDsplayDigit.Enabled = False
			End If
			If Mid(gstrIniDec(gstrRadioSelect, intCheckedMenu), 15, 1) Then
				updLimitedDecode.Enabled = True
			Else
				updLimitedDecode.Enabled = False
			End If
			If Mid(gstrIniDec(gstrRadioSelect, intCheckedMenu), 16, 1) Then
				updAniReceive.Enabled = True
			Else
				updAniReceive.Enabled = False
			End If
			If Mid(gstrIniDec(gstrRadioSelect, intCheckedMenu), 17, 1) Then
				cboAniDisplayDigit.Enabled = True
			Else
				cboAniDisplayDigit.Enabled = False
			End If
			If Mid(gstrIniDec(gstrRadioSelect, intCheckedMenu), 18, 1) Then
				updCallReceive.Enabled = True
			Else
				updCallReceive.Enabled = False
			End If
			If Mid(gstrIniDec(gstrRadioSelect, intCheckedMenu), 19, 1) Then
				cboEmgReceiveDigit.Enabled = True
			Else
				cboEmgReceiveDigit.Enabled = False
			End If
			If Mid(gstrIniDec(gstrRadioSelect, intCheckedMenu), 20, 1) Then
				txtKillNo.Enabled = True
			Else
				txtKillNo.Enabled = False
			End If
			
			'使用不可項目の色を変える
			If txtDecodeNo.Enabled = False Then
				' Enabled fields take the system window colour (OLE &H80000005, which Mono's FromOle
				' reads as near black). &HC0C0C0 is a fixed grey used for disabled fields.
				txtDecodeNo.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			Else
				txtDecodeNo.BackColor = System.Drawing.SystemColors.Window
			End If
			
			
			' Every colour test reads the Enabled value set in the flag pass above, so this block
			' has to stay after it; Label1 and the lblDecodeSetting labels get no colour change.
			If cboBeepTime.Enabled = False Then
				cboBeepTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			Else
				cboBeepTime.BackColor = System.Drawing.SystemColors.Window
			End If
			
			
			
			
			
			If cboGroupNo.Enabled = False Then
				cboGroupNo.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			Else
				cboGroupNo.BackColor = System.Drawing.SystemColors.Window
			End If
			
			If updGroupMode.Enabled = False Then
				updGroupMode.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			Else
				updGroupMode.BackColor = System.Drawing.SystemColors.Window
			End If
			
			
			
			
			If cboGroupDigit.Enabled = False Then
				cboGroupDigit.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			Else
				cboGroupDigit.BackColor = System.Drawing.SystemColors.Window
			End If
			
			If cboMonitorOutMode.Enabled = False Then
				cboMonitorOutMode.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			Else
				cboMonitorOutMode.BackColor = System.Drawing.SystemColors.Window
			End If
			
			
			If txtAnswerNo.Enabled = False Then
				txtAnswerNo.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			Else
				txtAnswerNo.BackColor = System.Drawing.SystemColors.Window
			End If
			
			If cboAnswerTime.Enabled = False Then
				cboAnswerTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			Else
				cboAnswerTime.BackColor = System.Drawing.SystemColors.Window
			End If
			
			
			
			
			If txtAutoResetTime.Enabled = False Then
				txtAutoResetTime.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			Else
				txtAutoResetTime.BackColor = System.Drawing.SystemColors.Window
			End If
			
			If cboAutoResetMode.Enabled = False Then
				cboAutoResetMode.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			Else
				cboAutoResetMode.BackColor = System.Drawing.SystemColors.Window
			End If
			
			If cboResetNo.Enabled = False Then
				cboResetNo.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			Else
				cboResetNo.BackColor = System.Drawing.SystemColors.Window
			End If
			
			If cboDisplayDigit.Enabled = False Then
				cboDisplayDigit.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			Else
				cboDisplayDigit.BackColor = System.Drawing.SystemColors.Window
			End If
			
			If cboDisplayNo.Enabled = False Then
				cboDisplayNo.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			Else
				cboDisplayNo.BackColor = System.Drawing.SystemColors.Window
			End If
			
			If txtFixDsplayDigit.Enabled = False Then
				txtFixDsplayDigit.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			Else
				txtFixDsplayDigit.BackColor = System.Drawing.SystemColors.Window
			End If
			
			
			If updLimitedDecode.Enabled = False Then
				updLimitedDecode.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			Else
				updLimitedDecode.BackColor = System.Drawing.SystemColors.Window
			End If
			
			If updAniReceive.Enabled = False Then
				updAniReceive.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			Else
				updAniReceive.BackColor = System.Drawing.SystemColors.Window
			End If
			
			If cboAniDisplayDigit.Enabled = False Then
				cboAniDisplayDigit.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			Else
				cboAniDisplayDigit.BackColor = System.Drawing.SystemColors.Window
			End If
			
			If updCallReceive.Enabled = False Then
				updCallReceive.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			Else
				updCallReceive.BackColor = System.Drawing.SystemColors.Window
			End If
			
			
			If cboEmgReceiveDigit.Enabled = False Then
				cboEmgReceiveDigit.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			Else
				cboEmgReceiveDigit.BackColor = System.Drawing.SystemColors.Window
			End If
			
			If txtKillNo.Enabled = False Then
				txtKillNo.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			Else
				txtKillNo.BackColor = System.Drawing.SystemColors.Window
			End If
			
			'#########################################################################
			'  ###  SCAN関連処理
			'#########################################################################
			
			Select Case intDecodeMenu
				' Five-tone menu: the group number is shown from D_5TonGroupNo and mstrFixData
				' becomes "F". mstrValidData is the five-tone table. mstrValidTable is the DTMF
				' table only when the previous set was "C" or unset, so existing codes are
				' translated from DTMF into five-tone; otherwise both tables are equal and the
				' mapping is one-to-one.
				Case 0 ' 5トーン(シーケンシャル)
					If gstrRadioSelect = 0 Then
						With mtypDecodeSetRM71BS(mintGroupSelect)
							cboGroupNo.SelectedIndex = .D_5TonGroupNo
						End With
					Else
						With mtypDecodeSet
							cboGroupNo.SelectedIndex = .D_5TonGroupNo
						End With
					End If
					If mstrFixData = "C" Or mstrFixData = "" Then
						mstrFixData = "F"
						mstrValidData = mstr5ToneTable
						mstrValidTable = mstrDTMFTable
					Else
						mstrFixData = "F"
						mstrValidData = mstr5ToneTable
						mstrValidTable = mstr5ToneTable
					End If
					' The tooltips on the four code fields list the characters accepted for the
					' five-tone set.
					ToolTip1.SetToolTip(txtDecodeNo, "Valid Data : 0 1 2 3 4 5 6 7 8 9 A B C D E F")
					ToolTip1.SetToolTip(txtAnswerNo, "Valid Data : 0 1 2 3 4 5 6 7 8 9 A B C D E F")
					ToolTip1.SetToolTip(txtFixDsplayDigit, "Valid Data : 0 1 2 3 4 5 6 7 8 9 A B C D E F")
					ToolTip1.SetToolTip(txtKillNo, "Valid Data : 0 1 2 3 4 5 6 7 8 9 A B C D E F")
					' SelectedIndex is saved before Items.Clear, which resets it to -1, and
					' reapplied once the items are back; with gstrRadioSelect = 0 the stored
					' D_ResetNo is used instead of the saved index.
					iテンポラリー = cboResetNo.SelectedIndex
					cboResetNo.Items.Clear()
					cboResetNo.Items.Add("NON")
					cboResetNo.Items.Add("C")
					cboResetNo.Items.Add("D")
					cboResetNo.Items.Add("C D")
					If gstrRadioSelect = 0 Then
						cboResetNo.SelectedIndex = mtypDecodeSetRM71BS(mintGroupSelect).D_ResetNo
					Else
						cboResetNo.SelectedIndex = iテンポラリー
					End If
					' Carries the index just set from D_5TonGroupNo across the rebuild; the
					' five-tone group list has 15 entries, indices 0 to 14.
					iテンポラリー = cboGroupNo.SelectedIndex
					cboGroupNo.Items.Clear()
					
					cboGroupNo.Items.Add("0")
					cboGroupNo.Items.Add("1")
					cboGroupNo.Items.Add("2")
					cboGroupNo.Items.Add("3")
					cboGroupNo.Items.Add("4")
					cboGroupNo.Items.Add("5")
					cboGroupNo.Items.Add("6")
					cboGroupNo.Items.Add("7")
					cboGroupNo.Items.Add("8")
					cboGroupNo.Items.Add("9")
					cboGroupNo.Items.Add("A")
					cboGroupNo.Items.Add("B")
					cboGroupNo.Items.Add("C")
					cboGroupNo.Items.Add("D")
					cboGroupNo.Items.Add("E")
					cboGroupNo.SelectedIndex = iテンポラリー
					
				' DTMF menus 3 and 4 mirror case 0: mstrFixData becomes "C" and mstrValidData the
				' DTMF table. mstrValidTable is the five-tone table when coming from "F" or unset,
				' so stored codes are translated from five-tone into DTMF.
				Case 3, 4 ' 3トーン・セレクチブル・キル(?)
					If mstrFixData = "F" Or mstrFixData = "" Then
						mstrFixData = "C"
						mstrValidData = mstrDTMFTable
						mstrValidTable = mstr5ToneTable
					Else
						mstrFixData = "C"
						mstrValidData = mstrDTMFTable
						mstrValidTable = mstrDTMFTable
					End If
					' The two record types use different DTMF layouts. For gstrRadioSelect = 0 the
					' reset list offers C and D, and the 16 group entries run 0-9, A-D, *, #.
					' Otherwise the reset list offers # and A, and the group list runs D, 1-9, 0,
					' *, #, A, B, C. The group index comes from D_DtmfGroupNo of the matching
					' record, so the same index shows a different character in each layout.
					If gstrRadioSelect = 0 Then
						ToolTip1.SetToolTip(txtDecodeNo, "Valid Data : 0 1 2 3 4 5 6 7 8 9 A B C D * #")
						ToolTip1.SetToolTip(txtAnswerNo, "Valid Data : 0 1 2 3 4 5 6 7 8 9 A B C D * #")
						ToolTip1.SetToolTip(txtFixDsplayDigit, "Valid Data : 1 2 3 4 5 6 7 8 9 A B C D * #")
						ToolTip1.SetToolTip(txtKillNo, "Valid Data : 1 2 3 4 5 6 7 8 9 A B C D * #")
						iテンポラリー = cboResetNo.SelectedIndex
						cboResetNo.Items.Clear()
						cboResetNo.Items.Add("NON")
						cboResetNo.Items.Add("C")
						cboResetNo.Items.Add("D")
						cboResetNo.Items.Add("C D")
						cboResetNo.SelectedIndex = iテンポラリー
						cboGroupNo.Items.Clear()
						cboGroupNo.Items.Add("0")
						cboGroupNo.Items.Add("1")
						cboGroupNo.Items.Add("2")
						cboGroupNo.Items.Add("3")
						cboGroupNo.Items.Add("4")
						cboGroupNo.Items.Add("5")
						cboGroupNo.Items.Add("6")
						cboGroupNo.Items.Add("7")
						cboGroupNo.Items.Add("8")
						cboGroupNo.Items.Add("9")
						cboGroupNo.Items.Add("A")
						cboGroupNo.Items.Add("B")
						cboGroupNo.Items.Add("C")
						cboGroupNo.Items.Add("D")
						cboGroupNo.Items.Add("*")
						cboGroupNo.Items.Add("#")
						cboGroupNo.SelectedIndex = mtypDecodeSetRM71BS(mintGroupSelect).D_DtmfGroupNo
					Else
						ToolTip1.SetToolTip(txtDecodeNo, "Valid Data : 1 2 3 4 5 6 7 8 9 0 * # A B C D")
						ToolTip1.SetToolTip(txtAnswerNo, "Valid Data : 1 2 3 4 5 6 7 8 9 0 * # A B C D")
						ToolTip1.SetToolTip(txtFixDsplayDigit, "Valid Data : 1 2 3 4 5 6 7 8 9 0 * # A B C D")
						ToolTip1.SetToolTip(txtKillNo, "Valid Data : 1 2 3 4 5 6 7 8 9 0 * # A B C D")
						iテンポラリー = cboResetNo.SelectedIndex
						cboResetNo.Items.Clear()
						cboResetNo.Items.Add("NON")
						cboResetNo.Items.Add("#")
						cboResetNo.Items.Add("A")
						cboResetNo.Items.Add("# A")
						cboResetNo.SelectedIndex = iテンポラリー
						cboGroupNo.Items.Clear()
						cboGroupNo.Items.Add("D")
						cboGroupNo.Items.Add("1")
						cboGroupNo.Items.Add("2")
						cboGroupNo.Items.Add("3")
						cboGroupNo.Items.Add("4")
						cboGroupNo.Items.Add("5")
						cboGroupNo.Items.Add("6")
						cboGroupNo.Items.Add("7")
						cboGroupNo.Items.Add("8")
						cboGroupNo.Items.Add("9")
						cboGroupNo.Items.Add("0")
						cboGroupNo.Items.Add("*")
						cboGroupNo.Items.Add("#")
						cboGroupNo.Items.Add("A")
						cboGroupNo.Items.Add("B")
						cboGroupNo.Items.Add("C")
						cboGroupNo.SelectedIndex = mtypDecodeSet.D_DtmfGroupNo
					End If
				' The scan-setting menu keeps the current set, and both tables get the same
				' alphabet, so the translation below leaves codes unchanged. If no set has been
				' chosen, mstrFixData stays empty and the tables keep whatever values they last
				' held; menus 1, 2, 5 and 6 likewise leave the tables as they were.
				Case 7 ' Ｓ‐Ｃａｎ設定
					cboGroupNo.SelectedIndex = 0
					If mstrFixData = "F" Then
						mstrValidData = mstr5ToneTable
						mstrValidTable = mstr5ToneTable
					ElseIf mstrFixData = "C" Then 
						mstrValidData = mstrDTMFTable
						mstrValidTable = mstrDTMFTable
					Else 
						mstrFixData = ""
					End If
					
					
			End Select
			' @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@
			' SCAN関連処理終了
			' @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@
			'有効でないデータは削る
			If gstrRadioSelect = 0 Then
				'デコード番号
				If Len(txtDecodeNo.Text) Then
					' Rebuilds D_DecodeNo character by character: a character found at position n
					' of mstrValidTable becomes character n of mstrValidData, and a character not
					' in mstrValidTable is copied unchanged. For example, the 12th character of
					' mstrValidTable becomes the 12th character of mstrValidData. A non-zero Len
					' counts as True here, so each block runs only when its text box holds text.
					Dim sTmp As String
					sTmp = ""
					' The text box length only sets how many positions are processed; the
					' characters themselves come from the record field, and the rebuilt field is
					' then written back to the text box.
					For iテンポラリー = 1 To Len(txtDecodeNo.Text)
						i = InStr(mstrValidTable, Mid(mtypDecodeSetRM71BS(mintGroupSelect).D_DecodeNo, iテンポラリー, 1))
						If i = 0 Then
							sTmp = sTmp & Mid(mtypDecodeSetRM71BS(mintGroupSelect).D_DecodeNo, iテンポラリー, 1)
						Else
							sTmp = sTmp & Mid(mstrValidData, i, 1)
						End If
					Next 
					mtypDecodeSetRM71BS(mintGroupSelect).D_DecodeNo = sTmp
					txtDecodeNo.Text = mtypDecodeSetRM71BS(mintGroupSelect).D_DecodeNo
				End If
				
				
				'回答番号
				If Len(txtAnswerNo.Text) Then
					' The same position-wise translation applied to D_AnswerNo.
					Dim sTmp As String
					sTmp = ""
					For iテンポラリー = 1 To Len(txtAnswerNo.Text)
						i = InStr(mstrValidTable, Mid(mtypDecodeSetRM71BS(mintGroupSelect).D_AnswerNo, iテンポラリー, 1))
						If i = 0 Then
							sTmp = sTmp & Mid(mtypDecodeSetRM71BS(mintGroupSelect).D_AnswerNo, iテンポラリー, 1)
						Else
							sTmp = sTmp & Mid(mstrValidData, i, 1)
						End If
					Next 
					mtypDecodeSetRM71BS(mintGroupSelect).D_AnswerNo = sTmp
					txtAnswerNo.Text = mtypDecodeSetRM71BS(mintGroupSelect).D_AnswerNo
				End If
				
				'表示固定ｷｰ
				If Len(txtFixDsplayDigit.Text) Then
					' The same translation applied to D_FixDisplayDijit.
					Dim sTmp As String
					sTmp = ""
					For iテンポラリー = 1 To Len(txtFixDsplayDigit.Text)
						i = InStr(mstrValidTable, Mid(mtypDecodeSetRM71BS(mintGroupSelect).D_FixDisplayDijit, iテンポラリー, 1))
						If i = 0 Then
							sTmp = sTmp & Mid(mtypDecodeSetRM71BS(mintGroupSelect).D_FixDisplayDijit, iテンポラリー, 1)
						Else
							sTmp = sTmp & Mid(mstrValidData, i, 1)
						End If
					Next 
					mtypDecodeSetRM71BS(mintGroupSelect).D_FixDisplayDijit = sTmp
					txtFixDsplayDigit.Text = mtypDecodeSetRM71BS(mintGroupSelect).D_FixDisplayDijit
				End If
				
				
				'キル番号
				If Len(txtKillNo.Text) Then
					' The same translation applied to D_KillNo.
					Dim sTmp As String
					sTmp = ""
					For iテンポラリー = 1 To Len(txtKillNo.Text)
						i = InStr(mstrValidTable, Mid(mtypDecodeSetRM71BS(mintGroupSelect).D_KillNo, iテンポラリー, 1))
						If i = 0 Then
							sTmp = sTmp & Mid(mtypDecodeSetRM71BS(mintGroupSelect).D_KillNo, iテンポラリー, 1)
						Else
							sTmp = sTmp & Mid(mstrValidData, i, 1)
						End If
					Next 
					mtypDecodeSetRM71BS(mintGroupSelect).D_KillNo = sTmp
					txtKillNo.Text = mtypDecodeSetRM71BS(mintGroupSelect).D_KillNo
				End If
			Else
				'デコード番号
				Dim sTmp As String
				' For mtypDecodeSet the four code fields are always translated over eight
				' positions, whether or not the text boxes hold text.
				sTmp = ""
				For iテンポラリー = 1 To 8
					i = InStr(mstrValidTable, Mid(mtypDecodeSet.D_DecodeNo, iテンポラリー, 1))
					If i = 0 Then
						sTmp = sTmp & Mid(mtypDecodeSet.D_DecodeNo, iテンポラリー, 1)
					Else
						sTmp = sTmp & Mid(mstrValidData, i, 1)
					End If
				Next 
				mtypDecodeSet.D_DecodeNo = sTmp
				' The text box is refreshed from the record, so it shows the translated code after
				' every menu change.
				txtDecodeNo.Text = mtypDecodeSet.D_DecodeNo
				
				'回答番号
				sTmp = ""
				' Eight positions of D_AnswerNo, mapped through the same table pair.
				For iテンポラリー = 1 To 8
					i = InStr(mstrValidTable, Mid(mtypDecodeSet.D_AnswerNo, iテンポラリー, 1))
					If i = 0 Then
						sTmp = sTmp & Mid(mtypDecodeSet.D_AnswerNo, iテンポラリー, 1)
					Else
						sTmp = sTmp & Mid(mstrValidData, i, 1)
					End If
				Next 
				mtypDecodeSet.D_AnswerNo = sTmp
				txtAnswerNo.Text = mtypDecodeSet.D_AnswerNo
				
				'表示固定ｷｰ
				sTmp = ""
				' Eight positions of D_FixDisplayDijit, mapped through the same table pair.
				For iテンポラリー = 1 To 8
					i = InStr(mstrValidTable, Mid(mtypDecodeSet.D_FixDisplayDijit, iテンポラリー, 1))
					If i = 0 Then
						sTmp = sTmp & Mid(mtypDecodeSet.D_FixDisplayDijit, iテンポラリー, 1)
					Else
						sTmp = sTmp & Mid(mstrValidData, i, 1)
					End If
				Next 
				mtypDecodeSet.D_FixDisplayDijit = sTmp
				txtFixDsplayDigit.Text = mtypDecodeSet.D_FixDisplayDijit
				
				'キル番号
				sTmp = ""
				' Eight positions of D_KillNo, mapped through the same table pair; the result goes
				' back to both the record and txtKillNo.
				For iテンポラリー = 1 To 8
					i = InStr(mstrValidTable, Mid(mtypDecodeSet.D_KillNo, iテンポラリー, 1))
					If i = 0 Then
						sTmp = sTmp & Mid(mtypDecodeSet.D_KillNo, iテンポラリー, 1)
					Else
						sTmp = sTmp & Mid(mstrValidData, i, 1)
					End If
				Next 
				mtypDecodeSet.D_KillNo = sTmp
				txtKillNo.Text = mtypDecodeSet.D_KillNo
			End If
			
		End If
		
		
	End Sub
End Class
