' Declares private enumerations of clsPrint71BS that give 1-based ordinal numbers to the rows of
' each printed section, so a row can be named instead of written as a literal index. After each
' explicit 1, every member is one greater than the member before it.
Option Strict Off
Option Explicit On

Partial Public Class clsPrint71BS

#Region "Enum"

    ''' <summary>
    ''' After TITLE and SPACE, each setting takes two positions, a _NO entry followed by its value
    ''' entry, so SQLSET_NO is 3, SQLSET is 4 and CUTOFF ends the list at 40.
    ''' </summary>
    Private Enum mMISCEL_POS_
        TITLE = 1
        SPACE
        SQLSET_NO
        SQLSET
        TTLTIME_NO
        TTLTIME
        KEYON_NO
        KEYON
        PTTON_NO
        PTTON
        PTTOFF_NO
        PTTOFF
        INHIBIT_NO
        INHIBIT
        DECOUT_NO
        DECOUT
        TXPOWER_NO
        TXPOWER
        POWERON_NO
        POWERON
        KEYLOCK_NO
        KEYLOCK
        STARTCH_NO
        STARTCH
        TONECHG_NO
        TONECHG
        INFODSP_NO
        INFODSP
        VOICE_NO
        VOICE
        HANG_TIME_NO
        HANG_TIME
        HANG_TIME_MODE_NO
        HANG_TIME_MODE
        BATTERY_NO
        BATTERY
        REPEAT_NO
        REPEAT
        CUTOFF_NO
        CUTOFF
    End Enum

    ''' <summary>
    ''' Same paired layout after TITLE and SPACE; CODE_SPD is the last position, 16.
    ''' </summary>
    Private Enum mCWID_POS_
        TITLE = 1
        SPACE
        CH_NO
        CH
        CODE_NO
        CODE
        INTV_NO
        INTV
        INH_NO
        INH
        HLDOFFTIM_NO
        HLDOFFTIM
        TONE_FRQ_NO
        TONE_FRQ
        CODE_SPD_NO
        CODE_SPD
    End Enum

    ''' <summary>
    ''' Paired after TITLE and SPACE, ending with REMOTE_CH at 22.
    ''' </summary>
    Private Enum mSCAN_POS_
        TITLE = 1
        SPACE
        ALL_LOW_NO
        ALL_LOW
        ALL_HIGH_NO
        ALL_HIGH
        PRG_LOW_NO
        PRG_LOW
        PRG_HIGH_NO
        PRG_HIGH
        TIME_NO
        TIME
        DECODE_QUIT_NO
        DECODE_QUIT
        START_DELAY_NO
        START_DELAY
        WATCH_INT_NO
        WATCH_INT
        REMOTE_CNT_NO
        REMOTE_CNT
        REMOTE_CH_NO
        REMOTE_CH
    End Enum

    ''' <summary>
    ''' Paired layout ending with EMG_SPEAKER at 42; inserting a pair shifts every later value by
    ''' two.
    ''' </summary>
    Private Enum mP25_POS_
        TITLE = 1
        SPACE
        MFID_NO
        MFID
        UNITID_NO
        UNITID
        SBC_FUNC_NO
        SBC_FUNC
        EMG_ALRM_NO
        EMG_ALRM
        CALL_ALRT_NO
        CALL_ALRT
        RADIO_CHK_NO
        RADIO_CHK
        RADIO_INH_NO
        RADIO_INH
        RADIO_UNINH_NO
        RADIO_UNINH
        STS_UPDATE_NO
        STS_UPDATE
        STS_REQ_NO
        STS_REQ
        SHORT_MSG_NO
        SHORT_MSG
        RADIO_MONI_NO
        RADIO_MONI
        TEL_DIAL_NO
        TEL_DIAL
        RADIO_INH_PWD_NO
        RADIO_INH_PWD
        EMG_GROUP_NO
        EMG_GROUP
        EMG_CH_NO
        EMG_CH
        EMG_TIME_NO
        EMG_TIME
        EMG_KEY_TIME_NO
        EMG_KEY_TIME
        EMG_INTV_TIME_NO
        EMG_INTV_TIME
        EMG_SPEAKER_NO
        EMG_SPEAKER
    End Enum

    ''' <summary>
    ''' NUMBER and DATA are 1 and 2, the same numbering as mENC_POS_.
    ''' </summary>
    Private Enum mDEC_POS_
        NUMBER = 1
        DATA
    End Enum

    Private Enum mENC_POS_
        NUMBER = 1
        DATA
    End Enum

    ''' <summary>
    ''' Runs from 1 to 6, ENC_MENU through SINGLR_TONE.
    ''' </summary>
    Private Enum mENC_DEC_POS_
        ENC_MENU = 1
        DEC_MENU
        DATA
        SPACE
        SINGLE_TONE_STR
        SINGLR_TONE
    End Enum

    ''' <summary>
    ''' BEF_LINE, LINE and AFT_LINE are 1, 2 and 3.
    ''' </summary>
    Private Enum mLINE_POS_
        BEF_LINE = 1
        LINE
        AFT_LINE
    End Enum

    ''' <summary>
    ''' Orders whole sections: DATE_TIME is 1, GROUP 5, SCAN 13, P25 14 with no line entry between
    ''' them, and CHANNEL_STEERING 17.
    ''' </summary>
    Private Enum mDISCON_POS_
        DATE_TIME = 1
        HEADER
        SEL_NO
        LINE_2
        GROUP
        LINE_3
        CHANNEL
        LINE_4
        MISCELL
        LINE_5
        ENC_DEC
        LINE_6
        SCAN
        P25
        LINE_7
        CWID
        CHANNEL_STEERING
    End Enum

#End Region   'Enum

End Class
