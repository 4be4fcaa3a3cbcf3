' Decodes the radio's raw memory image in gbytMemoryMap into the display strings of the encode
' settings, filling either the ten-entry gEncodeRM71BS array or the single gEncode record. Most
' stored values are whole bytes, nibbles or bit fields used as an item index for GetItemString on
' a combo box or up/down control, so each setting becomes that control's item text. Digit numbers
' are rebuilt as hex text and, in encode menus 2 and 6, translated character by character from
' mstr5ToneTable positions into mstrDTMFTable characters. E_EncodeMenu and E_SingleTone in the
' form's settings records must be filled before this runs, and the matched tone period index is
' written back into E_5TonTonePeriod or E_DtmfTonePeriod.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmEncodeSet
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Returns True on every path; nothing in the body reports a failed decode.
	''' </summary>
	Public Function subSetIniData() As Boolean
		' byte1 is reused as a memory address, a table index, a string position and a decoded item
		' number, so its value carries over between steps only where noted.
		Dim byte1, byte2, loop_start, loop_end As Short
		Dim loop_renamed As Integer
		Dim lstr As String
		
		' A string comparison with "0" selects the grouped layout: ten groups spaced mGROUP_DATA
		' bytes apart, so a field at base offset k for group n is read from k + mGROUP_DATA * n.
		If gstrRadioSelect = "0" Then
			For loop_renamed = 0 To 9
				'网络呼叫组数据
				gEncodeRM71BS(loop_renamed).Enc_5ToneSet = GetItemString(cbo5ToneSet, gbytMemoryMap(562 + mGROUP_DATA * loop_renamed))
				' These settings store the item index directly in one byte, so the byte value is
				' passed straight to GetItemString.
				gEncodeRM71BS(loop_renamed).Enc_EncodeDigit = GetItemString(cboEncodeDigit, gbytMemoryMap(569 + mGROUP_DATA * loop_renamed))
				
				gEncodeRM71BS(loop_renamed).Enc_EncodeNo = ""
				lstr = ""
				' The call number takes up to 16 bytes, one digit value per byte, and a 255 byte
				' ends it early.
				loop_start = 640 + mGROUP_DATA * loop_renamed
				loop_end = 655 + mGROUP_DATA * loop_renamed
				
				For byte1 = loop_start To loop_end
					If 255 = gbytMemoryMap(byte1) Then
						Exit For
					End If
					
					' Hex gives each byte's hex text, e.g. bytes 1, 2, 3, 255 give "123"; a byte
					' above 15 adds two characters.
					lstr = lstr & Hex(gbytMemoryMap(byte1))
				Next byte1
				
				' In menus 2 and 6 each character is found in mstr5ToneTable and replaced by the
				' character at the same position in mstrDTMFTable; characters not in the table add
				' nothing, so the result can be shorter than lstr.
				If mtypEncodeSetRM71BS(loop_renamed).E_EncodeMenu = 2 Or mtypEncodeSetRM71BS(loop_renamed).E_EncodeMenu = 6 Then
					gEncodeRM71BS(loop_renamed).Enc_EncodeNo = ""
					For byte1 = 1 To Len(lstr)
						For byte2 = 1 To Len(mstr5ToneTable)
							If (Mid(lstr, byte1, 1) = Mid(mstr5ToneTable, byte2, 1)) Then
								gEncodeRM71BS(loop_renamed).Enc_EncodeNo = gEncodeRM71BS(loop_renamed).Enc_EncodeNo & Mid(mstrDTMFTable, byte2, 1)
							End If
						Next byte2
					Next byte1
				Else
					
					gEncodeRM71BS(loop_renamed).Enc_EncodeNo = lstr
				End If
				
				' The tone period is stored as a raw value, not a list index, so it is searched
				' for in the period table of the active menu; menus other than 0, 2, 4 and 6 leave
				' Enc_TonePeriod unchanged.
				Select Case mtypEncodeSetRM71BS(loop_renamed).E_EncodeMenu
					Case 0, 4
						For byte1 = 0 To UBound(mint5TonTonePeriod)
							If mint5TonTonePeriod(byte1) = gbytMemoryMap(563 + mGROUP_DATA * loop_renamed) Then
								mtypEncodeSetRM71BS(loop_renamed).E_5TonTonePeriod = byte1
								Exit For
							End If
						Next byte1
						
						' When nothing matches, the For loop ends with byte1 at UBound + 1, which
						' selects item 0 here while E_5TonTonePeriod keeps its earlier value.
						If UBound(mint5TonTonePeriod) < byte1 Then
							gEncodeRM71BS(loop_renamed).Enc_TonePeriod = GetItemString(cboTonePeriod, 0)
						Else
							gEncodeRM71BS(loop_renamed).Enc_TonePeriod = GetItemString(cboTonePeriod, byte1)
						End If
					Case 2, 6
						For byte1 = 0 To UBound(mintDtmfTonePeriod)
							If mintDtmfTonePeriod(byte1) = gbytMemoryMap(564 + mGROUP_DATA * loop_renamed) Then
								mtypEncodeSetRM71BS(loop_renamed).E_DtmfTonePeriod = byte1
								Exit For
							End If
						Next byte1
						
						' Same fallback as the five-tone case: no match leaves byte1 past the
						' table, giving item 0 and leaving E_DtmfTonePeriod unchanged.
						If UBound(mintDtmfTonePeriod) < byte1 Then
							gEncodeRM71BS(loop_renamed).Enc_TonePeriod = GetItemString(cboTonePeriod, 0)
						Else
							gEncodeRM71BS(loop_renamed).Enc_TonePeriod = GetItemString(cboTonePeriod, byte1)
						End If
				End Select
				
				gEncodeRM71BS(loop_renamed).Enc_EncodeDelay = GetItemString(cboEncodeDelay, gbytMemoryMap(570 + mGROUP_DATA * loop_renamed))
				
				gEncodeRM71BS(loop_renamed).Enc_FirstToneTime = GetItemString(cboFrstToneTime, gbytMemoryMap(571 + mGROUP_DATA * loop_renamed))
				
				gEncodeRM71BS(loop_renamed).Enc_RepeatToneNo = GetItemString(cboRepeatToneNo, gbytMemoryMap(572 + mGROUP_DATA * loop_renamed))
				
				gEncodeRM71BS(loop_renamed).Enc_CallingTime = GetItemString(cboCallingTime, gbytMemoryMap(573 + mGROUP_DATA * loop_renamed))
				
				gEncodeRM71BS(loop_renamed).Enc_EncodeFormat = GetItemString(cboEncodeFormat, gbytMemoryMap(568 + mGROUP_DATA * loop_renamed))
				
				gEncodeRM71BS(loop_renamed).Enc_APauseTime = GetItemString(cboApauseTime, gbytMemoryMap(574 + mGROUP_DATA * loop_renamed))
				
				gEncodeRM71BS(loop_renamed).Enc_REncodeNo = ""
				lstr = ""
				' The R number, ANI number and emergency number use 8-byte blocks with the same
				' 255 terminator and menu translation as the call number.
				loop_start = 672 + mGROUP_DATA * loop_renamed
				loop_end = 679 + mGROUP_DATA * loop_renamed
				
				For byte1 = loop_start To loop_end
					If 255 = gbytMemoryMap(byte1) Then
						Exit For
					End If
					
					lstr = lstr & Hex(gbytMemoryMap(byte1))
				Next byte1
				
				If mtypEncodeSetRM71BS(loop_renamed).E_EncodeMenu = 2 Or mtypEncodeSetRM71BS(loop_renamed).E_EncodeMenu = 6 Then
					gEncodeRM71BS(loop_renamed).Enc_REncodeNo = ""
					For byte1 = 1 To Len(lstr)
						For byte2 = 1 To Len(mstr5ToneTable)
							If (Mid(lstr, byte1, 1) = Mid(mstr5ToneTable, byte2, 1)) Then
								gEncodeRM71BS(loop_renamed).Enc_REncodeNo = gEncodeRM71BS(loop_renamed).Enc_REncodeNo & Mid(mstrDTMFTable, byte2, 1)
							End If
						Next byte2
					Next byte1
				Else
					gEncodeRM71BS(loop_renamed).Enc_REncodeNo = lstr
				End If
				
				gEncodeRM71BS(loop_renamed).Enc_RFirstToneTime = GetItemString(cboRFirstToneTime, gbytMemoryMap(575 + mGROUP_DATA * loop_renamed))
				
				gEncodeRM71BS(loop_renamed).Enc_BPauseTime = GetItemString(cboBpauseTime, gbytMemoryMap(576 + mGROUP_DATA * loop_renamed))
				
				gEncodeRM71BS(loop_renamed).Enc_AniEncodeNo = ""
				lstr = ""
				loop_start = 664 + mGROUP_DATA * loop_renamed
				loop_end = 671 + mGROUP_DATA * loop_renamed
				
				For byte1 = loop_start To loop_end
					If 255 = gbytMemoryMap(byte1) Then
						Exit For
					End If
					
					lstr = lstr & Hex(gbytMemoryMap(byte1))
				Next byte1
				
				If mtypEncodeSetRM71BS(loop_renamed).E_EncodeMenu = 2 Or mtypEncodeSetRM71BS(loop_renamed).E_EncodeMenu = 6 Then
					gEncodeRM71BS(loop_renamed).Enc_AniEncodeNo = ""
					For byte1 = 1 To Len(lstr)
						For byte2 = 1 To Len(mstr5ToneTable)
							If (Mid(lstr, byte1, 1) = Mid(mstr5ToneTable, byte2, 1)) Then
								gEncodeRM71BS(loop_renamed).Enc_AniEncodeNo = gEncodeRM71BS(loop_renamed).Enc_AniEncodeNo & Mid(mstrDTMFTable, byte2, 1)
							End If
						Next byte2
					Next byte1
				Else
					gEncodeRM71BS(loop_renamed).Enc_AniEncodeNo = lstr
				End If
				
				' The stored mode is shifted down by one with 0 wrapping to the last item: 1 gives
				' item 0, 2 gives item 1, 0 gives item 3.
				byte1 = gbytMemoryMap(577 + mGROUP_DATA * loop_renamed)
				If byte1 = 0 Then
					byte1 = 3
				Else
					byte1 = byte1 - 1
				End If
				gEncodeRM71BS(loop_renamed).Enc_AniEncodeMode = GetItemString(cboAniEncodeMode, byte1)
				
				' The interval is shown as the byte's decimal value, not through a combo list.
				gEncodeRM71BS(loop_renamed).Enc_AniIntervalTime = CStr(gbytMemoryMap(578 + mGROUP_DATA * loop_renamed))
				
				gEncodeRM71BS(loop_renamed).Enc_EmergencyNo = ""
				lstr = ""
				loop_start = 680 + mGROUP_DATA * loop_renamed
				loop_end = 687 + mGROUP_DATA * loop_renamed
				
				For byte1 = loop_start To loop_end
					If 255 = gbytMemoryMap(byte1) Then
						Exit For
					End If
					
					lstr = lstr & Hex(gbytMemoryMap(byte1))
				Next byte1
				
				If mtypEncodeSetRM71BS(loop_renamed).E_EncodeMenu = 2 Or mtypEncodeSetRM71BS(loop_renamed).E_EncodeMenu = 6 Then
					gEncodeRM71BS(loop_renamed).Enc_EmergencyNo = ""
					For byte1 = 1 To Len(lstr)
						For byte2 = 1 To Len(mstr5ToneTable)
							If (Mid(lstr, byte1, 1) = Mid(mstr5ToneTable, byte2, 1)) Then
								gEncodeRM71BS(loop_renamed).Enc_EmergencyNo = gEncodeRM71BS(loop_renamed).Enc_EmergencyNo & Mid(mstrDTMFTable, byte2, 1)
							End If
						Next byte2
					Next byte1
				Else
					gEncodeRM71BS(loop_renamed).Enc_EmergencyNo = lstr
				End If
				
				byte1 = gbytMemoryMap(588 + mGROUP_DATA * loop_renamed)
				If byte1 = 0 Then
					byte1 = 3
				Else
					byte1 = byte1 - 1
				End If
				gEncodeRM71BS(loop_renamed).Enc_EmergencyMode = GetItemString(cboEmergencyMode, byte1)
				
				' The channel is a big-endian 16-bit value, e.g. bytes 1 and 4 give 1 * 256 + 4 =
				' 260; both bytes zero means no channel and yields an empty string.
				If gbytMemoryMap(632 + mGROUP_DATA * loop_renamed) = 0 And gbytMemoryMap(633 + mGROUP_DATA * loop_renamed) = 0 Then
					gEncodeRM71BS(loop_renamed).Enc_EmergencyChannel = ""
				Else
					gEncodeRM71BS(loop_renamed).Enc_EmergencyChannel = CStr(gbytMemoryMap(632 + mGROUP_DATA * loop_renamed) * 256 + gbytMemoryMap(633 + mGROUP_DATA * loop_renamed))
				End If
				
				' Same wraparound as the modes but to item 15: stored 0 gives item 15, stored 5
				' gives item 4.
				byte1 = gbytMemoryMap(587 + mGROUP_DATA * loop_renamed)
				If byte1 = 0 Then
					byte1 = 15
				Else
					byte1 = byte1 - 1
				End If
				gEncodeRM71BS(loop_renamed).Enc_EmergencyTime = GetItemString(cboEmergencyTime, byte1)
				
				gEncodeRM71BS(loop_renamed).Enc_EmergencyAlarm = GetItemString(cboEmergencyAlarm, gbytMemoryMap(589 + mGROUP_DATA * loop_renamed))
				
				
				' Byte 516 holds flags, bit 0 auto ANI, bit 1 call repeater, bit 2 DTMF encode,
				' bit 3 attach decode number; masking and dividing by the bit's value reduces each
				' to item 0 or 1.
				gEncodeRM71BS(loop_renamed).Enc_CallRepeaterNo = GetItemString(updCallRepeaterNo, (gbytMemoryMap(516 + mGROUP_DATA * loop_renamed) And &H2) / 2)
				
				' The grouped layout has no transfer or LCD clear settings, so these are set to
				' empty strings for every group.
				gEncodeRM71BS(loop_renamed).Enc_TransferChannel = ""
				gEncodeRM71BS(loop_renamed).Enc_TransferNo = ""
				gEncodeRM71BS(loop_renamed).Enc_LcdClearbyPtt = ""
				
				gEncodeRM71BS(loop_renamed).Enc_DtmfEncode = GetItemString(updDtmfEncode, (gbytMemoryMap(516 + mGROUP_DATA * loop_renamed) And &H4) / 4)
				gEncodeRM71BS(loop_renamed).Enc_AttachDecodeNo = GetItemString(updAttachDecodeNo, (gbytMemoryMap(516 + mGROUP_DATA * loop_renamed) And &H8) / 8)
				gEncodeRM71BS(loop_renamed).Enc_AutoANIencode = GetItemString(updAutoANIencode, (gbytMemoryMap(516 + mGROUP_DATA * loop_renamed) And &H1) / 1)
				gEncodeRM71BS(loop_renamed).Enc_EmergencySpeaker = GetItemString(updEmergencySpeaker, gbytMemoryMap(518 + mGROUP_DATA * loop_renamed) And &H1)
				' Byte 587 also drives Enc_EmergencyTime above; here it is divided by ten and
				' shown with one decimal, e.g. 25 gives "2.5".
				gEncodeRM71BS(loop_renamed).Enc_EmergencyKeyTime = Support.Format(gbytMemoryMap(587 + mGROUP_DATA * loop_renamed) / 10, "#0.0")
				
				' A nonzero byte 591 only switches the single tone on; the item shown comes from
				' E_SingleTone, not from this byte.
				byte1 = gbytMemoryMap(591 + mGROUP_DATA * loop_renamed)
				If byte1 = 0 Then
					gEncodeRM71BS(loop_renamed).Enc_SingleTone = "NON"
				Else
					gEncodeRM71BS(loop_renamed).Enc_SingleTone = GetItemString(cboSingleToneEncodeTime, mtypEncodeSetRM71BS(loop_renamed).E_SingleTone)
				End If
			Next loop_renamed
		Else
			'5音调组
			If gstrRadioSelect = 0 Then
				gEncode.Enc_5ToneSet = GetItemString(cbo5ToneSet, (gbytMemoryMap(&H2A) And &HF0) / 16)
				gEncode.Enc_EncodeDigit = GetItemString(cboEncodeDigit, gbytMemoryMap(&H4C) And &HF)
			Else
				' Mask &H38 keeps bits 3 to 5 and dividing by 8 shifts them down, e.g. byte &H18
				' gives item 3.
				gEncode.Enc_5ToneSet = GetItemString(cbo5ToneSet, (gbytMemoryMap(810) And &H38) / 8)
				gEncode.Enc_EncodeDigit = GetItemString(cboEncodeDigit, gbytMemoryMap(844) And &HF)
			End If
			
			gEncode.Enc_EncodeNo = ""
			lstr = ""
			' Digits are packed two per byte, low nibble first, e.g. byte &H21 gives "12"; there
			' is no terminator check, so an F nibble stays in the text as "F".
			If gstrRadioSelect = 0 Then
				' Eight bytes with the high nibble of &HC7 left out give 15 digits.
				For byte1 = &HC0 To &HC7
					lstr = lstr & Hex(gbytMemoryMap(byte1) And &HF)
					If byte1 <> &HC7 Then
						lstr = lstr & Hex((gbytMemoryMap(byte1) And &HF0) / 16)
					End If
				Next byte1
			ElseIf gstrRadioSelect = 1 Then
				' This number is split across two areas: 8 digits from &H32C to &H32F, then only
				' the high nibble of &H3CA plus both nibbles of &H3CB to &H3CD, 15 digits in all.
				For byte1 = &H32C To &H32F
					lstr = lstr & Hex(gbytMemoryMap(byte1) And &HF)
					lstr = lstr & Hex((gbytMemoryMap(byte1) And &HF0) / 16)
				Next byte1
				For byte1 = &H3CA To &H3CD
					If byte1 <> &H3CA Then
						lstr = lstr & Hex(gbytMemoryMap(byte1) And &HF)
					End If
					lstr = lstr & Hex((gbytMemoryMap(byte1) And &HF0) / 16)
				Next byte1
			End If
			' For any other selection lstr stays empty and Enc_EncodeNo remains the empty string
			' set above.
			If gstrRadioSelect = 0 Or gstrRadioSelect = 1 Then
				If mtypEncodeSet.E_EncodeMenu = 2 Or mtypEncodeSet.E_EncodeMenu = 6 Then
					gEncode.Enc_EncodeNo = ""
					For byte1 = 1 To Len(lstr)
						For byte2 = 1 To Len(mstr5ToneTable)
							If (Mid(lstr, byte1, 1) = Mid(mstr5ToneTable, byte2, 1)) Then
								gEncode.Enc_EncodeNo = gEncode.Enc_EncodeNo & Mid(mstrDTMFTable, byte2, 1)
							End If
						Next byte2
					Next byte1
				Else
					gEncode.Enc_EncodeNo = lstr
				End If
			End If
			
			Select Case mtypEncodeSet.E_EncodeMenu
				Case 0, 4
					For byte1 = 0 To UBound(mint5TonTonePeriod)
						If gstrRadioSelect = 0 Then
							' Only the low nibble of the stored byte is compared against the
							' period table.
							If mint5TonTonePeriod(byte1) = (gbytMemoryMap(&H54) And &HF) Then
								mtypEncodeSet.E_5TonTonePeriod = byte1
								Exit For
							End If
						Else
							If mint5TonTonePeriod(byte1) = (gbytMemoryMap(852) And &HF) Then
								mtypEncodeSet.E_5TonTonePeriod = byte1
								Exit For
							End If
						End If
					Next byte1
					' As in the grouped layout, a failed search leaves byte1 one past the table
					' and selects item 0.
					If byte1 > UBound(mint5TonTonePeriod) Then
						gEncode.Enc_TonePeriod = GetItemString(cboTonePeriod, 0)
					Else
						gEncode.Enc_TonePeriod = GetItemString(cboTonePeriod, byte1)
					End If
					
				Case 2, 6
					For byte1 = 0 To UBound(mintDtmfTonePeriod)
						If gstrRadioSelect = 0 Then
							If mintDtmfTonePeriod(byte1) = (gbytMemoryMap(&HBF) And &HF) Then
								mtypEncodeSet.E_DtmfTonePeriod = byte1
								Exit For
							End If
						Else
							If mintDtmfTonePeriod(byte1) = (gbytMemoryMap(960) And &HF) Then
								mtypEncodeSet.E_DtmfTonePeriod = byte1
								Exit For
							End If
						End If
					Next byte1
					If byte1 > UBound(mintDtmfTonePeriod) Then
						gEncode.Enc_TonePeriod = GetItemString(cboTonePeriod, 0)
					Else
						gEncode.Enc_TonePeriod = GetItemString(cboTonePeriod, byte1)
					End If
			End Select
			If gstrRadioSelect = 0 Then
				' Delay and first tone time share one byte: the low nibble is the delay item, the
				' high nibble divided by 16 the first tone item.
				gEncode.Enc_EncodeDelay = GetItemString(cboEncodeDelay, gbytMemoryMap(&H2B) And &HF)
				gEncode.Enc_FirstToneTime = GetItemString(cboFrstToneTime, (gbytMemoryMap(&H2B) And &HF0) / 16)
				gEncode.Enc_RepeatToneNo = GetItemString(cboRepeatToneNo, (gbytMemoryMap(78) And &HF0) / 16)
				' Bits 4 and 5 divided by 16 give an item from 0 to 3.
				gEncode.Enc_CallingTime = GetItemString(cboCallingTime, (gbytMemoryMap(&H4C) And &H30) / 16)
				gEncode.Enc_EncodeFormat = GetItemString(cboEncodeFormat, gbytMemoryMap(&HB9) And &HF)
				gEncode.Enc_APauseTime = GetItemString(cboApauseTime, gbytMemoryMap(&H4D) And &H3)
			Else
				gEncode.Enc_EncodeDelay = GetItemString(cboEncodeDelay, gbytMemoryMap(811) And &HF)
				gEncode.Enc_FirstToneTime = GetItemString(cboFrstToneTime, (gbytMemoryMap(811) And &HF0) / 16)
				gEncode.Enc_RepeatToneNo = GetItemString(cboRepeatToneNo, (gbytMemoryMap(846) And &HF0) / 16)
				gEncode.Enc_CallingTime = GetItemString(cboCallingTime, (gbytMemoryMap(844) And &H30) / 16)
				If gstrRadioSelect = 0 Then
					gEncode.Enc_EncodeFormat = GetItemString(cboEncodeFormat, (gbytMemoryMap(844) And &HC0) / 64)
				Else
					gEncode.Enc_EncodeFormat = GetItemString(cboEncodeFormat, gbytMemoryMap(953) And &H7)
				End If
				gEncode.Enc_APauseTime = GetItemString(cboApauseTime, gbytMemoryMap(845) And &H3)
			End If
			
			gEncode.Enc_REncodeNo = ""
			lstr = ""
			' The R number is a fixed 4-byte block read as 8 digits, low nibble first, with no
			' terminator.
			If gstrRadioSelect = 0 Then
				For byte1 = &HCC To &HCF
					lstr = lstr & Hex(gbytMemoryMap(byte1) And &HF)
					lstr = lstr & Hex((gbytMemoryMap(byte1) And &HF0) / 16)
				Next byte1
			Else
				For byte1 = 820 To 823
					lstr = lstr & Hex(gbytMemoryMap(byte1) And &HF)
					lstr = lstr & Hex((gbytMemoryMap(byte1) And &HF0) / 16)
				Next byte1
			End If
			If mtypEncodeSet.E_EncodeMenu = 2 Or mtypEncodeSet.E_EncodeMenu = 6 Then
				gEncode.Enc_REncodeNo = ""
				For byte1 = 1 To Len(lstr)
					For byte2 = 1 To Len(mstr5ToneTable)
						If (Mid(lstr, byte1, 1) = Mid(mstr5ToneTable, byte2, 1)) Then
							gEncode.Enc_REncodeNo = gEncode.Enc_REncodeNo & Mid(mstrDTMFTable, byte2, 1)
						End If
					Next byte2
				Next byte1
			Else
				gEncode.Enc_REncodeNo = lstr
			End If
			
			If gstrRadioSelect = 0 Then
				gEncode.Enc_RFirstToneTime = GetItemString(cboRFirstToneTime, (gbytMemoryMap(&H4D) And &HF0) / 16)
				gEncode.Enc_BPauseTime = GetItemString(cboBpauseTime, gbytMemoryMap(&H4E) And &H3)
			Else
				gEncode.Enc_RFirstToneTime = GetItemString(cboRFirstToneTime, (gbytMemoryMap(845) And &HF0) / 16)
				gEncode.Enc_BPauseTime = GetItemString(cboBpauseTime, gbytMemoryMap(846) And &H3)
			End If
			
			gEncode.Enc_AniEncodeNo = ""
			lstr = ""
			If gstrRadioSelect = 0 Then
				' The ANI number is likewise 4 bytes giving 8 digits.
				For byte1 = &HC8 To &HCB
					lstr = lstr & Hex(gbytMemoryMap(byte1) And &HF)
					lstr = lstr & Hex((gbytMemoryMap(byte1) And &HF0) / 16)
				Next byte1
			Else
				For byte1 = 816 To 819
					lstr = lstr & Hex(gbytMemoryMap(byte1) And &HF)
					lstr = lstr & Hex((gbytMemoryMap(byte1) And &HF0) / 16)
				Next byte1
			End If
			If mtypEncodeSet.E_EncodeMenu = 2 Or mtypEncodeSet.E_EncodeMenu = 6 Then
				gEncode.Enc_AniEncodeNo = ""
				For byte1 = 1 To Len(lstr)
					For byte2 = 1 To Len(mstr5ToneTable)
						If (Mid(lstr, byte1, 1) = Mid(mstr5ToneTable, byte2, 1)) Then
							gEncode.Enc_AniEncodeNo = gEncode.Enc_AniEncodeNo & Mid(mstrDTMFTable, byte2, 1)
						End If
					Next byte2
				Next byte1
			Else
				gEncode.Enc_AniEncodeNo = lstr
			End If
			
			If gstrRadioSelect = 0 Then
				' Bits 2 and 3 use the same 0-to-item-3 wraparound as the grouped layout; the
				' other branch uses those bits directly as the item.
				byte1 = (gbytMemoryMap(&H4D) And &HC) / 4
				If byte1 = 0 Then
					byte1 = 3
				Else
					byte1 = byte1 - 1
				End If
				gEncode.Enc_AniEncodeMode = GetItemString(cboAniEncodeMode, byte1)
				gEncode.Enc_AniIntervalTime = CStr(gbytMemoryMap(247))
			Else
				gEncode.Enc_AniEncodeMode = GetItemString(cboAniEncodeMode, (gbytMemoryMap(845) And &HC) / 4)
				' The ANI interval address depends on the selection: 995 for 2, 1015 otherwise.
				If gstrRadioSelect = 2 Then
					gEncode.Enc_AniIntervalTime = CStr(gbytMemoryMap(995))
				Else
					gEncode.Enc_AniIntervalTime = CStr(gbytMemoryMap(1015))
				End If
			End If
			
			gEncode.Enc_EmergencyNo = ""
			lstr = ""
			If gstrRadioSelect = 0 Then
				For byte1 = &HD0 To &HD3
					lstr = lstr & Hex(gbytMemoryMap(byte1) And &HF)
					lstr = lstr & Hex((gbytMemoryMap(byte1) And &HF0) / 16)
				Next byte1
			Else
				For byte1 = &H338 To &H33B
					lstr = lstr & Hex(gbytMemoryMap(byte1) And &HF)
					lstr = lstr & Hex((gbytMemoryMap(byte1) And &HF0) / 16)
				Next byte1
			End If
			If mtypEncodeSet.E_EncodeMenu = 2 Or mtypEncodeSet.E_EncodeMenu = 6 Then
				gEncode.Enc_EmergencyNo = ""
				For byte1 = 1 To Len(lstr)
					For byte2 = 1 To Len(mstr5ToneTable)
						If (Mid(lstr, byte1, 1) = Mid(mstr5ToneTable, byte2, 1)) Then
							gEncode.Enc_EmergencyNo = gEncode.Enc_EmergencyNo & Mid(mstrDTMFTable, byte2, 1)
						End If
					Next byte2
				Next byte1
			Else
				gEncode.Enc_EmergencyNo = lstr
			End If
			
			If gstrRadioSelect = 0 Then
				byte1 = (gbytMemoryMap(62) And &H30) / 16
				If byte1 = 0 Then
					byte1 = 3
				Else
					byte1 = byte1 - 1
				End If
				gEncode.Enc_EmergencyMode = GetItemString(cboEmergencyMode, byte1)
				
				' In this layout a zero channel byte means no channel; the other branch treats
				' &HFF as no channel instead.
				If gbytMemoryMap(38) = 0 Then
					gEncode.Enc_EmergencyChannel = ""
				Else
					gEncode.Enc_EmergencyChannel = CStr(gbytMemoryMap(38))
				End If
				' The low nibble maps 0 to item 15 and any other value n to item n - 1.
				byte1 = gbytMemoryMap(62) And &HF
				If byte1 = 0 Then
					byte1 = 15
				Else
					byte1 = byte1 - 1
				End If
				gEncode.Enc_EmergencyTime = GetItemString(cboEmergencyTime, byte1)
				
				' The top two bits divided by 64 give an alarm item from 0 to 3.
				gEncode.Enc_EmergencyAlarm = GetItemString(cboEmergencyAlarm, (gbytMemoryMap(62) And &HC0) / 64)
				
				gEncode.Enc_CallRepeaterNo = GetItemString(updCallRepeaterNo, (gbytMemoryMap(170) And &H20) / 32)
				gEncode.Enc_TransferChannel = ""
			Else
				gEncode.Enc_EmergencyMode = GetItemString(cboEmergencyMode, (gbytMemoryMap(846) And &HC) / 4)
				If gbytMemoryMap(828) = &HFF Then
					gEncode.Enc_EmergencyChannel = ""
				Else
					gEncode.Enc_EmergencyChannel = CStr(gbytMemoryMap(828))
				End If
				gEncode.Enc_EmergencyTime = GetItemString(cboEmergencyTime, gbytMemoryMap(829) And &HF)
				gEncode.Enc_EmergencyAlarm = GetItemString(cboEmergencyAlarm, (gbytMemoryMap(849) And &HC) / 4)
				gEncode.Enc_CallRepeaterNo = GetItemString(updCallRepeaterNo, gbytMemoryMap(935) And &H1)
				If gbytMemoryMap(936) = &HFF Then
					gEncode.Enc_TransferChannel = ""
				Else
					gEncode.Enc_TransferChannel = CStr(gbytMemoryMap(936))
				End If
			End If
			gEncode.Enc_TransferNo = ""
			lstr = ""
			' Only selection 1 stores a transfer number and an LCD-clear flag; for other
			' selections Enc_TransferNo stays empty and Enc_LcdClearbyPtt is not assigned in this
			' branch, so it keeps its earlier value.
			If gstrRadioSelect = 1 Then
				For byte1 = &H3B4 To &H3B7
					lstr = lstr & Hex(gbytMemoryMap(byte1) And &HF)
					lstr = lstr & Hex((gbytMemoryMap(byte1) And &HF0) / 16)
				Next byte1
				If mtypEncodeSet.E_EncodeMenu = 2 Or mtypEncodeSet.E_EncodeMenu = 6 Then
					gEncode.Enc_TransferNo = ""
					For byte1 = 1 To Len(lstr)
						For byte2 = 1 To Len(mstr5ToneTable)
							If (Mid(lstr, byte1, 1) = Mid(mstr5ToneTable, byte2, 1)) Then
								gEncode.Enc_TransferNo = gEncode.Enc_TransferNo & Mid(mstrDTMFTable, byte2, 1)
							End If
						Next byte2
					Next byte1
				Else
					gEncode.Enc_TransferNo = lstr
				End If
				
				gEncode.Enc_LcdClearbyPtt = GetItemString(updLcdClearbyPtt, gbytMemoryMap(954) And &H1)
			End If
			If gstrRadioSelect = 0 Then
				gEncode.Enc_DtmfEncode = GetItemString(updDtmfEncode, (gbytMemoryMap(&HBA) And &H4) / 4)
				' Bit 6 divided by 64 reduces the attach decode flag to item 0 or 1.
				gEncode.Enc_AttachDecodeNo = GetItemString(updAttachDecodeNo, (gbytMemoryMap(&HBA) And &H40) / 64)
			Else
				gEncode.Enc_DtmfEncode = GetItemString(updDtmfEncode, (gbytMemoryMap(954) And &H4) / 4)
				gEncode.Enc_AttachDecodeNo = GetItemString(updAttachDecodeNo, (gbytMemoryMap(954) And &H40) / 64)
			End If
			' Only selection 2 assigns Enc_AutoANIencode in this branch.
			If gstrRadioSelect = 2 Then
				gEncode.Enc_AutoANIencode = GetItemString(updAutoANIencode, gbytMemoryMap(844) And &H1)
			End If
			
			' The emergency speaker is set for selections 0 and 1, the key time only for 0, where
			' byte 90 divided by ten is shown with one decimal.
			If gstrRadioSelect = 0 Then
				gEncode.Enc_EmergencySpeaker = GetItemString(updEmergencySpeaker, gbytMemoryMap(&H3F) And &H1)
				gEncode.Enc_EmergencyKeyTime = Support.Format(gbytMemoryMap(90) / 10, "#0.0")
			ElseIf gstrRadioSelect = 1 Then
				gEncode.Enc_EmergencySpeaker = GetItemString(updEmergencySpeaker, gbytMemoryMap(959) And &H1)
			End If
			
			If gstrRadioSelect = 0 Then
				' The top three bits act only as an on switch: zero shows "NON", any other value
				' shows the item from E_SingleTone.
				byte1 = (gbytMemoryMap(&H4F) And &HE0) / 32
				If byte1 = 0 Then
					gEncode.Enc_SingleTone = "NON"
				Else
					gEncode.Enc_SingleTone = GetItemString(cboSingleToneEncodeTime, mtypEncodeSet.E_SingleTone)
				End If
			Else
				' Bit 5 of &H34F switches the single tone on; when it is clear the text is "NON".
				If (gbytMemoryMap(&H34F) And &H20) = &H20 Then
					gEncode.Enc_SingleTone = GetItemString(cboSingleToneEncodeTime, mtypEncodeSet.E_SingleTone)
				Else
					gEncode.Enc_SingleTone = "NON"
				End If
			End If
		End If
		
		subSetIniData = True
	End Function
End Class
