' Declares a private structure whose fields are all strings, a private enum of integer limits, and
' four event handlers whose bodies are empty. Three handlers are attached to control events
' through Handles clauses, and one is not attached here.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class frmMiscellaneous
	Inherits System.Windows.Forms.Form
    
    ''' <summary>
    ''' Every field is a String, so values such as times or levels are held as text, and the type
    ''' itself enforces no numeric range.
    ''' </summary>
    Private Structure mMISCELL_
		Dim M_SquelchSetVar As String
		Dim M_SquelchSetFix As String
		Dim M_TtlTime As String
		Dim M_KeyOnBeep As String
		Dim M_PttOnBeep As String
		Dim M_PttOffBeep As String
		Dim M_PowOffTime As String
		Dim M_TxInhibit As String
		Dim M_PowerSaveTime As String
		Dim M_CtcssMute As String
		Dim M_DecOutAlways As String
		Dim M_PowerOnBeep As String
		Dim M_TxPowerChange As String
		Dim M_PowerOnResume As String
		Dim M_StartingChannel As String
		Dim M_StartingMessage As String
		Dim M_ToneSystemChange As String
		Dim M_InfomationDisplay As String
        Dim M_CHNameDelay As String
        Dim M_AutoVoiceMute As String
		Dim M_AutoTxResetTime As String
		Dim M_AutoTxResetTimeDig As String
		Dim M_LowBatteryAlarm As String
		Dim M_KeyLockMode As String
		Dim M_PttKey As String
		Dim M_CellKey As String
		Dim M_MuteKey As String
		Dim M_F0KeyAssign As String
		Dim M_F1KeyAssign As String
		Dim M_OptKeyAssign As String
		Dim M_VOXResetTime As String
		Dim M_RepeaterMode As String
		Dim M_VotingTone As String
		Dim M_CTCSScutoff As String
		Dim M_CTCSSdeviationWide As String
		Dim M_CTCSSdeviationNarrow As String
		Dim M_CTCSSdeviation4KHz As String
		Dim M_VotingInterval As String
		Dim M_TransmissionTime As String
		Dim M_SquelchSelect As String
		Dim M_HangTime As String

        Dim M_HangTimeMode As String
    End Structure

	''' <summary>
	''' Members are Integer constants declared out of numeric order (MAP_51BS is 99 while MAP_71BS
	''' is 500), so code must not rely on declaration order.
	''' </summary>
	Private Enum mCHANNEL_MAX_
		MAP_59KS = 255
		MAP_6KEN_S = 100
		MAP_6KEN_L = 200
		MAP_51BS = 99
		MAP_71BS = 500
	End Enum


	''' <summary>
	''' The Handles clause attaches this to the frame's Enter event, but the empty body means
	''' entering the frame runs no code.
	''' </summary>
	Private Sub fraMiscellaneous_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles fraMiscellaneous.Enter
		
	End Sub

	Private Sub GroupBox4_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles GroupBox4.Enter
		
	End Sub

	''' <summary>
	''' This has no Handles clause, so unlike its neighbours it runs only if attached with
	''' AddHandler.
	''' </summary>
	Private Sub HangTime_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		
	End Sub

	
	''' <summary>
	''' This is bound to ChangeUICues of the first deviation combo box and does nothing when it
	''' fires.
	''' </summary>
	Private Sub _CboCTCSSdeviation_0_ChangeUICues(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.UICuesEventArgs) Handles _CboCTCSSdeviation_0.ChangeUICues
		
	End Sub
End Class
