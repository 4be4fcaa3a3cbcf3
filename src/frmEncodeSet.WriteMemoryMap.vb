Option Strict Off
Option Explicit On
Partial Friend Class frmEncodeSet
	Inherits System.Windows.Forms.Form
	
	'EEPROM Memory Map等の更新
	Private Sub WriteMemoryMap()
		
		'UPGRADE_WARNING: Dimension statement(s) may need to be moved or removed into proper block. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim i As Short
		' lngLower and lngUpper hold the first and last byte address of a digit block, both
		' inclusive.
		Dim lngUpper As Short
		Dim lngLower As Short
		Dim lngMode As Short
		Dim strTemp As String
		Dim j As Short
		Dim k As Short
		Dim blnBusy As Boolean
		
		' This writes the form's encode settings into gbytMemoryMap. Bit fields use
		' read-modify-write, so bits owned by other settings keep their values; whole-byte fields
		' are overwritten. The per-group layout has ten groups, each a record of mGROUP_DATA
		' bytes. A field at base address b for group j lives at b + mGROUP_DATA × j, so group 2's
		' menu is at 560 + 2 × mGROUP_DATA.
		If gstrRadioSelect = "0" Then
			For j = 0 To 9
				' Menu 0 maps to 1, 2 to 2, 4 to 3 and 6 to 4. Any other menu value leaves 0 in
				' the byte.
				lngMode = 0
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS(j).E_EncodeMenu. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				Select Case mtypEncodeSetRM71BS(j).E_EncodeMenu
					'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS().E_EncodeMenu. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					Case 0 '5=0
						lngMode = 1
						'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS().E_EncodeMenu. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					Case 2 '5=1
						lngMode = 2
						'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS().E_EncodeMenu. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					Case 4 'DTMF=0
						lngMode = 3
						'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS().E_EncodeMenu. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					Case 6 'DTMF=1
						lngMode = 4
				End Select
				'エンコードメニュー設定
				gbytMemoryMap(560 + (mGROUP_DATA * j)) = lngMode
			Next j
			For j = 0 To 9
				'5Tone設定
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS().E_5ToneSet. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(562 + (mGROUP_DATA * j)) = mtypEncodeSetRM71BS(j).E_5ToneSet
				'Value of Digit 設定
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS().E_EncodeDigit. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(569 + (mGROUP_DATA * j)) = mtypEncodeSetRM71BS(j).E_EncodeDigit
			Next j
			For j = 0 To 9
				' strTemp is cleared for each group so that digits from the previous group do not
				' carry over.
				strTemp = ""
				' '*' and '#' become the hex digits E and F so that every character can be read
				' with Val("&H" & c) below.
				For i = 1 To Len(mtypEncodeSetRM71BS(j).E_EncodeNo)
					'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS().E_EncodeNo. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					If Mid(mtypEncodeSetRM71BS(j).E_EncodeNo, i, 1) = "*" Then
						strTemp = strTemp & "E"
						'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS().E_EncodeNo. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					ElseIf Mid(mtypEncodeSetRM71BS(j).E_EncodeNo, i, 1) = "#" Then 
						strTemp = strTemp & "F"
					Else
						'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS().E_EncodeNo. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
						strTemp = strTemp & Mid(mtypEncodeSetRM71BS(j).E_EncodeNo, i, 1)
					End If
				Next 
				lngLower = 640 + (mGROUP_DATA * j)
				lngUpper = 655 + (mGROUP_DATA * j)
				i = 1
				blnBusy = False
				' Each digit gets its own byte here. After the last digit, one &HFF byte marks the
				' end. A number that fills the whole block gets no end mark, and any digits past
				' the block are dropped. Example: "12*" in the 16-byte block gives 01 02 0E FF 00
				' 00 and so on.
				For k = lngLower To lngUpper
					If Not blnBusy Then
						If i - 1 < Len(strTemp) Then
							gbytMemoryMap(k) = Val("&H" & Mid(strTemp, i, 1))
						Else
							gbytMemoryMap(k) = &HFF
							' Once the end mark is written, blnBusy stays True, so every later
							' byte in the block is zeroed.
							blnBusy = True
						End If
					Else
						' Bytes after the end mark are zeroed so that a shorter number does not
						' leave digits from an earlier, longer one in the image.
						gbytMemoryMap(k) = 0
					End If
					i = i + 1
				Next k
			Next j
			For j = 0 To 9
				' The stored byte is the table entry for the selected index, not the index itself.
				' The index must lie within the bounds of mint5TonTonePeriod and
				' mintDtmfTonePeriod.
				gbytMemoryMap(563 + (mGROUP_DATA * j)) = mint5TonTonePeriod(CInt(mtypEncodeSetRM71BS(j).E_5TonTonePeriod))
				gbytMemoryMap(564 + (mGROUP_DATA * j)) = mintDtmfTonePeriod(CInt(mtypEncodeSetRM71BS(j).E_DtmfTonePeriod))
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS().E_EncodeDelay. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(570 + (mGROUP_DATA * j)) = mtypEncodeSetRM71BS(j).E_EncodeDelay
				'最初のトーン時間
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS().E_FirstToneTime. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(571 + (mGROUP_DATA * j)) = mtypEncodeSetRM71BS(j).E_FirstToneTime
				' リピートトーン回数
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS().E_RepeatToneNo. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(572 + (mGROUP_DATA * j)) = mtypEncodeSetRM71BS(j).E_RepeatToneNo
				' コーリングタイム
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS().E_CallingTime. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(573 + (mGROUP_DATA * j)) = mtypEncodeSetRM71BS(j).E_CallingTime
				
				'エンコードフォーマット
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS(j).E_EncodeFormat. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(568 + (mGROUP_DATA * j)) = mtypEncodeSetRM71BS(j).E_EncodeFormat
				'エンコード時のポーズ時間
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS().E_APauseTime. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(574 + (mGROUP_DATA * j)) = mtypEncodeSetRM71BS(j).E_APauseTime
				
			Next j
			For j = 0 To 9
				strTemp = ""
				For i = 1 To Len(mtypEncodeSetRM71BS(j).E_REncodeNo)
					'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS().E_REncodeNo. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					If Mid(mtypEncodeSetRM71BS(j).E_REncodeNo, i, 1) = "*" Then
						strTemp = strTemp & "E"
						'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS().E_REncodeNo. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					ElseIf Mid(mtypEncodeSetRM71BS(j).E_REncodeNo, i, 1) = "#" Then 
						strTemp = strTemp & "F"
					Else
						'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS().E_REncodeNo. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
						strTemp = strTemp & Mid(mtypEncodeSetRM71BS(j).E_REncodeNo, i, 1)
					End If
				Next 
				lngLower = 672 + (mGROUP_DATA * j)
				lngUpper = 679 + (mGROUP_DATA * j)
				i = 1
				blnBusy = False
				' The reply number block is only 8 bytes (672-679). Up to 7 digits leave room for
				' the &HFF end mark, and an 8th digit fills the block.
				For k = lngLower To lngUpper
					If Not blnBusy Then
						If i - 1 < Len(strTemp) Then
							gbytMemoryMap(k) = Val("&H" & Mid(strTemp, i, 1))
						Else
							gbytMemoryMap(k) = &HFF
							blnBusy = True
						End If
					Else
						gbytMemoryMap(k) = 0
					End If
					i = i + 1
				Next k
			Next j
			For j = 0 To 9
				' 復信のエンコードフォーマット 1stトーン
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS().E_RFirstToneTime. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(575 + (mGROUP_DATA * j)) = mtypEncodeSetRM71BS(j).E_RFirstToneTime
				' 復信のエンコードフォーマット ポーズ時間
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS().E_BPauseTime. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(576 + (mGROUP_DATA * j)) = mtypEncodeSetRM71BS(j).E_BPauseTime
			Next j
			For j = 0 To 9
				strTemp = ""
				strTemp = ""
				For i = 1 To Len(mtypEncodeSetRM71BS(j).E_AniEncodeNo)
					'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS().E_AniEncodeNo. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					If Mid(mtypEncodeSetRM71BS(j).E_AniEncodeNo, i, 1) = "*" Then
						strTemp = strTemp & "E"
						'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS().E_AniEncodeNo. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					ElseIf Mid(mtypEncodeSetRM71BS(j).E_AniEncodeNo, i, 1) = "#" Then 
						strTemp = strTemp & "F"
					Else
						'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS().E_AniEncodeNo. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
						strTemp = strTemp & Mid(mtypEncodeSetRM71BS(j).E_AniEncodeNo, i, 1)
					End If
				Next 
				lngLower = 664 + (mGROUP_DATA * j)
				lngUpper = 671 + (mGROUP_DATA * j)
				i = 1
				blnBusy = False
				' The ANI block is 664-671 and uses the same 8-byte rule and end mark.
				For k = lngLower To lngUpper
					If Not blnBusy Then
						If i - 1 < Len(strTemp) Then
							gbytMemoryMap(k) = Val("&H" & Mid(strTemp, i, 1))
						Else
							gbytMemoryMap(k) = &HFF
							blnBusy = True
						End If
					Else
						gbytMemoryMap(k) = 0
					End If
					i = i + 1
				Next k
			Next j
			
			For j = 0 To 9
				' The mode is rotated by one: 3 is stored as 0, and 0-2 are stored as 1-3.
				lngMode = CShort(mtypEncodeSetRM71BS(j).E_AniEncodeMode)
				If lngMode = 3 Then
					lngMode = 0
				Else
					lngMode = lngMode + 1
				End If
				'オートANIエンコードモード
				gbytMemoryMap(577 + (mGROUP_DATA * j)) = lngMode
				'オートＡＮＩコードのインターバル時間
				'UPGRADE_WARNING: Val has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="9B7D5ADD-D8FE-4819-A36C-6DEC3998A1CC"'
				gbytMemoryMap(578 + (mGROUP_DATA * j)) = Val(mtypEncodeSetRM71BS(j).E_AniIntervalTime)
			Next j
			' For menus 2 and 6, the emergency number is translated character by character. Each
			' character found at position k of mstrDTMFTable is replaced by the character at
			' position k of mstr5ToneTable, and characters not in the table are dropped. Other
			' menus store the text as entered, with no '*'/'#' conversion.
			For j = 0 To 9
				strTemp = ""
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS().E_EncodeMenu. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				If mtypEncodeSetRM71BS(j).E_EncodeMenu = 2 Or mtypEncodeSetRM71BS(j).E_EncodeMenu = 6 Then
					'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					For i = 1 To Len(mtypEncodeSetRM71BS(j).E_EmergencyNo)
						'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
						If i <= Len(mtypEncodeSetRM71BS(j).E_EmergencyNo) Then
							For k = 1 To Len(mstrDTMFTable)
								'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
								If Mid(mtypEncodeSetRM71BS(j).E_EmergencyNo, i, 1) = Mid(mstrDTMFTable, k, 1) Then
									strTemp = strTemp & Mid(mstr5ToneTable, k, 1)
								End If
							Next 
						Else
							Exit For
						End If
					Next 
				Else
					'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					strTemp = mtypEncodeSetRM71BS(j).E_EmergencyNo
				End If
				lngLower = 680 + (mGROUP_DATA * j)
				lngUpper = 687 + (mGROUP_DATA * j)
				i = 1
				blnBusy = False
				' The emergency block is 680-687 and uses the same one-digit-per-byte layout and
				' &HFF end mark.
				For k = lngLower To lngUpper
					If Not blnBusy Then
						If i - 1 < Len(strTemp) Then
							gbytMemoryMap(k) = Val("&H" & Mid(strTemp, i, 1))
						Else
							gbytMemoryMap(k) = &HFF
							blnBusy = True
						End If
					Else
						gbytMemoryMap(k) = 0
					End If
					i = i + 1
				Next k
			Next j
			
			For j = 0 To 9
				' This uses the same rotation as the ANI mode: 3 is stored as 0, and every other
				' value is stored plus one.
				lngMode = CShort(mtypEncodeSetRM71BS(j).E_EmergencyMode)
				If lngMode = 3 Then
					lngMode = 0
				Else
					lngMode = lngMode + 1
				End If
				gbytMemoryMap(588 + (mGROUP_DATA * j)) = lngMode
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS().E_EmergencyChannel. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				If mtypEncodeSetRM71BS(j).E_EmergencyChannel = "" Then
					' An empty channel stores 0 in both bytes. Otherwise the number is stored
					' big-endian, high byte at 632 and low byte at 633, so 300 gives &H01 and
					' &H2C. The text must convert with CLng, or the conversion throws.
					gbytMemoryMap(632 + (mGROUP_DATA * j)) = 0
					gbytMemoryMap(633 + (mGROUP_DATA * j)) = 0
				Else
					'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS().E_EmergencyChannel. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					gbytMemoryMap(632 + (mGROUP_DATA * j)) = CByte((CLng(mtypEncodeSetRM71BS(j).E_EmergencyChannel) And 65280) / &H100)
					'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS().E_EmergencyChannel. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					gbytMemoryMap(633 + (mGROUP_DATA * j)) = CLng(mtypEncodeSetRM71BS(j).E_EmergencyChannel) And 255
				End If
				' Times 0-14 are stored as 1-15, and anything from 15 up is stored as 0, so the
				' stored value always lies in 0-15.
				lngMode = CShort(mtypEncodeSetRM71BS(j).E_EmergencyTime)
				If lngMode >= 15 Then
					lngMode = 0
				Else
					lngMode = lngMode + 1
				End If
				gbytMemoryMap(587 + (mGROUP_DATA * j)) = lngMode
				'ジェスチャア
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS().E_EmergencyAlarm. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(589 + (mGROUP_DATA * j)) = mtypEncodeSetRM71BS(j).E_EmergencyAlarm
				'Call Repeater
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS().E_CallRepeaterNo. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(516 + (mGROUP_DATA * j)) = (gbytMemoryMap(516 + (mGROUP_DATA * j)) And &HFD) + (mtypEncodeSetRM71BS(j).E_CallRepeaterNo * 2)
				'Emergency Speaker
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS().E_EmergencySpeaker. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(518 + (mGROUP_DATA * j)) = (gbytMemoryMap(518 + (mGROUP_DATA * j)) And &HFE) + mtypEncodeSetRM71BS(j).E_EmergencySpeaker
			Next j
			
			' Byte 516 of each group packs single-bit flags: bit 0 auto ANI, bit 1 call repeater,
			' bit 2 DTMF encode, bit 3 attach decode. Each mask clears only its own bit, and the
			' value is added rather than ORed. So each flag must be 0 or 1, or it spills into the
			' neighbouring bits.
			For j = 0 To 9
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS().E_DtmfEncode. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(516 + (mGROUP_DATA * j)) = (gbytMemoryMap(516 + (mGROUP_DATA * j)) And &HFB) + (mtypEncodeSetRM71BS(j).E_DtmfEncode * 4)
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS().E_AttachDecodeNo. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(516 + (mGROUP_DATA * j)) = (gbytMemoryMap(516 + (mGROUP_DATA * j)) And &HF7) + (mtypEncodeSetRM71BS(j).E_AttachDecodeNo * 8)
			Next j
			
			For j = 0 To 9
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSetRM71BS().E_AutoANIencode. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(516 + (mGROUP_DATA * j)) = (gbytMemoryMap(516 + (mGROUP_DATA * j)) And &HFE) + CShort(mtypEncodeSetRM71BS(j).E_AutoANIencode)
			Next j
			
			For j = 0 To 9
				' Single tone stores the selected index plus one when mblnSingleTone(j) is set, so
				' 0 always means off and index 0 is stored as 1.
				lngMode = CShort(mtypEncodeSetRM71BS(j).E_SingleTone)
				If mblnSingleTone(j) Then
					gbytMemoryMap(591 + (mGROUP_DATA * j)) = lngMode + 1
				Else
					gbytMemoryMap(591 + (mGROUP_DATA * j)) = 0
				End If
			Next j
		Else
			' These are the single-set layouts. Layout 0 puts the menu, mapped as in the group
			' layout, into the low nibble of byte 42. The other layouts put the raw menu value
			' into bits 0-2 of 810, so it must lie in 0-7.
			If gstrRadioSelect = 0 Then
				lngMode = 0
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_EncodeMenu. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				Select Case mtypEncodeSet.E_EncodeMenu
					'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					Case 0 '5=0
						lngMode = 1
						'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					Case 2 '5=1
						lngMode = 2
						'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					Case 4 'DTMF=0
						lngMode = 3
						'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					Case 6 'DTMF=1
						lngMode = 4
				End Select
				'エンコードメニュー設定
				gbytMemoryMap(42) = (gbytMemoryMap(42) And &HF0) + CShort(lngMode)
			Else
				'エンコードメニュー設定
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_EncodeMenu. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(810) = (gbytMemoryMap(810) And &HF8) + mtypEncodeSet.E_EncodeMenu
			End If
			
			' The 5-tone set goes into the high nibble of 42 in layout 0, or into bits 3-5 of 810
			' (mask &HC7, times 8) elsewhere. The digit count goes into the low nibble of 76 or
			' 844.
			If gstrRadioSelect = 0 Then
				'5Tone設定
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_5ToneSet. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(42) = (gbytMemoryMap(42) And &HF) + (mtypEncodeSet.E_5ToneSet * &H10)
				'Value of Digit 設定
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_EncodeDigit. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(76) = (gbytMemoryMap(76) And &HF0) + mtypEncodeSet.E_EncodeDigit
			Else
				'5Tone設定
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_5ToneSet. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(810) = (gbytMemoryMap(810) And &HC7) + (mtypEncodeSet.E_5ToneSet * 8)
				'Value of Digit 設定
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_EncodeDigit. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(844) = (gbytMemoryMap(844) And &HF0) + mtypEncodeSet.E_EncodeDigit
			End If
			
			' In the single-set layouts, menus 2 and 6 translate each digit: a character found at
			' position k of mstrDTMFTable becomes the character at position k of mstr5ToneTable.
			' Characters missing from the table are dropped. Other menus keep the text as entered.
			' There is no '*'/'#' to E/F step in this layout.
			strTemp = ""
			'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_EncodeMenu. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If mtypEncodeSet.E_EncodeMenu = 2 Or mtypEncodeSet.E_EncodeMenu = 6 Then
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				For i = 1 To Len(mtypEncodeSet.E_EncodeNo)
					For k = 1 To Len(mstrDTMFTable)
						'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
						If Mid(mtypEncodeSet.E_EncodeNo, i, 1) = Mid(mstrDTMFTable, k, 1) Then
							strTemp = strTemp & Mid(mstr5ToneTable, k, 1)
						End If
					Next 
				Next 
			Else
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				strTemp = mtypEncodeSet.E_EncodeNo
			End If
			' The encode number is written only for layouts 0 and 1. Other layouts leave these
			' bytes as they were.
			If gstrRadioSelect = 1 Then
				i = 1
				' Layout 1 splits the encode number into two runs. Digits 1-8 go two per byte into
				' 812-815, low nibble first, so "1234" becomes &H21 then &H43.
				For j = 812 To 815
					gbytMemoryMap(j) = Val("&H" & Mid(strTemp, i, 1))
					gbytMemoryMap(j) = gbytMemoryMap(j) + (Val("&H" & Mid(strTemp, i + 1, 1)) * &H10)
					i = i + 2
				Next j
				' Digit 9 goes into the high nibble of 970, and the low nibble of 970 is kept.
				' Bytes 971-973 then take digits 10-15 in pairs. This loop starts with i at 9, so
				' 971 holds digits 10 and 11, and layout 1 keeps 15 digits in all.
				For j = 970 To 973
					If j = 970 Then
						gbytMemoryMap(j) = (gbytMemoryMap(j) And &HF) + (Val("&H" & Mid(strTemp, i, 1)) * &H10)
						i = i + 1
					Else
						gbytMemoryMap(j) = Val("&H" & Mid(strTemp, i, 1))
						gbytMemoryMap(j) = gbytMemoryMap(j) + (Val("&H" & Mid(strTemp, i + 1, 1)) * &H10)
						i = i + 2
					End If
				Next j
			ElseIf gstrRadioSelect = 0 Then 
				i = 1
				' Layout 0 packs up to 16 digits, two per byte, into 192-199, low nibble first.
				' Mid past the end of the text returns an empty string for the missing digits.
				For j = 192 To 199
					gbytMemoryMap(j) = Val("&H" & Mid(strTemp, i, 1))
					gbytMemoryMap(j) = gbytMemoryMap(j) + (Val("&H" & Mid(strTemp, i + 1, 1)) * &H10)
					i = i + 2
				Next j
			End If
			
			'tonePear
			If gstrRadioSelect = 0 Then
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_5TonTonePeriod. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(84) = mint5TonTonePeriod(CInt(mtypEncodeSet.E_5TonTonePeriod))
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_DtmfTonePeriod. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(191) = mintDtmfTonePeriod(CInt(mtypEncodeSet.E_DtmfTonePeriod))
				
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_EncodeDelay. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(43) = (gbytMemoryMap(43) And &HF0) + mtypEncodeSet.E_EncodeDelay
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_FirstToneTime. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(43) = (gbytMemoryMap(43) And &HF) + (mtypEncodeSet.E_FirstToneTime * &H10)
				
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_RepeatToneNo. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(78) = (gbytMemoryMap(78) And &HF) + (mtypEncodeSet.E_RepeatToneNo * &H10)
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_CallingTime. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(76) = (gbytMemoryMap(76) And &HCF) + (mtypEncodeSet.E_CallingTime * &H10)
				
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_EncodeFormat. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(185) = (gbytMemoryMap(185) And &H0) + mtypEncodeSet.E_EncodeFormat
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_APauseTime. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(77) = (gbytMemoryMap(77) And &HFC) + mtypEncodeSet.E_APauseTime
			Else
				' tone Pear
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_5TonTonePeriod. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(852) = mint5TonTonePeriod(CInt(mtypEncodeSet.E_5TonTonePeriod))
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_DtmfTonePeriod. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(960) = mintDtmfTonePeriod(CInt(mtypEncodeSet.E_DtmfTonePeriod))
				
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_EncodeDelay. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(811) = (gbytMemoryMap(811) And &HF0) + mtypEncodeSet.E_EncodeDelay
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_FirstToneTime. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(811) = (gbytMemoryMap(811) And &HF) + (mtypEncodeSet.E_FirstToneTime * &H10)
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_RepeatToneNo. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(846) = (gbytMemoryMap(846) And &HF) + (mtypEncodeSet.E_RepeatToneNo * &H10)
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_CallingTime. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(844) = (gbytMemoryMap(844) And &HCF) + (mtypEncodeSet.E_CallingTime * &H10)
				
				If gstrRadioSelect = 0 Then
					'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_EncodeFormat. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					gbytMemoryMap(844) = (gbytMemoryMap(844) And &H3F) + (mtypEncodeSet.E_EncodeFormat * &H40)
				Else
					'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_EncodeFormat. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					gbytMemoryMap(953) = (gbytMemoryMap(953) And &HF8) + mtypEncodeSet.E_EncodeFormat
				End If
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_APauseTime. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(845) = (gbytMemoryMap(845) And &HFC) + mtypEncodeSet.E_APauseTime
			End If
			
			strTemp = ""
			'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_EncodeMenu. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If mtypEncodeSet.E_EncodeMenu = 2 Or mtypEncodeSet.E_EncodeMenu = 6 Then
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				For i = 1 To Len(mtypEncodeSet.E_REncodeNo)
					'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					For k = 1 To Len(mstrDTMFTable)
						'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
						If Mid(mtypEncodeSet.E_REncodeNo, i, 1) = Mid(mstrDTMFTable, k, 1) Then
							strTemp = strTemp & Mid(mstr5ToneTable, k, 1)
						End If
					Next 
				Next 
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_EncodeMenu. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			ElseIf mtypEncodeSet.E_EncodeMenu = 7 Then 
				' Menu 7 forces "FFFFFFFF", which fills all four bytes with &HFF (F + F × &H10).
				' Only the reply and ANI numbers have this case; the encode and emergency numbers
				' do not.
				strTemp = "FFFFFFFF"
			Else
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_REncodeNo. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				strTemp = mtypEncodeSet.E_REncodeNo
			End If
			' The reply number takes four bytes, so eight digits at most, low nibble first:
			' 204-207 in layout 0 and 820-823 elsewhere.
			i = 1
			If gstrRadioSelect = 0 Then
				For j = 204 To 207
					gbytMemoryMap(j) = Val("&H" & Mid(strTemp, i, 1)) + (Val("&H" & Mid(strTemp, i + 1, 1)) * &H10)
					i = i + 2
				Next j
			Else
				For j = 820 To 823
					gbytMemoryMap(j) = Val("&H" & Mid(strTemp, i, 1)) + (Val("&H" & Mid(strTemp, i + 1, 1)) * &H10)
					i = i + 2
				Next j
			End If
			
			' The reply first tone goes into the high nibble of 77 or 845. B pause goes into bits
			' 0-1 of 78 or 846, beside the repeat count already written to the high nibble of the
			' same byte.
			If gstrRadioSelect = 0 Then 
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_RFirstToneTime. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(77) = (gbytMemoryMap(77) And &HF) + (mtypEncodeSet.E_RFirstToneTime * &H10)
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_BPauseTime. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(78) = (gbytMemoryMap(78) And &HFC) + mtypEncodeSet.E_BPauseTime
			Else
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_RFirstToneTime. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(845) = (gbytMemoryMap(845) And &HF) + (mtypEncodeSet.E_RFirstToneTime * &H10)
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_BPauseTime. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(846) = (gbytMemoryMap(846) And &HFC) + mtypEncodeSet.E_BPauseTime
			End If
			
			strTemp = ""
			'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_EncodeMenu. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If mtypEncodeSet.E_EncodeMenu = 2 Or mtypEncodeSet.E_EncodeMenu = 6 Then
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				For i = 1 To Len(mtypEncodeSet.E_AniEncodeNo)
					'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					For k = 1 To Len(mstrDTMFTable)
						'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
						If Mid(mtypEncodeSet.E_AniEncodeNo, i, 1) = Mid(mstrDTMFTable, k, 1) Then
							strTemp = strTemp & Mid(mstr5ToneTable, k, 1)
						End If
					Next 
				Next 
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_EncodeMenu. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			ElseIf mtypEncodeSet.E_EncodeMenu = 7 Then 
				strTemp = "FFFFFFFF"
			Else
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_AniEncodeNo. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				strTemp = mtypEncodeSet.E_AniEncodeNo
			End If
			' The ANI number uses the same packing, in 200-203 for layout 0 and 816-819 elsewhere.
			i = 1
			If gstrRadioSelect = 0 Then
				For j = 200 To 203
					gbytMemoryMap(j) = Val("&H" & Mid(strTemp, i, 1)) + (Val("&H" & Mid(strTemp, i + 1, 1)) * &H10)
					i = i + 2
				Next j
			Else
				For j = 816 To 819
					gbytMemoryMap(j) = Val("&H" & Mid(strTemp, i, 1)) + (Val("&H" & Mid(strTemp, i + 1, 1)) * &H10)
					i = i + 2
				Next j
			End If
			
			' Layout 0 rotates the ANI mode (3 to 0, others plus one) before storing it. The other
			' layouts store the raw mode in bits 2-3 of 845, so there it must lie in 0-3.
			If gstrRadioSelect = 0 Then 
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_AniEncodeMode. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				lngMode = mtypEncodeSet.E_AniEncodeMode
				If lngMode = 3 Then
					lngMode = 0
				Else
					lngMode = lngMode + 1
				End If
				' In layout 0, byte 77 holds three fields: A pause in bits 0-1, ANI mode in bits
				' 2-3 and reply first tone in bits 4-7. Each write masks only its own bits, so the
				' order of these writes does not matter.
				gbytMemoryMap(77) = (gbytMemoryMap(77) And &HF3) + (lngMode * 4)
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_AniIntervalTime. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(247) = Val(mtypEncodeSet.E_AniIntervalTime)
			Else
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_AniEncodeMode. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(845) = (gbytMemoryMap(845) And &HF3) + (mtypEncodeSet.E_AniEncodeMode * 4)
				' Layout 2 keeps the ANI interval at 995; the other non-zero layouts keep it at
				' 1015.
				If gstrRadioSelect = 2 Then
					'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_AniIntervalTime. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					gbytMemoryMap(995) = Val(mtypEncodeSet.E_AniIntervalTime)
				Else
					'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_AniIntervalTime. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					gbytMemoryMap(1015) = Val(mtypEncodeSet.E_AniIntervalTime)
				End If
			End If
			
			strTemp = ""
			'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_EncodeMenu. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If mtypEncodeSet.E_EncodeMenu = 2 Or mtypEncodeSet.E_EncodeMenu = 6 Then
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				For i = 1 To Len(mtypEncodeSet.E_EmergencyNo)
					'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					For k = 1 To Len(mstrDTMFTable)
						'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
						If Mid(mtypEncodeSet.E_EmergencyNo, i, 1) = Mid(mstrDTMFTable, k, 1) Then
							strTemp = strTemp & Mid(mstr5ToneTable, k, 1)
						End If
					Next 
				Next 
			Else
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_EmergencyNo. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				strTemp = mtypEncodeSet.E_EmergencyNo
			End If
			' The emergency number uses the same packing, eight digits at most, in 208-211 for
			' layout 0 and 824-827 elsewhere.
			i = 1
			If gstrRadioSelect = 0 Then
				For j = 208 To 211
					gbytMemoryMap(j) = Val("&H" & Mid(strTemp, i, 1)) + (Val("&H" & Mid(strTemp, i + 1, 1)) * &H10)
					i = i + 2
				Next j
			Else
				For j = 824 To 827
					gbytMemoryMap(j) = Val("&H" & Mid(strTemp, i, 1)) + (Val("&H" & Mid(strTemp, i + 1, 1)) * &H10)
					i = i + 2
				Next j
			End If
			
			If gstrRadioSelect = 0 Then 
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_EmergencyMode. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				lngMode = mtypEncodeSet.E_EmergencyMode
				If lngMode = 3 Then
					lngMode = 0
				Else
					lngMode = lngMode + 1
				End If
				' In layout 0, byte 62 holds the emergency time in bits 0-3, the mode in bits 4-5
				' and the alarm in bits 6-7.
				gbytMemoryMap(62) = (gbytMemoryMap(62) And &HCF) + (lngMode * &H10)
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_EmergencyChannel. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				If mtypEncodeSet.E_EmergencyChannel = "" Then
					' Layout 0 stores an empty channel as 0. The other layouts use &HFF at 828.
					gbytMemoryMap(38) = 0
				Else
					'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_EmergencyChannel. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					gbytMemoryMap(38) = mtypEncodeSet.E_EmergencyChannel
				End If
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_EmergencyTime. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				lngMode = mtypEncodeSet.E_EmergencyTime
				' This uses the same mapping as the group layout. 0-14 become 1-15, and 15 and
				' above become 0, so the value fits the low nibble of byte 62 that the mask &HF0
				' leaves free.
				If lngMode >= 15 Then
					lngMode = 0
				Else
					lngMode = lngMode + 1
				End If
				gbytMemoryMap(62) = (gbytMemoryMap(62) And &HF0) + lngMode
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_EmergencyAlarm. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(62) = (gbytMemoryMap(62) And &H3F) + (mtypEncodeSet.E_EmergencyAlarm * &H40)
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_CallRepeaterNo. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(170) = (gbytMemoryMap(170) And &HDF) + (mtypEncodeSet.E_CallRepeaterNo * &H20)
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_EmergencySpeaker. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(63) = (gbytMemoryMap(63) And &HFE) + mtypEncodeSet.E_EmergencySpeaker
				
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_EmergencyKeyTime. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(90) = Val(mtypEncodeSet.E_EmergencyKeyTime) * 10
			Else
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_EmergencyMode. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(846) = (gbytMemoryMap(846) And &HF3) + (mtypEncodeSet.E_EmergencyMode * 4)
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_EmergencyChannel. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				If mtypEncodeSet.E_EmergencyChannel = "" Then
					' An empty channel is stored as &HFF here, unlike the 0 used by layout 0.
					gbytMemoryMap(828) = &HFF
				Else
					'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_EmergencyChannel. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					gbytMemoryMap(828) = mtypEncodeSet.E_EmergencyChannel
				End If
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_EmergencyTime. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(829) = (gbytMemoryMap(829) And &HF0) + mtypEncodeSet.E_EmergencyTime
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_EmergencyAlarm. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(849) = (gbytMemoryMap(849) And &HF3) + (mtypEncodeSet.E_EmergencyAlarm * 4)
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_CallRepeaterNo. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(935) = (gbytMemoryMap(935) And &HFE) + mtypEncodeSet.E_CallRepeaterNo
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_TransferChannel. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				If mtypEncodeSet.E_TransferChannel = "" Then
					' An empty transfer channel is also stored as &HFF.
					gbytMemoryMap(936) = &HFF
				Else
					'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_TransferChannel. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					gbytMemoryMap(936) = mtypEncodeSet.E_TransferChannel
				End If
				' Only layout 1 writes the emergency speaker bit, bit 0 of 959.
				If gstrRadioSelect = 1 Then
					'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_EmergencySpeaker. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					gbytMemoryMap(959) = (gbytMemoryMap(959) And &HFE) + mtypEncodeSet.E_EmergencySpeaker
				End If
			End If
			
			' The transfer number and LCD clear exist only in layout 1. The transfer number takes
			' eight digits in 948-951, two per byte, low nibble first; LCD clear is bit 0 of 954.
			If gstrRadioSelect = 1 Then
				strTemp = ""
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_EncodeMenu. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				If mtypEncodeSet.E_EncodeMenu = 2 Or mtypEncodeSet.E_EncodeMenu = 6 Then
					'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					For i = 1 To Len(mtypEncodeSet.E_TransferNo)
						'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
						For k = 1 To Len(mstrDTMFTable)
							'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
							If Mid(mtypEncodeSet.E_TransferNo, i, 1) = Mid(mstrDTMFTable, k, 1) Then
								strTemp = strTemp & Mid(mstr5ToneTable, k, 1)
							End If
						Next 
					Next 
				Else
					'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_TransferNo. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					strTemp = mtypEncodeSet.E_TransferNo
				End If
				
				i = 1
				For j = 948 To 951
					gbytMemoryMap(j) = Val("&H" & Mid(strTemp, i, 1)) + (Val("&H" & Mid(strTemp, i + 1, 1)) * &H10)
					i = i + 2
				Next j
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_LcdClearbyPtt. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(954) = (gbytMemoryMap(954) And &HFE) + mtypEncodeSet.E_LcdClearbyPtt
			End If
			
			
			' DTMF encode is bit 2 and attach decode is bit 6, of byte 186 in layout 0 or byte 954
			' elsewhere. In 954, bit 0 is the LCD clear flag written just above, and these masks
			' keep it.
			If gstrRadioSelect = 0 Then 
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_DtmfEncode. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(186) = (gbytMemoryMap(186) And &HFB) + (mtypEncodeSet.E_DtmfEncode * 4)
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_AttachDecodeNo. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(186) = (gbytMemoryMap(186) And &HBF) + (mtypEncodeSet.E_AttachDecodeNo * &H40)
			Else
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_DtmfEncode. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(954) = (gbytMemoryMap(954) And &HFB) + (mtypEncodeSet.E_DtmfEncode * 4)
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_AttachDecodeNo. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(954) = (gbytMemoryMap(954) And &HBF) + (mtypEncodeSet.E_AttachDecodeNo * &H40)
			End If
			'UPGRADE_WARNING: Couldn't resolve default property of object gstrRadioSelect. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If gstrRadioSelect = 2 Then
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_AutoANIencode. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				gbytMemoryMap(844) = (gbytMemoryMap(844) And &HFE) + mtypEncodeSet.E_AutoANIencode
			End If
			
			If gstrRadioSelect = 0 Then
				'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_SingleTone. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				lngMode = mtypEncodeSet.E_SingleTone
				' Any check state other than Unchecked, including Indeterminate, counts as on.
				If Not chkSingleTone.CheckState = System.Windows.Forms.CheckState.Unchecked Then
					' Layout 0 stores the index plus one in bits 5-7 of byte 79, so index 2 gives
					' 3 × &H20 = &H60. Unchecked stores 0 there. The low five bits are kept in
					' both cases.
					lngMode = (lngMode + 1) * &H20
					gbytMemoryMap(79) = (gbytMemoryMap(79) And &H1F) + lngMode
				Else
					
					gbytMemoryMap(79) = (gbytMemoryMap(79) And &H1F) + 0
				End If
			Else
				' In the other single-set layouts, bit 5 of 847 is the on flag and bits 6-7 hold
				' the index. When unchecked, only bit 5 is cleared, and bits 6-7 keep the last
				' index written.
				If Not chkSingleTone.CheckState = System.Windows.Forms.CheckState.Unchecked Then 
					gbytMemoryMap(847) = (gbytMemoryMap(847) And &HDF) + &H20
					'UPGRADE_WARNING: Couldn't resolve default property of object mtypEncodeSet.E_SingleTone. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					gbytMemoryMap(847) = (gbytMemoryMap(847) And &H3F) + (mtypEncodeSet.E_SingleTone * &H40)
				Else
					
					gbytMemoryMap(847) = (gbytMemoryMap(847) And &HDF)
				End If
			End If
		End If
	End Sub
End Class
