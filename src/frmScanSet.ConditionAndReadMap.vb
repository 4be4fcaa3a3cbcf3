' Moves scan settings between the raw radio memory image gbytMemoryMap and the form. ReadMemoryMap
' decodes bytes and bit flags from the image into string fields, either of mtypScanSetRM71BS (ten
' groups) or of the single mtypScanSet. SetCondition then copies those strings into the form's
' text boxes and selection controls. In both methods gstrRadioSelect picks the layout, and in the
' grouped layout mintGroupSelect picks which group is shown. SetCondition only shows what the
' structures hold, so it reflects the image only after ReadMemoryMap has run, and ReadMemoryMap
' also writes back into the image, clearing channel references it rejects.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmScanSet
	Inherits System.Windows.Forms.Form
	
	
	' ********************************************************************************************************
	'   Created Date    : 2006.01.10
	'
	'   Description     : スキャンの一般設定
	'
	'
	'   Parameter       : なし
	'
	'   Return          : なし
	'
	'   Caution         : なし
	'
	'   Histroy         : 2006.01.10	Ver.Up
	'                   : 
	' *******************************************************************************************************
	
	
	' *****************************************************************
	' 機能      : 初期化処理
	'
	' side effect :なし
	'
	' 備考      : なし
	'
	' 履歴      : 2006/01/10  Ver1.0
	' *****************************************************************
	
	
	Private Sub SetCondition()
		
		
		' 変更操作開始
		mblnActionFlg = True
		
		' The controls are filled from the grouped structure when gstrRadioSelect equals 0 and
		' from mtypScanSet otherwise. Under Option Strict Off this comparison converts numeric
		' text, so it works whether gstrRadioSelect holds a number or its text.
		If gstrRadioSelect = 0 Then
			
			' Channel fields hold decimal channel numbers as text. An empty string means no
			' channel, which is how ReadMemoryMap leaves a reference it cleared or skipped.
			txtAllScanPchLOW.Text = mtypScanSetRM71BS(mintGroupSelect).S_AllScanPchLOW
			txtAllScanPchHIGH.Text = mtypScanSetRM71BS(mintGroupSelect).S_AllScanPchHIGH
			
			txtPrgScanPchLOW.Text = mtypScanSetRM71BS(mintGroupSelect).S_PrgScanPchLOW
			txtPrgScanPchHIGH.Text = mtypScanSetRM71BS(mintGroupSelect).S_PrgScanPchHIGH
			
			' Selection fields are integer text used directly as list positions, so '0' selects
			' the first entry. Each must hold text CInt accepts, which ReadMemoryMap ensures by
			' writing '0' whenever the control is disabled.
			cboScanTime.SelectedIndex = CInt(mtypScanSetRM71BS(mintGroupSelect).S_ScanTime)
			updScanDecodeQuit.SelectedIndex = CInt(mtypScanSetRM71BS(mintGroupSelect).S_ScanDecodeQuit)
			
			' Times are stored already formatted with one decimal, so they go into the text boxes
			' unchanged.
			txtScanStartDelayTime.Text = mtypScanSetRM71BS(mintGroupSelect).S_ScanStartDelayTime
			txtPchWatchIntTime.Text = mtypScanSetRM71BS(mintGroupSelect).S_PchWatchIntTime
			
			
			updRemoteScanControl.SelectedIndex = CInt(mtypScanSetRM71BS(mintGroupSelect).S_RemoteScanCOntrol)
			updRemoteScanChannel.SelectedIndex = CInt(mtypScanSetRM71BS(mintGroupSelect).S_RemoteScanChannel)
			updPriorityChannelChange.SelectedIndex = CInt(mtypScanSetRM71BS(mintGroupSelect).S_PriorityChannelChange)
			updAutoAllChannelScan.SelectedIndex = CInt(mtypScanSetRM71BS(mintGroupSelect).S_AutoAllChannelScan)
			
		Else
			
			' Same fields as above, taken from the single set used by the other layouts.
			txtAllScanPchLOW.Text = mtypScanSet.S_AllScanPchLOW
			txtAllScanPchHIGH.Text = mtypScanSet.S_AllScanPchHIGH
			
			txtPrgScanPchLOW.Text = mtypScanSet.S_PrgScanPchLOW
			txtPrgScanPchHIGH.Text = mtypScanSet.S_PrgScanPchHIGH
			
			cboScanTime.SelectedIndex = CInt(mtypScanSet.S_ScanTime)
			updScanDecodeQuit.SelectedIndex = CInt(mtypScanSet.S_ScanDecodeQuit)
			
			txtScanStartDelayTime.Text = mtypScanSet.S_ScanStartDelayTime
			txtPchWatchIntTime.Text = mtypScanSet.S_PchWatchIntTime
			
			updRemoteScanControl.SelectedIndex = CInt(mtypScanSet.S_RemoteScanCOntrol)
			updRemoteScanChannel.SelectedIndex = CInt(mtypScanSet.S_RemoteScanChannel)
			updPriorityChannelChange.SelectedIndex = CInt(mtypScanSet.S_PriorityChannelChange)
			updAutoAllChannelScan.SelectedIndex = CInt(mtypScanSet.S_AutoAllChannelScan)
			
		End If
		updScanDecodeQuit.SelectedIndex = -1
		updRemoteScanControl.SelectedIndex = -1
		updRemoteScanChannel.SelectedIndex = -1
		updPriorityChannelChange.SelectedIndex = -1
		updAutoAllChannelScan.SelectedIndex = -1
		
		' 変更操作終了
		mblnActionFlg = False
		
	End Sub
	
	
	' *****************************************************************
	' 機能      : メモリ内容を設定データに反映する
	'
	' side effect :なし
	'
	' 備考      : なし
	'
	' 履歴      : 2006/01/10  Ver1.0
	' *****************************************************************
	
	Private Sub ReadMemoryMap()
		
		' wAddr40 holds a channel's byte offset within its record table and wAddr42 the absolute
		' address of that record. Every field is gated on its control being Enabled: a disabled
		' one gets '0' or an empty string, except the two times, which keep their previous text.
		Dim I As Short
		
		Dim wAddr40 As Integer
		Dim wAddr42 As Integer
		
		
		' 変更操作開始
		mblnActionFlg = True
		
		' In the grouped layout each group's copy of a field lies I * mGROUP_DATA bytes past the
		' group-0 address. Channel numbers there take two bytes, high byte first, and 0 in both
		' bytes means no channel.
		If gstrRadioSelect = "0" Then
			
			
			' DR-R0044-003 2007/10/17 start {
			For I = 0 To 9
				' Cleared first, so a group whose reference is absent or rejected, or whose
				' control is disabled, ends with no channel.
				mtypScanSetRM71BS(I).S_AllScanPchLOW = ""
				' When the control is disabled, decoding is skipped, leaving both the empty string
				' and the bytes in the map untouched.
				If txtAllScanPchLOW.Enabled = True And (gbytMemoryMap(&H270 + I * mGROUP_DATA) <> &H0s Or gbytMemoryMap(&H271 + I * mGROUP_DATA) <> &H0s) Then
					' Channel records are 48 bytes from 0x1200 and numbered from 1, so channel 3
					' gives (3 - 1) * 48 = 96 and a record at 0x1260. A channel whose record would
					' lie past the end of the map counts as unused.
					wAddr40 = (gbytMemoryMap(&H270 + I * mGROUP_DATA) * &H100 + gbytMemoryMap(&H271 + I * mGROUP_DATA) - 1) * 48
					wAddr42 = &H1200s + wAddr40
					
					' A rejected reference is zeroed in the map itself, so the cleared value is
					' what gbytMemoryMap then holds. An accepted one is stored as text: bytes 0x01
					' and 0x2C give 1 * 256 + 44 = 300.
					If wAddr42 + &H1 > UBound(gbytMemoryMap) OrElse (gbytMemoryMap(wAddr42 + &H0) = &H0s And gbytMemoryMap(wAddr42 + &H1) = &H0s) Then
						gbytMemoryMap(&H270 + I * mGROUP_DATA) = &H0s
						gbytMemoryMap(&H271 + I * mGROUP_DATA) = &H0s
					Else
						mtypScanSetRM71BS(I).S_AllScanPchLOW = CStr(gbytMemoryMap(&H270 + I * mGROUP_DATA) * 256 + gbytMemoryMap(&H271 + I * mGROUP_DATA))
					End If
				End If
			Next I
			
			' The high all-scan channel follows the same rule, using the next two bytes.
			For I = 0 To 9
				mtypScanSetRM71BS(I).S_AllScanPchHIGH = ""
				If txtAllScanPchHIGH.Enabled = True And (gbytMemoryMap(&H272 + I * mGROUP_DATA) <> &H0s Or gbytMemoryMap(&H273 + I * mGROUP_DATA) <> &H0s) Then
					wAddr40 = (gbytMemoryMap(&H272 + I * mGROUP_DATA) * &H100 + gbytMemoryMap(&H273 + I * mGROUP_DATA) - 1) * 48
					wAddr42 = &H1200s + wAddr40
					
					If wAddr42 + &H1 > UBound(gbytMemoryMap) OrElse (gbytMemoryMap(wAddr42 + &H0) = &H0s And gbytMemoryMap(wAddr42 + &H1) = 0) Then
						gbytMemoryMap(&H272 + I * mGROUP_DATA) = &H0s
						gbytMemoryMap(&H273 + I * mGROUP_DATA) = &H0s
					Else
						mtypScanSetRM71BS(I).S_AllScanPchHIGH = CStr(gbytMemoryMap(&H272 + I * mGROUP_DATA) * 256 + gbytMemoryMap(&H273 + I * mGROUP_DATA))
					End If
				End If
			Next I
			
			For I = 0 To 9
				mtypScanSetRM71BS(I).S_PrgScanPchLOW = ""
				If txtPrgScanPchLOW.Enabled = True And (gbytMemoryMap(&H274 + I * mGROUP_DATA) <> &H0s Or gbytMemoryMap(&H275 + I * mGROUP_DATA) <> &H0s) Then
					wAddr40 = (gbytMemoryMap(&H274 + I * mGROUP_DATA) * &H100 + gbytMemoryMap(&H275 + I * mGROUP_DATA) - 1) * 48
					wAddr42 = &H1200s + wAddr40
					
					' Program-scan channels must also have bit 0x20 set in byte 4 of their record,
					' so the bound check covers byte 4 rather than byte 1. Without that flag the
					' reference is cleared just like an empty one.
					If wAddr42 + &H4 > UBound(gbytMemoryMap) OrElse (gbytMemoryMap(wAddr42 + &H0) = &H0s And gbytMemoryMap(wAddr42 + &H1) = 0) Then
						gbytMemoryMap(&H274 + I * mGROUP_DATA) = &H0s
						gbytMemoryMap(&H275 + I * mGROUP_DATA) = &H0s
					ElseIf (gbytMemoryMap(wAddr42 + &H4) And &H20) = 0 Then
						gbytMemoryMap(&H274 + I * mGROUP_DATA) = &H0s
						gbytMemoryMap(&H275 + I * mGROUP_DATA) = &H0s
					Else
						mtypScanSetRM71BS(I).S_PrgScanPchLOW = CStr(gbytMemoryMap(&H274 + I * mGROUP_DATA) * 256 + gbytMemoryMap(&H275 + I * mGROUP_DATA))
					End If
				End If
			Next I
			
			' Same tests for the high program-scan channel.
			For I = 0 To 9
				mtypScanSetRM71BS(I).S_PrgScanPchHIGH = ""
				If txtPrgScanPchHIGH.Enabled = True And (gbytMemoryMap(&H276 + I * mGROUP_DATA) <> &H0s Or gbytMemoryMap(&H277 + I * mGROUP_DATA) <> &H0s) Then
					wAddr40 = (gbytMemoryMap(&H276 + I * mGROUP_DATA) * &H100 + gbytMemoryMap(&H277 + I * mGROUP_DATA) - 1) * 48
					wAddr42 = &H1200s + wAddr40
					
					If wAddr42 + &H4 > UBound(gbytMemoryMap) OrElse (gbytMemoryMap(wAddr42 + &H0) = &H0s And gbytMemoryMap(wAddr42 + &H1) = &H0s) Then
						gbytMemoryMap(&H276 + I * mGROUP_DATA) = &H0s
						gbytMemoryMap(&H277 + I * mGROUP_DATA) = &H0s
					ElseIf (gbytMemoryMap(wAddr42 + &H4) And &H20) = &H0s Then
						gbytMemoryMap(&H276 + I * mGROUP_DATA) = &H0s
						gbytMemoryMap(&H277 + I * mGROUP_DATA) = &H0s
					Else
						mtypScanSetRM71BS(I).S_PrgScanPchHIGH = CStr(gbytMemoryMap(&H276 + I * mGROUP_DATA) * 256 + gbytMemoryMap(&H277 + I * mGROUP_DATA))
					End If
				End If
			Next I
			
			' Scan time is the raw byte value for each group.
			For I = 0 To 9
				If cboScanTime.Enabled = True Then
					mtypScanSetRM71BS(I).S_ScanTime = CStr(gbytMemoryMap(&H260 + I * mGROUP_DATA))
				Else
					mtypScanSetRM71BS(I).S_ScanTime = "0"
				End If
			Next I
			
			' The five on/off settings share each group's byte at 0x207: bit 0 decode quit, bit 1
			' remote scan control, bit 2 remote scan channel, bit 3 priority channel change, bit 4
			' auto all-channel scan.
			For I = 0 To 9
				If updScanDecodeQuit.Enabled = True Then
					mtypScanSetRM71BS(I).S_ScanDecodeQuit = CStr(gbytMemoryMap(&H207 + I * mGROUP_DATA) And &H1)
				Else
					mtypScanSetRM71BS(I).S_ScanDecodeQuit = "0"
				End If
			Next I
			
			' Times are stored in tenths, so through the '#0.0' format a byte of 25 becomes '2.5'
			' and a byte of 5 becomes '0.5'.
			For I = 0 To 9
				If txtScanStartDelayTime.Enabled = True Then
					mtypScanSetRM71BS(I).S_ScanStartDelayTime = VB6.Format(gbytMemoryMap(&H261 + I * mGROUP_DATA) / 10, "#0.0")
				End If
			Next I
			
			For I = 0 To 9
				If txtPchWatchIntTime.Enabled = True Then
					mtypScanSetRM71BS(I).S_PchWatchIntTime = VB6.Format(gbytMemoryMap(&H262 + I * mGROUP_DATA) / 10, "#0.0")
				End If
			Next I
			
			For I = 0 To 9
				If updRemoteScanControl.Enabled = True Then
					' Masking and then dividing by the same bit turns the flag into 0 or 1. For a
					' byte of 0x0A this gives 1 here, 0 for bit 0x04 and 1 for bit 0x08.
					mtypScanSetRM71BS(I).S_RemoteScanCOntrol = CStr((gbytMemoryMap(&H207 + I * mGROUP_DATA) And &H2) / &H2s)
				Else
					mtypScanSetRM71BS(I).S_RemoteScanCOntrol = "0"
				End If
			Next I
			
			For I = 0 To 9
				If updRemoteScanChannel.Enabled = True Then
					mtypScanSetRM71BS(I).S_RemoteScanChannel = CStr((gbytMemoryMap(&H207 + I * mGROUP_DATA) And &H4) / &H4s)
				Else
					mtypScanSetRM71BS(I).S_RemoteScanChannel = "0"
				End If
			Next I
			
			For I = 0 To 9
				If updPriorityChannelChange.Enabled = True Then
					mtypScanSetRM71BS(I).S_PriorityChannelChange = CStr((gbytMemoryMap(&H207 + I * mGROUP_DATA) And &H8) / &H8s)
				Else
					mtypScanSetRM71BS(I).S_PriorityChannelChange = "0"
				End If
			Next I
			
			For I = 0 To 9
				If updAutoAllChannelScan.Enabled = True Then
					mtypScanSetRM71BS(I).S_AutoAllChannelScan = CStr((gbytMemoryMap(&H207 + I * mGROUP_DATA) And &H10) / &H10s)
				Else
					mtypScanSetRM71BS(I).S_AutoAllChannelScan = "0"
				End If
			Next I
			
		Else
			
			
			' In the single-set layouts each channel field is cleared first and filled only when
			' its reference passes the checks of the sub-layout gstrRadioSelect chooses.
			mtypScanSet.S_AllScanPchLOW = ""
			
			If gstrRadioSelect = 0 Then
				
				' Here a channel is one byte at 34 to 37, with 0 meaning none. Its record is 24
				' bytes, starting at 768, so channel 5 is at 768 + 4 * 24 = 864. Two zero bytes at
				' the record's start mark it empty, and the reference is then reset to 0.
				If txtAllScanPchLOW.Enabled = True And gbytMemoryMap(34) <> &H0s Then
					
					wAddr40 = (gbytMemoryMap(34) - 1) * 24
					wAddr42 = 768 + wAddr40
					
					If (gbytMemoryMap(wAddr42 + 0) = 0 And gbytMemoryMap(wAddr42 + 1) = 0) Then
						gbytMemoryMap(34) = &H0s
					Else
						mtypScanSet.S_AllScanPchLOW = CStr(gbytMemoryMap(34))
					End If
				End If
				
			Else
				
				' Here the channel byte is at 802 to 805, and any value from 0xF0 up means no
				' channel; a rejected reference is set to 0xFF. Records are 8 bytes, with 0xFF in
				' the first byte meaning empty. Channels up to mintReplaceAddr index from address
				' 0, so channel 3 sits at 16 when 3 is not above it. Higher channels index from
				' 1024, so channel mintReplaceAddr + 2 is at 1024 + 8.
				If txtAllScanPchLOW.Enabled = True And (gbytMemoryMap(802) And &HF0s) <> &HF0s Then
					
					If gbytMemoryMap(802) > mintReplaceAddr Then
						If gbytMemoryMap(1024 + (gbytMemoryMap(802) - (mintReplaceAddr + 1)) * 8) = &HFFs Then
							gbytMemoryMap(802) = &HFFs
						Else
							mtypScanSet.S_AllScanPchLOW = CStr(gbytMemoryMap(802))
						End If
					ElseIf gbytMemoryMap((gbytMemoryMap(802) - 1) * 8) = &HFFs Then
						gbytMemoryMap(802) = &HFFs
					Else
						mtypScanSet.S_AllScanPchLOW = CStr(gbytMemoryMap(802))
					End If
				End If
				
			End If
			
			
			mtypScanSet.S_AllScanPchHIGH = ""
			
			If gstrRadioSelect = 0 Then
				
				If txtAllScanPchHIGH.Enabled = True And gbytMemoryMap(35) <> &H0s Then
					
					wAddr40 = (gbytMemoryMap(35) - 1) * 24
					wAddr42 = 768 + wAddr40
					
					If (gbytMemoryMap(wAddr42 + 0) = 0 And gbytMemoryMap(wAddr42 + 1) = 0) Then
						gbytMemoryMap(35) = &H0s
					Else
						mtypScanSet.S_AllScanPchHIGH = CStr(gbytMemoryMap(35))
					End If
				End If
				
			Else
				
				' Same two-table lookup for the high all-scan channel at 804.
				If txtAllScanPchHIGH.Enabled = True And (gbytMemoryMap(804) And &HF0s) <> &HF0s Then
					
					If gbytMemoryMap(804) > mintReplaceAddr Then
						If gbytMemoryMap(1024 + (gbytMemoryMap(804) - (mintReplaceAddr + 1)) * 8) = &HFFs Then
							gbytMemoryMap(804) = &HFFs
						Else
							mtypScanSet.S_AllScanPchHIGH = CStr(gbytMemoryMap(804))
						End If
					ElseIf gbytMemoryMap((gbytMemoryMap(804) - 1) * 8) = &HFFs Then
						gbytMemoryMap(804) = &HFFs
					Else
						mtypScanSet.S_AllScanPchHIGH = CStr(gbytMemoryMap(804))
					End If
				End If
				
			End If
			
			
			mtypScanSet.S_PrgScanPchLOW = ""
			
			If gstrRadioSelect = 0 Then
				
				' Program-scan channels also need bit 0x20 in byte 4 of their record, otherwise
				' the reference is reset to 0.
				If txtPrgScanPchLOW.Enabled = True And gbytMemoryMap(36) <> &H0s Then
					
					wAddr40 = (gbytMemoryMap(36) - 1) * 24
					wAddr42 = 768 + wAddr40
					
					If (gbytMemoryMap(wAddr42 + 0) = 0 And gbytMemoryMap(wAddr42 + 1) = 0) Then
						gbytMemoryMap(36) = &H0s
					ElseIf (gbytMemoryMap(wAddr42 + 4) And &H20s) = &H0s Then
						gbytMemoryMap(36) = &H0s
					Else
						mtypScanSet.S_PrgScanPchLOW = CStr(gbytMemoryMap(36))
					End If
				End If
				
			Else
				
				' In this layout program-scan channels also need bit 0x40 in the second byte of
				' their record; without it the reference is set to 0xFF.
				If txtPrgScanPchLOW.Enabled = True And (gbytMemoryMap(803) And &HF0s) <> &HF0s Then
					
					If gbytMemoryMap(803) > mintReplaceAddr Then
						If gbytMemoryMap(1024 + (gbytMemoryMap(803) - (mintReplaceAddr + 1)) * 8) = &HFFs Then
							gbytMemoryMap(803) = &HFFs
						ElseIf (gbytMemoryMap(1024 + (gbytMemoryMap(803) - (mintReplaceAddr + 1)) * 8 + 1) And &H40s) = &H0s Then
							gbytMemoryMap(803) = &HFFs
						Else
							mtypScanSet.S_PrgScanPchLOW = CStr(gbytMemoryMap(803))
						End If
					ElseIf gbytMemoryMap((gbytMemoryMap(803) - 1) * 8) = &HFFs Then
						gbytMemoryMap(803) = &HFFs
					ElseIf (gbytMemoryMap((gbytMemoryMap(803) - 1) * 8 + 1) And &H40s) = &H0s Then
						gbytMemoryMap(803) = &HFFs
					Else
						mtypScanSet.S_PrgScanPchLOW = CStr(gbytMemoryMap(803))
					End If
				End If
				
			End If
			
			
			mtypScanSet.S_PrgScanPchHIGH = ""
			
			If gstrRadioSelect = 0 Then
				
				' Same checks as the low program-scan channel, using byte 37.
				If txtPrgScanPchHIGH.Enabled = True And gbytMemoryMap(37) <> &H0s Then
					
					wAddr40 = (gbytMemoryMap(37) - 1) * 24
					wAddr42 = 768 + wAddr40
					
					If (gbytMemoryMap(wAddr42 + 0) = 0 And gbytMemoryMap(wAddr42 + 1) = 0) Then
						gbytMemoryMap(37) = &H0s
					ElseIf (gbytMemoryMap(wAddr42 + 4) And &H20s) = &H0s Then
						gbytMemoryMap(37) = &H0s
					Else
						mtypScanSet.S_PrgScanPchHIGH = CStr(gbytMemoryMap(37))
					End If
				End If
				
			Else
				
				' Same checks as the low program-scan channel, using byte 805.
				If txtPrgScanPchHIGH.Enabled = True And (gbytMemoryMap(805) And &HF0s) <> &HF0s Then
					
					If gbytMemoryMap(805) > mintReplaceAddr Then
						If gbytMemoryMap(1024 + (gbytMemoryMap(805) - (mintReplaceAddr + 1)) * 8) = &HFFs Then
							gbytMemoryMap(805) = &HFFs
						ElseIf (gbytMemoryMap(1024 + (gbytMemoryMap(805) - (mintReplaceAddr + 1)) * 8 + 1) And &H40s) = &H0s Then
							gbytMemoryMap(805) = &HFFs
						Else
							mtypScanSet.S_PrgScanPchHIGH = CStr(gbytMemoryMap(805))
						End If
					ElseIf gbytMemoryMap((gbytMemoryMap(805) - 1) * 8) = &HFFs Then
						gbytMemoryMap(805) = &HFFs
					ElseIf (gbytMemoryMap((gbytMemoryMap(805) - 1) * 8 + 1) And &H40s) = &H0s Then
						gbytMemoryMap(805) = &HFFs
					Else
						mtypScanSet.S_PrgScanPchHIGH = CStr(gbytMemoryMap(805))
					End If
				End If
				
			End If
			
			
			' Scan time keeps only the low four bits of its byte, at 0x53 or 0x353 depending on
			' layout, so 0x27 gives '7'.
			mtypScanSet.S_ScanTime = "0"
			
			If cboScanTime.Enabled = True Then
				If gstrRadioSelect = 0 Then
					mtypScanSet.S_ScanTime = CStr(gbytMemoryMap(&H53) And &HFs)
				Else
					mtypScanSet.S_ScanTime = CStr(gbytMemoryMap(&H353) And &HFs)
				End If
			End If
			
			
			mtypScanSet.S_ScanDecodeQuit = "0"
			
			If updScanDecodeQuit.Enabled = True Then
				If gstrRadioSelect = 0 Then
					' Decode quit is bit 4 of 0xBA or 0x3BA. Byte 0x3BA also supplies remote scan
					' control, from bit 0, further down.
					mtypScanSet.S_ScanDecodeQuit = CStr((gbytMemoryMap(&HBA) And &H10s) / &H10s)
				Else
					mtypScanSet.S_ScanDecodeQuit = CStr((gbytMemoryMap(&H3BA) And &H10s) / &H10s)
				End If
			End If
			
			If txtScanStartDelayTime.Enabled = True Then
				If gstrRadioSelect = 0 Then
					mtypScanSet.S_ScanStartDelayTime = VB6.Format(gbytMemoryMap(&HA8) / 10, "#0.0")
				ElseIf gstrRadioSelect = 1 Then
					' A zero delay is replaced in the map with 0x1E before formatting, so it shows
					' as '3.0' and the map keeps that value.
					If gbytMemoryMap(&H3CE) = &H0s Then gbytMemoryMap(&H3CE) = &H1Es
					mtypScanSet.S_ScanStartDelayTime = VB6.Format(gbytMemoryMap(&H3CE) / 10, "#0.0")
				Else
					' Other layouts read the times from 0x356 and 0x357, and a zero byte shows as
					' '0.0'.
					mtypScanSet.S_ScanStartDelayTime = VB6.Format(gbytMemoryMap(&H356) / 10, "#0.0")
				End If
			End If
			
			If txtPchWatchIntTime.Enabled = True Then
				If gstrRadioSelect = 0 Then
					mtypScanSet.S_PchWatchIntTime = VB6.Format(gbytMemoryMap(&HA9) / 10, "#0.0")
				ElseIf gstrRadioSelect = 1 Then
					' Likewise a zero watch interval becomes 0x14, which shows as '2.0'.
					If gbytMemoryMap(&H3CF) = &H0s Then gbytMemoryMap(&H3CF) = &H14s
					mtypScanSet.S_PchWatchIntTime = VB6.Format(gbytMemoryMap(&H3CF) / 10, "#0.0")
				Else
					mtypScanSet.S_PchWatchIntTime = VB6.Format(gbytMemoryMap(&H357) / 10, "#0.0")
				End If
			End If
			
			mtypScanSet.S_RemoteScanCOntrol = "0"
			
			If updRemoteScanControl.Enabled = True Then
				' The last four flags use the same addresses whatever gstrRadioSelect is.
				mtypScanSet.S_RemoteScanCOntrol = CStr(gbytMemoryMap(&H3BA) And &H1s)
			End If
			
			mtypScanSet.S_RemoteScanChannel = "0"
			
			If updRemoteScanChannel.Enabled = True Then
				mtypScanSet.S_RemoteScanChannel = CStr(gbytMemoryMap(&H3D8) And &H1s)
			End If
			
			mtypScanSet.S_PriorityChannelChange = "0"
			
			If updPriorityChannelChange.Enabled = True Then
				' Bits 6 and 7 of 0x34C give priority channel change and auto all-channel scan:
				' 0xC0 gives 1 for both, and 0x40 gives 1 and 0.
				mtypScanSet.S_PriorityChannelChange = CStr((gbytMemoryMap(&H34C) And &H40s) / &H40s)
			End If
			
			mtypScanSet.S_AutoAllChannelScan = "0"
			
			If updAutoAllChannelScan.Enabled = True Then
				mtypScanSet.S_AutoAllChannelScan = CStr((gbytMemoryMap(&H34C) And &H80s) / &H80s)
			End If
			
			' DR-R0044-003 2007/10/17 end }
		End If
		 
		' 変更操作終了
		mblnActionFlg = False
		
	End Sub
End Class
