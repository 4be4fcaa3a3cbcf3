' Converts raw bytes in the shared gbytMemoryMap buffer into display strings for the scan settings
' and stores them in the global gScanRM71BS array or in the single gScan record. gstrRadioSelect
' picks the layout: "0" reads ten groups spaced mGROUP_DATA bytes apart, and any other value reads
' one fixed set of addresses. Each field is cleared first and filled only when its form control is
' enabled, so a disabled control always leaves an empty string. List-type settings become the item
' text of the matching combo or up-down control, so those controls must already hold their items
' before this runs.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmScanSet
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
#End Region 
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '   ÉVÉÇÉOÉåÉbÉg
    '
    Private Enum mCHANNEL_MAX_
        MAP_59KS = &HFF
        MAP_6KEN_S = 100
        MAP_6KEN_L = 200
        MAP_51BS = 99
    End Enum
    ''' <summary>
    ''' Twelve string fields, one per scan setting, in the same order that subSetIniData fills the
    ''' SCAN_ members of gScan and gScanRM71BS.
    ''' </summary>
    Private Structure mSCANSET_
        Dim S_AllScanPchLOW As String             '//  SCAN All Scan Pch LOW
        Dim S_AllScanPchHIGH As String             '//  SCAN All Scan Pch HIGH
        Dim S_PrgScanPchLOW As String             '//  SCAN Prg Scan Pch LOW
        Dim S_PrgScanPchHIGH As String             '//  SCAN Prg Scan Pch High
        Dim S_ScanTime As String             '//  SCAN Scan time
        Dim S_ScanDecodeQuit As String             '//  SCAN Scan Revert
        Dim S_ScanStartDelayTime As String             '//  SCAN Scan Start Delay Time
        Dim S_PchWatchIntTime As String             '//  SCAN Pch Watch Int Time
        Dim S_RemoteScanCOntrol As String             '//  SCAN Remote Scan Control
        Dim S_RemoteScanChannel As String             '//  SCAN Remote Scan Channel
        Dim S_PriorityChannelChange As String             '//  SCAN Priority Channel Change
        Dim S_AutoAllChannelScan As String             '//  SCAN Auto All Channel Scan
    End Structure
    ''' <summary>
    ''' Always returns True. When gstrRadioSelect is "1" it can also write default bytes back into
    ''' gbytMemoryMap, so the buffer may change after a call.
    ''' </summary>
    Public Function subSetIniData() As Boolean
        Dim bytNo As Integer

        '''''''''''''''''''''''''''''
        ' RM71 BSÉåÉVÅ[Én

        If gstrRadioSelect = "0" Then
            ' Ten groups, 0 to 9. Group n starts mGROUP_DATA * n bytes after the base addresses
            ' used below, so every field in the loop reads from the same relative offset within
            ' each group.
            For bytNo = 0 To 9

                '   SCAN All Scan Pch LOW 
                gScanRM71BS(bytNo).SCAN_AllScanPchLOW = ""
                If txtAllScanPchLOW.Enabled = True Then
                    ' A channel is stored in two bytes, high byte first. If both bytes are zero,
                    ' the field stays empty instead of showing "0".
                    If gbytMemoryMap(&H270 + mGROUP_DATA * bytNo) <> 0 Or gbytMemoryMap(&H271 + mGROUP_DATA * bytNo) <> 0 Then
                        ' For example, bytes &H01 and &H2C give 1 * 256 + 44 = 300, stored as
                        ' "300".
                        gScanRM71BS(bytNo).SCAN_AllScanPchLOW = CStr(gbytMemoryMap(&H270 + mGROUP_DATA * bytNo) * 256 + gbytMemoryMap(&H271 + mGROUP_DATA * bytNo))
                    End If
                End If

                '   SCAN All Scan Pch HIGH
                gScanRM71BS(bytNo).SCAN_AllScanPchHIGH = ""
                If txtAllScanPchHIGH.Enabled = True Then
                    If gbytMemoryMap(&H272 + mGROUP_DATA * bytNo) <> 0 Or gbytMemoryMap(&H273 + mGROUP_DATA * bytNo) <> 0 Then
                        gScanRM71BS(bytNo).SCAN_AllScanPchHIGH = CStr(gbytMemoryMap(&H272 + mGROUP_DATA * bytNo) * 256 + gbytMemoryMap(&H273 + mGROUP_DATA * bytNo))
                    End If
                End If

                '   SCAN Prg Scan Pch LOW 
                gScanRM71BS(bytNo).SCAN_PrgScanPchLOW = ""
                If txtPrgScanPchLOW.Enabled = True Then
                    If gbytMemoryMap(&H274 + mGROUP_DATA * bytNo) <> 0 Or gbytMemoryMap(&H275 + mGROUP_DATA * bytNo) <> 0 Then
                        gScanRM71BS(bytNo).SCAN_PrgScanPchLOW = CStr(gbytMemoryMap(&H274 + mGROUP_DATA * bytNo) * 256 + gbytMemoryMap(&H275 + mGROUP_DATA * bytNo))
                    End If
                End If

                '   SCAN Prg Scan Pch HIGH
                gScanRM71BS(bytNo).SCAN_PrgScanPchHIGH = ""
                If txtPrgScanPchHIGH.Enabled = True Then
                    If gbytMemoryMap(&H276 + mGROUP_DATA * bytNo) <> 0 Or gbytMemoryMap(&H277 + mGROUP_DATA * bytNo) <> 0 Then
                        gScanRM71BS(bytNo).SCAN_PrgScanPchHIGH = CStr(gbytMemoryMap(&H276 + mGROUP_DATA * bytNo) * 256 + gbytMemoryMap(&H277 + mGROUP_DATA * bytNo))
                    End If
                End If

                '   SCAN Scan time
                gScanRM71BS(bytNo).SCAN_ScanTime = ""
                If cboScanTime.Enabled = True Then
                    ' The raw byte is used directly as the list index into cboScanTime, so it must
                    ' be lower than the number of items in that list.
                    gScanRM71BS(bytNo).SCAN_ScanTime = VB6.GetItemString(cboScanTime, gbytMemoryMap(&H260 + mGROUP_DATA * bytNo))
                End If

                '   SCAN Scan Revert
                gScanRM71BS(bytNo).SCAN_ScanDecodeQuit = ""
                If updScanDecodeQuit.Enabled = True Then
                    ' Bit 0 of the flag byte at &H207 selects item 0 or 1 of updScanDecodeQuit.
                    ' The same byte also holds the flags read below in bits 1 to 4.
                    gScanRM71BS(bytNo).SCAN_ScanDecodeQuit = VB6.GetItemString(updScanDecodeQuit, CShort(gbytMemoryMap(&H207 + mGROUP_DATA * bytNo) And &H1))
                End If

                '   SCAN Scan Start Delay Time
                gScanRM71BS(bytNo).SCAN_ScanStartDelayTime = ""
                If txtScanStartDelayTime.Enabled = True Then
                    ' The byte holds tenths, so 25 is shown as "2.5" and 0 as "0.0".
                    gScanRM71BS(bytNo).SCAN_ScanStartDelayTime = VB6.Format(gbytMemoryMap(&H261 + mGROUP_DATA * bytNo) / 10, "#0.0")
                End If

                '   SCAN Pch Watch Int Time
                gScanRM71BS(bytNo).SCAN_PchWatchIntTime = ""
                If txtPchWatchIntTime.Enabled = True Then
                    gScanRM71BS(bytNo).SCAN_PchWatchIntTime = VB6.Format(gbytMemoryMap(&H262 + mGROUP_DATA * bytNo) / 10, "#0.0")
                End If

                '   SCAN Remote Scan Control
                gScanRM71BS(bytNo).SCAN_RemoteScanControl = ""
                If updRemoteScanControl.Enabled = True Then
                    ' Masking and then dividing by the mask gives 0 or 1. For example, a flag byte
                    ' of &H0A gives 1 here, 0 for the &H4 test and 1 for the &H8 test.
                    gScanRM71BS(bytNo).SCAN_RemoteScanControl = VB6.GetItemString(updRemoteScanControl, (gbytMemoryMap(&H207 + mGROUP_DATA * bytNo) And &H2) / &H2)
                End If

                '   SCAN Remote Scan Channel
                gScanRM71BS(bytNo).SCAN_RemoteScanChannel = ""
                If updRemoteScanChannel.Enabled = True Then
                    gScanRM71BS(bytNo).SCAN_RemoteScanChannel = VB6.GetItemString(updRemoteScanChannel, (gbytMemoryMap(&H207 + mGROUP_DATA * bytNo) And &H4) / &H4)
                End If

                '   SCAN Priority Channel Change
                gScanRM71BS(bytNo).SCAN_PriorityChannelChange = ""
                If updPriorityChannelChange.Enabled = True Then
                    gScanRM71BS(bytNo).SCAN_PriorityChannelChange = VB6.GetItemString(updPriorityChannelChange, CShort((gbytMemoryMap(&H207 + mGROUP_DATA * bytNo) And &H8) / &H8))
                End If

                '   SCAN Auto All Channel Scan
                gScanRM71BS(bytNo).SCAN_AutoAllChannelScan = ""
                If updAutoAllChannelScan.Enabled = True Then
                    gScanRM71BS(bytNo).SCAN_AutoAllChannelScan = VB6.GetItemString(updAutoAllChannelScan, CShort((gbytMemoryMap(&H207 + mGROUP_DATA * bytNo) And &H10) / &H10))
                End If

            Next bytNo
        Else
            '   SCAN All Scan Pch LOW 
            gScan.SCAN_AllScanPchLOW = ""
            If txtAllScanPchLOW.Enabled = True Then
                ' Inside this branch the string gstrRadioSelect is compared with the number 0. The
                ' comparison is numeric because Option Strict is Off.
                If gstrRadioSelect = 0 Then
                    If gbytMemoryMap(&H22) <> 0 Then
                        gScan.SCAN_AllScanPchLOW = CStr(gbytMemoryMap(&H22))
                    End If
                Else
                    ' A byte whose upper nibble is all ones leaves the field empty. For example,
                    ' &HF5 gives "" and &H25 gives "37". Single bytes are shown as they are, with
                    ' no 16-bit combination.
                    If (gbytMemoryMap(&H322) And &HF0) <> &HF0 Then
                        gScan.SCAN_AllScanPchLOW = CStr(gbytMemoryMap(&H322))
                    End If
                End If
            End If

            '   SCAN All Scan Pch HIGH
            gScan.SCAN_AllScanPchHIGH = ""
            If txtAllScanPchHIGH.Enabled = True Then
                If gstrRadioSelect = 0 Then
                    If gbytMemoryMap(&H23) <> 0 Then
                        gScan.SCAN_AllScanPchHIGH = CStr(gbytMemoryMap(&H23))
                    End If
                Else
                    ' The addresses in this branch are not in field order: Pch LOW uses &H322, Prg
                    ' LOW uses &H323 and All HIGH uses &H324. Keep them paired with the correct
                    ' fields when editing.
                    If (gbytMemoryMap(&H324) And &HF0) <> &HF0 Then
                        gScan.SCAN_AllScanPchHIGH = CStr(gbytMemoryMap(&H324))
                    End If
                End If
            End If

            '   SCAN Prg Scan Pch LOW 
            gScan.SCAN_PrgScanPchLOW = ""
            If txtPrgScanPchLOW.Enabled = True Then
                If gstrRadioSelect = 0 Then
                    If gbytMemoryMap(&H24) <> 0 Then
                        gScan.SCAN_PrgScanPchLOW = CStr(gbytMemoryMap(&H24))
                    End If
                Else
                    If (gbytMemoryMap(&H323) And &HF0) <> &HF0 Then
                        gScan.SCAN_PrgScanPchLOW = CStr(gbytMemoryMap(&H323))
                    End If
                End If
            End If

            '   SCAN Prg Scan Pch HIGH
            gScan.SCAN_PrgScanPchHIGH = ""
            If txtPrgScanPchHIGH.Enabled = True Then
                If gstrRadioSelect = 0 Then
                    If gbytMemoryMap(&H25) <> 0 Then
                        gScan.SCAN_PrgScanPchHIGH = CStr(gbytMemoryMap(&H25))
                    End If
                Else
                    If (gbytMemoryMap(&H325) And &HF0) <> &HF0 Then
                        gScan.SCAN_PrgScanPchHIGH = CStr(gbytMemoryMap(&H325))
                    End If
                End If
            End If

            '   SCAN Scan time
            gScan.SCAN_ScanTime = ""
            If cboScanTime.Enabled = True Then
                If gstrRadioSelect = 0 Then
                    ' Only the low nibble selects the list item, so the index is 0 to 15 and the
                    ' upper four bits are ignored.
                    gScan.SCAN_ScanTime = VB6.GetItemString(cboScanTime, gbytMemoryMap(&H53) And &HF)
                Else
                    gScan.SCAN_ScanTime = VB6.GetItemString(cboScanTime, gbytMemoryMap(&H353) And &HF)
                End If
            End If

            '   SCAN Scan Revert
            gScan.SCAN_ScanDecodeQuit = ""
            If updScanDecodeQuit.Enabled = True Then
                If gstrRadioSelect = 0 Then
                    ' Decimal 186 is &HBA and 954 is &H3BA. Bit 4 of that byte selects item 0 or
                    ' 1.
                    gScan.SCAN_ScanDecodeQuit = VB6.GetItemString(updScanDecodeQuit, (gbytMemoryMap(186) And &H10) / &H10)
                Else
                    gScan.SCAN_ScanDecodeQuit = VB6.GetItemString(updScanDecodeQuit, (gbytMemoryMap(954) And &H10) / &H10)
                End If
            End If

            '   SCAN Scan Start Delay Time
            gScan.SCAN_ScanStartDelayTime = ""
            If txtScanStartDelayTime.Enabled = True Then
                If gstrRadioSelect = 0 Then
                    gScan.SCAN_ScanStartDelayTime = VB6.Format(gbytMemoryMap(168) / 10, "#0.0")
                Else
                    If gstrRadioSelect = 1 Then
                        ' When the value is zero, the default &H1E (30) is written back into
                        ' gbytMemoryMap before formatting. The field then shows "3.0", and the
                        ' buffer keeps the default.
                        If gbytMemoryMap(974) = 0 Then
                            gbytMemoryMap(974) = &H1E
                        End If
                        gScan.SCAN_ScanStartDelayTime = VB6.Format(gbytMemoryMap(974) / 10, "#0.0")
                    Else
                        ' Any selection other than 0 or 1 reads byte 854 and applies no default,
                        ' so a zero byte shows "0.0".
                        gScan.SCAN_ScanStartDelayTime = VB6.Format(gbytMemoryMap(854) / 10, "#0.0")
                    End If
                End If
            End If

            '   SCAN Pch Watch Int Time
            gScan.SCAN_PchWatchIntTime = ""
            If txtPchWatchIntTime.Enabled = True Then
                If gstrRadioSelect = 0 Then
                    gScan.SCAN_PchWatchIntTime = VB6.Format(gbytMemoryMap(169) / 10, "#0.0")
                Else
                    If gstrRadioSelect = 1 Then
                        If gbytMemoryMap(975) = 0 Then
                            ' Same pattern as the start delay: a zero byte becomes &H14 (20) in
                            ' the buffer and is shown as "2.0".
                            gbytMemoryMap(975) = &H14
                        End If
                        gScan.SCAN_PchWatchIntTime = VB6.Format(gbytMemoryMap(975) / 10, "#0.0")
                    Else
                        gScan.SCAN_PchWatchIntTime = VB6.Format(gbytMemoryMap(855) / 10, "#0.0")
                    End If
                End If
            End If

            '   SCAN Remote Scan Control
            gScan.SCAN_RemoteScanControl = ""
            If updRemoteScanControl.Enabled = True Then
                ' In this branch, bit 0 of byte 954 is the remote-scan-control flag for every
                ' non-"0" selection. Bit 4 of the same byte is the revert flag read above.
                gScan.SCAN_RemoteScanControl = VB6.GetItemString(updRemoteScanControl, gbytMemoryMap(954) And &H1)
            End If

            '   SCAN Remote Scan Channel
            gScan.SCAN_RemoteScanChannel = ""
            If updRemoteScanChannel.Enabled = True Then
                ' Only bit 0 of byte 984 is used, so the list index is 0 or 1.
                gScan.SCAN_RemoteScanChannel = VB6.GetItemString(updRemoteScanChannel, gbytMemoryMap(984) And &H1)
            End If

            '   SCAN Priority Channel Change
            gScan.SCAN_PriorityChannelChange = ""
            If updPriorityChannelChange.Enabled = True Then
                ' Byte 844 holds two flags: bit 6 (&H40) is priority channel change, and bit 7
                ' (&H80) below is auto all-channel scan. Each one is turned into index 0 or 1.
                gScan.SCAN_PriorityChannelChange = VB6.GetItemString(updPriorityChannelChange, (gbytMemoryMap(844) And &H40) / &H40)
            End If

            '   SCAN Auto All Channel Scan
            gScan.SCAN_AutoAllChannelScan = ""
            If updAutoAllChannelScan.Enabled = True Then
                gScan.SCAN_AutoAllChannelScan = VB6.GetItemString(updAutoAllChannelScan, (gbytMemoryMap(844) And &H80) / &H80)
            End If
        End If
        ' Assigning to the function name sets the return value. No path in the code returns False.
        subSetIniData = True
    End Function
End Class
