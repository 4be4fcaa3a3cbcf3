Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmDecodeSet
	Inherits System.Windows.Forms.Form
	'参照定数

	'5トーン文字列
	'DTMF文字列
	
	'デコード設定
	'デコード設定
	Private Structure DECODESET_
		''' <summary>
		''' Each field is a String holding a number; subSetIniData compares D_DecodeMenu with 0, 3
		''' and 4 and turns D_BeepTime and the group numbers into list indexes, so the text must be
		''' numeric.
		''' </summary>
		Dim D_DecodeMenu As String
		Dim D_DecodeNo As String
		Dim D_BeepTime As String
		Dim D_5TonGroupNo As String
		Dim D_DtmfGroupNo As String
		Dim D_GroupMode As String
		Dim D_GroupDijit As String
		Dim D_MonitorOutMode As String
		Dim D_AnswerNo As String
		Dim D_AnswerTime As String
		Dim D_AutoResetTime As String
		Dim D_AutoResetMode As String
		Dim D_ResetNo As String
		Dim D_DisplayDijit As String
		Dim D_DisplayNo As String
		Dim D_FixDisplayDijit As String
		Dim D_LimitedDecode As String
		Dim D_AniReseive As String
		Dim D_AniDisplayDijit As String
		Dim D_EmgCallReceive As String
		Dim D_EmgReceiveDijit As String
		Dim D_KillNo As String
		Dim D_KillStatus As String
	End Structure
	Private Enum UPDOWN_SELECT_
		SELECT_UP = 0
		SELECT_DOWN = 1
	End Enum

	''' <summary>
	''' Fills gDecodeRM71BS(0 To 9) when gstrRadioSelect is 0, otherwise the single gDecode record.
	''' mtypDecodeSet, mtypDecodeSetRM71BS and both tone tables must be loaded before this is
	''' called. Always returns True.
	''' </summary>
	Public Function subSetIniData() As Boolean
		Dim i As Short
		Dim j As Short
		' Short is wide enough for the largest address read in the group loop, 711 + 384 * 9 =
		' 4167.
		Dim start_adrs As Short
		Dim end_adrs As Short
		Dim strWork As String
		Dim index As Integer
	
		' Radio type 0 keeps ten group records, each decoded into its own entry of gDecodeRM71BS;
		' every other type fills only gDecode.
		If gstrRadioSelect = 0 Then
			'5トーン設定
			For index = 0 To 9
				gDecodeRM71BS(index).Dec_DecodeNo = ""
				' strWork is shared by every number read below, so each read clears it first;
				' otherwise the previous number's digits would lead the new one.
				strWork = ""
				' Each group is a 384-byte block, so every group address is a base plus 384 times
				' the index. Example: the group 2 decode number is at 656 + 768 = 1424 through
				' 1431.
				start_adrs = 656 + mGROUP_DATA * index
				' Both bounds are inclusive, so a number has at most eight bytes; group 0 spans
				' 656 to 663.
				end_adrs = 663 + mGROUP_DATA * index
				For i = start_adrs To end_adrs
					' &HFF ends the number early. With no &HFF, all eight bytes are read. Hex adds
					' no padding, so a byte below &H10 gives one character and &H1A gives "1A".
					If gbytMemoryMap(i) = &HFF Then
						Exit For
					End If
					strWork = strWork & Hex(gbytMemoryMap(i))
				Next 
				' Only menu 3 remaps digits. Each character found at position j of the 5-tone
				' table becomes the character at position j of the DTMF table, so the two tables
				' must line up. Characters not in the 5-tone table are dropped.
				If mtypDecodeSetRM71BS(index).D_DecodeMenu = 3 Then
					gDecodeRM71BS(index).Dec_DecodeNo = ""
					' Every table position is checked for each character, so a character that
					' appears twice in the 5-tone table appends two DTMF characters, one for each
					' matching position.
					For i = 1 To Len(strWork)
						For j = 1 To Len(mstr5ToneTable)
							If Mid(strWork, i, 1) = Mid(mstr5ToneTable, j, 1) Then
								gDecodeRM71BS(index).Dec_DecodeNo = gDecodeRM71BS(index).Dec_DecodeNo & Mid(mstrDTMFTable, j, 1)
							End If
						Next 
					Next 
				Else
					' Other menus keep the raw hex text unchanged.
					gDecodeRM71BS(index).Dec_DecodeNo = strWork
				End If
				'デコード情報設定
				'ビープ時間
				gDecodeRM71BS(index).Dec_BeepTime = VB6.GetItemString(cboBeepTime, CInt(mtypDecodeSetRM71BS(index).D_BeepTime))
				' Menus other than 0 and 3 skip both branches and leave Dec_GroupNo unchanged.
				If mtypDecodeSetRM71BS(index).D_DecodeMenu = 0 Then
					'5トーングループナンバー
					gDecodeRM71BS(index).Dec_GroupNo = VB6.GetItemString(cboGroupNo, CInt(mtypDecodeSetRM71BS(index).D_5TonGroupNo))
				ElseIf mtypDecodeSetRM71BS(index).D_DecodeMenu = 3 Then
					'DTMFグループナンバー
					gDecodeRM71BS(index).Dec_GroupNo = VB6.GetItemString(cboGroupNo, CInt(mtypDecodeSetRM71BS(index).D_DtmfGroupNo))
				End If
				'グループモード
				gDecodeRM71BS(index).Dec_GroupMode = VB6.GetItemString(updGroupMode, gbytMemoryMap(517 + mGROUP_DATA * index) And 1)
				'グループダイジット
				gDecodeRM71BS(index).Dec_GroupDigit = VB6.GetItemString(cboGroupDigit, gbytMemoryMap(567 + mGROUP_DATA * index))
				'モニター/アウトモード
				gDecodeRM71BS(index).Dec_MonitorOutMode = VB6.GetItemString(cboMonitorOutMode, gbytMemoryMap(580 + mGROUP_DATA * index))
				'アンサーバック設定
				'アンサーバックナンバー
				gDecodeRM71BS(index).Dec_AnswerNo = ""
				strWork = ""
				' The answer-back field starts 32 bytes after the decode number, at 688 to 695 for
				' group 0 and 1072 to 1079 for group 1.
				start_adrs = 688 + mGROUP_DATA * index
				end_adrs = 695 + mGROUP_DATA * index
				For i = start_adrs To end_adrs
					If gbytMemoryMap(i) = &HFF Then
						Exit For
					End If
					strWork = strWork & Hex(gbytMemoryMap(i))
				Next 
				' The answer-back number is never remapped, even under menu 3.
				gDecodeRM71BS(index).Dec_AnswerNo = strWork
				'アンサーバック設定
				'アンサーバックタイム
				gDecodeRM71BS(index).Dec_AnswerTime = VB6.GetItemString(cboAnswerTime, gbytMemoryMap(584 + mGROUP_DATA * index))
				'リセット
				'オート・リセットタイム
				gDecodeRM71BS(index).Dec_AutoResetTime = gbytMemoryMap(582 + mGROUP_DATA * index)
				'オートリセットモード
				gDecodeRM71BS(index).Dec_AutoResetMode = VB6.GetItemString(cboAutoResetMode, gbytMemoryMap(581 + mGROUP_DATA * index))
				'リセットナンバー
				gDecodeRM71BS(index).Dec_ResetNo = VB6.GetItemString(cboResetNo, gbytMemoryMap(583 + mGROUP_DATA * index))
				'デコード情報
				'ディスプレイダイジットモード
				gDecodeRM71BS(index).Dec_DisplayDigit = VB6.GetItemString(cboDisplayDigit, gbytMemoryMap(585 + mGROUP_DATA * index))
				'ファイキ＝ディスプレイダイジットナンバー
				gDecodeRM71BS(index).Dec_FixDisplayDigit = ""
				strWork = ""
				' The fixed display number uses the eight bytes at 704 to 711 in group 0, read
				' with the same &HFF stop rule.
				start_adrs = 704 + mGROUP_DATA * index
				end_adrs = 711 + mGROUP_DATA * index
				For i = start_adrs To end_adrs
					If gbytMemoryMap(i) = &HFF Then
						Exit For
					End If
					strWork = strWork & Hex(gbytMemoryMap(i))
				Next 
				gDecodeRM71BS(index).Dec_FixDisplayDigit = strWork
				'リミテッドデコード
				gDecodeRM71BS(index).Dec_LimitedDecode = VB6.GetItemString(updLimitedDecode, (gbytMemoryMap(517 + mGROUP_DATA * index) And &H2) / &H2)
				'ANI−Reseive
				gDecodeRM71BS(index).Dec_AniReceive = VB6.GetItemString(updAniReceive, (gbytMemoryMap(517 + mGROUP_DATA * index) And &H4) / &H4)
				'ANI−DisplayDIJIT
				gDecodeRM71BS(index).Dec_AniDisplayDigit = VB6.GetItemString(cboAniDisplayDigit, gbytMemoryMap(586 + mGROUP_DATA * index))
				'EMG-Callreceive
				gDecodeRM71BS(index).Dec_EmgCallReceive = VB6.GetItemString(updCallReceive, (gbytMemoryMap(518 + mGROUP_DATA * index) And &H2) / &H2)
				'EMG-receiveディジット
				gDecodeRM71BS(index).Dec_EmgReceive = VB6.GetItemString(cboEmgReceiveDigit, gbytMemoryMap(590 + mGROUP_DATA * index))
				'キル設定
				'キルナンバー
				gDecodeRM71BS(index).Dec_KillNo = ""
				strWork = ""
				' The kill number lies between the answer-back field and the fixed display field,
				' at 696 to 703 in group 0.
				start_adrs = 696 + mGROUP_DATA * index
				end_adrs = 703 + mGROUP_DATA * index
				For i = start_adrs To end_adrs
					If gbytMemoryMap(i) = &HFF Then
						Exit For
					End If
					strWork = strWork & Hex(gbytMemoryMap(i))
				Next 
				' As with the decode number, only menu 3 remaps the kill number through the two
				' tables.
				If mtypDecodeSetRM71BS(index).D_DecodeMenu = 3 Then
					gDecodeRM71BS(index).Dec_KillNo = ""
					For i = 1 To Len(strWork)
						For j = 1 To Len(mstr5ToneTable)
							If Mid(strWork, i, 1) = Mid(mstr5ToneTable, j, 1) Then
								gDecodeRM71BS(index).Dec_KillNo = gDecodeRM71BS(index).Dec_KillNo & Mid(mstrDTMFTable, j, 1)
							End If
						Next 
					Next 
				Else
					gDecodeRM71BS(index).Dec_KillNo = strWork
				End If
				'キルステータス
				gDecodeRM71BS(index).Dec_KillStatus = labKillStatus.Text
			Next
		Else
			'デコードナンバー
			gDecode.Dec_DecodeNo = ""
			strWork = ""
			If gstrRadioSelect = 0 Then
				' Each byte holds two digits, low nibble first. Example: &H21 gives "12". Four
				' bytes always give eight characters, with no terminator check.
				For i = 212 To 215
					strWork = strWork & Hex(gbytMemoryMap(i) And &HF)
					strWork = strWork & Hex((gbytMemoryMap(i) And &HF0) / 16)
				Next 
				If mtypDecodeSet.D_DecodeMenu = 3 Then
					gDecode.Dec_DecodeNo = ""
					For i = 1 To Len(strWork)
						For j = 1 To Len(mstr5ToneTable)
							If Mid(strWork, i, 1) = Mid(mstr5ToneTable, j, 1) Then
								gDecode.Dec_DecodeNo = gDecode.Dec_DecodeNo & Mid(mstrDTMFTable, j, 1)
							End If
						Next 
					Next 
				Else
					gDecode.Dec_DecodeNo = strWork
				End If
			Else
				' For the other radio types the decode number is in bytes 830 to 833, with no &HFF
				' stop, so it always has eight characters.
				For i = 830 To 833
					strWork = strWork & Hex(gbytMemoryMap(i) And &HF)
					' The masked value is a multiple of 16, so dividing by 16 is exact and Hex
					' receives a whole number from 0 to 15; &HA5 gives "5" then "A".
					strWork = strWork & Hex((gbytMemoryMap(i) And &HF0) / 16)
				Next 
				' For these models, menus 3 and 4 both use the DTMF remapping.
				If mtypDecodeSet.D_DecodeMenu = 3 Or mtypDecodeSet.D_DecodeMenu = 4 Then
					gDecode.Dec_DecodeNo = ""
					For i = 1 To Len(strWork)
						For j = 1 To Len(mstr5ToneTable)
							If Mid(strWork, i, 1) = Mid(mstr5ToneTable, j, 1) Then
								gDecode.Dec_DecodeNo = gDecode.Dec_DecodeNo & Mid(mstrDTMFTable, j, 1)
							End If
						Next 
					Next 
				Else
					' Menus other than 3 and 4 keep the digits as read.
					gDecode.Dec_DecodeNo = strWork
				End If
			End If
			'デコード情報設定
			If gstrRadioSelect = 0 Then
				gDecode.Dec_BeepTime = VB6.GetItemString(cboBeepTime, mtypDecodeSet.D_BeepTime)
				If mtypDecodeSet.D_DecodeMenu = 0 Then
					gDecode.Dec_GroupNo = VB6.GetItemString(cboGroupNo, mtypDecodeSet.D_5TonGroupNo)
				ElseIf mtypDecodeSet.D_DecodeMenu = 3 Then 
					gDecode.Dec_GroupNo = VB6.GetItemString(cboGroupNo, mtypDecodeSet.D_DtmfGroupNo)
				End If
				' Bit 5 alone, giving 0 or 1.
				gDecode.Dec_GroupMode = VB6.GetItemString(updGroupMode, CInt((gbytMemoryMap(45) And &H20) / 32))
				' The high nibble gives an index from 0 to 15, which must exist in cboGroupDigit.
				gDecode.Dec_GroupDigit = VB6.GetItemString(cboGroupDigit, CInt((gbytMemoryMap(82) And &HF0) / 16))
				' The top two bits give an index from 0 to 3.
				gDecode.Dec_MonitorOutMode = VB6.GetItemString(cboMonitorOutMode, CInt((gbytMemoryMap(66) And &HC0) / 64))
			Else
				' For these types the beep time and group number come from the loaded settings,
				' not from the memory map.
				gDecode.Dec_BeepTime = VB6.GetItemString(cboBeepTime, mtypDecodeSet.D_BeepTime)
				If mtypDecodeSet.D_DecodeMenu = 0 Then
					gDecode.Dec_GroupNo = VB6.GetItemString(cboGroupNo, mtypDecodeSet.D_5TonGroupNo)
				ElseIf mtypDecodeSet.D_DecodeMenu = 3 Or mtypDecodeSet.D_DecodeMenu = 4 Then 
					gDecode.Dec_GroupNo = VB6.GetItemString(cboGroupNo, mtypDecodeSet.D_DtmfGroupNo)
				End If
				' Group mode is bit 4 of byte 847: the &H10 mask divided by 16 gives 0 or 1.
				gDecode.Dec_GroupMode = VB6.GetItemString(updGroupMode, CInt((gbytMemoryMap(847) And &H10) / 16))
				' The high nibble of byte 850 gives the group digit index, so &H3C selects item 3.
				gDecode.Dec_GroupDigit = VB6.GetItemString(cboGroupDigit, CInt((gbytMemoryMap(850) And &HF0) / 16))
				' The top two bits of byte 834 give an index from 0 to 3; &H80 gives 2.
				gDecode.Dec_MonitorOutMode = VB6.GetItemString(cboMonitorOutMode, CInt((gbytMemoryMap(834) And &HC0) / 64))
			End If
			'アンサーバック設定
			'アンサーバックナンバー
			gDecode.Dec_AnswerNo = ""
			strWork = ""
			If gstrRadioSelect = 0 Then
				For i = 216 To 219
					strWork = strWork & Hex(gbytMemoryMap(i) And &HF)
					strWork = strWork & Hex((gbytMemoryMap(i) And &HF0) / 16)
				Next 
				gDecode.Dec_AnswerNo = strWork
			Else
				' The answer-back number is read from 836 to 839 and, unlike the decode and kill
				' numbers, is never remapped.
				For i = 836 To 839
					strWork = strWork & Hex(gbytMemoryMap(i) And &HF)
					strWork = strWork & Hex((gbytMemoryMap(i) And &HF0) / 16)
				Next 
				gDecode.Dec_AnswerNo = strWork
			End If
			'アンサーバックタイム
			If gstrRadioSelect = 0 Then
				' The top three bits give an index from 0 to 7.
				gDecode.Dec_AnswerTime = VB6.GetItemString(cboAnswerTime, CInt((gbytMemoryMap(67) And &HE0) / 32))
				gDecode.Dec_AutoResetTime = gbytMemoryMap(85)
				' Bits 1 to 4 give an index from 0 to 15.
				gDecode.Dec_AutoResetMode = VB6.GetItemString(cboAutoResetMode, CInt((gbytMemoryMap(67) And &H1E) / 2))
				gDecode.Dec_ResetNo = VB6.GetItemString(cboResetNo, gbytMemoryMap(81) And &H3)
				gDecode.Dec_DisplayDigit = VB6.GetItemString(cboDisplayDigit, gbytMemoryMap(166) And &HF)
			Else
				' The top three bits of byte 835 give the answer time index; &HA0 gives 5.
				gDecode.Dec_AnswerTime = VB6.GetItemString(cboAnswerTime, CInt((gbytMemoryMap(835) And &HE0) / 32))
				' The auto-reset time is the raw byte value, not a list item, so any value from 0
				' to 255 is stored as is.
				gDecode.Dec_AutoResetTime = gbytMemoryMap(853)
				If gstrRadioSelect = 0 Then
					gDecode.Dec_AutoResetMode = VB6.GetItemString(cboAutoResetMode, CInt((gbytMemoryMap(835) And &H10) / 16))
				Else
					' Bits 1 to 4 of byte 835 give the auto-reset mode, sharing the byte with the
					' answer time; &HAA masked to &H0A and halved gives 5, while its top three
					' bits give answer time 5.
					gDecode.Dec_AutoResetMode = VB6.GetItemString(cboAutoResetMode, CInt((gbytMemoryMap(835) And &H1E) / 2))
				End If
				' The low two bits of byte 849 give the reset number index, 0 to 3.
				gDecode.Dec_ResetNo = VB6.GetItemString(cboResetNo, gbytMemoryMap(849) And &H3)
				If gstrRadioSelect = 0 Then
					gDecode.Dec_DisplayDigit = VB6.GetItemString(cboEmgReceiveDigit, 0)
				Else
					' The low nibble of byte 934 gives the display digit index, 0 to 15.
					gDecode.Dec_DisplayDigit = VB6.GetItemString(cboDisplayDigit, gbytMemoryMap(934) And &HF)
				End If
			End If
			'ファイキ＝ディスプレイダイジットナンバー
			gDecode.Dec_FixDisplayDigit = ""
			strWork = ""
			If gstrRadioSelect = 0 Then
				For i = 224 To 227
					strWork = strWork & Hex(gbytMemoryMap(i) And &HF)
					strWork = strWork & Hex((gbytMemoryMap(i) And &HF0) / 16)
				Next 
			Else
				' The fixed display number is read from 944 to 947 with the same nibble order and
				' is never remapped.
				For i = 944 To 947
					strWork = strWork & Hex(gbytMemoryMap(i) And &HF)
					strWork = strWork & Hex((gbytMemoryMap(i) And &HF0) / 16)
				Next 
			End If
			gDecode.Dec_FixDisplayDigit = strWork
			'リミテッドデコード
			If gstrRadioSelect = 0 Then
				gDecode.Dec_LimitedDecode = VB6.GetItemString(updLimitedDecode, CInt((gbytMemoryMap(170) And &H10) / 16))
			Else
				' Limited decode is bit 0 of byte 939, so no division is needed to get 0 or 1.
				gDecode.Dec_LimitedDecode = VB6.GetItemString(updLimitedDecode, gbytMemoryMap(939) And &H1)
				'ANI−Reseive
				gDecode.Dec_AniReceive = VB6.GetItemString(updAniReceive, CInt((gbytMemoryMap(954) And &H80) / 128))
				'ANI−DisplayDIJIT
				If gstrRadioSelect = 1 Then
					gDecode.Dec_AniDisplayDigit = VB6.GetItemString(cboAniDisplayDigit, gbytMemoryMap(958) And &H3)
				ElseIf gstrRadioSelect = 2 Then 
					gDecode.Dec_AniDisplayDigit = VB6.GetItemString(cboAniDisplayDigit, gbytMemoryMap(959) And &H7)
				End If
				'EMG-Callreceive
				gDecode.Dec_EmgCallReceive = VB6.GetItemString(updCallReceive, CInt((gbytMemoryMap(954) And &H20) / 32))
				'EMG-receiveディジット
				If gstrRadioSelect = 2 Then
					' Type 2 reads the emergency digit from byte 1007; every other type in this
					' branch reads byte 1011. Both use the low two bits, giving an index from 0 to
					' 3.
					gDecode.Dec_EmgReceive = VB6.GetItemString(cboEmgReceiveDigit, gbytMemoryMap(1007) And &H3)
				Else
					gDecode.Dec_EmgReceive = VB6.GetItemString(cboEmgReceiveDigit, gbytMemoryMap(1011) And &H3)
				End If
			End If
			'キル設定
			'キルナンバー
			gDecode.Dec_KillNo = ""
			strWork = ""
			If gstrRadioSelect = 0 Then
				For i = 220 To 223
					strWork = strWork & Hex(gbytMemoryMap(i) And &HF)
					strWork = strWork & Hex((gbytMemoryMap(i) And &HF0) / 16)
				Next 
				If mtypDecodeSet.D_DecodeMenu = 3 Then
					gDecode.Dec_KillNo = ""
					For i = 1 To Len(strWork)
						For j = 1 To Len(mstr5ToneTable)
							If Mid(strWork, i, 1) = Mid(mstr5ToneTable, j, 1) Then
								gDecode.Dec_KillNo = gDecode.Dec_KillNo & Mid(mstrDTMFTable, j, 1)
							End If
						Next 
					Next 
				Else
					gDecode.Dec_KillNo = strWork
				End If
			Else
				' The kill number is read from 840 to 843 and remapped under menus 3 and 4, the
				' same rule as the decode number.
				For i = 840 To 843
					strWork = strWork & Hex(gbytMemoryMap(i) And &HF)
					strWork = strWork & Hex((gbytMemoryMap(i) And &HF0) / 16)
				Next 
				If mtypDecodeSet.D_DecodeMenu = 3 Or mtypDecodeSet.D_DecodeMenu = 4 Then
					gDecode.Dec_KillNo = ""
					For i = 1 To Len(strWork)
						For j = 1 To Len(mstr5ToneTable)
							If Mid(strWork, i, 1) = Mid(mstr5ToneTable, j, 1) Then
								gDecode.Dec_KillNo = gDecode.Dec_KillNo & Mid(mstrDTMFTable, j, 1)
							End If
						Next 
					Next 
				Else
					gDecode.Dec_KillNo = strWork
				End If
			End If
			'キルステータス
			gDecode.Dec_KillStatus = labKillStatus.Text
			
		End If
		subSetIniData = True
		
	End Function
End Class
