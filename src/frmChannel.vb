' Declares the fields of a Windows Forms form. These are labels and text boxes numbered by row
' suffixes 0 to 15, a shared default-instance reference with its initializing flag, eight data
' file names, and private strings, counters and flags that hold working state. No methods appear
' here, so every field starts at its type default: Nothing for objects and strings, 0 for numbers,
' and False for flags. Option Strict Off permits late binding and implicit narrowing conversions,
' such as assigning a Double to a Short, so those fail at run time rather than at compile time.
' Option Explicit On still requires every variable to be declared.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class frmChannel
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Container that components can be added to so they can be disposed together with the form; it
	''' is Nothing until something assigns it.
	''' </summary>
	Private components As System.ComponentModel.IContainer
	''' <summary>
	''' MainMenu1 and ToolTip1 are Public, while the control fields below are Friend and so
	''' reachable only from within the same assembly.
	''' </summary>
	Public MainMenu1 As System.Windows.Forms.MainMenu
	Public ToolTip1 As System.Windows.Forms.ToolTip
	''' <summary>
	''' Friend WithEvents lets methods of this class bind to these controls through Handles clauses,
	''' and assigning a different control to such a field moves those handlers to the new control.
	''' This label series covers suffixes 4 to 15 only.
	''' </summary>
	Friend WithEvents _labChanParaMHz_4 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaMHz_5 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaMHz_6 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaMHz_7 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaMHz_8 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaMHz_9 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaMHz_10 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaMHz_11 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaMHz_12 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaMHz_13 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaMHz_14 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaMHz_15 As System.Windows.Forms.Label
	''' <summary>
	''' A full series of sixteen labels, suffixes 0 to 15, so it starts four suffixes earlier than
	''' the series above.
	''' </summary>
	Friend WithEvents _labChanParaNo_0 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaNo_1 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaNo_2 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaNo_3 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaNo_4 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaNo_5 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaNo_6 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaNo_7 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaNo_8 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaNo_9 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaNo_10 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaNo_11 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaNo_12 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaNo_13 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaNo_14 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaNo_15 As System.Windows.Forms.Label
	''' <summary>
	''' Another full 0-to-15 series; together with the two series above, only suffixes 4 to 15 have
	''' a label in all three.
	''' </summary>
	Friend WithEvents _labChanParaTxRx_0 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaTxRx_1 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaTxRx_2 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaTxRx_3 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaTxRx_4 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaTxRx_5 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaTxRx_6 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaTxRx_7 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaTxRx_8 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaTxRx_9 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaTxRx_10 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaTxRx_11 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaTxRx_12 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaTxRx_13 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaTxRx_14 As System.Windows.Forms.Label
	Friend WithEvents _labChanParaTxRx_15 As System.Windows.Forms.Label
	''' <summary>
	''' Suffixes run 0 to 18 and then 20 to 22, so a loop that builds field names from consecutive
	''' numbers would find nothing for 19.
	''' </summary>
	Friend WithEvents _Label1_0 As System.Windows.Forms.Label
	Friend WithEvents _Label1_1 As System.Windows.Forms.Label
	Friend WithEvents _Label1_2 As System.Windows.Forms.Label
	Friend WithEvents _Label1_3 As System.Windows.Forms.Label
	Friend WithEvents _Label1_4 As System.Windows.Forms.Label
	Friend WithEvents _Label1_5 As System.Windows.Forms.Label
	Friend WithEvents _Label1_6 As System.Windows.Forms.Label
	Friend WithEvents _Label1_7 As System.Windows.Forms.Label
	Friend WithEvents _Label1_8 As System.Windows.Forms.Label
	Friend WithEvents _Label1_9 As System.Windows.Forms.Label
	Friend WithEvents _Label1_10 As System.Windows.Forms.Label
	Friend WithEvents _Label1_11 As System.Windows.Forms.Label
	Friend WithEvents _Label1_12 As System.Windows.Forms.Label
	Friend WithEvents _Label1_13 As System.Windows.Forms.Label
	Friend WithEvents _Label1_14 As System.Windows.Forms.Label
	Friend WithEvents _Label1_15 As System.Windows.Forms.Label
	Friend WithEvents _Label1_16 As System.Windows.Forms.Label
	Friend WithEvents _Label1_17 As System.Windows.Forms.Label
	Friend WithEvents _Label1_18 As System.Windows.Forms.Label
	Friend WithEvents _Label1_20 As System.Windows.Forms.Label
	Friend WithEvents _Label1_21 As System.Windows.Forms.Label
	Friend WithEvents _Label1_22 As System.Windows.Forms.Label
	''' <summary>
	''' Only two labels, suffixes 0 and 1.
	''' </summary>
	Friend WithEvents _Labinfo_0 As System.Windows.Forms.Label
	Friend WithEvents _Labinfo_1 As System.Windows.Forms.Label
	''' <summary>
	''' Suffixes run 0 to 12, then 16 to 23, then 26, so code that maps numbers to these fields has
	''' to skip 13 to 15, 24 and 25.
	''' </summary>
	Friend WithEvents _lblCTC_0 As System.Windows.Forms.Label
	Friend WithEvents _lblCTC_1 As System.Windows.Forms.Label
	Friend WithEvents _lblCTC_2 As System.Windows.Forms.Label
	Friend WithEvents _lblCTC_3 As System.Windows.Forms.Label
	Friend WithEvents _lblCTC_4 As System.Windows.Forms.Label
	Friend WithEvents _lblCTC_5 As System.Windows.Forms.Label
	Friend WithEvents _lblCTC_6 As System.Windows.Forms.Label
	Friend WithEvents _lblCTC_7 As System.Windows.Forms.Label
	Friend WithEvents _lblCTC_8 As System.Windows.Forms.Label
	Friend WithEvents _lblCTC_9 As System.Windows.Forms.Label
	Friend WithEvents _lblCTC_10 As System.Windows.Forms.Label
	Friend WithEvents _lblCTC_11 As System.Windows.Forms.Label
	Friend WithEvents _lblCTC_12 As System.Windows.Forms.Label
	Friend WithEvents _lblCTC_16 As System.Windows.Forms.Label
	Friend WithEvents _lblCTC_17 As System.Windows.Forms.Label
	Friend WithEvents _lblCTC_18 As System.Windows.Forms.Label
	Friend WithEvents _lblCTC_19 As System.Windows.Forms.Label
	Friend WithEvents _lblCTC_20 As System.Windows.Forms.Label
	Friend WithEvents _lblCTC_21 As System.Windows.Forms.Label
	Friend WithEvents _lblCTC_22 As System.Windows.Forms.Label
	Friend WithEvents _lblCTC_23 As System.Windows.Forms.Label
	Friend WithEvents _lblCTC_26 As System.Windows.Forms.Label
	''' <summary>
	''' Text boxes in a full 0-to-15 series, matching the KEYID series further down one for one.
	''' </summary>
	Friend WithEvents _txtALGID_0 As System.Windows.Forms.TextBox
	Friend WithEvents _txtALGID_1 As System.Windows.Forms.TextBox
	Friend WithEvents _txtALGID_2 As System.Windows.Forms.TextBox
	Friend WithEvents _txtALGID_3 As System.Windows.Forms.TextBox
	Friend WithEvents _txtALGID_4 As System.Windows.Forms.TextBox
	Friend WithEvents _txtALGID_5 As System.Windows.Forms.TextBox
	Friend WithEvents _txtALGID_6 As System.Windows.Forms.TextBox
	Friend WithEvents _txtALGID_7 As System.Windows.Forms.TextBox
	Friend WithEvents _txtALGID_8 As System.Windows.Forms.TextBox
	Friend WithEvents _txtALGID_9 As System.Windows.Forms.TextBox
	Friend WithEvents _txtALGID_10 As System.Windows.Forms.TextBox
	Friend WithEvents _txtALGID_11 As System.Windows.Forms.TextBox
	Friend WithEvents _txtALGID_12 As System.Windows.Forms.TextBox
	Friend WithEvents _txtALGID_13 As System.Windows.Forms.TextBox
	Friend WithEvents _txtALGID_14 As System.Windows.Forms.TextBox
	Friend WithEvents _txtALGID_15 As System.Windows.Forms.TextBox
	''' <summary>
	''' This series starts at suffix 1, giving fifteen boxes for 1 to 15 rather than sixteen; suffix
	''' 0 has no box here.
	''' </summary>
	Friend WithEvents _txtDigiAna_1 As System.Windows.Forms.TextBox
	Friend WithEvents _txtDigiAna_2 As System.Windows.Forms.TextBox
	Friend WithEvents _txtDigiAna_3 As System.Windows.Forms.TextBox
	Friend WithEvents _txtDigiAna_4 As System.Windows.Forms.TextBox
	Friend WithEvents _txtDigiAna_5 As System.Windows.Forms.TextBox
	Friend WithEvents _txtDigiAna_6 As System.Windows.Forms.TextBox
	Friend WithEvents _txtDigiAna_7 As System.Windows.Forms.TextBox
	Friend WithEvents _txtDigiAna_8 As System.Windows.Forms.TextBox
	Friend WithEvents _txtDigiAna_9 As System.Windows.Forms.TextBox
	Friend WithEvents _txtDigiAna_10 As System.Windows.Forms.TextBox
	Friend WithEvents _txtDigiAna_11 As System.Windows.Forms.TextBox
	Friend WithEvents _txtDigiAna_12 As System.Windows.Forms.TextBox
	Friend WithEvents _txtDigiAna_13 As System.Windows.Forms.TextBox
	Friend WithEvents _txtDigiAna_14 As System.Windows.Forms.TextBox
	Friend WithEvents _txtDigiAna_15 As System.Windows.Forms.TextBox
	Friend WithEvents _txtKEYID_0 As System.Windows.Forms.TextBox
	Friend WithEvents _txtKEYID_1 As System.Windows.Forms.TextBox
	Friend WithEvents _txtKEYID_2 As System.Windows.Forms.TextBox
	Friend WithEvents _txtKEYID_3 As System.Windows.Forms.TextBox
	Friend WithEvents _txtKEYID_4 As System.Windows.Forms.TextBox
	Friend WithEvents _txtKEYID_5 As System.Windows.Forms.TextBox
	Friend WithEvents _txtKEYID_6 As System.Windows.Forms.TextBox
	Friend WithEvents _txtKEYID_7 As System.Windows.Forms.TextBox
	Friend WithEvents _txtKEYID_8 As System.Windows.Forms.TextBox
	Friend WithEvents _txtKEYID_9 As System.Windows.Forms.TextBox
	Friend WithEvents _txtKEYID_10 As System.Windows.Forms.TextBox
	Friend WithEvents _txtKEYID_11 As System.Windows.Forms.TextBox
	Friend WithEvents _txtKEYID_12 As System.Windows.Forms.TextBox
	Friend WithEvents _txtKEYID_13 As System.Windows.Forms.TextBox
	Friend WithEvents _txtKEYID_14 As System.Windows.Forms.TextBox
	Friend WithEvents _txtKEYID_15 As System.Windows.Forms.TextBox
	''' <summary>
	''' This series runs 0 to 14, fifteen boxes, one short of the ALGID and KEYID series that end at
	''' 15.
	''' </summary>
	Friend WithEvents _txtNAC_0 As System.Windows.Forms.TextBox
	Friend WithEvents _txtNAC_1 As System.Windows.Forms.TextBox
	Friend WithEvents _txtNAC_2 As System.Windows.Forms.TextBox
	Friend WithEvents _txtNAC_3 As System.Windows.Forms.TextBox
	Friend WithEvents _txtNAC_4 As System.Windows.Forms.TextBox
	Friend WithEvents _txtNAC_5 As System.Windows.Forms.TextBox
	Friend WithEvents _txtNAC_6 As System.Windows.Forms.TextBox
	Friend WithEvents _txtNAC_7 As System.Windows.Forms.TextBox
	Friend WithEvents _txtNAC_8 As System.Windows.Forms.TextBox
	Friend WithEvents _txtNAC_9 As System.Windows.Forms.TextBox
	Friend WithEvents _txtNAC_10 As System.Windows.Forms.TextBox
	Friend WithEvents _txtNAC_11 As System.Windows.Forms.TextBox
	Friend WithEvents _txtNAC_12 As System.Windows.Forms.TextBox
	Friend WithEvents _txtNAC_13 As System.Windows.Forms.TextBox
	Friend WithEvents _txtNAC_14 As System.Windows.Forms.TextBox

	''' <summary>
	''' Shared fields hold one value for the whole type rather than one per form, so every
	''' frmChannel object reads and writes the same reference and the same flag below.
	''' </summary>
	Private Shared m_vb6FormDefInstance As frmChannel
	Private Shared m_InitializingDefInstance As Boolean

	''' <summary>
	''' Const without an access modifier inside a class is Private. These eight names carry no
	''' directory, so any file call that uses them resolves them against the process's current
	''' directory, not necessarily the program's folder.
	''' </summary>
	Const mCTC59KSFIXEDDATA As String = "CTC59KSFixedData.dat"
	Const mDCS59KSFIXEDDATA As String = "DCS59KSFixedData.dat"
	Const mCTC6KENFIXEDDATA As String = "CTC6KENFixedData.dat"
	Const mDCS6KENFIXEDDATA As String = "DCS6KENFixedData.dat"
	Const mCTC51BSFIXEDDATA As String = "CTC51BSFixedData.dat"
	Const mDCS51BSFIXEDDATA As String = "DCS51BSFixedData.dat"
	Const mCTC71BSFIXEDDATA As String = "CTC71BSFixedData.dat"
	Const mDCS71BSFIXEDDATA As String = "DCS71BSFixedData.dat"
	
	''' <summary>
	''' Declared with no bounds, so the array is Nothing until a ReDim sizes it; UBound or any
	''' element access before that raises an exception.
	''' </summary>
	Dim typCounter() As mCOUNTER_
	''' <summary>
	''' Private working strings that start as Nothing. With Option Strict Off, reading one into a
	''' numeric field converts the text implicitly and fails at run time if the text is not numeric.
	''' </summary>
	Dim mstrWideNarrow As String
	Dim mstrReference As String
	Dim mstrMode As String
	Dim mstrScan As String
	Dim mstrTxPower As String
	Dim mstrCTCSS As String
	Dim mstrDCS As String
	Dim mstrINV As String
	Dim mstrSH As String
	Dim mstrSR As String
	Dim mstrPMFM As String
	Dim mstrOverWr As String
	Dim mstrName As String
	Dim mstrDigiAna As String
	Dim mstrDecNAC As String
	Dim mstrInputNAC As String
	Dim mstrDecTGID As String
	Dim mstrInputTGID As String
	Dim mstrTGIDName As String
	Dim mstrALGID As String
	Dim mstrKEYID As String
	Dim mstrIMBEEncryption As String
	Dim mstrLSDEncryption As String
	Dim mstrLCEncryption As String
	
	''' <summary>
	''' Three more private strings kept apart from the list above; like them, each starts as
	''' Nothing.
	''' </summary>
	Dim mstrEncryption As String
	Dim mstrThrough As String
	Dim mstrEncryptionOnly As String
	
	''' <summary>
	''' Short fields are 16-bit, range -32768 to 32767. Assigning 40000 from an Integer expression
	''' raises an OverflowException under the default overflow checks instead of wrapping to a
	''' negative value.
	''' </summary>
	Dim mintMaxMapByte As Short
	Dim mintCurrentIndex As Short
	Dim mintEventAction As Short
	Dim mintShowMaxLine As Short
	Dim mintCursorPos As Short
	
	''' <summary>
	''' A lone Short, separate from the group above, which likewise starts at 0.
	''' </summary>
	Dim mintChNoBk As Short
	
	''' <summary>
	''' Integer is 32-bit, unlike the Short fields above, so these two can hold values past 32767
	''' without overflow.
	''' </summary>
	Dim mintKeyDownSelPos As Integer
	Dim mintDeltaScroll As Integer
	''' <summary>
	''' The same kind of quantity can be kept at two precisions. Single keeps about 7 significant
	''' digits and Double about 15, so 0.1 stored in the Single and widened to Double reads
	''' 0.100000001490116, which is not equal to 0.1 held directly in the Double.
	''' </summary>
	Dim msngIfFreq As Single
	Dim mdblIfFreq As Double
	
	''' <summary>
	''' Every flag in this block starts False because no initializer is given.
	''' </summary>
	Dim mblnActFlg As Boolean
	Dim mblnCtlEFlg As Boolean
	Dim mblnOverWrite As Boolean
	Dim mblnErrBeep As Boolean
	Dim mblnActive As Boolean
	Dim mblnFreqSetting As Boolean
	Dim mblnInitializing As Boolean
	Dim mblnCancelActivate As Boolean
	Dim mblnCancelRecursive As Boolean
	Dim mblnCancelLeave As Boolean
	''' <summary>
	''' The only Public field among the state variables, so other classes can read or set it on a
	''' form instance, while everything declared with Dim stays private to this class.
	''' </summary>
	Public mblnAutoSetting As Boolean
End Class
