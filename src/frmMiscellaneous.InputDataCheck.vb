' Validates the entries on the miscellaneous settings form and returns True only when every
' checked field passes. The fields are checked in a fixed order: starting channel, TTL time, the
' two auto TX reset times, hang time and VOX reset time. The first failure ends the check. Each
' failure plays the information sound when gintSoundOnOff is set, shows a message built from
' resource strings, clears the offending text box and returns False. The starting channel is also
' checked against the shared byte array gbytMemoryMap, using a layout chosen by gstrRadioSelect
' and, in mode 0, a channel range chosen by mintGroupSelect.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmMiscellaneous
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Besides returning a result, this changes the form: the four time boxes are rewritten to one
	''' decimal place, and a box that fails is emptied. Callers therefore see changed text even
	''' after a successful check.
	''' </summary>
	Private Function InputDataCheck() As Boolean
		Dim MaxChannel, MinChannel As Integer
		Dim intIndex As Short
		Dim ByteL, ByteH As Short
		Dim strMessage As String
		Dim intCount As Short
		Dim strASCIICode As String
		Dim strMediaFile As String
		
		
		' In mode 0 the valid channels are the block of 50 picked by mintGroupSelect. Group 0
		' gives 1 to 50 and group 2 gives 101 to 150. In the other modes these bounds are never
		' set, and the range check uses mintChannelMax instead.
		If gstrRadioSelect = 0 Then
			MinChannel = 1 + (50 * mintGroupSelect)
			MaxChannel = 50 + (50 * mintGroupSelect)
		End If
		'UPGRADE_WARNING: Len has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
		If txtStartingChannel.Text <> "" Then
			' Only the characters 0 to 9 are accepted, so signs, spaces and decimal points are
			' rejected before Val is reached. An empty box skips every starting channel rule and
			' counts as passing.
			For intCount = 1 To Len(txtStartingChannel.Text)
				strASCIICode = Mid(txtStartingChannel.Text, intCount, 1)
				Select Case strASCIICode
					'ASCII code = 0~9
					Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
						
					' The first non-digit ends the check: optional sound, message, cleared box,
					' and a False result. The same four steps repeat for every rule below.
					Case Else 'Error
						If gintSoundOnOff Then 'Open sound file
							strMediaFile = gstrMediaPath & gstrInformation
							' The sound file path is gstrMediaPath followed by gstrInformation.
							' The value sndPlaySound returns is kept in glngPlaySoundA and is not
							' examined here.
							glngPlaySoundA = sndPlaySound(strMediaFile, &H2)
						End If
						' Character errors show resource strings 10032 and 10033 on two lines,
						' joined by a carriage return.
						strMessage = LoadResString(10032) & Chr(13) & LoadResString(10033)
						gintResult = MsgBox(strMessage, MsgBoxStyle.Information, "InputDataCheck_StartingChannel")
						txtStartingChannel.Text = ""
						InputDataCheck = False
						Exit Function
				End Select
			Next intCount
			
			If gstrRadioSelect = 0 Then
				' For example, with group 1 the allowed range is 51 to 100, so an entry of 120 is
				' rejected and cleared.
				If Val(txtStartingChannel.Text) < MinChannel Or Val(txtStartingChannel.Text) > MaxChannel Then
					If gintSoundOnOff Then 'Open sound file
						strMediaFile = gstrMediaPath & gstrInformation
						glngPlaySoundA = sndPlaySound(strMediaFile, &H2)
					End If
					strMessage = LoadResString(10043)
					gintResult = MsgBox(strMessage, MsgBoxStyle.Information, "InputDataCheck_StartingChannel")
					txtStartingChannel.Text = ""
					InputDataCheck = False
					Exit Function
				End If
			Else
				' Outside mode 0 any channel from 1 to mintChannelMax is allowed, so an entry of
				' "0" fails here.
				If Val(txtStartingChannel.Text) < 1 Or Val(txtStartingChannel.Text) > mintChannelMax Then
					If gintSoundOnOff Then 'Open sound file
						strMediaFile = gstrMediaPath & gstrInformation
						glngPlaySoundA = sndPlaySound(strMediaFile, &H2)
					End If
					strMessage = LoadResString(10043)
					gintResult = MsgBox(strMessage, MsgBoxStyle.Information, "InputDataCheck_StartingChannel")
					txtStartingChannel.Text = ""
					InputDataCheck = False
					Exit Function
				End If
			End If
			
			If gstrRadioSelect = 0 Then
				' Each mode 0 channel has a 48-byte record starting at offset 4608. Channel 3
				' reads bytes 4704 and 4705, because (3 - 1) * 48 = 96. The channel is rejected
				' only when both bytes are zero.
				If gbytMemoryMap(4608 + (((Val(txtStartingChannel.Text) - 1) * 48))) = 0 And gbytMemoryMap(4609 + (((Val(txtStartingChannel.Text) - 1) * 48))) = 0 Then
					If gintSoundOnOff Then 'Open sound file
						strMediaFile = gstrMediaPath & gstrInformation
						glngPlaySoundA = sndPlaySound(strMediaFile, &H2)
					End If
					strMessage = LoadResString(10038)
					gintResult = MsgBox(strMessage, MsgBoxStyle.Information, "InputDataCheck_StartingChannel")
					txtStartingChannel.Text = ""
					InputDataCheck = False
					Exit Function
				End If
			ElseIf gstrRadioSelect = 1 Then
				' Mode 1 splits the channels at mintReplaceAddr. Channels above it are read from
				' 8-byte records starting at offset 1024, counted from mintReplaceAddr + 1. With
				' mintReplaceAddr = 100, channel 103 reads offset 1024 + 2 * 8 = 1040.
				If Val(txtStartingChannel.Text) > mintReplaceAddr Then
					If gbytMemoryMap(1024 + (((Val(txtStartingChannel.Text) - (mintReplaceAddr + 1)) * 8))) = &HFF Then
						If gintSoundOnOff Then 'Open sound file
							strMediaFile = gstrMediaPath & gstrInformation
							glngPlaySoundA = sndPlaySound(strMediaFile, &H2)
						End If
						strMessage = LoadResString(10038)
						gintResult = MsgBox(strMessage, MsgBoxStyle.Information, "InputDataCheck_StartingChannel")
						txtStartingChannel.Text = ""
						InputDataCheck = False
						Exit Function
					End If
				Else
					' Channels at or below mintReplaceAddr use 8-byte records starting at offset
					' 0, so channel 5 reads offset 32. A first byte of &HFF rejects the channel.
					If gbytMemoryMap((Val(txtStartingChannel.Text) - 1) * 8) = &HFF Then
						If gintSoundOnOff Then 'Open sound file
							strMediaFile = gstrMediaPath & gstrInformation
							glngPlaySoundA = sndPlaySound(strMediaFile, &H2)
						End If
						strMessage = LoadResString(10038)
						gintResult = MsgBox(strMessage, MsgBoxStyle.Information, "InputDataCheck_StartingChannel")
						txtStartingChannel.Text = ""
						InputDataCheck = False
						Exit Function
					End If
				End If
			Else
				' Any mode other than 0 or 1 reads the first two bytes of the channel's 8-byte
				' record, counted from offset 0. The channel is rejected only when those bytes are
				' &HF9 and &H3F together.
				ByteL = gbytMemoryMap((Val(txtStartingChannel.Text) - 1) * 8)
				ByteH = gbytMemoryMap(((Val(txtStartingChannel.Text) - 1) * 8) + 1)
				If ByteL = &HF9 And ByteH = &H3F Then
					If gintSoundOnOff Then 'Open sound file
						strMediaFile = gstrMediaPath & gstrInformation
						glngPlaySoundA = sndPlaySound(strMediaFile, &H2)
					End If
					strMessage = LoadResString(10038)
					gintResult = MsgBox(strMessage, MsgBoxStyle.Information, "InputDataCheck_StartingChannel")
					txtStartingChannel.Text = ""
					InputDataCheck = False
					Exit Function
				End If
			End If
		End If
		
		'UPGRADE_WARNING: Len has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
		If txtTTLTime.Text <> "" Then
			' The TTL time is required. An empty box goes to the Else branch, which returns False
			' without any message.
			For intCount = 1 To Len(txtTTLTime.Text)
				strASCIICode = Mid(txtTTLTime.Text, intCount, 1)
				Select Case strASCIICode
					'ASCII code = 0~9
					Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
						
					Case Else 'Error
						If gintSoundOnOff Then 'Open sound file
							strMediaFile = gstrMediaPath & gstrInformation
							glngPlaySoundA = sndPlaySound(strMediaFile, &H2)
						End If
						strMessage = LoadResString(10032) & Chr(13) & LoadResString(10033)
						gintResult = MsgBox(strMessage, MsgBoxStyle.Information, "InputDataCheck_TTLTime-P1")
						txtTTLTime.Text = ""
						InputDataCheck = False
						Exit Function
				End Select
			Next intCount
			
			' Limits the TTL value to 0 through 255 (&HFF). An entry of "256" is rejected with
			' only resource string 10032.
			If Val(txtTTLTime.Text) < 0 Or Val(txtTTLTime.Text) > &HFF Then
				If gintSoundOnOff Then 'Open sound file
					strMediaFile = gstrMediaPath & gstrInformation
					glngPlaySoundA = sndPlaySound(strMediaFile, &H2)
				End If
				strMessage = LoadResString(10032)
				gintResult = MsgBox(strMessage, MsgBoxStyle.Information, "InputDataCheck_TTLTime-P2")
				txtTTLTime.Text = ""
				InputDataCheck = False
				Exit Function
			End If
		Else
			' An empty TTL box fails silently: there is no sound or message, and the box is left
			' unchanged.
			InputDataCheck = False
			Exit Function
		End If
		
		'UPGRADE_WARNING: Len has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
		If txtAutoTXResetTime.Text <> "" Then
			' The entry is rounded to one decimal before any character check, so "5" becomes "5.0"
			' and "3.46" becomes "3.5". The rewritten text stays in the box.
			txtAutoTXResetTime.Text = VB6.Format(txtAutoTXResetTime.Text, "#0.0")
			'UPGRADE_WARNING: VB.Form.InStr has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="EC6E7610-E944-4032-9102-B2C7AA8CE2BC"'
			intIndex = InStr(txtAutoTXResetTime.Text, ".")
			' intIndex holds the position of the first dot. A dot at any other position fails with
			' resource string 10039, as in 111.0.0.
			For intCount = 1 To Len(txtAutoTXResetTime.Text)
				strASCIICode = Mid(txtAutoTXResetTime.Text, intCount, 1)
				Select Case strASCIICode
					'ASCII code = 0~9
					Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
						
					Case "."
						If intIndex <> intCount Then 'ex:111.0.0
							If gintSoundOnOff Then 'Open sound file
								strMediaFile = gstrMediaPath & gstrInformation
								glngPlaySoundA = sndPlaySound(strMediaFile, &H2)
							End If
							strMessage = LoadResString(10039)
							gintResult = MsgBox(strMessage, MsgBoxStyle.Information, "InputDataCheck_AutoTXResetTime")
							txtAutoTXResetTime.Text = ""
							InputDataCheck = False
							Exit Function
						End If
						
					Case Else 'Error
						If gintSoundOnOff Then 'Open sound file
							strMediaFile = gstrMediaPath & gstrInformation
							glngPlaySoundA = sndPlaySound(strMediaFile, &H2)
						End If
						strMessage = LoadResString(10032) & Chr(13) & LoadResString(10033)
						gintResult = MsgBox(strMessage, MsgBoxStyle.Information, "InputDataCheck_AutoTXResetTime")
						txtAutoTXResetTime.Text = ""
						InputDataCheck = False
						Exit Function
				End Select
			Next intCount
			
			' The allowed range is 0 to 9.9. Because rounding happens first, an entry of 9.96
			' becomes "10.0" and is rejected.
			If Val(txtAutoTXResetTime.Text) < 0 Or Val(txtAutoTXResetTime.Text) > 9.9 Then
				If gintSoundOnOff Then 'Open sound file
					strMediaFile = gstrMediaPath & gstrInformation
					glngPlaySoundA = sndPlaySound(strMediaFile, &H2)
				End If
				strMessage = LoadResString(10032)
				gintResult = MsgBox(strMessage, MsgBoxStyle.Information, "InputDataCheck_AutoTXResetTime")
				txtAutoTXResetTime.Text = ""
				InputDataCheck = False
				Exit Function
			End If
		End If
		
		'UPGRADE_WARNING: Len has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
		If txtAutoTXResetTimeDig.Text <> "" Then
			' Follows the same rules as the auto TX reset time: optional, rounded to one decimal,
			' one dot, and a range of 0 to 9.9.
			txtAutoTXResetTimeDig.Text = VB6.Format(txtAutoTXResetTimeDig.Text, "#0.0")
			'UPGRADE_WARNING: VB.Form.InStr has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="EC6E7610-E944-4032-9102-B2C7AA8CE2BC"'
			intIndex = InStr(txtAutoTXResetTimeDig.Text, ".")
			For intCount = 1 To Len(txtAutoTXResetTimeDig.Text)
				strASCIICode = Mid(txtAutoTXResetTimeDig.Text, intCount, 1)
				Select Case strASCIICode
					'ASCII code = 0~9
					Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
						
					Case "."
						If intIndex <> intCount Then 'ex:111.0.0
							If gintSoundOnOff Then 'Open sound file
								strMediaFile = gstrMediaPath & gstrInformation
								glngPlaySoundA = sndPlaySound(strMediaFile, &H2)
							End If
							strMessage = LoadResString(10039)
							gintResult = MsgBox(strMessage, MsgBoxStyle.Information, "InputDataCheck_AutoTXResetTimeDig")
							txtAutoTXResetTimeDig.Text = ""
							InputDataCheck = False
							Exit Function
						End If
						
					Case Else 'Error
						If gintSoundOnOff Then 'Open sound file
							strMediaFile = gstrMediaPath & gstrInformation
							glngPlaySoundA = sndPlaySound(strMediaFile, &H2)
						End If
						strMessage = LoadResString(10032) & Chr(13) & LoadResString(10033)
						gintResult = MsgBox(strMessage, MsgBoxStyle.Information, "InputDataCheck_AutoTXResetTimeDig")
						txtAutoTXResetTimeDig.Text = ""
						InputDataCheck = False
						Exit Function
				End Select
			Next intCount
			
			If Val(txtAutoTXResetTimeDig.Text) < 0 Or Val(txtAutoTXResetTimeDig.Text) > 9.9 Then
				If gintSoundOnOff Then 'Open sound file
					strMediaFile = gstrMediaPath & gstrInformation
					glngPlaySoundA = sndPlaySound(strMediaFile, &H2)
				End If
				strMessage = LoadResString(10032)
				gintResult = MsgBox(strMessage, MsgBoxStyle.Information, "InputDataCheck_AutoTXResetTimeDig")
				txtAutoTXResetTimeDig.Text = ""
				InputDataCheck = False
				Exit Function
			End If
		End If
		
		'UPGRADE_WARNING: Len has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
		If txtHangTime.Text = "" Then
			' Unlike the surrounding time fields, the hang time is required. An empty box returns
			' False silently, as the TTL time does.
			InputDataCheck = False
			Exit Function
		End If
		' Rounding to one decimal here also puts at most one dot in the text before the character
		' scan that follows.
		txtHangTime.Text = VB6.Format(txtHangTime.Text, "#0.0")
		'UPGRADE_WARNING: VB.Form.InStr has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="EC6E7610-E944-4032-9102-B2C7AA8CE2BC"'
		intIndex = InStr(txtHangTime.Text, ".")
		'UPGRADE_WARNING: Len has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
		For intCount = 1 To Len(txtHangTime.Text)
			strASCIICode = Mid(txtHangTime.Text, intCount, 1)
			Select Case strASCIICode
				'ASCII code = 0~9
				Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
					
				Case "."
					If intIndex <> intCount Then 'ex:111.0.0
						If gintSoundOnOff Then 'Open sound file
							strMediaFile = gstrMediaPath & gstrInformation
							glngPlaySoundA = sndPlaySound(strMediaFile, &H2)
						End If
						strMessage = LoadResString(10039)
						gintResult = MsgBox(strMessage, MsgBoxStyle.Information, "InputDataCheck_HangTime")
						txtHangTime.Text = ""
						InputDataCheck = False
						Exit Function
					End If
					
				Case Else 'Error
					If gintSoundOnOff Then 'Open sound file
						strMediaFile = gstrMediaPath & gstrInformation
						glngPlaySoundA = sndPlaySound(strMediaFile, &H2)
					End If
					strMessage = LoadResString(10032) & Chr(13) & LoadResString(10033)
					gintResult = MsgBox(strMessage, MsgBoxStyle.Information, "InputDataCheck_HangTime")
					txtHangTime.Text = ""
					InputDataCheck = False
					Exit Function
			End Select
		Next intCount
		' Checked against the same 0 to 9.9 limit as the other time fields, after rounding.
		If Val(txtHangTime.Text) < 0 Or Val(txtHangTime.Text) > 9.9 Then
			If gintSoundOnOff Then 'Open sound file
				strMediaFile = gstrMediaPath & gstrInformation
				glngPlaySoundA = sndPlaySound(strMediaFile, &H2)
			End If
			strMessage = LoadResString(10032)
			gintResult = MsgBox(strMessage, MsgBoxStyle.Information, "InputDataCheck_HangTime")
			txtHangTime.Text = ""
			InputDataCheck = False
			Exit Function
		End If
		
		'UPGRADE_WARNING: Len has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
		If txtVOXResetTime.Text <> "" Then
			' The VOX reset time is optional and follows the same format, dot and range rules as
			' the other time fields.
			txtVOXResetTime.Text = VB6.Format(txtVOXResetTime.Text, "#0.0")
			'UPGRADE_WARNING: VB.Form.InStr has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="EC6E7610-E944-4032-9102-B2C7AA8CE2BC"'
			intIndex = InStr(txtVOXResetTime.Text, ".")
			For intCount = 1 To Len(txtVOXResetTime.Text)
				strASCIICode = Mid(txtVOXResetTime.Text, intCount, 1)
				Select Case strASCIICode
					'ASCII code = 0~9
					Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
						
					Case "."
						If intIndex <> intCount Then 'ex:111.0.0
							If gintSoundOnOff Then 'Open sound file
								strMediaFile = gstrMediaPath & gstrInformation
								glngPlaySoundA = sndPlaySound(strMediaFile, &H2)
							End If
							strMessage = LoadResString(10039)
							gintResult = MsgBox(strMessage, MsgBoxStyle.Information, "InputDataCheck_VOXResetTime")
							txtVOXResetTime.Text = ""
							InputDataCheck = False
							Exit Function
						End If
						
					Case Else 'Error
						If gintSoundOnOff Then 'Open sound file
							strMediaFile = gstrMediaPath & gstrInformation
							glngPlaySoundA = sndPlaySound(strMediaFile, &H2)
						End If
						strMessage = LoadResString(10032) & Chr(13) & LoadResString(10033)
						gintResult = MsgBox(strMessage, MsgBoxStyle.Information, "InputDataCheck_VOXResetTime")
						txtVOXResetTime.Text = ""
						InputDataCheck = False
						Exit Function
				End Select
			Next intCount
			If Val(txtVOXResetTime.Text) < 0 Or Val(txtVOXResetTime.Text) > 9.9 Then
				If gintSoundOnOff Then 'Open sound file
					strMediaFile = gstrMediaPath & gstrInformation
					glngPlaySoundA = sndPlaySound(strMediaFile, &H2)
				End If
				strMessage = LoadResString(10032)
				gintResult = MsgBox(strMessage, MsgBoxStyle.Information, "InputDataCheck_VOXResetTime")
				txtVOXResetTime.Text = ""
				InputDataCheck = False
				Exit Function
			End If
		End If
		
		' Reached only when no rule failed. Empty optional fields (starting channel, both auto TX
		' reset times and the VOX reset time) count as passing.
		InputDataCheck = True
		
	End Function
End Class
