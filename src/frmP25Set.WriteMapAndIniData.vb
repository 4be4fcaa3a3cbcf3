' Copies ten groups of P25 settings, held as strings in the form's mtypP25SetRM71BS array, into
' one of two shared targets. WriteMemoryMap packs each group into the byte array gbytMemoryMap,
' starting at 770 + mGROUP_DATA * index. It splits numbers into big-endian bytes and sets single
' bits in flag bytes while keeping the other bits of those bytes. subSetIniData copies the same
' fields as strings into the global gP25SetRM71BS array. Both do work only when gstrRadioSelect is
' 0. Option Strict Off is what allows the implicit string-to-number and Double-to-Byte conversions
' used throughout.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Public Class frmP25Set
	Inherits System.Windows.Forms.Form
	
	'data bytes in memory map for 1 group of SMS address items
	
	Private Sub WriteMemoryMap()
		
		' Group index 0 to 9; every offset below is a fixed position within a group plus
		' mGROUP_DATA times this index.
		Dim lngCnt As Integer
		'3-11a. Writing to the memory map with parameter data
		
		If gstrRadioSelect = 0 Then
			
			' CByte needs the string to hold a whole number from 0 to 255; an empty or non-numeric
			' string raises an InvalidCastException and a larger value raises an
			' OverflowException.
			For lngCnt = 0 To 9
				gbytMemoryMap(770 + mGROUP_DATA * lngCnt) = CByte(mtypP25SetRM71BS(lngCnt).M_MFID)
			Next lngCnt
			
			For lngCnt = 0 To 9
				' The unit ID is written as three big-endian bytes in 772 to 774. Masking before
				' dividing makes each division exact. For example, 1193046 (&H123456) gives 18, 52
				' and 86. Bits above the low 24 are dropped.
				gbytMemoryMap(772 + mGROUP_DATA * lngCnt) = (CLng(mtypP25SetRM71BS(lngCnt).M_UnitID) And &HFF0000) / 65536
				gbytMemoryMap(773 + mGROUP_DATA * lngCnt) = (CLng(mtypP25SetRM71BS(lngCnt).M_UnitID) And &HFF00) / 256
				gbytMemoryMap(774 + mGROUP_DATA * lngCnt) = CLng(mtypP25SetRM71BS(lngCnt).M_UnitID) And &HFF
			Next lngCnt
			
			
			For lngCnt = 0 To 9
				' Only bit 0 of byte 776 is replaced: And 254 clears it and the flag is added
				' back. The flag is expected to be 0 or 1, since a larger number would add into
				' the neighbouring bits.
				gbytMemoryMap(776 + mGROUP_DATA * lngCnt) = (gbytMemoryMap(776 + mGROUP_DATA * lngCnt) And 254) + CDbl(mtypP25SetRM71BS(lngCnt).M_SBCFunction)
			Next lngCnt
			
			For lngCnt = 0 To 9
				' Each of the first four characters must be a digit, stored as its character code
				' (digit + 48). For example, "1234" gives 49, 50, 51 and 52. A string shorter than
				' four characters makes Substring throw, and a non-digit makes CDbl throw.
				gbytMemoryMap(790 + mGROUP_DATA * lngCnt) = CDbl(mtypP25SetRM71BS(lngCnt).M_RadioInhibitPassword.Substring(0, 1)) + 48
				gbytMemoryMap(791 + mGROUP_DATA * lngCnt) = CDbl(mtypP25SetRM71BS(lngCnt).M_RadioInhibitPassword.Substring(1, 1)) + 48
				gbytMemoryMap(792 + mGROUP_DATA * lngCnt) = CDbl(mtypP25SetRM71BS(lngCnt).M_RadioInhibitPassword.Substring(2, 1)) + 48
				gbytMemoryMap(793 + mGROUP_DATA * lngCnt) = CDbl(mtypP25SetRM71BS(lngCnt).M_RadioInhibitPassword.Substring(3, 1)) + 48
			Next lngCnt
			
			For lngCnt = 0 To 9
				' Send flags go to byte 778 and receive flags to byte 780, one bit per feature in
				' the same position in both. Bits 0 to 7 are emergency alarm, call alert, radio
				' check, inhibit, uninhibit, status update, status request and short message. Each
				' mask clears only its own bit, so the writes do not undo each other. With every
				' send flag "1", byte 778 ends as 255.
				gbytMemoryMap(778 + mGROUP_DATA * lngCnt) = (gbytMemoryMap(778 + mGROUP_DATA * lngCnt) And 254%) + CDbl(mtypP25SetRM71BS(lngCnt).M_EmergencyAlarm_Send)
				gbytMemoryMap(780 + mGROUP_DATA * lngCnt) = (gbytMemoryMap(780 + mGROUP_DATA * lngCnt) And 254%) + CDbl(mtypP25SetRM71BS(lngCnt).M_EmergencyAlarm_Receive)
				gbytMemoryMap(778 + mGROUP_DATA * lngCnt) = (gbytMemoryMap(778 + mGROUP_DATA * lngCnt) And 253%) + CDbl(mtypP25SetRM71BS(lngCnt).M_CallAlert_Send) * 2
				gbytMemoryMap(780 + mGROUP_DATA * lngCnt) = (gbytMemoryMap(780 + mGROUP_DATA * lngCnt) And 253%) + CDbl(mtypP25SetRM71BS(lngCnt).M_CallAlert_Receive) * 2
				gbytMemoryMap(778 + mGROUP_DATA * lngCnt) = (gbytMemoryMap(778 + mGROUP_DATA * lngCnt) And 251%) + CDbl(mtypP25SetRM71BS(lngCnt).M_RadioCheck_Send) * 4
				gbytMemoryMap(780 + mGROUP_DATA * lngCnt) = (gbytMemoryMap(780 + mGROUP_DATA * lngCnt) And 251%) + CDbl(mtypP25SetRM71BS(lngCnt).M_RadioCheck_Receive) * 4
				gbytMemoryMap(778 + mGROUP_DATA * lngCnt) = (gbytMemoryMap(778 + mGROUP_DATA * lngCnt) And 247%) + CDbl(mtypP25SetRM71BS(lngCnt).M_RadioInhibit_Send) * 8
				gbytMemoryMap(780 + mGROUP_DATA * lngCnt) = (gbytMemoryMap(780 + mGROUP_DATA * lngCnt) And 247%) + CDbl(mtypP25SetRM71BS(lngCnt).M_RadioInhibit_Receive) * 8
				gbytMemoryMap(778 + mGROUP_DATA * lngCnt) = (gbytMemoryMap(778 + mGROUP_DATA * lngCnt) And 239%) + CDbl(mtypP25SetRM71BS(lngCnt).M_RadioUninhibit_Send) * 16
				gbytMemoryMap(780 + mGROUP_DATA * lngCnt) = (gbytMemoryMap(780 + mGROUP_DATA * lngCnt) And 239%) + CDbl(mtypP25SetRM71BS(lngCnt).M_RadioUninhibit_Receive) * 16
				gbytMemoryMap(778 + mGROUP_DATA * lngCnt) = (gbytMemoryMap(778 + mGROUP_DATA * lngCnt) And 223%) + CDbl(mtypP25SetRM71BS(lngCnt).M_StatusUpdate_Send) * 32
				gbytMemoryMap(780 + mGROUP_DATA * lngCnt) = (gbytMemoryMap(780 + mGROUP_DATA * lngCnt) And 223%) + CDbl(mtypP25SetRM71BS(lngCnt).M_StatusUpdate_Receive) * 32
				gbytMemoryMap(778 + mGROUP_DATA * lngCnt) = (gbytMemoryMap(778 + mGROUP_DATA * lngCnt) And 191%) + CDbl(mtypP25SetRM71BS(lngCnt).M_StatusRequest_Send) * 64
				gbytMemoryMap(780 + mGROUP_DATA * lngCnt) = (gbytMemoryMap(780 + mGROUP_DATA * lngCnt) And 191%) + CDbl(mtypP25SetRM71BS(lngCnt).M_StatusRequest_Receive) * 64
				gbytMemoryMap(778 + mGROUP_DATA * lngCnt) = (gbytMemoryMap(778 + mGROUP_DATA * lngCnt) And 127%) + CDbl(mtypP25SetRM71BS(lngCnt).M_ShortMessage_Send) * 128
				gbytMemoryMap(780 + mGROUP_DATA * lngCnt) = (gbytMemoryMap(780 + mGROUP_DATA * lngCnt) And 127%) + CDbl(mtypP25SetRM71BS(lngCnt).M_ShortMessage_Receive) * 128
				
				' Bytes 779 (send) and 781 (receive) hold more flags in the same way: bit 0 is
				' radio monitor and bit 1 is telephone dialing, which has only a send bit. The
				' remaining bits of these bytes keep whatever the map already held.
				gbytMemoryMap(779 + mGROUP_DATA * lngCnt) = (gbytMemoryMap(779 + mGROUP_DATA * lngCnt) And 254%) + CDbl(mtypP25SetRM71BS(lngCnt).M_RadioMonitor_Send)
				gbytMemoryMap(781 + mGROUP_DATA * lngCnt) = (gbytMemoryMap(781 + mGROUP_DATA * lngCnt) And 254%) + CDbl(mtypP25SetRM71BS(lngCnt).M_RadioMonitor_Receive)
				gbytMemoryMap(779 + mGROUP_DATA * lngCnt) = (gbytMemoryMap(779 + mGROUP_DATA * lngCnt) And 253%) + CDbl(mtypP25SetRM71BS(lngCnt).M_TelephoneDialing_Send) * 2
				
				' The emergency group is a 16-bit big-endian value in 782 and 783. For example,
				' 300 gives 1 and 44. Anything above 16 bits is masked off.
				gbytMemoryMap(782 + mGROUP_DATA * lngCnt) = (CLng(mtypP25SetRM71BS(lngCnt).M_EmergencyGroup) And &HFF00) / 256
				gbytMemoryMap(783 + mGROUP_DATA * lngCnt) = CLng(mtypP25SetRM71BS(lngCnt).M_EmergencyGroup) And &HFF
				
				' An empty channel is written as two zero bytes rather than converted, because
				' CLng("") would throw. No other field in this loop has such a guard.
				If mtypP25SetRM71BS(lngCnt).M_EmergencyChannel = "" Then
					gbytMemoryMap(784 + mGROUP_DATA * lngCnt) = 0
					gbytMemoryMap(785 + mGROUP_DATA * lngCnt) = 0
				Else
					gbytMemoryMap(784 + mGROUP_DATA * lngCnt) = (CLng(mtypP25SetRM71BS(lngCnt).M_EmergencyChannel) And &HFF00) / 256
					gbytMemoryMap(785 + mGROUP_DATA * lngCnt) = CLng(mtypP25SetRM71BS(lngCnt).M_EmergencyChannel) And &HFF
				End If
				' Emergency time here and interval time in 788 are single bytes, so both must be
				' whole numbers from 0 to 255.
				gbytMemoryMap(786 + mGROUP_DATA * lngCnt) = CByte(mtypP25SetRM71BS(lngCnt).M_EmergencyTime)
				' An empty key time is replaced in the form's own array, not just for this write.
				' A later subSetIniData call therefore copies "0.0" instead of an empty string.
				If mtypP25SetRM71BS(lngCnt).M_EmergencyKeyTime = "" Then mtypP25SetRM71BS(lngCnt).M_EmergencyKeyTime = "0.0"
				' Stored in tenths: Val("1.5") * 10 gives 15. Val reads only the leading number,
				' so any trailing text is ignored. The result must fit in one byte, which limits
				' key times to 25.5.
				gbytMemoryMap(787 + mGROUP_DATA * lngCnt) = Val(mtypP25SetRM71BS(lngCnt).M_EmergencyKeyTime) * 10
				gbytMemoryMap(788 + mGROUP_DATA * lngCnt) = CByte(mtypP25SetRM71BS(lngCnt).M_EmergencyIntervalTime)
				' The speaker flag is bit 4 of byte 776, the same byte as the bit-0 SBC flag set
				' earlier. Mask 239 keeps that bit and all the others.
				gbytMemoryMap(776 + mGROUP_DATA * lngCnt) = (gbytMemoryMap(776 + mGROUP_DATA * lngCnt) And 239%) + CDbl(mtypP25SetRM71BS(lngCnt).M_EmergencySpeaker) * 16
			Next lngCnt
			
		End If
		
	End Sub
	
	'3-9f. Writing to global variables with parameter data
    Function subSetIniData() As Boolean

        ' Copies the same ten groups field by field as strings, with no numeric conversion or
        ' range check, unlike WriteMemoryMap.
        If gstrRadioSelect = 0 Then
            Dim i As Integer
            For i = 0 To 9
                ' Each target field is cleared first and then overwritten only when the source is
                ' non-empty. An empty source therefore leaves an empty target, never a value left
                ' over from an earlier call.
                gP25SetRM71BS(i).P25_MFID = ""
                If mtypP25SetRM71BS(i).M_MFID <> "" Then
                    gP25SetRM71BS(i).P25_MFID = mtypP25SetRM71BS(i).M_MFID
                End If
                gP25SetRM71BS(i).P25_UnitID = ""
                If mtypP25SetRM71BS(i).M_UnitID <> "" Then
                    gP25SetRM71BS(i).P25_UnitID = mtypP25SetRM71BS(i).M_UnitID
                End If
                gP25SetRM71BS(i).P25_SBCFunction = ""
                If mtypP25SetRM71BS(i).M_SBCFunction <> "" Then
                    gP25SetRM71BS(i).P25_SBCFunction = mtypP25SetRM71BS(i).M_SBCFunction
                End If
                gP25SetRM71BS(i).P25_RadioInhibitPassword = ""
                If mtypP25SetRM71BS(i).M_RadioInhibitPassword <> "" Then
                    gP25SetRM71BS(i).P25_RadioInhibitPassword = mtypP25SetRM71BS(i).M_RadioInhibitPassword
                End If
                gP25SetRM71BS(i).P25_EmergencyAlarm_Send = ""
                If mtypP25SetRM71BS(i).M_EmergencyAlarm_Send <> "" Then
                    gP25SetRM71BS(i).P25_EmergencyAlarm_Send = mtypP25SetRM71BS(i).M_EmergencyAlarm_Send
                End If
                gP25SetRM71BS(i).P25_EmergencyAlarm_Receive = ""
                If mtypP25SetRM71BS(i).M_EmergencyAlarm_Receive <> "" Then
                    gP25SetRM71BS(i).P25_EmergencyAlarm_Receive = mtypP25SetRM71BS(i).M_EmergencyAlarm_Receive
                End If
                gP25SetRM71BS(i).P25_CallAlert_Send = ""
                If mtypP25SetRM71BS(i).M_CallAlert_Send <> "" Then
                    gP25SetRM71BS(i).P25_CallAlert_Send = mtypP25SetRM71BS(i).M_CallAlert_Send
                End If
                gP25SetRM71BS(i).P25_CallAlert_Receive = ""
                If mtypP25SetRM71BS(i).M_CallAlert_Receive <> "" Then
                    gP25SetRM71BS(i).P25_CallAlert_Receive = mtypP25SetRM71BS(i).M_CallAlert_Receive
                End If
                gP25SetRM71BS(i).P25_RadioCheck_Send = ""
                If mtypP25SetRM71BS(i).M_RadioCheck_Send <> "" Then
                    gP25SetRM71BS(i).P25_RadioCheck_Send = mtypP25SetRM71BS(i).M_RadioCheck_Send
                End If
                gP25SetRM71BS(i).P25_RadioCheck_Receive = ""
                If mtypP25SetRM71BS(i).M_RadioCheck_Receive <> "" Then
                    gP25SetRM71BS(i).P25_RadioCheck_Receive = mtypP25SetRM71BS(i).M_RadioCheck_Receive
                End If
                gP25SetRM71BS(i).P25_RadioInhibit_Send = ""
                If mtypP25SetRM71BS(i).M_RadioInhibit_Send <> "" Then
                    gP25SetRM71BS(i).P25_RadioInhibit_Send = mtypP25SetRM71BS(i).M_RadioInhibit_Send
                End If
                gP25SetRM71BS(i).P25_RadioInhibit_Receive = ""
                If mtypP25SetRM71BS(i).M_RadioInhibit_Receive <> "" Then
                    gP25SetRM71BS(i).P25_RadioInhibit_Receive = mtypP25SetRM71BS(i).M_RadioInhibit_Receive
                End If
                gP25SetRM71BS(i).P25_RadioUninhibit_Send = ""
                If mtypP25SetRM71BS(i).M_RadioUninhibit_Send <> "" Then
                    gP25SetRM71BS(i).P25_RadioUninhibit_Send = mtypP25SetRM71BS(i).M_RadioUninhibit_Send
                End If
                gP25SetRM71BS(i).P25_RadioUninhibit_Receive = ""
                If mtypP25SetRM71BS(i).M_RadioUninhibit_Receive <> "" Then
                    gP25SetRM71BS(i).P25_RadioUninhibit_Receive = mtypP25SetRM71BS(i).M_RadioUninhibit_Receive
                End If
                gP25SetRM71BS(i).P25_StatusUpdate_Send = ""
                If mtypP25SetRM71BS(i).M_StatusUpdate_Send <> "" Then
                    gP25SetRM71BS(i).P25_StatusUpdate_Send = mtypP25SetRM71BS(i).M_StatusUpdate_Send
                End If
                gP25SetRM71BS(i).P25_StatusUpdate_Receive = ""
                If mtypP25SetRM71BS(i).M_StatusUpdate_Receive <> "" Then
                    gP25SetRM71BS(i).P25_StatusUpdate_Receive = mtypP25SetRM71BS(i).M_StatusUpdate_Receive
                End If
                gP25SetRM71BS(i).P25_StatusRequest_Send = ""
                If mtypP25SetRM71BS(i).M_StatusRequest_Send <> "" Then
                    gP25SetRM71BS(i).P25_StatusRequest_Send = mtypP25SetRM71BS(i).M_StatusRequest_Send
                End If
                gP25SetRM71BS(i).P25_StatusRequest_Receive = ""
                If mtypP25SetRM71BS(i).M_StatusRequest_Receive <> "" Then
                    gP25SetRM71BS(i).P25_StatusRequest_Receive = mtypP25SetRM71BS(i).M_StatusRequest_Receive
                End If
                gP25SetRM71BS(i).P25_ShortMessage_Send = ""
                If mtypP25SetRM71BS(i).M_ShortMessage_Send <> "" Then
                    gP25SetRM71BS(i).P25_ShortMessage_Send = mtypP25SetRM71BS(i).M_ShortMessage_Send
                End If
                gP25SetRM71BS(i).P25_ShortMessage_Receive = ""
                If mtypP25SetRM71BS(i).M_ShortMessage_Receive <> "" Then
                    gP25SetRM71BS(i).P25_ShortMessage_Receive = mtypP25SetRM71BS(i).M_ShortMessage_Receive
                End If
                gP25SetRM71BS(i).P25_RadioMonitor_Send = ""
                If mtypP25SetRM71BS(i).M_RadioMonitor_Send <> "" Then
                    gP25SetRM71BS(i).P25_RadioMonitor_Send = mtypP25SetRM71BS(i).M_RadioMonitor_Send
                End If
                gP25SetRM71BS(i).P25_RadioMonitor_Receive = ""
                If mtypP25SetRM71BS(i).M_RadioMonitor_Receive <> "" Then
                    gP25SetRM71BS(i).P25_RadioMonitor_Receive = mtypP25SetRM71BS(i).M_RadioMonitor_Receive
                End If
                ' Telephone dialing has only a send field, matching its single send bit in the
                ' memory map.
                gP25SetRM71BS(i).P25_TelephoneDialing_Send = ""
                If mtypP25SetRM71BS(i).M_TelephoneDialing_Send <> "" Then
                    gP25SetRM71BS(i).P25_TelephoneDialing_Send = mtypP25SetRM71BS(i).M_TelephoneDialing_Send
                End If
                gP25SetRM71BS(i).P25_EmergencyGroup = ""
                If mtypP25SetRM71BS(i).M_EmergencyGroup <> "" Then
                    gP25SetRM71BS(i).P25_EmergencyGroup = mtypP25SetRM71BS(i).M_EmergencyGroup
                End If
                gP25SetRM71BS(i).P25_EmergencyChannel = ""
                If mtypP25SetRM71BS(i).M_EmergencyChannel <> "" Then
                    gP25SetRM71BS(i).P25_EmergencyChannel = mtypP25SetRM71BS(i).M_EmergencyChannel
                End If
                gP25SetRM71BS(i).P25_EmergencyTime = ""
                If mtypP25SetRM71BS(i).M_EmergencyTime <> "" Then
                    gP25SetRM71BS(i).P25_EmergencyTime = mtypP25SetRM71BS(i).M_EmergencyTime
                End If
                gP25SetRM71BS(i).P25_EmergencyKeyTime = ""
                If mtypP25SetRM71BS(i).M_EmergencyKeyTime <> "" Then
                    ' Key time is the one field that is reformatted rather than copied as is:
                    ' "#0.0" always gives one decimal place, so "2" becomes "2.0".
                    gP25SetRM71BS(i).P25_EmergencyKeyTime = VB6.Format(mtypP25SetRM71BS(i).M_EmergencyKeyTime, "#0.0")
                End If
                gP25SetRM71BS(i).P25_EmergencyIntervalTime = ""
                If mtypP25SetRM71BS(i).M_EmergencyIntervalTime <> "" Then
                    gP25SetRM71BS(i).P25_EmergencyIntervalTime = mtypP25SetRM71BS(i).M_EmergencyIntervalTime
                End If
                ' Speaker is copied last; like the other fields it stays empty when the form value
                ' is empty.
                gP25SetRM71BS(i).P25_EmergencySpeaker = ""
                If mtypP25SetRM71BS(i).M_EmergencySpeaker <> "" Then
                    gP25SetRM71BS(i).P25_EmergencySpeaker = mtypP25SetRM71BS(i).M_EmergencySpeaker
                End If
            Next i
        End If

    End Function
	
End Class
