' Validates the P25 settings form's text boxes and returns True only when every check passes. Each
' check parses and range-tests one field. On failure it plays the information sound if sound is
' on, often shows a resource-string message box, may clear the field, and exits returning False.
' Valid ID fields are stored back as decimal strings in mstrMFID, mstrUnitID and
' mstrEmergencyGroup. The unit ID and emergency channel checks also read the shared gbytMemoryMap
' image.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.VisualBasic.Compatibility.VB6
Partial Public Class frmP25Set
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' errno is an output: 1 means the unit ID is out of range, 2 means it equals the ID stored in
	''' the memory map, and 0 covers both success and every other failure. The result stays False
	''' unless the end is reached.
	''' </summary>
	Private Function InputDataCheck(ByRef errno As Integer) As Boolean
		' A conversion error, such as CInt on non-numeric text or on ")"-ended text with no "(",
		' lands here and returns False with errno still 0.
		On Error GoTo ErrorHandler
		
		
		Dim intGap As Short
		Dim intLen As Short
		Dim intDot As Short
		Dim strString As String
		Dim strCount As String
		Dim strValue As String
		Dim strBuffer As String
		Dim P25RadioIDSlot As Integer
		Dim strID As String
		Dim lngValue As Long

        Dim I As Short
		
		Dim strPath As String

		Dim idxStartEmgChannel As Integer
		Dim idxEndEmgChannel As Integer
		Dim intStartEmgChannel As Integer
		Dim intEndEmgChannel As Integer
		
		errno = 0
		
		If txtMFID.Text <> "" Then
			' Three input forms are accepted. Text ending in ")" uses the number before "(", so
			' "144(x)" gives 144. Text starting with "$" is hex, so "$FF" gives 255. Anything else
			' is read as decimal.
			If Mid(txtMFID.Text, Len(txtMFID.Text), 1) = ")" Then 
				lngValue = CInt(Mid(txtMFID.Text, 1, InStr(txtMFID.Text, "(") - 1))
			ElseIf Mid(txtMFID.Text, 1, 1) = "$" Then 
				strValue = Mid(txtMFID.Text, 2, Len(txtMFID.Text) - 1)
				lngValue = CInt("&H" & strValue)
			Else
				lngValue = CInt(txtMFID.Text)
			End If
			
			' An MFID outside 0 to 255 fails without setting errno.
			If lngValue < 0 Or lngValue > 255 Then
				If gintSoundOnOff Then
					strPath = gstrMediaPath & gstrInformation
					glngPlaySoundA = sndPlaySound(strPath, 2)
				End If
				 
				strString = LoadResString(10032)
				gintResult = MsgBox(strString, MsgBoxStyle.Information, "InputDataCheck")
				Exit Function
			End If
			
			mstrMFID = CStr(lngValue)
		End If
		
		'UnitID Check
		If txtUnitID.Text <> "" Then
			If Mid(txtUnitID.Text, Len(txtUnitID.Text), 1) = ")" Then 
				lngValue = CInt(Mid(txtUnitID.Text, 1, InStr(txtUnitID.Text, "(") - 1))
			ElseIf Mid(txtUnitID.Text, 1, 1) = "$" Then 
				strValue = Mid(txtUnitID.Text, 2, Len(txtUnitID.Text) - 1)
				lngValue = CInt("&H" & strValue)
			Else
				lngValue = CInt(txtUnitID.Text)
			End If
			
			' The unit ID must fit 24 bits, from 1 to 16777215 (&HFFFFFF).
			If lngValue < 1 Or lngValue > 16777215 Then
				If gintSoundOnOff Then
					strPath = gstrMediaPath & gstrInformation
					glngPlaySoundA = sndPlaySound(strPath, 2)
				End If
				 
				strString = LoadResString(10032)
				gintResult = MsgBox(strString, MsgBoxStyle.Information, "InputDataCheck")
				errno = 1
				Exit Function
			End If
			
			' This is stored before the memory-map comparison, so it keeps the new value even when
			' errno 2 is returned.
			mstrUnitID = CStr(lngValue)
			
			' A nonzero byte at &H1100 enables the check. The stored ID is built big-endian from
			' three bytes, so bytes 1, 2, 3 give 65536+512+3 = 66051. The comparison is on decimal
			' strings, which matches the CStr form above.
			P25RadioIDSlot = gbytMemoryMap(&H1100)
			If P25RadioIDSlot Then
				strID = CStr(gbytMemoryMap(&H1103) * 65536 + gbytMemoryMap(&H1104) * 256 + gbytMemoryMap(&H1105))
				If strID = mstrUnitID Then
					'RAS SPEC.에서 제작 전용 Radio ID(0x0A00FE)를 할당 가능하여야 한다.
					errno = 2
					Exit Function
				End If
			End If
		End If
		
		'Radio Inhibit Password Check
		If txtRadioInhibitPassword.Text <> "" Then
			' Exactly four spaces counts as a blank password and skips the digit checks.
			If txtRadioInhibitPassword.Text = "    " Then
				GoTo RadioInhibitPassword1
			End If
			' Trailing spaces are trimmed first, so "12  " fails here with no message. A leading
			' or interior space is still tested by the loop and fails as a non-digit.
			If Len(RTrim(txtRadioInhibitPassword.Text)) < 4 Then
				If gintSoundOnOff Then
					strPath = gstrMediaPath & gstrInformation
					glngPlaySoundA = sndPlaySound(strPath, 2)
				End If
				
				Exit Function
			End If
			
			For intGap = 1 To Len(RTrim(txtRadioInhibitPassword.Text))
				strBuffer = Mid(txtRadioInhibitPassword.Text, intGap, 1)
				Select Case strBuffer
					Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
					Case Else
						If gintSoundOnOff Then
							strPath = gstrMediaPath & gstrInformation
							glngPlaySoundA = sndPlaySound(strPath, 2)
						End If
						
						
						Exit Function
				End Select
			Next intGap
		End If
		
RadioInhibitPassword1: 
		'Emergency Group Check
		If txtEmergencyGroup.Text <> "" Then
			If Mid(txtEmergencyGroup.Text, Len(txtEmergencyGroup.Text), 1) = ")" Then 
				lngValue = CInt(Mid(txtEmergencyGroup.Text, 1, InStr(txtEmergencyGroup.Text, "(") - 1))
			ElseIf Mid(txtEmergencyGroup.Text, 1, 1) = "$" Then 
				strValue = Mid(txtEmergencyGroup.Text, 2, Len(txtEmergencyGroup.Text) - 1)
				lngValue = CInt("&H" & strValue)
			Else
				lngValue = CInt(txtEmergencyGroup.Text)
			End If
			
			' The emergency group must fit 16 bits, from 1 to 65535.
			If lngValue < 1 Or lngValue > 65535 Then
				If gintSoundOnOff Then
					strPath = gstrMediaPath & gstrInformation
					glngPlaySoundA = sndPlaySound(strPath, 2)
				End If
				
				
				Exit Function
			End If
			
			mstrEmergencyGroup = CStr(lngValue)
		End If
		
		'Emergency Channel
		If gstrRadioSelect = 0 Then
			intStartEmgChannel = mintGroupSelect * 50 + 1
			intEndEmgChannel = 50 + mintGroupSelect * 50
		End If
		
		If txtEmergencyChannel.Text <> "" Then
			For intGap = 1 To Len(txtEmergencyChannel.Text)
				strBuffer = Mid(txtEmergencyChannel.Text, intGap, 1)
				Select Case strBuffer
					Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
					Case Else
						If gintSoundOnOff Then
							strPath = gstrMediaPath & gstrInformation
							glngPlaySoundA = sndPlaySound(strPath, 2)
						End If
						strString = LoadResString(10032) & vbCr & LoadResString(10033)
						gintResult = MsgBox(strString, MsgBoxStyle.Information, "InputDataCheck_EmergencyChannel")
						txtEmergencyChannel.Text = ""
						Exit Function
				End Select
			Next intGap
			
			If gstrRadioSelect = 0 Then
				If Val(txtEmergencyChannel.Text) < intStartEmgChannel Or Val(txtEmergencyChannel.Text) > intEndEmgChannel Then
					If gintSoundOnOff Then
						strPath = gstrMediaPath & gstrInformation
						glngPlaySoundA = sndPlaySound(strPath, 2)
					End If
					strString = LoadResString(10043)
					gintResult = MsgBox(strString, MsgBoxStyle.Information, "InputDataCheck_EmergencyChannel")
					txtEmergencyChannel.Text = ""
					Exit Function
				End If
			End If
			
			If gstrRadioSelect = 0 Then
				' Channel records are 48 bytes apart starting at &H1200. Channel 3 tests &H1260
				' and &H1261, and both being zero means the channel is not programmed.
				idxStartEmgChannel = &H1200 + (Val(txtEmergencyChannel.Text) - 1) * 48
				idxEndEmgChannel = &H1201 + (Val(txtEmergencyChannel.Text) - 1) * 48
				If gbytMemoryMap(idxStartEmgChannel) = 0 And gbytMemoryMap(idxEndEmgChannel) = 0 Then
					If gintSoundOnOff Then
						strPath = gstrMediaPath & gstrInformation
						glngPlaySoundA = sndPlaySound(strPath, 2)
					End If
					strString = LoadResString(10038)
					gintResult = MsgBox(strString, MsgBoxStyle.Information, "InputDataCheck_EmergencyChannel")
					txtEmergencyChannel.Text = ""
					Exit Function
				End If
			End If
		End If
		
		'Emergency Key Time Check
		If txtEmergencyKeyTime.Text = "" Then Exit Function
		' The text is reformatted to one decimal place, so "5" becomes "5.0", before the character
		' scan.
		txtEmergencyKeyTime.Text = VB6.Format(txtEmergencyKeyTime.Text, "#0.0")
		intDot = InStr(txtEmergencyKeyTime.Text, ".")
		'*-- . 위치 검사
		For intGap = 1 To Len(txtEmergencyKeyTime.Text)
			strBuffer = Mid(txtEmergencyKeyTime.Text, intGap, 1)
			Select Case strBuffer
				Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
				Case "."
					' intDot is the first "." found, so any second dot fails here.
					If intDot <> intGap Then
						If gintSoundOnOff Then
							strPath = gstrMediaPath & gstrInformation
							glngPlaySoundA = sndPlaySound(strPath, 2)
						End If
						 
						strString = LoadResString(10039)
						gintResult = MsgBox(strString, MsgBoxStyle.Information, "InputDataCheck_AutoTXResetTime")
						txtEmergencyKeyTime.Text = ""
						Exit Function
					End If
				Case Else
					If gintSoundOnOff Then
						strPath = gstrMediaPath & gstrInformation
						glngPlaySoundA = sndPlaySound(strPath, 2)
					End If
					strString = LoadResString(10032) & vbCr & LoadResString(10033)
					gintResult = MsgBox(strString, MsgBoxStyle.Information, "InputDataCheck_AutoTXResetTime")
					txtEmergencyKeyTime.Text = ""
					Exit Function
			End Select
		Next intGap
		
		'*--매설제 경우 2.0 ~ 9.9 까지 셋팅가능
		If Val(txtEmergencyKeyTime.Text) < 2 Or Val(txtEmergencyKeyTime.Text) > 9.9 Then
			If gintSoundOnOff Then
				strPath = gstrMediaPath & gstrInformation
				glngPlaySoundA = sndPlaySound(strPath, 2)
			End If
			 
			strString = LoadResString(10032)
			gintResult = MsgBox(strString, MsgBoxStyle.Information, "InputDataCheck_EmergencyKeyTime")
			txtEmergencyKeyTime.Text = ""
			Exit Function
		End If
		
		'Key Emergency Interval Time
		If txtEmergencyIntervalTime.Text <> "" Then
			' The interval must be all digits and between 1 and 99. An empty field fails, so this
			' entry is required.
			For intGap = 1 To Len(txtEmergencyIntervalTime.Text)
				strBuffer = Mid(txtEmergencyIntervalTime.Text, intGap, 1)
				Select Case strBuffer
					Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
					Case Else
						If gintSoundOnOff Then
							strPath = gstrMediaPath & gstrInformation
							glngPlaySoundA = sndPlaySound(strPath, 2)
						End If
						 
						strString = LoadResString(10032) & vbCr & LoadResString(10033)
						gintResult = MsgBox(strString, MsgBoxStyle.Information, "EmergencyIntervalTime")
						txtEmergencyIntervalTime.Text = ""
						Exit Function
				End Select
			Next intGap
			If Val(txtEmergencyIntervalTime.Text) < 1 Or Val(txtEmergencyIntervalTime.Text) > 99 Then
				If gintSoundOnOff Then
					strPath = gstrMediaPath & gstrInformation
					glngPlaySoundA = sndPlaySound(strPath, 2)
				End If
				 
				strString = LoadResString(10032)
				gintResult = MsgBox(strString, MsgBoxStyle.Information, "EmergencyIntervalTime")
				txtEmergencyIntervalTime.Text = ""
				Exit Function
			End If
		Else
			Exit Function
		End If
		
		' This is reached only after every check above has passed.
		InputDataCheck = True
		
		Exit Function
		
ErrorHandler: 
		Exit Function
	End Function
End Class
