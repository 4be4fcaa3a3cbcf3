' Decodes the radio memory image in gbytMemoryMap into this form's decode settings, then checks
' the optDecodeMenu button that matches the decoded menu. When gstrRadioSelect is the string "0",
' it fills all ten entries of mtypDecodeSetRM71BS. Each entry's fields are read at a fixed base
' address plus mGROUP_DATA times the group index. Otherwise it fills the single mtypDecodeSet
' record from one of two fixed address layouts. D_DecodeMenu is always decoded first, because the
' digit fields use it to decide whether their hex digits are translated through mstr5ToneTable and
' mstrDTMFTable.
Option Strict Off
Option Explicit On
Partial Friend Class frmDecodeSet
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Reads only from gbytMemoryMap and writes only the decode records, mstrFixData and the
	''' Checked state of one optDecodeMenu button; nothing is written back to the map.
	''' </summary>
	Private Sub ReadMemoryMap()
		
		' Serves both as a byte address into gbytMemoryMap and as a 1-based character position in
		' strData.
		Dim intArr As Short
		' Position in mstr5ToneTable; the same position selects the replacement character in
		' mstrDTMFTable.
		Dim intBCD As Short
		Dim intTemp1 As Short
		Dim intTemp2 As Short
		Dim intChannel As Short
		Dim strData As String
		
		
		
		' This is a string comparison; every per-group read below uses the address base +
		' mGROUP_DATA * intChannel.
		If gstrRadioSelect = "0" Then
			For intChannel = 0 To 9
				
				' Preset to 7; the If below overwrites it on every path.
				mtypDecodeSetRM71BS(intChannel).D_DecodeMenu = CStr(7)
                ' The low three bits select the menu: 1 gives "0", 2 gives "3", and anything else
                ' gives "7". For example, byte &H0A masks to 2, giving "3".
                If (gbytMemoryMap(561 + mGROUP_DATA * intChannel) And &H7I) = 1 Then
                    mtypDecodeSetRM71BS(intChannel).D_DecodeMenu = CStr(0)
                ElseIf (gbytMemoryMap(561 + mGROUP_DATA * intChannel) And &H7I) = 2 Then
                    mtypDecodeSetRM71BS(intChannel).D_DecodeMenu = CStr(3)
                Else
                    mtypDecodeSetRM71BS(intChannel).D_DecodeMenu = CStr(7)
                End If
				
			Next intChannel
			
			For intChannel = 0 To 9
				
				' The decode number is the 8-byte field at group offsets 656..663; this loop must
				' run after the menu loop above because it tests D_DecodeMenu.
				mtypDecodeSetRM71BS(intChannel).D_DecodeNo = ""
				strData = ""
				intTemp1 = (656 + mGROUP_DATA * intChannel)
				intTemp2 = (663 + mGROUP_DATA * intChannel)
				
				For intArr = intTemp1 To intTemp2
					' A byte of 255 ends the field early, so the number can hold fewer than 8
					' bytes; bytes after the first 255 are ignored.
					If 255 = gbytMemoryMap(intArr) Then
						Exit For
					End If
					' Hex adds no leading zero, so byte &H12 appends "12" but byte &H05 appends
					' only "5".
					strData = strData & Hex(gbytMemoryMap(intArr))
				Next intArr
				' D_DecodeMenu holds the string "3"; with Option Strict Off it is compared with
				' the number 3.
				If mtypDecodeSetRM71BS(intChannel).D_DecodeMenu = 3 Then
                    For intArr = 1 To Len(strData)
                        ' Each character of strData is looked up in mstr5ToneTable, and the
                        ' character at the same position in mstrDTMFTable is appended. Characters
                        ' with no match are dropped, and a character that occurs twice in the
                        ' table is appended twice.
                        For intBCD = 1 To Len(mstr5ToneTable) '1 to 16
                            If Mid(strData, intArr, 1) = Mid(mstr5ToneTable, intBCD, 1) Then

                                mtypDecodeSetRM71BS(intChannel).D_DecodeNo = mtypDecodeSetRM71BS(intChannel).D_DecodeNo & Mid(mstrDTMFTable, intBCD, 1)
                            End If
                        Next intBCD
                    Next intArr
				Else
					' Other menus keep the raw hex digits unchanged.
					mtypDecodeSetRM71BS(intChannel).D_DecodeNo = strData
				End If
				
			Next intChannel
			
			For intChannel = 0 To 9

                ' Fields are preset to "0" and then overwritten from the map in the same pass.
                mtypDecodeSetRM71BS(intChannel).D_BeepTime = "0"
                mtypDecodeSetRM71BS(intChannel).D_GroupMode = "0"
                mtypDecodeSetRM71BS(intChannel).D_GroupDijit = "0"
                mtypDecodeSetRM71BS(intChannel).D_MonitorOutMode = "0"

                ' Whole bytes are copied for these fields, except GroupMode, which keeps only bit
                ' 0 of byte 517.
                mtypDecodeSetRM71BS(intChannel).D_BeepTime = Int(gbytMemoryMap(579 + mGROUP_DATA * intChannel))
				mtypDecodeSetRM71BS(intChannel).D_5TonGroupNo = gbytMemoryMap(565 + mGROUP_DATA * intChannel)
				mtypDecodeSetRM71BS(intChannel).D_DtmfGroupNo = gbytMemoryMap(566 + mGROUP_DATA * intChannel)
                mtypDecodeSetRM71BS(intChannel).D_GroupMode = CStr(gbytMemoryMap(517 + mGROUP_DATA * intChannel) And &H1I)
				mtypDecodeSetRM71BS(intChannel).D_GroupDijit = gbytMemoryMap(567 + mGROUP_DATA * intChannel)
				mtypDecodeSetRM71BS(intChannel).D_MonitorOutMode = gbytMemoryMap(580 + mGROUP_DATA * intChannel)
				
			Next intChannel
			
			For intChannel = 0 To 9
				
				' The answer number uses the same terminator and translation rules as the decode
				' number, read from group offsets 688..695.
				mtypDecodeSetRM71BS(intChannel).D_AnswerNo = ""
				strData = ""
				intTemp1 = (688 + mGROUP_DATA * intChannel)
				intTemp2 = (695 + mGROUP_DATA * intChannel)
				
				For intArr = intTemp1 To intTemp2
					If 255 = gbytMemoryMap(intArr) Then
						Exit For
					End If
					strData = strData & Hex(gbytMemoryMap(intArr))
				Next intArr
				If mtypDecodeSetRM71BS(intChannel).D_DecodeMenu = 3 Then
                    For intArr = 1 To Len(strData)
                        For intBCD = 1 To Len(mstr5ToneTable) '1 to 16
                            If Mid(strData, intArr, 1) = Mid(mstr5ToneTable, intBCD, 1) Then

                                mtypDecodeSetRM71BS(intChannel).D_AnswerNo = mtypDecodeSetRM71BS(intChannel).D_AnswerNo & Mid(mstrDTMFTable, intBCD, 1)

                            End If
                        Next intBCD
                    Next intArr
				Else
					mtypDecodeSetRM71BS(intChannel).D_AnswerNo = strData
				End If
				
				
			Next intChannel
			
			For intChannel = 0 To 9


                ' D_DisplayNo is set to "0" here and is never read from the map in the per-group
                ' layout.
                mtypDecodeSetRM71BS(intChannel).D_AnswerTime = "0"
                mtypDecodeSetRM71BS(intChannel).D_AutoResetTime = "0"
                mtypDecodeSetRM71BS(intChannel).D_AutoResetMode = "0"
                mtypDecodeSetRM71BS(intChannel).D_ResetNo = "0"
                mtypDecodeSetRM71BS(intChannel).D_DisplayDijit = "0"
                mtypDecodeSetRM71BS(intChannel).D_DisplayNo = "0"
                mtypDecodeSetRM71BS(intChannel).D_AnswerTime = gbytMemoryMap(584 + mGROUP_DATA * intChannel)
                mtypDecodeSetRM71BS(intChannel).D_AutoResetTime = gbytMemoryMap(582 + mGROUP_DATA * intChannel)
                mtypDecodeSetRM71BS(intChannel).D_AutoResetMode = gbytMemoryMap(581 + mGROUP_DATA * intChannel)
                mtypDecodeSetRM71BS(intChannel).D_ResetNo = gbytMemoryMap(583 + mGROUP_DATA * intChannel)
                mtypDecodeSetRM71BS(intChannel).D_DisplayDijit = gbytMemoryMap(585 + mGROUP_DATA * intChannel)

			Next intChannel
			
			For intChannel = 0 To 9
				
				' The fixed display digits at offsets 704..711 are kept as raw hex whatever the
				' menu is.
				mtypDecodeSetRM71BS(intChannel).D_FixDisplayDijit = ""
				strData = ""
				intTemp1 = (704 + mGROUP_DATA * intChannel)
				intTemp2 = (711 + mGROUP_DATA * intChannel)
				
				For intArr = intTemp1 To intTemp2
					If 255 = gbytMemoryMap(intArr) Then
						Exit For
					End If
					strData = strData & Hex(gbytMemoryMap(intArr))
				Next intArr
				mtypDecodeSetRM71BS(intChannel).D_FixDisplayDijit = strData
				
			Next intChannel
			
			For intChannel = 0 To 9
                mtypDecodeSetRM71BS(intChannel).D_LimitedDecode = "0"
                mtypDecodeSetRM71BS(intChannel).D_AniReseive = "0"
                mtypDecodeSetRM71BS(intChannel).D_AniDisplayDijit = "0"
                mtypDecodeSetRM71BS(intChannel).D_EmgCallReceive = "0"
                mtypDecodeSetRM71BS(intChannel).D_EmgReceiveDijit = "0"
                ' Masking a bit and dividing by that bit yields 0 or 1. For example, byte &H06 And
                ' &H2 gives 2, and 2 / 2 gives 1. Byte 517 also carries GroupMode in bit 0 and ANI
                ' receive in bit 2.
                mtypDecodeSetRM71BS(intChannel).D_LimitedDecode = ((gbytMemoryMap(517 + mGROUP_DATA * intChannel) And &H2I) / &H2I)
                mtypDecodeSetRM71BS(intChannel).D_AniReseive = ((gbytMemoryMap(517 + mGROUP_DATA * intChannel) And &H4I) / &H4I)
                mtypDecodeSetRM71BS(intChannel).D_AniDisplayDijit = gbytMemoryMap(586 + mGROUP_DATA * intChannel)
                ' Emergency call receive comes from bit 1 of the following byte, 518.
                mtypDecodeSetRM71BS(intChannel).D_EmgCallReceive = ((gbytMemoryMap(518 + mGROUP_DATA * intChannel) And &H2I) / &H2I)
                mtypDecodeSetRM71BS(intChannel).D_EmgReceiveDijit = gbytMemoryMap(590 + mGROUP_DATA * intChannel)
			Next intChannel
			
			For intChannel = 0 To 9
				
				' The kill number at offsets 696..703 follows the same terminator and translation
				' rules.
				mtypDecodeSetRM71BS(intChannel).D_KillNo = ""
				strData = ""
				intTemp1 = (696 + mGROUP_DATA * intChannel)
				intTemp2 = (703 + mGROUP_DATA * intChannel)
				
				For intArr = intTemp1 To intTemp2
					If 255 = gbytMemoryMap(intArr) Then
						Exit For
					End If
					strData = strData & Hex(gbytMemoryMap(intArr))
				Next intArr
				
                If mtypDecodeSetRM71BS(intChannel).D_DecodeMenu = 3 Then

                    For intArr = 1 To Len(strData)

                        For intBCD = 1 To Len(mstr5ToneTable) '1 to 16


                            If Mid(strData, intArr, 1) = Mid(mstr5ToneTable, intBCD, 1) Then

                                mtypDecodeSetRM71BS(intChannel).D_KillNo = mtypDecodeSetRM71BS(intChannel).D_KillNo & Mid(mstrDTMFTable, intBCD, 1)

                            End If

                        Next intBCD

                    Next intArr

                Else

                    mtypDecodeSetRM71BS(intChannel).D_KillNo = strData

                End If
				
			Next intChannel
			
			' The raw menu bits of the selected group are re-read to pick mstrFixData: 1 gives
			' "F", 2 gives "C", and anything else gives empty. mintGroupSelect must be 0..9 to
			' index the array.
			Select Case (gbytMemoryMap(561 + mGROUP_DATA * mintGroupSelect) And &H7I)
				
				Case 1
					mstrFixData = "F"
					' In every case the checked button is the one indexed by D_DecodeMenu, which
					' is 0, 3 or 7 here.
					optDecodeMenu(mtypDecodeSetRM71BS(mintGroupSelect).D_DecodeMenu).Checked = True
				Case 2
					mstrFixData = "C"
					optDecodeMenu(mtypDecodeSetRM71BS(mintGroupSelect).D_DecodeMenu).Checked = True
				Case Else
					mstrFixData = ""
					optDecodeMenu(mtypDecodeSetRM71BS(mintGroupSelect).D_DecodeMenu).Checked = True
				
			End Select
			
		Else
			'RM-52(RM-71BS)

            If gstrRadioSelect = 0 Then
                ' This layout keeps the menu in the low three bits of byte 66 and uses the same
                ' 1/2/other mapping as the per-group layout.
                mtypDecodeSet.D_DecodeMenu = CStr(7)

                If (gbytMemoryMap(66) And &H7I) = 1 Then
                    mtypDecodeSet.D_DecodeMenu = CStr(0)
                ElseIf (gbytMemoryMap(66) And &H7I) = 2 Then
                    mtypDecodeSet.D_DecodeMenu = CStr(3)
                Else
                    mtypDecodeSet.D_DecodeMenu = CStr(7)
                End If

            Else

                ' This layout stores the menu value directly. Only 0, 3, 4 and 7 are accepted; for
                ' 1, 2, 5 or 6, D_DecodeMenu keeps whatever value it already had.
                Select Case (gbytMemoryMap(834) And &H7I)

                    Case 0
                        mtypDecodeSet.D_DecodeMenu = gbytMemoryMap(834) And &H7I
                    Case 3
                        mtypDecodeSet.D_DecodeMenu = gbytMemoryMap(834) And &H7I
                    Case 4
                        mtypDecodeSet.D_DecodeMenu = gbytMemoryMap(834) And &H7I
                    Case 7
                        mtypDecodeSet.D_DecodeMenu = gbytMemoryMap(834) And &H7I
                End Select

            End If

            mtypDecodeSet.D_DecodeNo = ""
            strData = ""

            ' Each of these number fields spans 4 bytes, which always yields 8 hex digits. There
            ' is no 255 terminator, unlike the per-group fields.
            If gstrRadioSelect = 0 Then
                intTemp1 = 212
                intTemp2 = 215
            Else
                intTemp1 = 830
                intTemp2 = 833
            End If

            For intArr = intTemp1 To intTemp2
                ' Each byte yields two digits, low nibble first and then high nibble. For example,
                ' bytes &H21 &H43 &H65 &H87 produce "12345678".
                strData = strData & Hex((gbytMemoryMap(intArr) And &HFI))
                strData = strData & Hex((gbytMemoryMap(intArr) And &HF0I) / &H10I)
            Next intArr
			
			
			If gstrRadioSelect = 0 Then
				If mtypDecodeSet.D_DecodeMenu = 3 Then
					
                    For intArr = 1 To Len(strData)

                        For intBCD = 1 To Len(mstr5ToneTable) '1 to 16

                            If Mid(strData, intArr, 1) = Mid(mstr5ToneTable, intBCD, 1) Then
                                mtypDecodeSet.D_DecodeNo = mtypDecodeSet.D_DecodeNo & Mid(mstrDTMFTable, intBCD, 1)
                            End If

                        Next intBCD

                    Next intArr
                Else
                    mtypDecodeSet.D_DecodeNo = strData
                End If
            Else

                ' In this layout, menus 3 and 4 both translate digits through the tables.
                If mtypDecodeSet.D_DecodeMenu = 3 Or mtypDecodeSet.D_DecodeMenu = 4 Then

                    For intArr = 1 To Len(strData)

                        For intBCD = 1 To Len(mstr5ToneTable) '1 to 16

                            If Mid(strData, intArr, 1) = Mid(mstr5ToneTable, intBCD, 1) Then
                                mtypDecodeSet.D_DecodeNo = mtypDecodeSet.D_DecodeNo & Mid(mstrDTMFTable, intBCD, 1)
                            End If

                        Next intBCD

                    Next intArr
                Else
                    mtypDecodeSet.D_DecodeNo = strData
                End If
				
			End If
			
			' These fields are preset to "0"; both branches below overwrite all four.
			mtypDecodeSet.D_BeepTime = "0"
			mtypDecodeSet.D_GroupMode = "0"
			mtypDecodeSet.D_GroupDijit = "0"
			mtypDecodeSet.D_MonitorOutMode = "0"

            If gstrRadioSelect = 0 Then
                ' Bits 3 to 5 give a value from 0 to 7. For example, &H1A And &H38 is &H18, and
                ' &H18 / 8 gives 3.
                mtypDecodeSet.D_BeepTime = (gbytMemoryMap(66) And &H38I) / &H8I
                mtypDecodeSet.D_5TonGroupNo = gbytMemoryMap(79) And &HFI
                mtypDecodeSet.D_DtmfGroupNo = gbytMemoryMap(187) And &HFI
                ' Group mode sits in bit 5 of byte 45 in one layout but in bit 4 of byte 847 in
                ' the other.
                mtypDecodeSet.D_GroupMode = (gbytMemoryMap(45) And &H20I) / &H20I
                ' Group digits come from the high nibble, and monitor-out mode comes from the top
                ' two bits, giving a value from 0 to 3.
                mtypDecodeSet.D_GroupDijit = (gbytMemoryMap(82) And &HF0I) / &H10I
                mtypDecodeSet.D_MonitorOutMode = (gbytMemoryMap(66) And &HC0I) / &H40I
            Else
                mtypDecodeSet.D_BeepTime = (gbytMemoryMap(834) And &H38I) / &H8I
                mtypDecodeSet.D_5TonGroupNo = gbytMemoryMap(847) And &HFI
                mtypDecodeSet.D_DtmfGroupNo = gbytMemoryMap(955) And &HFI
                mtypDecodeSet.D_GroupMode = (gbytMemoryMap(847) And &H10I) / &H10I
                mtypDecodeSet.D_GroupDijit = (gbytMemoryMap(850) And &HF0I) / &H10I
                mtypDecodeSet.D_MonitorOutMode = (gbytMemoryMap(834) And &HC0I) / &H40I
            End If

            ' The answer number is read from bytes 216..219 or 836..839, decoded nibble-swapped
            ' like the decode number.
            mtypDecodeSet.D_AnswerNo = ""

            strData = ""
            If gstrRadioSelect = 0 Then
                For intArr = 216 To 219
                    strData = strData & Hex((gbytMemoryMap(intArr) And &HFI))
                    strData = strData & Hex((gbytMemoryMap(intArr) And &HF0I) / &H10I)
                Next intArr
                If mtypDecodeSet.D_DecodeMenu = 3 Then

                    For intArr = 1 To Len(strData)

                        For intBCD = 1 To Len(mstr5ToneTable) '1 to 16


                            If Mid(strData, intArr, 1) = Mid(mstr5ToneTable, intBCD, 1) Then

                                mtypDecodeSet.D_AnswerNo = mtypDecodeSet.D_AnswerNo & Mid(mstrDTMFTable, intBCD, 1)

                            End If

                        Next intBCD

                    Next intArr

                Else

                    mtypDecodeSet.D_AnswerNo = strData

                End If
            Else
                ' The same nibble order applies as in the other layout, but translation here
                ' covers menus 3 and 4.
                For intArr = 836 To 839
                    strData = strData & Hex((gbytMemoryMap(intArr) And &HFI))
                    strData = strData & Hex((gbytMemoryMap(intArr) And &HF0I) / &H10I)
                Next intArr
                If mtypDecodeSet.D_DecodeMenu = 3 Or mtypDecodeSet.D_DecodeMenu = 4 Then

                    For intArr = 1 To Len(strData)

                        For intBCD = 1 To Len(mstr5ToneTable) '1 to 16


                            If Mid(strData, intArr, 1) = Mid(mstr5ToneTable, intBCD, 1) Then

                                mtypDecodeSet.D_AnswerNo = mtypDecodeSet.D_AnswerNo & Mid(mstrDTMFTable, intBCD, 1)

                            End If

                        Next intBCD

                    Next intArr

                Else

                    mtypDecodeSet.D_AnswerNo = strData

                End If

            End If

            mtypDecodeSet.D_AnswerTime = "0"
            mtypDecodeSet.D_AutoResetTime = "0"
            mtypDecodeSet.D_AutoResetMode = "0"
            mtypDecodeSet.D_ResetNo = "0"
            mtypDecodeSet.D_DisplayDijit = "0"
            mtypDecodeSet.D_DisplayNo = "0"

            If gstrRadioSelect = 0 Then
                ' Answer time comes from bits 5 to 7, giving 0 to 7. Auto-reset mode comes from
                ' bits 1 to 4; for example, &H16 And &H1E is 22, and 22 / 2 gives 11.
                mtypDecodeSet.D_AnswerTime = (gbytMemoryMap(67) And &HE0I) / &H20I
                mtypDecodeSet.D_AutoResetTime = gbytMemoryMap(85)
                mtypDecodeSet.D_AutoResetMode = (gbytMemoryMap(67) And &H1EI) / &H2I
                ' The reset number keeps only the low two bits, and the display digits keep the
                ' low nibble.
                mtypDecodeSet.D_ResetNo = gbytMemoryMap(81) And &H3I
                mtypDecodeSet.D_DisplayDijit = gbytMemoryMap(166) And &HFI
            Else
                mtypDecodeSet.D_AnswerTime = (gbytMemoryMap(835) And &HE0I) / &H20I
                mtypDecodeSet.D_AutoResetTime = gbytMemoryMap(853)
                mtypDecodeSet.D_AutoResetMode = (gbytMemoryMap(835) And &H1EI) / &H2I
                mtypDecodeSet.D_ResetNo = gbytMemoryMap(849) And &H3I
                mtypDecodeSet.D_DisplayDijit = gbytMemoryMap(934) And &HFI
                ' D_DisplayNo is read only in this layout, from the high nibble of byte 848; the
                ' other layout leaves it at "0".
                mtypDecodeSet.D_DisplayNo = (gbytMemoryMap(848) And &HF0I) / &H10I
            End If

            ' The fixed display digits are nibble-swapped hex from bytes 224..227 or 944..947 and
            ' are never translated.
            mtypDecodeSet.D_FixDisplayDijit = ""
            strData = ""
            If gstrRadioSelect = 0 Then
                For intArr = 224 To 227
                    strData = strData & Hex((gbytMemoryMap(intArr) And &HFI))
                    strData = strData & Hex((gbytMemoryMap(intArr) And &HF0I) / &H10I)
                Next intArr
            Else
                For intArr = 944 To 947
                    strData = strData & Hex((gbytMemoryMap(intArr) And &HFI))
                    strData = strData & Hex((gbytMemoryMap(intArr) And &HF0I) / &H10I)
                Next intArr
            End If
            mtypDecodeSet.D_FixDisplayDijit = strData
			
            mtypDecodeSet.D_LimitedDecode = "0"
            mtypDecodeSet.D_AniReseive = "0"
            mtypDecodeSet.D_AniDisplayDijit = "0"
            mtypDecodeSet.D_EmgCallReceive = "0"
            mtypDecodeSet.D_EmgReceiveDijit = "0"

            ' In the first layout, only the limited-decode flag is read (bit 4 of byte 170); the
            ' ANI and emergency fields stay at "0".
            If gstrRadioSelect = 0 Then
                mtypDecodeSet.D_LimitedDecode = ((gbytMemoryMap(170) And &H10I) / &H10I)
            Else

                ' Limited decode is bit 0 of byte 939. ANI receive is bit 7 of byte 954, and
                ' emergency receive is bit 5 of the same byte.
                mtypDecodeSet.D_LimitedDecode = gbytMemoryMap(939) And &H1I
                mtypDecodeSet.D_AniReseive = (gbytMemoryMap(954) And &H80I) / &H80I

                ' The ANI display-digit address and width depend on the radio: value 1 keeps two
                ' bits of byte 958, and value 2 keeps three bits of byte 959. Any other value
                ' leaves the field at "0".
                If gstrRadioSelect = 1 Then
                    mtypDecodeSet.D_AniDisplayDijit = gbytMemoryMap(958) And &H3I
                ElseIf gstrRadioSelect = 2 Then
                    mtypDecodeSet.D_AniDisplayDijit = gbytMemoryMap(959) And &H7I
                End If

                mtypDecodeSet.D_EmgCallReceive = (gbytMemoryMap(954) And &H20I) / &H20I

                ' Emergency receive digits come from byte 1007 only for radio 2; every other radio
                ' uses byte 1011.
                If gstrRadioSelect = 2 Then
                    mtypDecodeSet.D_EmgReceiveDijit = gbytMemoryMap(1007) And &H3I
                Else
                    mtypDecodeSet.D_EmgReceiveDijit = gbytMemoryMap(1011) And &H3I
                End If

            End If

            ' The kill number is read from bytes 220..223 or 840..843, using each layout's own
            ' translation rule.
            mtypDecodeSet.D_KillNo = ""
            strData = ""
			If gstrRadioSelect = 0 Then
				For intArr = 220 To 223
					strData = strData & Hex((gbytMemoryMap(intArr) And &HFI))
					strData = strData & Hex((gbytMemoryMap(intArr) And &HF0I) / &H10I)
				Next intArr
				If mtypDecodeSet.D_DecodeMenu = 3 Then
					
                    For intArr = 1 To Len(strData)

                        For intBCD = 1 To Len(mstr5ToneTable) '1 to 16


                            If Mid(strData, intArr, 1) = Mid(mstr5ToneTable, intBCD, 1) Then

                                mtypDecodeSet.D_KillNo = mtypDecodeSet.D_KillNo & Mid(mstrDTMFTable, intBCD, 1)

                            End If

                        Next intBCD

                    Next intArr

				Else
					
					mtypDecodeSet.D_KillNo = strData
					
				End If
			Else
                For intArr = 840 To 843
                    strData = strData & Hex((gbytMemoryMap(intArr) And &HFI))
                    strData = strData & Hex((gbytMemoryMap(intArr) And &HF0I) / &H10I)
                Next intArr
                If mtypDecodeSet.D_DecodeMenu = 3 Or mtypDecodeSet.D_DecodeMenu = 4 Then

                    For intArr = 1 To Len(strData)

                        For intBCD = 1 To Len(mstr5ToneTable) '1 to 16


                            If Mid(strData, intArr, 1) = Mid(mstr5ToneTable, intBCD, 1) Then

                                mtypDecodeSet.D_KillNo = mtypDecodeSet.D_KillNo & Mid(mstrDTMFTable, intBCD, 1)

                            End If

                        Next intBCD

                    Next intArr

                Else

                    mtypDecodeSet.D_KillNo = strData

                End If

            End If

            ' As in the per-group branch, mstrFixData and the checked button are chosen from the
            ' same menu bits decoded at the start.
            If gstrRadioSelect = 0 Then
                Select Case (gbytMemoryMap(66) And &H7I)

                    Case 1
                        mstrFixData = "F"
                        optDecodeMenu(mtypDecodeSet.D_DecodeMenu).Checked = True
                    Case 2
                        mstrFixData = "C"
                        optDecodeMenu(mtypDecodeSet.D_DecodeMenu).Checked = True
                    Case Else
                        mstrFixData = ""
                        optDecodeMenu(mtypDecodeSet.D_DecodeMenu).Checked = True

                End Select
            Else
                ' In this layout, 0 maps to "F", 3 or 4 to "C", and 7 to empty.
                Select Case (gbytMemoryMap(834) And &H7I)

                    Case 0
                        mstrFixData = "F"
                        optDecodeMenu(mtypDecodeSet.D_DecodeMenu).Checked = True
                    Case 3, 4
                        mstrFixData = "C"
                        optDecodeMenu(mtypDecodeSet.D_DecodeMenu).Checked = True

                    Case 7
                        mstrFixData = ""
                        optDecodeMenu(mtypDecodeSet.D_DecodeMenu).Checked = True
                    ' For any other value, mstrFixData is cleared and no option button is changed.
                    Case Else

                        mstrFixData = ""

                End Select


            End If
			
		End If


    End Sub
End Class
