' Sets up the channel-edit grid of the automatic-setting form for the selected radio type, and
' handles its header labels and arrow-key cursor movement. blnChanIniSet must run first: it sizes
' the shared typCounter array and greys out the columns that do not apply. It also loads the CTCSS
' and DCS fixed tables for the radio type and fills the shared gstrChanParaNo and gstrChanParaTxRx
' arrays as alternating RX/TX rows. The label helpers rewrite header text and colours. The cursor
' helpers move focus between neighbouring text boxes and rely on late binding, which Option Strict
' Off allows.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmAutoSet
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Fixed-table file names come in CTC/DCS pairs, one pair per radio type. blnChanIniSet reads
	''' the CTC file first and reads the DCS file only if that succeeds.
	''' </summary>
	Private Const mCTC6KENFIXEDDATA As String = "CTC6KENFixedData.dat"
	Private Const mDCS6KENFIXEDDATA As String = "DCS6KENFixedData.dat"
	
	Private Const mCTC51BSFIXEDDATA As String = "CTC51BSFixedData.dat"
	Private Const mDCS51BSFIXEDDATA As String = "DCS51BSFixedData.dat"
	
	Private Const mCTC71BSFIXEDDATA As String = "CTC71BSFixedData.dat"
	Private Const mDCS71BSFIXEDDATA As String = "DCS71BSFixedData.dat"
	    
	'ŒöŠJŠÖ”–¼FblnChanIniSet
	'‹@”\F‰ŠúƒZ[ƒ‹ˆ—‚ğs‚¢‚Ü‚·B
	'    sngIfFreq :  I/Fü”g”
	Public Function blnChanIniSet(ByVal sngIF As Single) As Boolean
		
		Dim intCount As Short
        Dim intTransmitChanNum As Short
        Dim strOpen As String
		
		msngIfFreq = sngIF
        ' Single holds only about seven significant digits, so multiplying by 1000000 can land
        ' several Hz away from the intended value. The two known values are therefore set exactly.
        ' Any other value, such as 45.05, goes through CLng(45.05 * 1000000), which gives roughly
        ' 45050000 after rounding.
        If sngIF = 73.35F Then
            mdblIfFreq = 73350000
        ElseIf sngIF = -73.35F Then
            mdblIfFreq = -73350000
        Else
            mdblIfFreq = CLng(msngIfFreq * 1000000)
        End If
		
        ' If gstrRadioSelect matches none of the cases, mintMaxMapByte and typCounter keep their
        ' earlier values and no fixed tables are loaded.
        Select Case gstrRadioSelect
            Case 0
                ' 999 gives 1000 map entries, which the numbering loop below turns into 500 RX/TX
                ' channel pairs.
                mintMaxMapByte = 999
                ReDim typCounter(mintMaxMapByte)
                '‰ŠúÝ’è‚Ì”ÍˆÍ‚ğŒˆ’è
                For intCount = 0 To mintShowMaxLine
                    txtINV(intCount).Enabled = False
                    txtINV(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                    txtEncryption(intCount).Enabled = False
                    txtEncryption(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                    txtCTCSS2(intCount).Enabled = False
                    txtCTCSS2(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                    ' When gbytMemoryMap(101) is zero, the digital-related columns stay disabled
                    ' on every row, not just on TX rows.
                    If gbytMemoryMap(101) = 0 Then
                        txtDigiAna(intCount).Enabled = False
                        txtDigiAna(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtNAC(intCount).Enabled = False
                        txtNAC(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtThrough(intCount).Enabled = False
                        txtThrough(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                    End If
                    ' Odd rows are the TX half of each pair, so most per-channel fields are locked
                    ' there and only transmit-side fields stay editable.
                    If (intCount Mod 2) <> 0 Then
                        txtMode(intCount).Enabled = False
                        txtMode(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtSH(intCount).Enabled = False
                        txtSH(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtName(intCount).Enabled = False
                        txtName(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtTGID(intCount).Enabled = False
                        txtTGID(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtTGIDName(intCount).Enabled = False
                        txtTGIDName(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtALGID(intCount).Enabled = False
                        txtALGID(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtKEYID(intCount).Enabled = False
                        txtKEYID(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtEncryption(intCount).Enabled = False
                        txtEncryption(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtSR(intCount).Enabled = False
                        txtSR(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtThrough(intCount).Enabled = False
                        txtThrough(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtEncryptionOnly(intCount).Enabled = False
                        txtEncryptionOnly(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtCTCSS2(intCount).Enabled = False
                        txtCTCSS2(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtNAC2(intCount).Enabled = False
                        txtNAC2(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                    Else
                        txtSR(intCount).Enabled = False
                        txtSR(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtScan(intCount).Enabled = False
                        txtScan(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        txtThrough(intCount).Enabled = False
                        txtThrough(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        If gbytMemoryMap(101) = 0 Then
                            txtTGID(intCount).Enabled = False
                            txtTGID(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                            txtTGIDName(intCount).Enabled = False
                            txtTGIDName(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                            txtALGID(intCount).Enabled = False
                            txtALGID(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                            txtKEYID(intCount).Enabled = False
                            txtKEYID(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                            txtEncryption(intCount).Enabled = False
                            txtEncryption(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                            txtEncryptionOnly(intCount).Enabled = False
                            txtEncryptionOnly(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                        End If
                    End If
                Next intCount
                ' On failure, the warning sound plays only if sound is enabled, a critical message
                ' naming the file is shown, and End terminates the process immediately.
                If Not oFileControl.blnGetStringData("", mCTC71BSFIXEDDATA, mstrFixedCTC, 51) Then
                    If gintSoundOnOff <> 0 Then
                        glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrWorning, 2)
                    End If
                    strOpen = LoadResString(10015) & ControlChars.Cr & "FileName:CTC71BSFixedData.dat" & ControlChars.Cr & LoadResString(10016)
                    gintResult = MsgBox(strOpen, MsgBoxStyle.Critical, "blnChanIniSet")
                    End
                Else
                    If Not oFileControl.blnGetStringData("", mDCS71BSFIXEDDATA, mstrFixedDCS, 83) Then
                        If gintSoundOnOff <> 0 Then
                            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrWorning, 2)
                        End If
                        strOpen = LoadResString(10015) & ControlChars.Cr & "FileName:DCS71BSFixedData.dat" & ControlChars.Cr & LoadResString(10016)
                        gintResult = MsgBox(strOpen, MsgBoxStyle.Critical, "blnChanIniSet")
                        End
                    End If
                End If
            Case 1
                ' Bit &H2 of map byte 801 halves the channel count. For example, a byte value of 3
                ' has the bit set, giving 200 entries (100 pairs), while 4 does not, giving 400
                ' entries (200 pairs).
                If (gbytMemoryMap(801) And &H2) = &H2 Then
                    mintMaxMapByte = 199
                Else
                    mintMaxMapByte = 399
                End If
                ReDim typCounter(mintMaxMapByte)
                ' Header labels 5 and 9 are disabled only for this radio type.
                labChanParaEdit(5).Enabled = False : labChanParaEdit(9).Enabled = False
                '‰ŠúÝ’è‚Ì”ÍˆÍ‚ğŒˆ’è
                For intCount = 0 To mintShowMaxLine
                    txtMode(intCount).Enabled = False : txtMode(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                    txtINV(intCount).Enabled = False : txtINV(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                    txtPMFM(intCount).Enabled = False : txtPMFM(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                Next intCount
                ' Starting at 1 with Step 2 touches only the TX rows.
                For intCount = 1 To mintShowMaxLine Step 2
                    txtSH(intCount).Enabled = False : txtSH(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                Next intCount
                If Not oFileControl.blnGetStringData("", mCTC6KENFIXEDDATA, mstrFixedCTC, 55) Then
                    If gintSoundOnOff <> 0 Then
                        glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrWorning, 2)
                    End If
                    strOpen = LoadResString(10015) & ControlChars.Cr & "FileName:CTC6KENFixedData.dat" & ControlChars.Cr & LoadResString(10016)
                    gintResult = MsgBox(strOpen, MsgBoxStyle.Critical, "blnChanIniSet")
                    End
                Else
                    If Not oFileControl.blnGetStringData("", mDCS6KENFIXEDDATA, mstrFixedDCS, 104) Then
                        If gintSoundOnOff <> 0 Then
                            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrWorning, 2)
                        End If
                        strOpen = LoadResString(10015) & ControlChars.Cr & "FileName:DCS6KENFixedData.dat" & ControlChars.Cr & LoadResString(10016)
                        gintResult = MsgBox(strOpen, MsgBoxStyle.Critical, "blnChanIniSet")
                        End
                    End If
                End If
                
            Case 2
                ' 197 gives 198 entries, or 99 RX/TX pairs. Like 999, 199 and 399, it is odd, so
                ' intCount + 1 in the numbering loop never passes the array bound.
                mintMaxMapByte = 197
                ReDim typCounter(mintMaxMapByte)
                ' For this radio type, INV and SH are locked on every row, while wide/narrow and
                ' mode are locked only on TX rows.
                For intCount = 0 To mintShowMaxLine
                    txtINV(intCount).Enabled = False : txtINV(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                    txtSH(intCount).Enabled = False : txtSH(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                Next intCount
                For intCount = 1 To mintShowMaxLine Step 2
                    txtWideNarrow(intCount).Enabled = False : txtWideNarrow(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                    txtMode(intCount).Enabled = False : txtMode(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
                Next intCount
                If Not oFileControl.blnGetStringData("", mCTC51BSFIXEDDATA, mstrFixedCTC, 55) Then
                    If gintSoundOnOff <> 0 Then
                        glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrWorning, 2)
                    End If
                    strOpen = LoadResString(10015) & ControlChars.Cr & "FileName:CTC51BSFixedData.dat" & ControlChars.Cr & LoadResString(10016)
                    gintResult = MsgBox(strOpen, MsgBoxStyle.Critical, "blnChanIniSet")
                    End
                Else
                    If Not oFileControl.blnGetStringData("", mDCS51BSFIXEDDATA, mstrFixedDCS, 104) Then
                        If gintSoundOnOff <> 0 Then
                            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrWorning, 2)
                        End If
                        strOpen = LoadResString(10015) & ControlChars.Cr & "FileName:DCS51BSFixedData.dat" & ControlChars.Cr & LoadResString(10016)
                        gintResult = MsgBox(strOpen, MsgBoxStyle.Critical, "blnChanIniSet")
                        End
                    End If
                End If
                
        End Select
        
        ' Each step handles one RX/TX pair: TX power is locked on the RX row and Scan on the TX
        ' row. This assumes the displayed lines come in complete pairs.
        For intCount = 0 To mintShowMaxLine Step 2
            txtTxPower(intCount).Enabled = False : txtTxPower(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
            txtScan(intCount + 1).Enabled = False : txtScan(intCount + 1).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        Next intCount
		
		'[Žè“®Ý’è]ƒ^ƒu‚ğ‰Šú‰»‚µ‚Ü‚·B
		intTransmitChanNum = 0
		' Walks the map two entries at a time. The even entry gets a three-digit channel number
		' and "RX", and the odd entry gets no number and "TX". The PROGRAMBLE and SWALLOW counters
		' of both entries are zeroed. gstrChanParaNo and gstrChanParaTxRx must hold at least
		' mintMaxMapByte + 1 elements.
		For intCount = 0 To mintMaxMapByte Step 2
            intTransmitChanNum = intTransmitChanNum + 1
			
			' Prefixing "00" and keeping the right three characters pads the number. For example,
			' 1 becomes "001", 12 becomes "012" and 123 stays "123".
			gstrChanParaNo(intCount) = VB.Right("00" & CStr(intTransmitChanNum), 3)
			gstrChanParaTxRx(intCount) = "RX"
            typCounter(intCount).PROGRAMBLE = 0
            typCounter(intCount).SWALLOW = 0
            gstrChanParaNo(intCount + 1) = ""
            gstrChanParaTxRx(intCount + 1) = "TX"
            typCounter(intCount + 1).PROGRAMBLE = 0
            typCounter(intCount + 1).SWALLOW = 0
		Next intCount
		
		' Copies only the first mintShowMaxLine + 1 rows to the screen labels. The "##0" format
		' turns a stored "001" into a displayed 1.
		For intCount = 0 To mintShowMaxLine
            labChanParaNo(intCount).Text = VB6.Format(gstrChanParaNo(intCount), "##0")
            labChanParaTxRx(intCount).Text = gstrChanParaTxRx(intCount)
        Next intCount
        mintEventAction = 0
        
        blnChanIniSet = True

    End Function
	
	'ŒöŠJŠÖ”–¼FblnChanLabChange
	Public Function blnChanLabChange(ByVal intStRes As Short) As Boolean
		
		Dim intCount As Short
		
        For intCount = 0 To 13
            labChanParaEdit(intCount).Text = LoadResString(intCount + intStRes)
        Next intCount
		
		blnChanLabChange = True
	End Function
	
	'ŒöŠJŠÖ”–¼FblnChanLabColor
	Public Function blnChanLabColor(ByVal strColorCode As String) As Boolean
		
		Dim intCount As Short
		
        For intCount = 0 To 25
            If (intCount >= 21) And (intCount <= 23) Then
                '‰½‚à‰½‚µ‚È‚¢
            Else
                labChanParaEdit(intCount).BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(strColorCode)))
            End If
        Next intCount
		
		blnChanLabColor = True
		
	End Function
	
	'‹@”\FƒJ[ƒ\ƒ‹ˆÊ’u‚ğ‰Šú‰»‚·‚é
	Private Function blnIniCursorPos(ByVal objCurrentCont As Object) As Boolean
		
		mintCursorPos = 0
		objCurrentCont.SelectionStart = mintCursorPos
		objCurrentCont.SelectionLength = 1
		
		blnIniCursorPos = True
		
	End Function
	
	''' <summary>
	''' Moves focus on key code 37 (Left arrow) to the previous control and on 39 (Right arrow) to
	''' the next one. Any other key does nothing, and the result is always True.
	''' </summary>
	Private Function blnSetCursor(ByVal objCurrentCont As Object, ByVal objBeforeCont As Object, ByVal objAfterCont As Object, ByVal intKeyCode As Short) As Boolean
		
		blnSetCursor = True
		
		' A disabled neighbour is replaced by the current control, so focus stays put; it does not
		' skip ahead to the next enabled box. The parameters are ByVal, so this substitution does
		' not change the caller's variables.
		If objBeforeCont.Enabled = False Then
            objBeforeCont = objCurrentCont
        End If
        
        If objAfterCont.Enabled = False Then
            objAfterCont = objCurrentCont
		End If
		
		Select Case intKeyCode
			Case 37
				objBeforeCont.Focus()
			Case 39
				objAfterCont.Focus()
		End Select
		
	End Function
End Class
