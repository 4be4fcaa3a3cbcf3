' Holds the program's shared state and the routines that work on it. The shared state is service
' objects, setting group and item names with their default values, global settings, memory-map
' byte arrays and parsed setting structures. The routines change gbytMemoryMap, and in one case
' gbytReadMemoryMap, in place at fixed addresses chosen by gstrRadioSelect, so the arrays must
' already be allocated large enough for the selected radio. subLastChannelSet rebuilds the four
' bit tables from &H100 to &H1FF out of the 500 blocks at &H1200 and records the highest used
' block. blnGetChanStaDat scans the same blocks, or a four-byte table marked with &HFF for other
' selections, to pick an even starting channel in gintChannelNo. ConvDecString and AddZero format
' a decimal string together with its zero-padded hex form.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
''' <summary>
''' Every member is shared program-wide, so a value set by one form or class is the value every
''' other caller sees.
''' </summary>
Module modPublic

    '*****************************************************
    '*  module name : modPublic
    '*  date        : 2002.3
    '*  function    : declare Public Variable and Function Procedure by others
    '*****************************************************

    '------------------------------------------------------------------
    '   Create Class Module
    '------------------------------------------------------------------
    Public oIniFile As New clsIniFile              'IniFille''s Class
    ''' <summary>
    ''' These objects, with oIniFile above, are built by As New when the module's fields are
    ''' initialized, so callers never create them and all share one instance of each.
    ''' </summary>
    Public oSimpleFunc As New clsSimpleFunc              'SimpleFunction''s Class
    Public oCursorControl As New clsCursorControl         'CursorControl''s Class
    Public oUpDownControl As New clsUpDownControl         'UpDownControl''s Class
    Public oFileControl As New clsFileControl            'FileControl''s Class

    '------------------------------------------------------------------
    '   Declare Constants
    '------------------------------------------------------------------
    Public Const APP_NAME As String = "FR9000 Programmer"         ' Application name
    ''' <summary>
    ''' Joined to the program folder in gstrHelpPath below.
    ''' </summary>
    Public Const HELPFILE_NAME As String = "FR9000_HTMLHelp.chm" ' Helpfile name
    Public Const CONTROLFILE_NAME As String = "FR9000 Programmer.ini"   ' Control file name
    Public Const CONTROLFILE_ITEM_LENGTH As Short = 40                  ' Control file item length

    ''' <summary>
    ''' These group names pair with the item names that follow. Several items, such as StartUpTop,
    ''' MainTop and SoundOnOff, have a DEF_ constant of matching name holding their default.
    ''' </summary>
    Public Const STARTUP As String = "STARTUP"
    Public Const CONFIGURATION As String = "CONFIGURATION"
    Public Const F_MAINMENU As String = "MAINMENU"
    Public Const SOUND As String = "SOUND"
    Public Const PRINTSELECT As String = "PRINTER"

    Public Const RADIOSELECT As String = "RadioSelect"

    Public Const STARTTOP As String = "StartUpTop"
    Public Const STARTLEFT As String = "StartUpLeft"

    Public Const INITIALSET As String = "InitialSet"
    Public Const DRIVE As String = "Drive"
    Public Const DIRECTORY As String = "Directory"


    Public Const KGSELECT As String = "KGSelect"
    Public Const PORTSELECT As String = "PortSelect"
    Public Const CONFIGTOP As String = "ConfigTop"
    Public Const CONFIGLEFT As String = "ConfigLeft"

    Public Const MAINTOP As String = "MainTop"
    Public Const MAINLEFT As String = "MainLeft"

    Public Const SOUND_SOUNDONOFF As String = "SoundOnOff"
    Public Const SOUND_INQUIRY As String = "Inquiry"
    Public Const SOUND_ATTENTION As String = "Attention"
    Public Const SOUND_INFORMATION As String = "Information"
    Public Const SOUND_WORNING As String = "Worning"

    Public Const OUTPUTTEXT As String = "OutPutText"

    Public Const DEFALUT_NULL As String = ""                          ' DEFALUT NULL

    Public Const CUST_FILE_NAME As String = "Setting.ini"            ' Geni-ni file name

    Public Const INITIAL_6KENDATA As String = "Initial6KEN.dat"      ' Initial6KENdata file name
    Public Const INITIAL_59KSDATA As String = "Initial59KS.dat"      ' Initial59KSdata file name
    Public Const INITIAL_51BSDATA As String = "Initial51BS.dat"      ' Initial51BSdata file name
    Public Const INITIAL_71BSDATA As String = "Initial71BS.dat"      ' Initial71BSdata file name


    '
    ' start up
    '
    Public Const DEF_DIR As String = "C:\Program Files\Dalbeza America Systems\FR9000 Programmer V1.0"   ' default directory
    Public Const DEF_DRV As String = "C"

    ''' <summary>
    ''' Defaults are stored as strings even when numeric, so callers convert them; Val("10") gives a
    ''' top position of 10.
    ''' </summary>
    Public Const DEF_STARTTOP As String = "10"
    Public Const DEF_STARTLEFT As String = "20"

    ''' <summary>
    ''' Once converted into gintSoundOnOff, "0" means blnSumple plays no sound, because it plays
    ''' only on a nonzero value.
    ''' </summary>
    Public Const DEF_SOUND_ONOFF As String = "0"
    ''' <summary>
    ''' blnSumple joins a sound name after gstrMediaPath, so these names carry no folder of their
    ''' own.
    ''' </summary>
    Public Const DEF_SOUND_INQUIRY As String = "DING.WAV"
    Public Const DEF_SOUND_ATTENTION As String = "CHORD.WAV"
    Public Const DEF_SOUND_INFORMATION As String = "CHORD.WAV"
    Public Const DEF_SOUND_WORNING As String = "CHORD.WAV"

    Public Const DEF_RADIOSELECT As String = "0"

    '
    ' configuration
    '
    Public Const DEF_CONFIGTOP As String = "50"
    Public Const DEF_CONFIGLEFT As String = "100"

    Public Const DEF_PORTSELECT As String = "0"

    Public Const DEF_MAINTOP As String = "50"
    Public Const DEF_MAINLEFT As String = "100"

    Public Const DEF_OUTPUTTEXT As String = "0"

    '------------------------------------------------------------------
    '   Declare Parameters
    '------------------------------------------------------------------
    Public Const TXT_DCS_MAXLEN As Short = 3                     ' DCS max length
    Public Const TXT_CTCSS_MAXLEN As Short = 5                     ' Tone Squelch Frequency Value max length
    Public Const TXT_VALUE_MAXLEN As Short = 4                     ' INI NAC/TGID value max length

    '------------------------------------------------------------------
    '   Declare Public Variables
    '------------------------------------------------------------------
    Public gintSoundOnOff As Short                            ' Sound OnOff
    ''' <summary>
    ''' Receives the button value from MsgBox, as in blnSumple.
    ''' </summary>
    Public gintResult As Short                            ' Result
    Public gintPort As Short                            ' Port number
    ''' <summary>
    ''' blnGetChanStaDat stores an even start number here that can reach 984 for selection "0" (999
    ''' − 15).
    ''' </summary>
    Public gintChannelNo As Short                            ' Channel number(1-40)
    Public gintFormNo As Short                            ' Form number
    Public gintLoop As Integer
    ''' <summary>
    ''' Only the value 1 turns on file output in subDataDump.
    ''' </summary>
    Public gintdebpara1 As Short                            ' For debug parameter [Jan.1.2003]
    ''' <summary>
    ''' Receives the sndPlaySound result in blnSumple.
    ''' </summary>
    Public glngPlaySoundA As Integer
    Public glngSystemDirectory As Integer
    Public gintRadio As Short                            ' Radio
    Public gintCom As Short                            ' COMPORT
    Public gintStartup As Short
    ''' <summary>
    ''' In VB.NET the single As String applies to all six names, so each is a String that starts as
    ''' Nothing.
    ''' </summary>
    Public gstrMediaPath, gstrSoundonoff, gstrInquiry, gstrAttention, gstrInformation, gstrWorning As String           ' Media File Path
    Public gstrColorCode As String                            ' Color code
    Public gstrCaption As String                            ' Caption
    ''' <summary>
    ''' "0" selects the layout of 500 48-byte blocks from &amp;H1200; "1" and "2" select the
    ''' four-byte table where &amp;HFF marks an empty entry. blnGetChanStaDat converts it with CDbl,
    ''' so it must hold a number.
    ''' </summary>
    Public gstrRadioSelect As String
    Public gintDSPUse As Integer
    ' Control file
    Public gstrIniFileName As String
    Public gstrPrintTitleName As String
    Public gstrhelpfileName As String
    ''' <summary>
    ''' VB6.GetPath gives the folder the program runs from, so the help file is looked for beside
    ''' the executable.
    ''' </summary>
    Public gstrHelpPath As String = VB6.GetPath() & "\" & HELPFILE_NAME
    ''' <summary>
    ''' Module fields initialize in declaration order, so this copies the path built on the line
    ''' above; placing it earlier would copy Nothing.
    ''' </summary>
    Public gstrWinHelpFilePath As String = gstrHelpPath
    Public gstrPfileName As String
    Public gblnResult As Boolean
    Public gbln51BSWriteFlg As Boolean
    Public gbln59KSWriteFlg As Boolean
    Public gbln71BSWriteFlg As Boolean
    Public gblnAutoSet As Boolean  'TRUE - Main Menu executes AutoSet
    Public gobjCurrentCont As Object      'Used in FontSetup
    Public gobjBeforeCont As Object
    Public gobjAfterCont As Object

    '------------------------------------------------------------------
    '   Memory map and channel parameters
    '------------------------------------------------------------------
    Public glngMaxLen As Integer
    ''' <summary>
    ''' Working image of radio memory that subLastChannelSet and blnGetChanStaDat index directly.
    ''' For selection "0" it must reach index 28607, the last byte of the 500th block (&amp;H1200 +
    ''' 499 × &amp;H30 + 47).
    ''' </summary>
    Public gbytMemoryMap() As Byte
    ''' <summary>
    ''' subUnusedChannelClear zeroes this array up to index &amp;H1AE7 (6887), so it must be at
    ''' least that long before the call.
    ''' </summary>
    Public gbytReadMemoryMap() As Byte
    Public gbytWorkMemoryMap() As Byte
    Public gbytFirmware() As Byte
    Public gstrChanPara(,) As String
    Public gstrChanParaNo() As String
    Public gstrChanParaTxRx() As String
    Public gstrChannelName() As String
    Public gstrMemoryName() As String
    Public gtypRM59KS() As RM_59KS_
    Public gtypRM6Ken() As RM_6KEN_
    Public gtypRM51BS() As RM_51BS_
    Public gtypRM71BS() As RM_71BS_

    '------------------------------------------------------------------
    '   Setting file strings
    '------------------------------------------------------------------
    Public gstrIniStr(2) As String
    ''' <summary>
    ''' Declared bounds are upper indexes, so (2) holds 3 strings, (4) holds 5, and (2, 7) holds 3 ×
    ''' 8.
    ''' </summary>
    Public gstrIniCfg(2) As String
    Public gstrIniMan(2) As String
    Public gstrIniMis(4) As String
    Public gstrIniEnc(2, 7) As String
    Public gstrIniDec(2, 7) As String
    Public gstrIniScn(2) As String

    '------------------------------------------------------------------
    '   Declare Public Variables for all form
    '------------------------------------------------------------------
    Public gfrmStartUp As frmStartUp          ' Start form
    ''' <summary>
    ''' Each starts as Nothing until a form instance is assigned.
    ''' </summary>
    Public gfrmConfiguration As frmConfiguration           ' Configuration form
    Public gfrmMainMenu As frmMainMenu                 ' Main menu form
    Public gfrmChannel As frmChannel
    Public gfrmPrintOut As frmPrintOut           ' Print 
    ' Rewrote [Aug.18.2002]

    '------------------------------------------------------------------
    '   Declare Enumerations
    '------------------------------------------------------------------
    Public Enum ARRANGE_
        ''' <summary>
        ''' BYTE00 to BYTE2F name offsets 0 to 47, one for each byte of the 48-byte (&amp;H30)
        ''' blocks scanned in subLastChannelSet. blnGetChanStaDat uses BYTE0F (15) as its clamp
        ''' margin.
        ''' </summary>
        BYTE00 = &H0
        BYTE01 = &H1
        BYTE02 = &H2
        BYTE03 = &H3
        BYTE04 = &H4
        BYTE05 = &H5
        BYTE06 = &H6
        BYTE07 = &H7
        BYTE08 = &H8
        BYTE09 = &H9
        BYTE0A = &HA
        BYTE0B = &HB
        BYTE0C = &HC
        BYTE0D = &HD
        BYTE0E = &HE
        BYTE0F = &HF
        BYTE10 = &H10
        BYTE11 = &H11
        BYTE12 = &H12
        BYTE13 = &H13
        BYTE14 = &H14
        BYTE15 = &H15
        BYTE16 = &H16
        BYTE17 = &H17
        BYTE18 = &H18
        BYTE19 = &H19
        BYTE1A = &H1A
        BYTE1B = &H1B
        BYTE1C = &H1C
        BYTE1D = &H1D
        BYTE1E = &H1E
        BYTE1F = &H1F
        BYTE20 = &H20
        BYTE21 = &H21
        BYTE22 = &H22
        BYTE23 = &H23
        BYTE24 = &H24
        BYTE25 = &H25
        BYTE26 = &H26
        BYTE27 = &H27
        BYTE28 = &H28
        BYTE29 = &H29
        BYTE2A = &H2A
        BYTE2B = &H2B
        BYTE2C = &H2C
        BYTE2D = &H2D
        BYTE2E = &H2E
        BYTE2F = &H2F
    End Enum

    Public Enum GRPSIZE_
        GRP_71BS = 384
    End Enum

    Public Enum MAP_ADDRESS_
        ''' <summary>
        ''' ChannlDataByte (768, &amp;H300) is the base to which subUnusedChannelClear adds 24 bytes
        ''' per channel. ChannlDataByte71 (4608) equals &amp;H1200. AllScanByteLow71 through
        ''' ChannelNameByteLow71 (256, 320, 384, 448) equal the table starts &amp;H100, &amp;H140,
        ''' &amp;H180 and &amp;H1C0 that subLastChannelSet writes as literals.
        ''' </summary>
        ChannlDataByte = 768
        ChannlDataBtByte = 6886
        ScrRxByteLow = 982
        ScrTxByteLow = 996
        ScrRxByteHigh = 1824
        ScrTxByteHigh = 1838
        ShRxByteLow = 1856
        ShRxByteHigh = 1872
        WideNarrow = 1952
        BaseModeByte = 1920
        RXPMFM = 1984
        TXPMFM = 2000
        ReferenceByte = 2048
        KillPathByte = 1012
        KillPathByte51 = 992
        AllScanByteLow = 256
        PrgScanByteLow = 288
        TxEistByteLow = 320
        ChannelNameByteLow = 352
        MemoryDataExistFlag = 252
        MemoryData = 384
        MemoryName = 512
        ChannlDataByte71 = 4608
        ChannlDataBtByte71 = 28351
        KillPathByte71 = 154
        AllScanByteLow71 = 256
        PrgScanByteLow71 = 320
        TxEistByteLow71 = 384
        ChannelNameByteLow71 = 448
        ChannelSteeringTop = 4352
        ChannelSteeringNacChTop = 4368
    End Enum

    Public Enum MAP_SIZE_
        ''' <summary>
        ''' MAP_59KS (6887) equals the &amp;H1AE7 end address in subUnusedChannelClear. MAP_71BS
        ''' (28607) equals the last byte of the 500th block, so these values match highest indexes
        ''' rather than byte counts.
        ''' </summary>
        MAP_BASIC = 32639
        MAP_59KS = 6887
        MAP_6KEN = 2047
        MAP_51BS = 2559
        MAP_71BS = 28607
    End Enum

    Public Enum SIZE_
        ''' <summary>
        ''' These are the highest channel indexes that blnGetChanStaDat scans to and clamps against.
        ''' For selection "2" that routine uses the literal 197, equal to CHAN_51BS.
        ''' </summary>
        CHAN_59KS = 509
        CHAN_6KEN_S = 199
        CHAN_6KEN_L = 399
        CHAN_51BS = 197
        CHAN_71BS = 999
    End Enum

    Public Enum SUU_
        ''' <summary>
        ''' For CHAN_6KEN_S and CHAN_6KEN_L, blnGetChanStaDat uses these as the index where its
        ''' table moves to the &amp;H400 area. CHAN_71BS equals the 500 blocks looped over for
        ''' selection "0".
        ''' </summary>
        CHAN_59KS = 255
        CHAN_6KEN_S = 100
        CHAN_6KEN_L = 200
        CHAN_51BS = 99
        CHAN_71BS = 500
        MEM_59KS = 16
    End Enum

    Public Enum gCHANPARA_
        ''' <summary>
        ''' The 27 members run 0 through 26 without gaps.
        ''' </summary>
        PRES = 0
        REFERENCE = 1
        FREQUENCY = 2
        WN = 3
        MODE = 4
        SCAN = 5
        TXP = 6
        CTC = 7
        CTC2 = 8
        PMFM = 9
        DCS = 10
        INV = 11
        SH = 12
        SCR = 13
        NAME = 14
        DIGIANA = 15
        NAC = 16
        NAC2 = 17
        TGID = 18
        TGIDNAME = 19
        ALGID = 20
        KEYID = 21
        IMBE = 22
        LSD = 23
        LC = 24
        EPTONLY = 25
        THROUGH = 26
    End Enum

    '------------------------------------------------------------------
    '   Define Type for Radio Models
    '------------------------------------------------------------------
    Public Structure RM_59KS_
        Dim MODEL_NAME As String
        Dim MODEL_RANGE As String
        Dim MODEL_IF As Single
        Dim MODEL_BAND_BASE As Short
        Dim MODEL_BAND_COEF As Double
    End Structure

    Public Structure RM_6KEN_
        Dim MODEL_NAME208 As String
        Dim MODEL_NAME209 As String
        Dim MODEL_RANGE As String
        Dim MODEL_IF As Single
    End Structure

    Public Structure RM_51BS_
        Dim MODEL_NAME As String
        Dim MODEL_RANGE As String
        Dim MODEL_IF As Single
        Dim MODEL_BAND_BASE As Short
        Dim MODEL_BAND_COEF As Double
    End Structure

    Public Structure RM_71BS_
        Dim MODEL_NAME As String
        Dim MODEL_RANGE As String
        Dim MODEL_IF As Single
        Dim MODEL_BAND_BASE As Short
        Dim MODEL_BAND_COEF As Double
    End Structure

    '------------------------------------------------------------------
    '   Define Type for Common Line
    '------------------------------------------------------------------
    Public Structure Encode_                     'Encode Tone Type
        ''' <summary>
        ''' Every field of this and the following setting structures is a String, even counts and
        ''' times, so callers convert before doing arithmetic.
        ''' </summary>
        Dim Enc_5ToneSet As String               '5 Tone Set
        Dim Enc_EncodeDigit As String               'Encode Format Digit
        Dim Enc_EncodeNo As String               'Encode Format Tone Number
        Dim Enc_TonePeriod As String               'Tone Period
        Dim Enc_EncodeDelay As String               'Encode Delay Tone
        Dim Enc_FirstToneTime As String               '1st Digit Tone Time
        Dim Enc_RepeatToneNo As String               'Repeat Tone Last
        Dim Enc_CallingTime As String               'Calling Time
        Dim Enc_EncodeFormat As String               'Encode Format
        Dim Enc_APauseTime As String               'A Tone Pause Time
        Dim Enc_REncodeNo As String               'Repeat Format Encode No
        Dim Enc_RFirstToneTime As String               'Repeat 1st Digit Tone Time
        Dim Enc_BPauseTime As String               'B Tone Pause Time
        Dim Enc_AniEncodeNo As String               'Ani Encode No
        Dim Enc_AniEncodeMode As String               'Ani Encode Mode
        Dim Enc_AniIntervalTime As String               'Ani Interval Time
        Dim Enc_EmergencyNo As String
        Dim Enc_EmergencyMode As String
        Dim Enc_EmergencyChannel As String
        Dim Enc_EmergencyTime As String
        Dim Enc_EmergencyAlarm As String
        Dim Enc_CallRepeaterNo As String
        Dim Enc_TransferChannel As String
        Dim Enc_TransferNo As String
        Dim Enc_LcdClearbyPtt As String
        Dim Enc_DtmfEncode As String
        Dim Enc_AttachDecodeNo As String
        Dim Enc_AutoANIencode As String
        Dim Enc_SingleTone As String
        Dim Enc_EmergencySpeaker As String
        Dim Enc_EmergencyKeyTime As String

    End Structure

    Public Structure Decode_                     'Decode Tone Type
        Dim Dec_DecodeNo As String               'Decode Number
        Dim Dec_BeepTime As String               'Beep Time
        Dim Dec_GroupNo As String               'Group Digit Number
        Dim Dec_GroupMode As String               'Group Digit Mode
        Dim Dec_GroupDigit As String               'Group Digit
        Dim Dec_MonitorOutMode As String               'Monitor Out Mode
        Dim Dec_AnswerNo As String               'Answer Back Decode No
        Dim Dec_AnswerTime As String               'Answer Back Time
        Dim Dec_AutoResetTime As String               'Auto Reset Time
        Dim Dec_AutoResetMode As String               'Auto Reset Mode
        Dim Dec_ResetNo As String               'Reset Decode Number
        Dim Dec_DisplayDigit As String               'Display Digit
        Dim Dec_DisplayNo As String               'Display No Digit
        Dim Dec_FixDisplayDigit As String               'Fix Displayr Digit
        Dim Dec_LimitedDecode As String               'Limited Decode
        Dim Dec_AniReceive As String               'Ani Receive
        Dim Dec_AniDisplayDigit As String
        Dim Dec_EmgCallReceive As String
        Dim Dec_EmgReceive As String
        Dim Dec_KillNo As String
        Dim Dec_KillStatus As String
    End Structure


    Public Structure Miscellaneous_
        Dim Mis_SquelchSetVar As String               '6kenVer,59ks,51bs & 71bs
        Dim Mis_SquelchSetFix As String               '6ken & 51bs

        Dim Mis_TtlTime As String               '6ken
        Dim Mis_KeyOnBeep As String               'All
        Dim Mis_PttOnBeep As String               'All
        Dim Mis_PttOffBeep As String               'All
        Dim Mis_PowOffTime As String               'All    
        Dim Mis_TxInhibit As String               'All
        Dim Mis_PowerSaveTime As String               'All
        Dim Mis_CtcssMute As String               'All
        Dim Mis_DecOutAlways As String
        Dim Mis_TxPowerChange As String
        Dim Mis_PowerOnResume As String
        Dim Mis_ScanTime As String
        Dim Mis_ScanDecodeQuit As String
        Dim Mis_StartingChannel As String
        Dim Mis_StartingMessage As String
        Dim Mis_ToneSystemChange As String
        Dim Mis_InfomationDisplay As String
        Dim Mis_CHNameDelay As String
        Dim Mis_AutoVoiceMute As String
        Dim Mis_AutoTxResetTime As String
        Dim Mis_AutoTxResetTimeDig As String
        Dim Mis_LowBatteryAlarm As String
        Dim Mis_KeyLockMode As String
        Dim Mis_PttKey As String
        Dim Mis_CellKey As String
        Dim Mis_MuteKey As String
        Dim Mis_F0KeyAssign As String
        Dim Mis_F1KeyAssign As String
        Dim Mis_OPTKeyAssign As String
        Dim Mis_VOXResetTime As String
        Dim Mis_RepeaterMode As String
        Dim Mis_VotingTone As String

        Dim Mis_CTCSScutoff As String               'Disp-value
        Dim Mis_CTCSSdeviationWide As String               'Disp-value
        Dim Mis_CTCSSdeviationNarrow As String               'Disp-value
        Dim Mis_CTCSSdeviation4KHz As String               'Disp-value
        Dim Mis_VotingInterval As String               'Disp-value
        Dim Mis_TransmissionTime As String               'Disp-value
        Dim Mis_HangTime As String               'Disp-value
        Dim Mis_HangTimeMode As String
    End Structure

    Public Structure SCAN_                       'Scan Type
        Dim SCAN_AllScanPchLOW As String               'All Scan Channel Low
        Dim SCAN_AllScanPchHIGH As String               'All Scan Channel High
        Dim SCAN_PrgScanPchLOW As String               'Prg Scan Channel Low
        Dim SCAN_PrgScanPchHIGH As String               'Prg Scan Channel High
        Dim SCAN_ScanTime As String
        Dim SCAN_ScanDecodeQuit As String
        Dim SCAN_ScanStartDelayTime As String
        Dim SCAN_PchWatchIntTime As String
        Dim SCAN_RemoteScanControl As String
        Dim SCAN_RemoteScanChannel As String
        Dim SCAN_PriorityChannelChange As String
        Dim SCAN_AutoAllChannelScan As String
    End Structure

    '
    'for GEN-5S
    '
    Public Structure PRIORITYCH_                 'PRIORITY_CH
        Dim PRI_PriorityChannelLOW As String
        Dim PRI_PriorityChannelHIGH As String
        Dim PRI_ScanPriorityCHLOW As String
        Dim PRI_ScanPriorityCHHIGH As String
        Dim PRI_PriorityCHChange As String
        Dim PRI_AutoScan As String
    End Structure

    '
    'for TouchScreen
    '
    Public Structure WINDOW_POS_SIZE_
        ''' <summary>
        ''' Short fields hold values only from −32768 to 32767.
        ''' </summary>
        Dim WPS_TOP As Short
        Dim WPS_LEFT As Short
        Dim WPS_WIDTH As Short
        Dim WPS_HEIGHT As Short
    End Structure

    Public Structure NAC_MoveCh_
        Dim NAC As String
        Dim Ch As String
    End Structure

    Public Structure ChannelSteering_
        ''' <summary>
        ''' NAC_MoveCh is Nothing in each new value of this structure, so it must be ReDim'd before
        ''' items are stored.
        ''' </summary>
        Dim Mode As String
        Dim ID As String
        Dim NAC_MoveCh() As NAC_MoveCh_
    End Structure

    Public Structure P25_
        Dim P25_MFID As String
        Dim P25_UnitID As String
        Dim P25_SBCFunction As String
        Dim P25_RadioInhibitPassword As String
        Dim P25_EmergencyAlarm_Send As String
        Dim P25_EmergencyAlarm_Receive As String
        Dim P25_CallAlert_Send As String
        Dim P25_CallAlert_Receive As String
        Dim P25_RadioCheck_Send As String
        Dim P25_RadioCheck_Receive As String
        Dim P25_RadioInhibit_Send As String
        Dim P25_RadioInhibit_Receive As String
        Dim P25_RadioUninhibit_Send As String
        Dim P25_RadioUninhibit_Receive As String
        Dim P25_StatusUpdate_Send As String
        Dim P25_StatusUpdate_Receive As String
        Dim P25_StatusRequest_Send As String
        Dim P25_StatusRequest_Receive As String
        Dim P25_ShortMessage_Send As String
        Dim P25_ShortMessage_Receive As String
        Dim P25_RadioMonitor_Send As String
        Dim P25_RadioMonitor_Receive As String
        Dim P25_TelephoneDialing_Send As String
        Dim P25_EmergencyGroup As String
        Dim P25_EmergencyChannel As String
        Dim P25_EmergencyTime As String
        Dim P25_EmergencyKeyTime As String
        Dim P25_EmergencyIntervalTime As String
        Dim P25_EmergencySpeaker As String
    End Structure

    Public Structure CWID_
        Dim CWID_Channel As String
        Dim CWID_Code As String
        Dim CWID_Interval As String
        Dim CWID_Inhibit As String
        Dim CWID_HoldOffTimer As String
        Dim CWID_ToneFrequency As String
        Dim CWID_CodeSpeed As String
    End Structure

    'Windows API
    Public Const gSND_NODEFAULT As Short = &H2 'MsgBoxError
    ' for Use
    Public Structure gWU_RECT                  'Rectangle value
        ''' <summary>
        ''' Four 32-bit fields in left, top, right, bottom order match the layout GetWindowRect
        ''' writes. Reordering or resizing them would scramble the returned rectangle.
        ''' </summary>
        Dim x1 As Integer                       'left
        Dim y1 As Integer                       'top
        Dim x2 As Integer                       'right
        Dim y2 As Integer                       'bottom
    End Structure

    ''' <summary>
    ''' Returns the desktop window handle, which can be passed to wu_GetWindowRect to get the screen
    ''' area in pixels.
    ''' </summary>
    Public Declare Function wu_GetDesktopWindow Lib "User32" Alias "GetDesktopWindow" () As IntPtr
    ''' <summary>
    ''' ByRef lets GetWindowRect fill the structure in place; a nonzero return means it succeeded.
    ''' </summary>
    Public Declare Function wu_GetWindowRect Lib "User32" Alias "GetWindowRect" (ByVal hwin As IntPtr, ByRef rectangle As gWU_RECT) As Short


    'Setting File
    Public gstrSystemPath As New VB6.FixedLengthString(256)

    ''' <summary>
    ''' Single shared setting records. Each RM71BS array declared with (9) holds 10 records, indexes
    ''' 0 to 9.
    ''' </summary>
    Public gEncode As Encode_
    Public gDecode As Decode_
    Public gMiscel As Miscellaneous_
    Public gScan As SCAN_
    Public gChannelSteeringRM71BS As ChannelSteering_
    Public gEncodeRM71BS(9) As Encode_
    Public gDecodeRM71BS(9) As Decode_
    Public gMiscelRM71BS(9) As Miscellaneous_
    Public gScanRM71BS(9) As SCAN_
    Public gP25SetRM71BS(9) As P25_
    Public gCWID_RM71BS(9) As CWID_
    Public gPriorityChSet As PRIORITYCH_

    Public gWindowPosSize As WINDOW_POS_SIZE_
    '******************************************************************************
    '*  Subroutine Name:  blnSumple
    '*  Function: display sample
    '*  Date:     Nov. 6,2002
    '*  Revision: 1.0
    '*****************************************************************************
    Public Function blnSumple(ByRef strData As String) As Boolean
        ' Plays the information sound only when sound is on, then shows a resource message with an
        ' information icon and stores the button value in gintResult.
        Dim strMsg As String

        If gintSoundOnOff <> 0 Then             ' Warning sound
            ' gSND_NODEFAULT stops the system default sound from playing when the file cannot be
            ' found.
            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, gSND_NODEFAULT) ' Warning message
        End If
        ' 10020 + 0 is resource ID 10020 in the project's string resources.
        strMsg = VB6.LoadResString(10020 + 0)
        gintResult = MsgBox(strMsg, vbInformation, "intAdderByte")     ' information
        ' Returning Nothing from a Boolean function yields False, so callers get False every time.
        Return Nothing

    End Function

    '******************************************************************************
    '*  Subroutine Name:  subLastChannelSet
    '*  Function: enable only last channel
    '*  Date:     Nov. 6,2002
    '*  Revision: 1.0
    '*****************************************************************************
    Public Sub subLastChannelSet()

        ' Writes a version tag into gbytMemoryMap. For selection "0" it then rebuilds four bit
        ' tables and the last-used-channel field. All work is in place, so the array must already
        ' cover every address used, up to 28607 for "0".
        Dim Version As System.Version
        Dim bytHighAddr As Byte
        Dim bytLowAddr As Byte
        Dim intLastCh As Short
        Dim intChSteAddr As Short
        Dim intSteNo As Short
        Dim intSteByte As Short
        Dim intSteBit As Short
        Dim intScanSteAddr As Short
        Dim intScanDataBit As Short
        Dim strPRG As New VB6.FixedLengthString(20)
        Dim intScr As Integer
        Dim intWork As Integer

        Version = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version
        ' Major, Minor and Build are joined with no separators, padded with spaces and cut to 14
        ' characters. Version 1.2.3 gives "BT3 PRG 123" followed by three spaces. The fixed-length
        ' holder is 20 characters wide.
        strPRG.Value = Microsoft.VisualBasic.Left("BT3 PRG " & Version.Major & Version.Minor & Version.Build & "              ", 14)

        ' Last channel set

        If gstrRadioSelect = "0" Then                      '[Jan.20.2003]

            ' Selection "0" writes the tag one character per byte from &H18, using Asc of each.
            ' The 20-character holder makes Len return 20, so bytes &H18 through &H2B are written.
            intWork = &H18
            For intScr = 1 To 20
                If Len(strPRG.Value) < intScr Then
                    gbytMemoryMap(intWork) = 255    'FF
                    Exit For
                Else
                    gbytMemoryMap(intWork) = Asc(Mid(strPRG.Value, intScr, 1))
                    intWork = intWork + 1
                End If
            Next intScr

            gbytMemoryMap(&H60) = &H5
        Else
            ' Other selections copy the first 12 characters of the tag to &H7E0 through &H7EB.
            intWork = &H7E0
            For intScr = 1 To 12
                gbytMemoryMap(intWork) = Asc(Mid(strPRG.Value, intScr, 1))
                If intScr > Len(strPRG.Value) Then
                    Exit For
                End If
                intWork = intWork + 1
            Next intScr
        End If

        ' scan data set(2003.2.24)
        'Clear All Data

        If gstrRadioSelect = "0" Then                      '[Jan.20.2003]
            ' Each table is 64 bytes (512 bits). It must be zeroed first because bits are set
            ' below by addition, and a leftover set bit would carry into the next bit instead of
            ' staying set.
            For intSteBit = 0 To 63
                gbytMemoryMap(&H100 + intSteBit) = 0          ' All
                gbytMemoryMap(&H140 + intSteBit) = 0          ' prg
                gbytMemoryMap(&H180 + intSteBit) = 0          ' tx
                gbytMemoryMap(&H1C0 + intSteBit) = 0          ' name
            Next intSteBit

            ' Step1 : get the last channel and set
            '
            intLastCh = 0
            ' Channel i's 48-byte block starts at &H1200 + (i − 1) × &H30. Channel 3 starts at
            ' &H1260 and channel 500 at &H6F90 (28560), which still fits the Short address
            ' variable.
            For intSteNo = 1 To 500
                intChSteAddr = &H1200 + ((intSteNo - 1) * &H30)  'cal.top-cch.addr


                ' A block counts as used when either of its first two bytes is nonzero. Channels
                ' are visited in order, so intLastCh ends as the highest used number, not a count.
                If gbytMemoryMap(intChSteAddr + 0) <> 0 Or gbytMemoryMap(intChSteAddr + 1) <> 0 Then
                    intLastCh = intSteNo
                    ' Channel n maps to byte (n − 1) \ 8 and bit (n − 1) Mod 8 of each table;
                    ' channel 10 gives byte 1, bit 1, mask &H2.
                    intSteByte = (intSteNo - 1) \ 8
                    intSteBit = (intSteNo - 1) Mod 8

                    ' Chooses the single-bit mask, 1 shifted left by the bit number.
                    Select Case intSteBit
                        Case 0
                            intScanDataBit = &H1
                        Case 1
                            intScanDataBit = &H2
                        Case 2
                            intScanDataBit = &H4
                        Case 3
                            intScanDataBit = &H8
                        Case 4
                            intScanDataBit = &H10
                        Case 5
                            intScanDataBit = &H20
                        Case 6
                            intScanDataBit = &H40
                        Case 7
                            intScanDataBit = &H80
                    End Select



                    'allocate offset
                    intScanSteAddr = &H100                        'cal.scn-chstea.addr
                    ' Every used channel gets its bit in the &H100 table. Adding the mask acts as
                    ' OR only because the table was zeroed above and each channel is visited once.
                    gbytMemoryMap(intScanSteAddr + intSteByte) = gbytMemoryMap(intScanSteAddr + intSteByte) + intScanDataBit

                    '[Feb.13.2003]
                    If (gbytMemoryMap(intChSteAddr + 4) And &H20) = &H20 Then
                        ' The &H140 bit is set when bit &H20 of byte 4 in the block is on.
                        intScanSteAddr = &H140            'cal.scn-chstepg.addr
                        gbytMemoryMap(intScanSteAddr + intSteByte) = gbytMemoryMap(intScanSteAddr + intSteByte) + intScanDataBit
                    End If

                    '[Feb.13.2003]
                    If gbytMemoryMap(intChSteAddr + 8) <> 0 Or _
                        gbytMemoryMap(intChSteAddr + 9) <> 0 Then
                        ' The &H180 bit needs either byte 8 or byte 9 of the block to be nonzero.
                        intScanSteAddr = &H180            'cal.scn-chteis.addr
                        gbytMemoryMap(intScanSteAddr + intSteByte) = gbytMemoryMap(intScanSteAddr + intSteByte) + intScanDataBit
                    End If

                    ' Unlike the checks above, this one uses And, so bytes 16 and 17 must both be
                    ' nonzero for the &H1C0 bit.
                    If gbytMemoryMap(intChSteAddr + 16) <> 0 And _
                        gbytMemoryMap(intChSteAddr + 17) <> 0 Then
                        intScanSteAddr = &H1C0            'cal.scn-chstena.addr
                        gbytMemoryMap(intScanSteAddr + intSteByte) = gbytMemoryMap(intScanSteAddr + intSteByte) + intScanDataBit
                    End If

                End If

            Next intSteNo

            ' The highest used channel is split high byte first into bytes 112 and 113. Channel
            ' 300 stores 1 and 44, and 0 is stored when no block is used.
            bytHighAddr = intLastCh \ 256
            bytLowAddr = intLastCh Mod 256
            gbytMemoryMap(112) = bytHighAddr  'adr.last.h.ch
            gbytMemoryMap(113) = bytLowAddr   'adr.last.l.ch

        End If

    End Sub

    '******************************************************************************
    '*  Subroutine Name:  subUnusedChannelClear
    '*  Function:  Unused Channel data clear
    '*  Date:     Nov. 6,2002
    '*  Revision: 1.0
    '*****************************************************************************
    Public Sub subUnusedChannelClear()
        ' Reads a channel count from gbytMemoryMap(32) and zeroes the part of gbytReadMemoryMap
        ' that lies after the last record implied by that count.
        Dim intAddr As Short
        Dim intBlock As Short
        Dim intChFull As Short

        ' Records are 24 bytes from &H300, so this is the last byte of the final record. A count
        ' of 10 gives &H300 + 240 − 1 = 1007.
        intChFull = &H300 + gbytMemoryMap(32) * 24 - 1  'cal.memch.top-1.addr

        ' Rewrote[Aug.15.2002]

        intBlock = &H1AE7
        ' With a count of 10, bytes 1008 through &H1AE7 (6887) are zeroed. A count of 255 gives
        ' exactly 6887, so nothing is cleared.
        If intBlock > intChFull Then
            For intAddr = intChFull + 1 To intBlock
                gbytReadMemoryMap(intAddr) = &H0
            Next intAddr
        End If
        '-------------------------------------------------------------------

    End Sub


    '******************************************************************************
    '*  Sub():  subDataDump
    '*  Function: for Debug              
    '*  Date:     Jan. 1,2003
    '*  Revision: 1.0
    '*****************************************************************************
    Public Sub subDataDump(ByRef bytDumpData As Byte(), ByVal intDumpAddr As Short, ByVal intDumpSize As Short)
        ' Appends a hex listing of bytDumpData to p-kgprg.dmp in the current working directory. It
        ' does this only when gintdebpara1 is 1 and the size is positive, and otherwise does
        ' nothing.
        Dim i As Short
        Dim intDumpByte As Short
        Dim intDumpFile As Short
        Dim strDate As String
        Dim strTime As String

        If gintdebpara1 = 1 And 0 < intDumpSize Then
            ' FreeFile picks an unused file number. Append mode keeps earlier dumps and creates
            ' the file if it is missing.
            intDumpFile = FreeFile()
            FileOpen(intDumpFile, "p-kgprg.dmp", OpenMode.Append)
            ' The Finally block closes the file even when an index past the array end throws
            ' during printing.
            Try

            strDate = VB6.Format(Today, "yyyy-mm-dd")
            strTime = VB6.Format(TimeOfDay, "h:nn:ss")
            PrintLine(intDumpFile, "Start of subDataDump:  " & strDate, SPC(1), strTime)


            ' The size is rounded up to whole rows of 8 bytes. A size of 16 gives 2, so the loop
            ' prints 2 rows of 8 bytes, covering addresses intDumpAddr to intDumpAddr + 15. The
            ' array must reach the end of the last row or indexing fails.
            intDumpByte = (intDumpSize + 7) \ 8

            ' i is a Short, so the start address plus the rounded size must stay below 32768.
            For i = intDumpAddr To ((intDumpByte - 1) * 8) + intDumpAddr Step 8

                ' Hex does not pad, so a byte of 5 prints as "5" and column widths vary. Each line
                ' shows the row address, then eight bytes.
                PrintLine(intDumpFile, "Address=" & Hex(i) & "  Data=" & Hex(bytDumpData(i)), SPC(1), Hex(bytDumpData(i + 1)), SPC(1), Hex(bytDumpData(i + 2)), SPC(1), Hex(bytDumpData(i + 3)), SPC(1), Hex(bytDumpData(i + 4)), SPC(1), Hex(bytDumpData(i + 5)), SPC(1), Hex(bytDumpData(i + 6)), SPC(1), Hex(bytDumpData(i + 7)))

            Next i

            strDate = VB6.Format(Today, "yyyy-mm-dd")
            strTime = VB6.Format(TimeOfDay, "h:nn:ss")
            PrintLine(intDumpFile, "End of subDataDump:  " & strDate, SPC(1), strTime)

            Finally
            FileClose(intDumpFile)
            End Try
        End If
    End Sub

    '******************************************************************************
    '*  Subroutine Name : blnGetChanStaDat
    '*  Function        : Get Channel Start Data Address
    '*  Parameters      : blnGetChanStaDat [Return]
    '*  Date            : Nov. 11/2002
    '*  Revision        : 1.0
    '*****************************************************************************
    'IN: Output:gintChannelNo
    '
    'OUT:TRUE LAST:FALSE
    '

    Public Function blnGetChanStaDat() As Boolean
        ' Finds the first used channel for the selected radio, stores an even start number in
        ' gintChannelNo and returns True. When nothing is used it returns False and leaves
        ' gintChannelNo unchanged.
        Dim intCHAN_MAX As Short
        Dim intbase As Short                          '2003.2.25


        ' Values other than "0", "1" and "2" leave intCHAN_MAX and intbase at 0.
        Select Case gstrRadioSelect
            Case "0"
                intCHAN_MAX = SIZE_.CHAN_71BS

            Case "1"
                ' Bit 2 of byte &H321 chooses between the 199/100 and 399/200 limits.
                If (gbytMemoryMap(&H321) And 2) = 2 Then
                    intCHAN_MAX = SIZE_.CHAN_6KEN_S
                    intbase = SUU_.CHAN_6KEN_S
                Else
                    intCHAN_MAX = SIZE_.CHAN_6KEN_L
                    intbase = SUU_.CHAN_6KEN_L
                End If
            Case "2"
                ' intbase 200 is above the last index 197, so every entry for selection "2" is
                ' read from the low area at index × 4.
                intCHAN_MAX = 197
                intbase = 200                       '2003.2.25

        End Select

        Dim i As Short
        Dim iTmp As Short
        Dim iAddr As Short
        Dim kausuu As Integer                          '2003.2.25


        ' CDbl needs a numeric string here; a non-numeric selection throws.
        If CDbl(gstrRadioSelect) = 0 Then                  '[Jan.20.2003]
            ' Uses the same used-block test as subLastChannelSet.
            For i = 1 To 500
                iAddr = &H1200 + ((i - 1) * &H30)                     'cal.top-cch.addr
                If gbytMemoryMap(iAddr + 0) <> 0 Or gbytMemoryMap(iAddr + 1) <> 0 Then
                    ' Block i becomes channel (i − 1) × 2, which is always even; block 3 gives 4.
                    gintChannelNo = (i - 1) * 2
                    ' Clamping to intCHAN_MAX − 15 keeps 16 numbers from the start inside the
                    ' range. For "0" the limit is 999 − 15 = 984, so block 500, which gives 998,
                    ' is clamped to 984.
                    If intCHAN_MAX - ARRANGE_.BYTE0F < gintChannelNo Then
                        gintChannelNo = intCHAN_MAX - ARRANGE_.BYTE0F
                    End If
                    blnGetChanStaDat = True
                    Exit Function
                End If
            Next i
        Else
            ' Index i runs 0 through intCHAN_MAX inclusive over 4-byte entries. Below intbase an
            ' entry sits at i × 4, and from intbase on at &H400 + (i − intbase) × 4. With the
            ' 199/100 limits, index 150 sits at &H400 + 200 = 1224.
            For iTmp = 0 To intCHAN_MAX                   '[Feb.14]
                If iTmp < intbase Then                          '2003.2.25
                    kausuu = iTmp * 4
                Else
                    kausuu = &H400 + (iTmp - intbase) * 4
                End If
                ' A first byte of &HFF marks an empty entry.
                If gbytMemoryMap(kausuu + 0) <> &HFF Then

                    ' Fix(i / 2) × 2 rounds down to even, so index 7 gives 6.
                    gintChannelNo = Fix(iTmp / 2) * 2
                    ' Same clamp as above; with the 199 limit the start cannot exceed 184.
                    If intCHAN_MAX - ARRANGE_.BYTE0F < gintChannelNo Then
                        gintChannelNo = intCHAN_MAX - ARRANGE_.BYTE0F
                    End If
                    blnGetChanStaDat = True
                    Exit Function
                End If
            Next
        End If
        ' Reached only when no used entry is found.
        blnGetChanStaDat = False      'Last

    End Function

    ''' <summary>
    ''' Turns a decimal string into "decimal($hex)" with the hex padded to hex_figure digits; "1234"
    ''' with 4 gives "1234($04D2)". No As clause is given, so the return type is Object, which
    ''' Option Strict Off lets callers use as a String.
    ''' </summary>
    Public Function ConvDecString(ByVal dec_string As String, ByVal hex_figure As Integer)

        Dim hex_work As String
        Dim fmt_work As String

        'If dec data = "", output "" and exit
        If dec_string = "" Then
            ' Empty input returns empty and skips CInt, which would throw on "".
            ConvDecString = ""
            Exit Function
        End If

        'Dec to Hex
        hex_work = AddZero(Hex(CInt(dec_string)), hex_figure)
        ' The decimal text is kept exactly as given, so "007" stays "007" while its hex becomes
        ' "0007" for 4 digits.
        fmt_work = dec_string

        'Format and output ex."1234($041A)"
        ConvDecString = fmt_work & "(" & "$" & hex_work & ")"
    End Function

    ''' <summary>
    ''' Prepends hex_figure minus the length in zeros, so "A" with 3 gives "00A". When the string
    ''' already has hex_figure or more characters the loop does not run and nothing is cut.
    ''' </summary>
    Public Function AddZero(ByVal hex_string As String, ByVal hex_figure As Integer)
        Dim loop_count As Integer

        For loop_count = Len(hex_string) To hex_figure - 1
            hex_string = "0" & hex_string
        Next

        AddZero = hex_string

    End Function

End Module
