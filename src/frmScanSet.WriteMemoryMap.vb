' Copies the scan settings held in the form's fields into the shared byte array gbytMemoryMap,
' writing only the settings whose control is currently enabled. When gstrRadioSelect is "0", each
' of the ten group records in mtypScanSetRM71BS is written to its own block, offset by mGROUP_DATA
' times the group index. In those blocks, 16-bit values are split into high and low bytes, and
' on/off flags are packed into byte 519. Otherwise the single record mtypScanSet goes to fixed
' addresses chosen by the gstrRadioSelect value. Flag and nibble fields are merged into existing
' bytes, so their other bits keep whatever the map already holds.
Partial Friend Class frmScanSet
	Inherits System.Windows.Forms.Form
	'-----------------------------------------------------------------
	' FUNCTION		: mGROUP_DATA
	'
	' DESCRIPTION	: Integer Constant for GROUP DATA
	'-----------------------------------------------------------------

	'-----------------------------------------------------------------
	' SUBROUTINE	: WriteMemoryMap
	'
	' DESCRIPTION	: Saves Data from Screen to Memory Map
	'-----------------------------------------------------------------
	Private Sub WriteMemoryMap()
		' Group index; the RM71BS layout holds ten groups, 0 to 9, each in a block of mGROUP_DATA
		' bytes.
		Dim sGp As Short
		
		'Check Radio Type
		If gstrRadioSelect = "0" Then
			
			
			'For each Control
			If txtAllScanPchLOW.Enabled Then
				For sGp = 0 To 9
					If mtypScanSetRM71BS(sGp).S_AllScanPchLOW <> Nothing Then
						' Stores the value big-endian, with the high byte at the even address and
						' the low byte after it. For 1234 (&H04D2), 1234 And &HFF00 is 1024,
						' divided by 256 gives 4, and 1234 And &HFF gives 210 (&HD2).
						gbytMemoryMap(624 + mGROUP_DATA * sGp) = ((CLng(mtypScanSetRM71BS(sGp).S_AllScanPchLOW) And &HFF00) / 256)
						gbytMemoryMap(625 + mGROUP_DATA * sGp) = CLng(mtypScanSetRM71BS(sGp).S_AllScanPchLOW) And &HFF
					Else
						' An empty value clears both bytes, since Nothing assigned to a Byte is 0.
						gbytMemoryMap(624 + mGROUP_DATA * sGp) = Nothing
						gbytMemoryMap(625 + mGROUP_DATA * sGp) = Nothing
					End If
				Next 
			End If
			If txtAllScanPchHIGH.Enabled Then
				For sGp = 0 To 9
					If mtypScanSetRM71BS(sGp).S_AllScanPchHIGH <> Nothing Then
						gbytMemoryMap(626 + mGROUP_DATA * sGp) = ((CLng(mtypScanSetRM71BS(sGp).S_AllScanPchHIGH) And &HFF00) / 256)
						gbytMemoryMap(627 + mGROUP_DATA * sGp) = CLng(mtypScanSetRM71BS(sGp).S_AllScanPchHIGH) And &HFF
					Else
						gbytMemoryMap(626 + mGROUP_DATA * sGp) = Nothing
						gbytMemoryMap(627 + mGROUP_DATA * sGp) = Nothing
					End If
				Next 
			End If
			If txtPrgScanPchLOW.Enabled Then
				For sGp = 0 To 9
					If mtypScanSetRM71BS(sGp).S_PrgScanPchLOW <> Nothing Then
						gbytMemoryMap(628 + mGROUP_DATA * sGp) = ((CLng(mtypScanSetRM71BS(sGp).S_PrgScanPchLOW) And &HFF00) / 256)
						gbytMemoryMap(629 + mGROUP_DATA * sGp) = CLng(mtypScanSetRM71BS(sGp).S_PrgScanPchLOW) And &HFF
					Else
						gbytMemoryMap(628 + mGROUP_DATA * sGp) = Nothing
						gbytMemoryMap(629 + mGROUP_DATA * sGp) = Nothing
					End If
				Next 
			End If
			If txtPrgScanPchHIGH.Enabled Then
				For sGp = 0 To 9
					If mtypScanSetRM71BS(sGp).S_PrgScanPchHIGH <> Nothing Then
						gbytMemoryMap(630 + mGROUP_DATA * sGp) = ((CLng(mtypScanSetRM71BS(sGp).S_PrgScanPchHIGH) And &HFF00) / 256)
						gbytMemoryMap(631 + mGROUP_DATA * sGp) = CLng(mtypScanSetRM71BS(sGp).S_PrgScanPchHIGH) And &HFF
					Else
						gbytMemoryMap(630 + mGROUP_DATA * sGp) = Nothing
						gbytMemoryMap(631 + mGROUP_DATA * sGp) = Nothing
					End If
				Next 
			End If
			If cboScanTime.Enabled Then
				For sGp = 0 To 9
					' Scan time is stored whole, as one byte per group at offset 608.
					gbytMemoryMap(608 + mGROUP_DATA * sGp) = CDbl(mtypScanSetRM71BS(sGp).S_ScanTime)
				Next 
			End If
			If updScanDecodeQuit.Enabled Then
				For sGp = 0 To 9
					' Byte 519 of each group block packs on/off flags. Each mask clears one bit,
					' and the value, expected as 0 or 1, is added back scaled to that bit, so the
					' other bits are kept. Here &HFE clears bit 0; with the byte at &H1F and a
					' value of 0 the result is &H1E. A value above 1 would carry into neighbouring
					' bits.
					gbytMemoryMap(519 + mGROUP_DATA * sGp) = (gbytMemoryMap(519 + mGROUP_DATA * sGp) And &HFES) + CDbl(mtypScanSetRM71BS(sGp).S_ScanDecodeQuit)
				Next 
			End If
			If txtScanStartDelayTime.Enabled Then
				For sGp = 0 To 9
					' Times are stored in tenths, so a text of "1.5" becomes 15. Val returns 0 for
					' non-numeric text, and a result above 255 cannot be stored in a byte and
					' raises an overflow.
					gbytMemoryMap(609 + mGROUP_DATA * sGp) = Val(mtypScanSetRM71BS(sGp).S_ScanStartDelayTime) * 10
				Next 
			End If
			If txtPchWatchIntTime.Enabled Then
				For sGp = 0 To 9
					gbytMemoryMap(610 + mGROUP_DATA * sGp) = Val(mtypScanSetRM71BS(sGp).S_PchWatchIntTime) * 10
				Next 
			End If
			If updRemoteScanControl.Enabled Then
				For sGp = 0 To 9
					' Same pattern for bit 1 (&HFD, times 2); the next blocks use bits 2, 3 and 4,
					' so the order of these flag writes does not change the result.
					gbytMemoryMap(519 + mGROUP_DATA * sGp) = (gbytMemoryMap(519 + mGROUP_DATA * sGp) And &HFDS) + CDbl(mtypScanSetRM71BS(sGp).S_RemoteScanCOntrol) * 2
				Next 
			End If
			If updRemoteScanChannel.Enabled Then
				For sGp = 0 To 9
					gbytMemoryMap(519 + mGROUP_DATA * sGp) = (gbytMemoryMap(519 + mGROUP_DATA * sGp) And &HFBS) + CDbl(mtypScanSetRM71BS(sGp).S_RemoteScanChannel) * 4
				Next 
			End If
			If updPriorityChannelChange.Enabled Then
				For sGp = 0 To 9
					gbytMemoryMap(519 + mGROUP_DATA * sGp) = (gbytMemoryMap(519 + mGROUP_DATA * sGp) And &HF7S) + CDbl(mtypScanSetRM71BS(sGp).S_PriorityChannelChange) * 8
				Next 
			End If
			If updAutoAllChannelScan.Enabled Then
				For sGp = 0 To 9
					gbytMemoryMap(519 + mGROUP_DATA * sGp) = (gbytMemoryMap(519 + mGROUP_DATA * sGp) And &HEFS) + CDbl(mtypScanSetRM71BS(sGp).S_AutoAllChannelScan) * 16
				Next 
			End If
			
		Else
			' Single-record layout: each value is one byte at a fixed address picked by
			' gstrRadioSelect.
			If txtAllScanPchLOW.Enabled Then
				If mtypScanSet.S_AllScanPchLOW <> Nothing Then
					If gstrRadioSelect = 0 Then
						gbytMemoryMap(34) = mtypScanSet.S_AllScanPchLOW
					Else
						' Address order differs from field order here: all-scan low is at 802,
						' program low at 803, all-scan high at 804 and program high at 805.
						gbytMemoryMap(802) = mtypScanSet.S_AllScanPchLOW
					End If
				Else
					If gstrRadioSelect = 0 Then
						gbytMemoryMap(34) = Nothing
					Else
						' In this layout an empty value is written as &HFF rather than 0.
						gbytMemoryMap(802) = &HFFS
					End If
				End If
			End If
			
			If txtAllScanPchHIGH.Enabled Then
				If mtypScanSet.S_AllScanPchHIGH <> Nothing Then
					If gstrRadioSelect = 0 Then
						gbytMemoryMap(35) = mtypScanSet.S_AllScanPchHIGH
					Else
						gbytMemoryMap(804) = mtypScanSet.S_AllScanPchHIGH
					End If
				Else
					If gstrRadioSelect = 0 Then
						gbytMemoryMap(35) = Nothing
					Else
						gbytMemoryMap(804) = &HFFS
					End If
				End If
			End If
			
			If txtPrgScanPchLOW.Enabled Then
				If mtypScanSet.S_PrgScanPchLOW <> Nothing Then
					If gstrRadioSelect = 0 Then
						gbytMemoryMap(36) = mtypScanSet.S_PrgScanPchLOW
					Else
						gbytMemoryMap(803) = mtypScanSet.S_PrgScanPchLOW
					End If
				Else
					If gstrRadioSelect = 0 Then
						gbytMemoryMap(36) = Nothing
					Else
						gbytMemoryMap(803) = &HFFS
					End If
				End If
			End If
			
			If txtPrgScanPchHIGH.Enabled Then
				If mtypScanSet.S_PrgScanPchHIGH <> Nothing Then
					If gstrRadioSelect = 0 Then
						gbytMemoryMap(37) = mtypScanSet.S_PrgScanPchHIGH
					Else
						gbytMemoryMap(805) = mtypScanSet.S_PrgScanPchHIGH
					End If
				Else
					If gstrRadioSelect = 0 Then
						gbytMemoryMap(37) = Nothing
					Else
						gbytMemoryMap(805) = &HFFS
					End If
				End If
			End If
			
			If cboScanTime.Enabled Then
                If gstrRadioSelect = 0 Then
                    ' Keeps the upper nibble and puts scan time in the low nibble, so S_ScanTime
                    ' must be 0 to 15; for example &H5A with a scan time of 3 gives &H53.
                    gbytMemoryMap(83) = (gbytMemoryMap(83) And &HF0S) + mtypScanSet.S_ScanTime
				ElseIf gstrRadioSelect = 1 Then 
					gbytMemoryMap(851) = (gbytMemoryMap(851) And &HF0S) + mtypScanSet.S_ScanTime
				Else
					gbytMemoryMap(851) = (gbytMemoryMap(851) And &HF0S) + mtypScanSet.S_ScanTime
				End If
			End If
			
			If updScanDecodeQuit.Enabled Then
                If gstrRadioSelect = 0 Then
                    ' Bit 4 holds the decode-quit flag: &HEF clears it and times 16 sets it.
                    gbytMemoryMap(186) = (gbytMemoryMap(186) And &HEFS) + mtypScanSet.S_ScanDecodeQuit * 16
				ElseIf gstrRadioSelect = 1 Then 
					gbytMemoryMap(954) = (gbytMemoryMap(954) And &HEFS) + mtypScanSet.S_ScanDecodeQuit * 16
				Else
					gbytMemoryMap(954) = (gbytMemoryMap(954) And &HEFS) + mtypScanSet.S_ScanDecodeQuit * 16
				End If
			End If
			
			If txtScanStartDelayTime.Enabled Then
				If gstrRadioSelect = 0 Then
					gbytMemoryMap(168) = Val(mtypScanSet.S_ScanStartDelayTime) * 10
				ElseIf gstrRadioSelect = 1 Then 
					gbytMemoryMap(974) = Val(mtypScanSet.S_ScanStartDelayTime) * 10
				Else
					gbytMemoryMap(854) = Val(mtypScanSet.S_ScanStartDelayTime) * 10
				End If
			End If
			
			If txtPchWatchIntTime.Enabled Then
				If gstrRadioSelect = 0 Then
					gbytMemoryMap(169) = Val(mtypScanSet.S_PchWatchIntTime) * 10
				ElseIf gstrRadioSelect = 1 Then 
					gbytMemoryMap(975) = Val(mtypScanSet.S_PchWatchIntTime) * 10
				Else
					gbytMemoryMap(855) = Val(mtypScanSet.S_PchWatchIntTime) * 10
				End If
			End If
			
			If updRemoteScanControl.Enabled Then
				' Remote scan control shares byte 954 with decode quit but uses bit 0; these last
				' four settings go to the same addresses whatever gstrRadioSelect holds.
				gbytMemoryMap(954) = (gbytMemoryMap(954) And &HFES) + mtypScanSet.S_RemoteScanCOntrol * 1
			End If
			
			If updRemoteScanChannel.Enabled Then
				gbytMemoryMap(984) = (gbytMemoryMap(984) And &HFES) + mtypScanSet.S_RemoteScanChannel * 1
			End If
			
			If updPriorityChannelChange.Enabled Then
				' Byte 844 keeps priority channel change in bit 6 (&HBF, times 64) and auto
				' all-channel scan in bit 7 (&H7F, times 128).
				gbytMemoryMap(844) = (gbytMemoryMap(844) And &HBFS) + mtypScanSet.S_PriorityChannelChange * 64
			End If
			
			If updAutoAllChannelScan.Enabled Then
				gbytMemoryMap(844) = (gbytMemoryMap(844) And &H7FS) + mtypScanSet.S_AutoAllChannelScan * 128
			End If
			
		End If
	End Sub
End Class
