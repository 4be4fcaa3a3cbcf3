' Validates the scan-setting entries on frmScanSet and returns True only when every enabled field
' passes. It returns False at the first failure and runs no later checks. Four channel boxes
' (all-scan start and end, user-busy start and end) are each checked in turn against their partner
' box. They are also checked against a range that depends on gstrRadioSelect and mintGroupSelect,
' and against the shared gbytMemoryMap buffer, where the channel's record must be in use; the
' user-busy pair also needs a flag bit in that record. Two time boxes are then rewritten to one
' decimal place and held to 0.1–9.9. Each failure optionally plays the information sound and shows
' a resource string in a message box before returning.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmScanSet
    Inherits System.Windows.Forms.Form
#Region "Public Method"
    ''' <summary>
    ''' Reads the form's text boxes, the module state gstrRadioSelect, mintGroupSelect,
    ''' mintChannelMax, mintReplaceAddr and mblnActionFlg, and the global gbytMemoryMap. On the way
    ''' it writes gintResult, glngPlaySoundA, and the reformatted time text. On a malformed time it
    ''' also writes gblnResult, gobjCurrentCont and the focus. A False result means a message box
    ''' has already been shown, so callers need not report the error again.
    ''' </summary>
    Private Function InputDataCheck() As Boolean

        ' Holds the resource text for whichever message box is shown; the user-busy flag failures
        ' join two resource strings with a carriage return.
        Dim strMsg As String

        ' Offsets used only in mode 0: uMapPos1 is the 48-byte record offset from the table start
        ' and uMapPos2 adds the 4608 base. With Option Strict Off, the Double produced by the Val
        ' arithmetic is narrowed to Short implicitly on assignment.
        Dim uMapPos1 As Short
        Dim uMapPos2 As Short
        ' Reused as a character position for the second-dot search in the time boxes, not as a
        ' message count.
        Dim intMsgCnt As Short
        ' Set only in mode 0 and read only in the mode 0 range branches; in other modes they keep
        ' their default of zero.
        Dim sPchMin As Integer
        Dim sPchMax As Integer

        ' The first two bytes of an 8-byte map record, compared as a pair in the modes other than
        ' 0 and 1.
        Dim bytLowUsage As Short '2007.02.14
        Dim bytHighUsage As Short '2007.02.14

        ' Outside mode 0, when mblnActionFlg is set (SetCondition is loading the controls) the
        ' function passes without any check. In mode 0 the channel checks still run with the
        ' flag set, and only the time checks below are skipped.
        If gstrRadioSelect <> 0 Then
            If mblnActionFlg = True Then
                '全CH操作時は処理を抜ける.
                InputDataCheck = True
                Exit Function
            End If
        End If

        ' Mode 0 splits channels into blocks of 50 chosen by mintGroupSelect: group 0 allows 1–50,
        ' group 2 allows 1+100=101 through 50+100=150.
        If gstrRadioSelect = 0 Then
            sPchMin = 1 + 50 * mintGroupSelect
            sPchMax = 50 + 50 * mintGroupSelect
        End If

        '全CH開始CHチェック
        If txtAllScanPchLOW.Text <> "" And txtAllScanPchLOW.Enabled = True Then

            ' A channel box is checked only when it holds text and is enabled. The clash test
            ' compares raw text, so "5" and "05" are not seen as equal. An empty partner never
            ' matches, because this box is known to be non-empty.
            If txtAllScanPchLOW.Text = txtAllScanPchHIGH.Text Then
                If gintSoundOnOff Then
                    glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                End If
                strMsg = VB6.LoadResString(10044)
                gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                InputDataCheck = False
                Exit Function
            End If

            ' Bounds are inclusive: in mode 0 the group's 50 channels, otherwise 1 through
            ' mintChannelMax. Val reads only the leading number, so "12x" is taken as 12, and a
            ' non-numeric entry becomes 0 and fails the lower bound.
            Select Case gstrRadioSelect
                Case 0
                    If Val(txtAllScanPchLOW.Text) < sPchMin Or Val(txtAllScanPchLOW.Text) > sPchMax Then
                        If gintSoundOnOff Then
                            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                        End If
                        strMsg = VB6.LoadResString(10043)
                        gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                        InputDataCheck = False
                        Exit Function
                    End If
                Case Else
                    If Val(txtAllScanPchLOW.Text) <= 0 Or mintChannelMax < Val(txtAllScanPchLOW.Text) Then
                        If gintSoundOnOff Then
                            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                        End If
                        strMsg = VB6.LoadResString(10043)
                        gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                        InputDataCheck = False
                        Exit Function
                    End If
            End Select

            '使用マップかどうかのチェック
            Select Case gstrRadioSelect
                ' Mode 0 records are 48 bytes long, and the first one starts at 4608. Channel 1
                ' sits at 4608 and channel 3 at 4608 + 2*48 = 4704. When both of the record's
                ' first two bytes are zero, the channel has no record and message 10038 is shown.
                ' VB's And evaluates both operands.
                Case 0
                    uMapPos1 = (Val(txtAllScanPchLOW.Text) - 1) * 48
                    uMapPos2 = 4608 + uMapPos1

                    If gbytMemoryMap(uMapPos2 + 0) = 0 And gbytMemoryMap(uMapPos2 + 1) = 0 Then
                        If gintSoundOnOff Then
                            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                        End If
                        strMsg = VB6.LoadResString(10038)
                        gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                        InputDataCheck = False
                        Exit Function
                    End If
                ' Mode 1 keeps 8-byte records in two areas. Channels up to mintReplaceAddr index
                ' from 0, and higher channels restart at 1024, counting from mintReplaceAddr+1.
                ' With mintReplaceAddr = 100, channel 100 reads byte 99*8 = 792 and channel 103
                ' reads 1024 + 2*8 = 1040. A first byte of &HFF rejects the channel.
                Case 1
                    If Val(txtAllScanPchLOW.Text) > mintReplaceAddr Then
                        If gbytMemoryMap(1024 + (Val(txtAllScanPchLOW.Text) - (mintReplaceAddr + 1)) * 8) = &HFF Then
                            If gintSoundOnOff Then
                                glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                            End If
                            strMsg = VB6.LoadResString(10038)
                            gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                            InputDataCheck = False
                            Exit Function
                        End If
                    Else
                        If gbytMemoryMap((Val(txtAllScanPchLOW.Text) - 1) * 8) = &HFF Then
                            If gintSoundOnOff Then
                                glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                            End If
                            strMsg = VB6.LoadResString(10038)
                            gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                            InputDataCheck = False
                            Exit Function
                        End If
                    End If
                ' Other modes use a single area of 8-byte records at (channel-1)*8 with no split,
                ' so channel 10 reads bytes 72 and 73. A channel is rejected only when the two
                ' bytes are exactly &HF9 and &H3F together; any other pair passes.
                Case Else '2007.02.14
                    bytLowUsage = gbytMemoryMap((Val(txtAllScanPchLOW.Text) - 1) * 8)
                    bytHighUsage = gbytMemoryMap((Val(txtAllScanPchLOW.Text) - 1) * 8 + 1)
                    If bytLowUsage = &HF9 And bytHighUsage = &H3F Then
                        If gintSoundOnOff Then
                            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                        End If
                        strMsg = VB6.LoadResString(10038)
                        gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                        InputDataCheck = False
                        Exit Function
                    End If
            End Select

        End If

        '全CH終了CHチェック
        If txtAllScanPchHIGH.Text <> "" And Me.txtAllScanPchHIGH.Enabled = True Then

            ' The end box repeats the text comparison. A clash is therefore still caught when the
            ' start box is disabled and its own check was skipped.
            If txtAllScanPchHIGH.Text = txtAllScanPchLOW.Text Then
                If gintSoundOnOff Then
                    glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                End If
                strMsg = VB6.LoadResString(10044)
                gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                InputDataCheck = False
                Exit Function
            End If

            ' The same inclusive bounds as the start box: the mode 0 group of 50, otherwise 1
            ' through mintChannelMax.
            Select Case gstrRadioSelect
                Case 0
                    If Val(txtAllScanPchHIGH.Text) < sPchMin Or Val(txtAllScanPchHIGH.Text) > sPchMax Then
                        If gintSoundOnOff Then
                            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                        End If
                        strMsg = VB6.LoadResString(10043)
                        gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                        InputDataCheck = False
                        Exit Function
                    End If
                Case Else
                    If Val(txtAllScanPchHIGH.Text) <= 0 Or mintChannelMax < Val(txtAllScanPchHIGH.Text) Then
                        If gintSoundOnOff Then
                            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                        End If
                        strMsg = VB6.LoadResString(10043)

                        gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                        InputDataCheck = False
                        Exit Function
                    End If
            End Select

            '使用マップかどうかのチェック
            Select Case gstrRadioSelect
                ' The map lookups match those for the start box. For the all-scan end channel a
                ' record only has to be in use; no flag bit is tested.
                Case 0
                    uMapPos1 = (Val(Me.txtAllScanPchHIGH.Text) - 1) * 48
                    uMapPos2 = 4608 + uMapPos1

                    If gbytMemoryMap(uMapPos2 + 0) = 0 And gbytMemoryMap(uMapPos2 + 1) = 0 Then
                        If gintSoundOnOff Then
                            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                        End If
                        strMsg = VB6.LoadResString(10038)
                        gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                        InputDataCheck = False
                        Exit Function
                    End If
                Case 1
                    ' The split-area indexing is the same as for the start box, and a first byte
                    ' of &HFF again shows message 10038.
                    If Val(txtAllScanPchHIGH.Text) > mintReplaceAddr Then
                        If gbytMemoryMap(1024 + (Val(txtAllScanPchHIGH.Text) - (mintReplaceAddr + 1)) * 8) = &HFF Then
                            If gintSoundOnOff Then
                                glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                            End If
                            strMsg = VB6.LoadResString(10038)
                            gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                            InputDataCheck = False
                            Exit Function
                        End If
                    Else
                        bytLowUsage = gbytMemoryMap((Val(Me.txtAllScanPchHIGH.Text) - 1) * 8)
                        If gbytMemoryMap((Val(Me.txtAllScanPchHIGH.Text) - 1) * 8) = &HFF Then
                            If gintSoundOnOff Then
                                glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                            End If
                            strMsg = VB6.LoadResString(10038)
                            gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                            InputDataCheck = False
                            Exit Function
                        End If
                    End If
                ' The same &HF9/&H3F pair test on bytes (channel-1)*8 and the byte after it.
                Case Else '2007.02.14
                    bytLowUsage = gbytMemoryMap((Val(Me.txtAllScanPchHIGH.Text) - 1) * 8)
                    bytHighUsage = gbytMemoryMap((Val(Me.txtAllScanPchHIGH.Text) - 1) * 8 + 1)
                    If bytLowUsage = &HF9 And bytHighUsage = &H3F Then
                        If gintSoundOnOff Then
                            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                        End If
                        strMsg = VB6.LoadResString(10038)
                        gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                        InputDataCheck = False
                        Exit Function
                    End If
            End Select
        End If

        'ユーザービジー開始CHチェック

        If txtPrgScanPchLOW.Text <> "" And txtPrgScanPchLOW.Enabled = True Then

            ' The user-busy start box follows the same clash and range rules as the all-scan
            ' boxes; it differs only in the map checks.
            If txtPrgScanPchLOW.Text = txtPrgScanPchHIGH.Text Then
                If gintSoundOnOff Then
                    glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                End If
                strMsg = VB6.LoadResString(10044)
                gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                InputDataCheck = False
                Exit Function
            End If

            Select Case gstrRadioSelect
                Case 0
                    If Val(txtPrgScanPchLOW.Text) < sPchMin Or Val(txtPrgScanPchLOW.Text) > sPchMax Then
                        If gintSoundOnOff Then
                            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                        End If
                        strMsg = VB6.LoadResString(10043)
                        gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                        InputDataCheck = False
                        Exit Function
                    End If
                Case Else
                    If Val(txtPrgScanPchLOW.Text) <= 0 Or mintChannelMax < Val(txtPrgScanPchLOW.Text) Then
                        If gintSoundOnOff Then
                            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                        End If
                        strMsg = VB6.LoadResString(10043)
                        gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                        InputDataCheck = False
                        Exit Function
                    End If
            End Select

            '使用マップかどうかのチェック
            Select Case gstrRadioSelect
                ' In mode 0 an empty record here shows the combined 10045/10046 message instead of
                ' 10038.
                Case 0
                    uMapPos1 = (Val(txtPrgScanPchLOW.Text) - 1) * 48
                    uMapPos2 = 4608 + uMapPos1

                    If gbytMemoryMap(uMapPos2 + 0) = 0 And gbytMemoryMap(uMapPos2 + 1) = 0 Then
                        If gintSoundOnOff Then
                            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                        End If
                        strMsg = VB6.LoadResString(10045) & vbCr & VB6.LoadResString(10046)
                        gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                        InputDataCheck = False
                        Exit Function
                    End If

                    ' The mode 0 record must also have bit 32 (&H20) set in its byte at offset 4.
                    ' For channel 3 that is byte 4704 + 4 = 4708.
                    If (gbytMemoryMap(uMapPos2 + 4) And 32) = 0 Then
                        If gintSoundOnOff Then
                            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                        End If
                        strMsg = VB6.LoadResString(10045) & vbCr & VB6.LoadResString(10046)
                        gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                        InputDataCheck = False
                        Exit Function
                    End If

                Case 1
                    If Val(txtPrgScanPchLOW.Text) > mintReplaceAddr Then
                        ' A first byte of &HFF still shows message 10038 here; only the flag test
                        ' below uses the combined message.
                        If gbytMemoryMap(1024 + (Val(txtPrgScanPchLOW.Text) - (mintReplaceAddr + 1)) * 8) = &HFF Then
                            If gintSoundOnOff Then
                                glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                            End If
                            strMsg = VB6.LoadResString(10038)
                            gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                            InputDataCheck = False
                            Exit Function
                        End If

                        ' In mode 1 the record's second byte must have bit &H40 set. With
                        ' mintReplaceAddr = 100, channel 103 tests byte 1041.
                        If (gbytMemoryMap(1024 + (Val(txtPrgScanPchLOW.Text) - (mintReplaceAddr + 1)) * 8 + 1) And &H40) = 0 Then
                            If gintSoundOnOff Then
                                glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                            End If
                            strMsg = VB6.LoadResString(10045) & vbCr & VB6.LoadResString(10046)
                            gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                            InputDataCheck = False
                            Exit Function
                        End If
                    Else
                        If gbytMemoryMap((Val(txtPrgScanPchLOW.Text) - 1) * 8) = &HFF Then
                            If gintSoundOnOff Then
                                glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                            End If
                            strMsg = VB6.LoadResString(10038)
                            gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                            InputDataCheck = False
                            Exit Function
                        End If

                        ' Lower channels test the same bit in the second byte of their record in
                        ' the first area, e.g. channel 5 tests byte 33.
                        If (gbytMemoryMap((Val(txtPrgScanPchLOW.Text) - 1) * 8 + 1) And &H40) = 0 Then
                            If gintSoundOnOff Then
                                glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                            End If
                            strMsg = VB6.LoadResString(10045) & vbCr & VB6.LoadResString(10046)
                            gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                            InputDataCheck = False
                            Exit Function
                        End If
                    End If
                Case Else '2007.02.14
                    bytLowUsage = gbytMemoryMap((Val(txtPrgScanPchLOW.Text) - 1) * 8)
                    bytHighUsage = gbytMemoryMap((Val(txtPrgScanPchLOW.Text) - 1) * 8 + 1)
                    ' The &HF9/&H3F pair rejects with message 10038 before the flag test runs.
                    If bytLowUsage = &HF9 And bytHighUsage = &H3F Then
                        If gintSoundOnOff Then
                            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                        End If
                        strMsg = VB6.LoadResString(10038)
                        gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                        InputDataCheck = False
                        Exit Function
                    End If

                    ' Byte 1 must carry bit &H40. &H3F lacks that bit, so a record holding the
                    ' &HF9/&H3F pair would fail here anyway; the earlier pair test only decides
                    ' that it gets message 10038 instead of the combined one.
                    If (gbytMemoryMap((Val(txtPrgScanPchLOW.Text) - 1) * 8 + 1) And &H40) = 0 Then
                        If gintSoundOnOff Then
                            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                        End If
                        strMsg = VB6.LoadResString(10045) & vbCr & VB6.LoadResString(10046)
                        gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                        InputDataCheck = False
                        Exit Function
                    End If
            End Select
        End If

        'ユーザービジー終了CHチェック
        If txtPrgScanPchHIGH.Text <> "" And txtPrgScanPchHIGH.Enabled = True Then

            ' The user-busy end box mirrors the start box: text clash, then range, then map checks
            ' that include the flag bit.
            If txtPrgScanPchHIGH.Text = txtPrgScanPchLOW.Text Then
                If gintSoundOnOff Then
                    glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                End If
                strMsg = VB6.LoadResString(10044)
                gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                InputDataCheck = False
                Exit Function
            End If

            Select Case gstrRadioSelect
                Case 0
                    If Val(txtPrgScanPchHIGH.Text) < sPchMin Or Val(txtPrgScanPchHIGH.Text) > sPchMax Then
                        If gintSoundOnOff Then
                            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                        End If
                        strMsg = VB6.LoadResString(10043)
                        gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                        InputDataCheck = False
                        Exit Function
                    End If
                Case Else
                    If Val(txtPrgScanPchHIGH.Text) <= 0 Or mintChannelMax < Val(txtPrgScanPchHIGH.Text) Then
                        If gintSoundOnOff Then
                            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                        End If
                        strMsg = VB6.LoadResString(10043)
                        gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                        InputDataCheck = False
                        Exit Function
                    End If
            End Select

            '使用マップかどうかのチェック
            Select Case gstrRadioSelect
                Case 0
                    uMapPos1 = (Val(txtPrgScanPchHIGH.Text) - 1) * 48
                    uMapPos2 = 4608 + uMapPos1

                    ' As for the user-busy start box, an empty mode 0 record shows the combined
                    ' message rather than 10038.
                    If gbytMemoryMap(uMapPos2 + 0) = 0 And gbytMemoryMap(uMapPos2 + 1) = 0 Then
                        If gintSoundOnOff Then
                            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                        End If
                        strMsg = VB6.LoadResString(10045) & vbCr & VB6.LoadResString(10046)
                        gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                        InputDataCheck = False
                        Exit Function
                    End If
                    ' The same bit 32 test at offset 4 of the 48-byte mode 0 record.
                    If (gbytMemoryMap(uMapPos2 + 4) And 32) = 0 Then
                        If gintSoundOnOff Then
                            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                        End If
                        strMsg = VB6.LoadResString(10045) & vbCr & VB6.LoadResString(10046)
                        gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                        InputDataCheck = False
                        Exit Function
                    End If
                Case 1
                    If Val(txtPrgScanPchHIGH.Text) > mintReplaceAddr Then
                        ' In mode 1 the two-area indexing is unchanged: &HFF in the first byte
                        ' rejects with 10038, and a clear &H40 bit in the second byte rejects with
                        ' the combined message.
                        If gbytMemoryMap(1024 + (Val(txtPrgScanPchHIGH.Text) - (mintReplaceAddr + 1)) * 8) = &HFF Then
                            If gintSoundOnOff Then
                                glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                            End If
                            strMsg = VB6.LoadResString(10038)
                            gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                            InputDataCheck = False
                            Exit Function
                        End If
                        If (gbytMemoryMap(1024 + (Val(txtPrgScanPchHIGH.Text) - (mintReplaceAddr + 1)) * 8 + 1) And &H40) = 0 Then
                            If gintSoundOnOff Then
                                glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                            End If
                            strMsg = VB6.LoadResString(10045) & vbCr & VB6.LoadResString(10046)
                            gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                            InputDataCheck = False
                            Exit Function
                        End If
                    Else
                        ' Channels up to mintReplaceAddr index from 0 with the same two tests.
                        If gbytMemoryMap((Val(txtPrgScanPchHIGH.Text) - 1) * 8) = &HFF Then
                            If gintSoundOnOff Then
                                glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                            End If
                            strMsg = VB6.LoadResString(10038)
                            gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                            InputDataCheck = False
                            Exit Function
                        End If
                        If (gbytMemoryMap((Val(txtPrgScanPchHIGH.Text) - 1) * 8 + 1) And &H40) = 0 Then
                            If gintSoundOnOff Then
                                glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                            End If
                            strMsg = VB6.LoadResString(10045) & vbCr & VB6.LoadResString(10046)
                            gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                            InputDataCheck = False
                            Exit Function
                        End If
                    End If
                Case Else '2007.02.14
                    ' In the other modes the pair test comes first, then the &H40 bit test on the
                    ' second byte.
                    bytLowUsage = gbytMemoryMap((Val(txtPrgScanPchHIGH.Text) - 1) * 8)
                    bytHighUsage = gbytMemoryMap((Val(txtPrgScanPchHIGH.Text) - 1) * 8 + 1)
                    If bytLowUsage = &HF9 And bytHighUsage = &H3F Then
                        If gintSoundOnOff Then
                            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                        End If
                        strMsg = VB6.LoadResString(10038)
                        gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                        InputDataCheck = False
                        Exit Function
                    End If
                    If (gbytMemoryMap((Val(txtPrgScanPchHIGH.Text) - 1) * 8 + 1) And &H40) = 0 Then
                        If gintSoundOnOff Then
                            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                        End If
                        strMsg = VB6.LoadResString(10045) & vbCr & VB6.LoadResString(10046)
                        gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                        InputDataCheck = False
                        Exit Function
                    End If
            End Select
        End If


        ' The time boxes are skipped while mblnActionFlg is set, in every mode. The text is
        ' rewritten through VB6.Format with "#0.0" before it is tested, so the box keeps the
        ' reformatted text even if a later test fails.
        If txtScanStartDelayTime.Enabled = True And mblnActionFlg = False Then
            txtScanStartDelayTime.Text = VB6.Format(txtScanStartDelayTime.Text, "#0.0") '2007.06.25
            ' Searching resumes one character past the first dot. For "1.2.3" the first dot is at
            ' 2, the search starts at 3 and finds the dot at 4, so the value is rejected. With no
            ' dot at all, InStr gives 0, the search starts at 1 and finds nothing.
            intMsgCnt = InStr(txtScanStartDelayTime.Text, ".") + 1
            If InStr(intMsgCnt, txtScanStartDelayTime.Text, ".") <> 0 Then
                If gintSoundOnOff Then
                    glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                End If
                strMsg = VB6.LoadResString(10039)
                gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                ' Only this failure moves the focus back to the box and resets its cursor through
                ' gobjCurrentCont and oCursorControl; the range failure below leaves the focus
                ' alone.
                txtScanStartDelayTime.Focus()
                gobjCurrentCont = txtScanStartDelayTime
                gblnResult = oCursorControl.blnIniCursorPos(gobjCurrentCont)
                InputDataCheck = False
                Exit Function
            Else
                ' Bounds are inclusive, 0.1 through 9.9, compared as Doubles. Empty or non-numeric
                ' text becomes 0 through Val and fails with message 10032.
                If Val(txtScanStartDelayTime.Text) < 0.1 Or Val(txtScanStartDelayTime.Text) > 9.9 Then
                    If gintSoundOnOff Then
                        glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                    End If
                    strMsg = VB6.LoadResString(10032)
                    gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                    InputDataCheck = False
                    Exit Function
                End If
            End If
        End If

        ' The second time box applies exactly the same two-dot and range rules, with the same
        ' messages.
        If txtPchWatchIntTime.Enabled = True And mblnActionFlg = False Then
            txtPchWatchIntTime.Text = VB6.Format(txtPchWatchIntTime.Text, "#0.0") '2007.06.25
            intMsgCnt = InStr(txtPchWatchIntTime.Text, ".") + 1
            If InStr(intMsgCnt, txtPchWatchIntTime.Text, ".") <> 0 Then
                If gintSoundOnOff Then
                    glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                End If
                strMsg = VB6.LoadResString(10039)
                gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                ' As above, only the malformed-number case moves the focus and cursor back to this
                ' box.
                txtPchWatchIntTime.Focus()
                gobjCurrentCont = txtPchWatchIntTime
                gblnResult = oCursorControl.blnIniCursorPos(gobjCurrentCont)
                InputDataCheck = False
                Exit Function
            Else

                ' The same inclusive 0.1–9.9 range; a value such as 10 is rejected with message
                ' 10032.
                If Val(txtPchWatchIntTime.Text) < 0.1 Or Val(txtPchWatchIntTime.Text) > 9.9 Then
                    If gintSoundOnOff Then
                        glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                    End If
                    strMsg = VB6.LoadResString(10032)
                    gintResult = MsgBox(strMsg, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "InputDataCheck")
                    InputDataCheck = False
                    Exit Function
                End If
            End If
        End If

        ' Reached only when no check failed. A box that was empty or disabled counts as passing,
        ' so an all-empty form returns True.
        InputDataCheck = True
    End Function
#End Region

End Class
