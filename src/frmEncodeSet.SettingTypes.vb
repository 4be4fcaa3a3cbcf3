' Defines private helper types for the encode settings form: a record holding every encode setting
' as text, an up/down selector, and a channel limit for each memory map type.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class frmEncodeSet
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Each field holds one setting as a string. The trailing number is the field's position,
	''' running from 0 to 33 in declaration order, so inserting a field shifts every later position.
	''' </summary>
	Private Structure mENCODESET_
		Dim E_EncodeMenu As String '0
		Dim E_5ToneSet As String '1
		Dim E_EncodeDigit As String '2
		Dim E_EncodeNo As String '3
		Dim E_5TonTonePeriod As String '4
		Dim E_DtmfTonePeriod As String '5
		Dim E_EncodeDelay As String '6
		Dim E_FirstToneTime As String '7
		Dim E_RepeatToneNo As String '8
		Dim E_CallingTime As String '9
		Dim E_EncodeFormat As String '10
		Dim E_APauseTime As String '11
		Dim E_REncodeNo As String '12
		Dim E_RFirstToneTime As String '13
		Dim E_BPauseTime As String '14
		Dim E_AniEncodeNo As String '15
		Dim E_AniEncodeMode As String '16
		Dim E_AniIntervalTime As String '17
		Dim E_EmergencyNo As String '18
		Dim E_EmergencyMode As String '19
		Dim E_EmergencyChannel As String '20
		Dim E_EmergencyTime As String '21
		Dim E_EmergencyAlarm As String '22
		Dim E_CallRepeaterNo As String '23
		Dim E_TransferChannel As String '24
		Dim E_TransferNo As String '25
		Dim E_LcdClearbyPtt As String '26
		Dim E_DtmfEncode As String '27
		Dim E_AttachDecodeNo As String '28
		Dim E_AutoANIencode As String '29'AutoANI Encode
		Dim E_SingleTone As String '30'Single Tone
		Dim E_EmergencySpeaker As String '31'Emergency Speaker
		Dim E_EmergencyKeyTime As String '32'Emergency Keytime
		Dim E_EmergencyCallReceive As String '33'Emergency Call Receive
	End Structure
	''' <summary>
	''' SELECT_DOWN takes the value 1 implicitly, one after SELECT_UP.
	''' </summary>
	Private Enum mUPDOWN_SELECT_
		SELECT_UP = 0
		SELECT_DOWN
	End Enum
	''' <summary>
	''' These are channel limits for each map type, for example 99 for MAP_51BS and 255 for
	''' MAP_59KS. The values differ, so a limit must come from the member that matches the map in
	''' use.
	''' </summary>
	Private Enum mCHANNEL_MAX_
		MAP_59KS = 255
		MAP_6KEN = 200
		MAP_51BS = 99
	End Enum

End Class
