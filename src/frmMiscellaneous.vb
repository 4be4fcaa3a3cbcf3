' Declares a Windows form with a tooltip and main menu, two shared fields, and per-instance
' indexes, flags and mMISCELL_ records, where mtypMiscell holds one record and mtypMiscellRM71BS
' an array of them.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmMiscellaneous
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public MainMenu1 As System.Windows.Forms.MainMenu
#End Region

    ''' <summary>
    ''' Shared fields belong to the class itself, so every instance of frmMiscellaneous reads and
    ''' writes the same value.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As frmMiscellaneous
    Private Shared m_InitializingDefInstance As Boolean

	Private Const mGROUP_DATA As Integer = 384
	
	''' <summary>
	''' Short restricts both of these values to the range -32768 through 32767.
	''' </summary>
	Dim mintChannelMax As Short
    Dim mintReplaceAddr As Short
	Private mintKeyONBeepIndex As Integer
	Private mintPTTONBeepIndex As Integer
	Private mintPTTOFFBeepIndex As Integer
	Private mintCTSSMuteIndex As Integer
	Private mintDecodeoutalwaysIndex As Integer
	Private mintTXPowerChangeIndex As Integer
	Private mintPoweronResumeIndex As Integer
	Private mintToneSystemChangeIndex As Integer
	Private mintInformationDisplayIndex As Integer
	Private mintAutoVoiceMuteIndex As Integer
	Private mintLowBatteryAlarmIndex As Integer
	
	Private mintGroupSelect As Integer
	Private mblnActionFlg As Boolean
	
	Private mblnSquelchSet As Boolean
    Private mblnCancelRecursive As Boolean
    Private mblnEventSkip As Boolean
    Private mblnInitializing As Boolean
    Private mblnCancelActivate As Boolean

    Private mtypMiscell As mMISCELL_
	''' <summary>
	''' Declared without bounds, this array is Nothing until it is assigned or sized with ReDim, so
	''' indexing it before then throws.
	''' </summary>
	Private mtypMiscellRM71BS() As mMISCELL_
End Class
