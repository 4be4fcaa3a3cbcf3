' Declares the state of a Windows form: buttons, labels and radio buttons exposed WithEvents, a
' shared default-instance reference, two data file names, and private fields for channel settings
' and input control. The string fields hold setting values as text, and the mint/msng/mdbl/mbln
' fields track the cursor, scrolling, sign, frequency and mode flags. The three Object fields keep
' a value together with its lower and upper limits.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmAutoSet
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Container for designer-created components such as ToolTip1, so they can be disposed together
    ''' with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' MainMenu is the older Windows Forms menu class, attached through the form's Menu property
    ''' rather than as a child control.
    ''' </summary>
    Public MainMenu1 As System.Windows.Forms.MainMenu
    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' WithEvents lets methods bind to these controls' events through Handles clauses; the numeric
    ''' suffix tells the members of one group apart, e.g. _CmdAction_0 and _CmdAction_1.
    ''' </summary>
    Friend WithEvents _CmdAction_0 As System.Windows.Forms.Button
    Friend WithEvents _CmdAction_1 As System.Windows.Forms.Button
    ''' <summary>
    ''' Twenty-one labels in this group, indexed 0 through 20.
    ''' </summary>
    Friend WithEvents _labChanParaEdit_0 As System.Windows.Forms.Label
    Friend WithEvents _labChanParaEdit_1 As System.Windows.Forms.Label
    Friend WithEvents _labChanParaEdit_2 As System.Windows.Forms.Label
    Friend WithEvents _labChanParaEdit_3 As System.Windows.Forms.Label
    Friend WithEvents _labChanParaEdit_4 As System.Windows.Forms.Label
    Friend WithEvents _labChanParaEdit_5 As System.Windows.Forms.Label
    Friend WithEvents _labChanParaEdit_6 As System.Windows.Forms.Label
    Friend WithEvents _labChanParaEdit_7 As System.Windows.Forms.Label
    Friend WithEvents _labChanParaEdit_8 As System.Windows.Forms.Label
    Friend WithEvents _labChanParaEdit_9 As System.Windows.Forms.Label
    Friend WithEvents _labChanParaEdit_10 As System.Windows.Forms.Label
    Friend WithEvents _labChanParaEdit_11 As System.Windows.Forms.Label
    Friend WithEvents _labChanParaEdit_12 As System.Windows.Forms.Label
    Friend WithEvents _labChanParaEdit_13 As System.Windows.Forms.Label
    Friend WithEvents _labChanParaEdit_14 As System.Windows.Forms.Label
    Friend WithEvents _labChanParaEdit_15 As System.Windows.Forms.Label
    Friend WithEvents _labChanParaEdit_16 As System.Windows.Forms.Label
    Friend WithEvents _labChanParaEdit_17 As System.Windows.Forms.Label
    Friend WithEvents _labChanParaEdit_18 As System.Windows.Forms.Label
    Friend WithEvents _labChanParaEdit_19 As System.Windows.Forms.Label
    Friend WithEvents _labChanParaEdit_20 As System.Windows.Forms.Label
    Friend WithEvents _labChanParaKHz_0 As System.Windows.Forms.Label
    Friend WithEvents _labChanParaKHz_1 As System.Windows.Forms.Label
    Friend WithEvents _labChanParaMHz_0 As System.Windows.Forms.Label
    Friend WithEvents _labChanParaMHz_1 As System.Windows.Forms.Label
    Friend WithEvents _labChanParaNo_0 As System.Windows.Forms.Label
    Friend WithEvents _labChanParaNo_1 As System.Windows.Forms.Label
    Friend WithEvents _labChanParaTxRx_0 As System.Windows.Forms.Label
    Friend WithEvents _labChanParaTxRx_1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Twenty-four labels in this group, indexed 0 through 23.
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
    Friend WithEvents _Label1_19 As System.Windows.Forms.Label
    Friend WithEvents _Label1_20 As System.Windows.Forms.Label
    Friend WithEvents _Label1_21 As System.Windows.Forms.Label
    Friend WithEvents _Label1_22 As System.Windows.Forms.Label
    Friend WithEvents _Label1_23 As System.Windows.Forms.Label
    Friend WithEvents _lblALGID_0 As System.Windows.Forms.Label
    Friend WithEvents _lblALGID_1 As System.Windows.Forms.Label
    Friend WithEvents _lblDigiAna_0 As System.Windows.Forms.Label
    Friend WithEvents _lblDigiAna_1 As System.Windows.Forms.Label
    Friend WithEvents _lblIMBEEncryption_0 As System.Windows.Forms.Label
    Friend WithEvents _lblIMBEEncryption_2 As System.Windows.Forms.Label
    Friend WithEvents _lblLCEncryption_0 As System.Windows.Forms.Label
    Friend WithEvents _lblLCEncryption_1 As System.Windows.Forms.Label
    Friend WithEvents _lblLSDEncryption_0 As System.Windows.Forms.Label
    Friend WithEvents _lblLSDEncryption_1 As System.Windows.Forms.Label
    ''' <summary>
    ''' RadioButtons in the same parent container are mutually exclusive, so checking _0 of a pair
    ''' clears _1 when both share a parent.
    ''' </summary>
    Friend WithEvents _optALGID_0 As System.Windows.Forms.RadioButton
    Friend WithEvents _optALGID_1 As System.Windows.Forms.RadioButton
    Friend WithEvents _optDigiAna_0 As System.Windows.Forms.RadioButton
    Friend WithEvents _optDigiAna_1 As System.Windows.Forms.RadioButton
    Friend WithEvents _optIMBEEncryption_0 As System.Windows.Forms.RadioButton
    Friend WithEvents _optIMBEEncryption_1 As System.Windows.Forms.RadioButton
    Friend WithEvents _optINV_0 As System.Windows.Forms.RadioButton
    Friend WithEvents _optINV_1 As System.Windows.Forms.RadioButton
    Friend WithEvents _optLCEncryption_0 As System.Windows.Forms.RadioButton
	''' <summary>
	''' Shared, so a single reference and its flag exist for all instances of frmAutoSet rather than
	''' one per form.
	''' </summary>
	Private Shared m_vb6FormDefInstance As frmAutoSet
	''' <summary>
	''' Defaults to False until assigned.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean
	
	' フォーム定数
	Const mCTC59KSFIXEDDATA As String = "CTC59KSFixedData.dat"
	Const mDCS59KSFIXEDDATA As String = "DCS59KSFixedData.dat"

	''' <summary>
	''' Arrays declared without bounds stay Nothing until ReDim or assignment, so indexing them
	''' earlier raises a NullReferenceException.
	''' </summary>
	Private typCounter() As mCOUNTER_         ' カウンタの変数
    Private mstrFixedDCS() As String               ' DCSデータ読込み用
    Private mstrFixedCTC() As String               ' CTCデータ読込み用

    ' 自動設定データ
    Private mstrWideNarrow As String          ' WN
    ''' <summary>
    ''' Each setting is kept as a String, so numeric settings need conversion before arithmetic.
    ''' </summary>
    Private mstrReference As String          ' reference
    Private mstrMode As String          ' Mode
    Private mstrScan As String          ' Scan
    Private mstrTxPower As String          ' TxPower
    Private mstrCTCSS As String          ' CTCSS
    Private mstrDCS As String          ' DCS
    Private mstrINV As String          ' INV
    Private mstrSH As String          ' SH
    Private mstrSR As String          ' SR
    Private mstrPMFM As String          ' PMFM
    Private mstrOverWr As String          ' 上書き指定の BS RevA デバッグ用
    Private mstrName As String          ' ChannelName
    Private mstrDigiAna As String          ' DigiAnaSel

    ' 自動設定データ(DigiSelがデジタルのとき)
    Private mstrDecNAC() As String          ' DecNAC 'INPUTだけだと４バイト目が胡散臭く見えてしかたないので 12/14
    Private mstrInputNAC As String         ' 入力されたNACをバッファ 12/14
    Private mstrDecTGID() As String          ' DecTGID
    Private mstrInputTGID As String          ' 入力されたTGIDをバッファ 12/14
    Private mstrTGIDName As String
    Private mstrALGID As String          ' 19/01/07
    Private mstrKEYID As String          ' 19/01/07
    Private mstrIMBEEncryption As String     ' 19/01/19
    Private mstrLSDEncryption As String     ' 19/01/26
    Private mstrLCEncryption As String     ' 19/01/26
    Private mstrEncryption As String     ' 2019/02/07
    Private mstrThrough As String     ' 2019/09/02
    Private mstrEncryptionOnly As String     ' 2019/10/28

    ' 制御関連
    Private mbytCTCTxInnerCode() As Byte               ' CTCSSTxInnerCode (Hz -> Byte)
    ''' <summary>
    ''' Short limits this value to the range -32768 to 32767; a larger capacity would overflow on
    ''' assignment.
    ''' </summary>
    Private mintMaxMapByte As Short          ' データマップ容量
    Private mintCurrentIndex As Short        ' データの読込み位置
    Private mintEventAction As Short         ' CmdActionにてイベントを実行
    Private mintShowMaxLine As Short         ' 表示する行数
    Private mintCursorPos As Short           ' カーソル位置
    Private mintSign As Short                ' 符号
    ''' <summary>
    ''' Integer rather than Short, so selection positions and scroll deltas beyond 32767 still fit.
    ''' </summary>
    Private mintKeyDownSelPos As Integer     ' KeyDown時の選択位置（テキストボックス関連）
    Private mintDeltaScroll As Integer       ' スクロール時の増分
    ''' <summary>
    ''' Holds the same quantity as mdblIfFreq at lower precision: Single keeps about 7 significant
    ''' digits, so a value such as 45.0125 fits, but one needing more digits is rounded.
    ''' </summary>
    Private msngIfFreq As Single             ' IF周波数(MHz)
    ''' <summary>
    ''' Double keeps about 15 to 16 significant digits.
    ''' </summary>
    Private mdblIfFreq As Double             ' IF周波数(MHz)
    ''' <summary>
    ''' These Boolean flags all start as False when the form is created.
    ''' </summary>
    Private mblnOverWrite As Boolean         ' 上書き時の状態
    Private mblnInitializing As Boolean      ' 初期化中
    Private mblnCancelActivate As Boolean    ' アクティベートイベントは実行させない
    ''' <summary>
    ''' An Object can hold a boxed Short, Single, Double or String; with Option Strict Off,
    ''' comparing or adding these three fields is resolved at run time from the types actually
    ''' stored.
    ''' </summary>
    Private mobjCur As Object                ' 入力値
    Private mobjFrom As Object               ' 入力最小値
    Private mobjTo As Object                 ' 入力最大値
End Class
