' Computes the divider settings for one channel row of the form. For the entered frequency it
' picks a channel step that divides it, which becomes the row's reference, and a prescaler by
' frequency threshold. From these it derives the programmable and swallow counts held in
' typCounter. blnCalcEachFreq drives the flow and must write txtReference before strCalcCounter
' reads it back. strReCalcCounter repeats the counter step from stored gstrChanPara values, and
' strCalcFrequency turns counters back into a frequency string. Shared state includes
' gstrRadioSelect, gstrChanParaTxRx, mdblIfFreq and typCounter.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmChannel
	Inherits System.Windows.Forms.Form
	
	'-- 変数定義 --'
	
	
	
	Private Function blnCalcEachFreq(ByVal intCurrentLine As Integer) As Boolean
		' Returns True and fills txtReference and txtPrescaler for the row when a step, prescaler
		' and counters can all be found. It may rewrite txtFrequency 50 Hz higher when only the
		' raised value divides a step.
		Dim k As Integer
		Dim typFreqRange As mFREQ_RANGE_
		
		Dim b As Boolean
		Dim dblDev As Double
        ' Candidate steps in Hz: sngDevStp_06 is used for gstrRadioSelect 1 (and any value other
        ' than 0 or 2), sngDevStp_07 for 0 and 2.
        Dim sngDevStp_06(3) As Double
        Dim sngDevStp_07(5) As Double
		Dim sngCalcData As Double
		Dim sngData As Double
		
		Dim lngPlLast As Double
		Dim lngCalcData As Integer
		Dim lngDevStp As Double
		
		sngDevStp_06(0) = 5000#
		sngDevStp_06(1) = 6250#
		sngDevStp_06(2) = 10000#
        sngDevStp_06(3) = 12500#
		
		sngDevStp_07(0) = 2500#
		sngDevStp_07(1) = 5000#
        sngDevStp_07(2) = 6250#
        sngDevStp_07(3) = 7500#
        sngDevStp_07(4) = 10000#
        sngDevStp_07(5) = 12500#

        Dim lngData_s As Double

        '周波数を設定
        sngData = Val(txtFrequency(intCurrentLine).Text) * 1000000#

        '入力値チェック
        lngDevStp = 0
        ' The text is read in MHz and scaled to Hz. Val yields 0 for empty or non-numeric text, so
        ' such rows fail here, as do 1,000 MHz and above.
        If sngData <= 0# Or 1000000000 <= sngData Then
            blnCalcEachFreq = False
            Exit Function
        End If

        If lngDevStp = 0 Then
            '入力周波数が設定されている場合
            '入力周波数で割り切れる値を計算
            '安定度×100000
            '周波数が１０ＭＨｚを超えていれば分周値を計算
            If (gstrRadioSelect = 2) Then
                '600MHz Mobile
                For k = 0 To UBound(sngDevStp_07)
                    ' The first pass goes upward and stops at the smallest step that divides the
                    ' frequency exactly. When none does, k ends one past the table. Example:
                    ' 851.0125 MHz gives 851012500 / 2500 = 340405 exactly, so k = 0.
                    lngPlLast = CLng(sngData / sngDevStp_07(k))
                    If CLng(sngData) = CLng(sngDevStp_07(k) * lngPlLast) Then Exit For
                Next k

            ElseIf (gstrRadioSelect = 0) Then
                '800MHz
                For k = 0 To UBound(sngDevStp_07)
                    lngPlLast = CLng(sngData / sngDevStp_07(k))
                    If CLng(sngData) = CLng(sngDevStp_07(k) * lngPlLast) Then Exit For
                Next k

            Else
                '400MHz
                For k = 0 To UBound(sngDevStp_06)
                    lngPlLast = CLng(sngData / sngDevStp_06(k))
                    If CLng(sngData) = CLng(sngDevStp_06(k) * lngPlLast) Then Exit For
                Next k

            End If
            '利用可能範囲をオーバーする場合
            If gstrRadioSelect = 2 Then
                ' If no step fits, the frequency is tried 50 Hz higher. On success the text box
                ' gets +0.00005 MHz, so later reads of the text see the raised value.
                If UBound(sngDevStp_07) < k Then
                    sngData = sngData + 50
                    For k = 0 To UBound(sngDevStp_07)
                        lngPlLast = CLng(sngData / sngDevStp_07(k))
                        If CLng(sngData) = CLng(sngDevStp_07(k) * lngPlLast) Then Exit For
                    Next k
                    If UBound(sngDevStp_07) < k Then
                        blnCalcEachFreq = False
                        Exit Function
                    End If
                    txtFrequency(CShort(intCurrentLine)).Text = CStr(CDbl(txtFrequency(CShort(intCurrentLine)).Text) + 0.00005)
                End If
            ElseIf gstrRadioSelect = 0 Then
                If UBound(sngDevStp_07) < k Then
                    sngData = sngData + 50
                    For k = 0 To UBound(sngDevStp_07)
                        lngPlLast = CLng(sngData / sngDevStp_07(k))
                        If CLng(sngData) = CLng(sngDevStp_07(k) * lngPlLast) Then Exit For
                    Next k
                    If UBound(sngDevStp_07) < k Then
                        blnCalcEachFreq = False
                        Exit Function
                    End If
                    txtFrequency(CShort(intCurrentLine)).Text = CStr(CDbl(txtFrequency(CShort(intCurrentLine)).Text) + 0.00005)
                End If
            Else
                ' Example: 450.0062 MHz fits none of the four steps. 450006250 / 6250 = 72001
                ' exactly, so the text becomes 450.00625.
                If UBound(sngDevStp_06) < k Then
                    sngData = sngData + 50
                    For k = 0 To UBound(sngDevStp_06)
                        lngPlLast = CLng(sngData / sngDevStp_06(k))
                        If CLng(sngData) = CLng(sngDevStp_06(k) * lngPlLast) Then Exit For
                    Next k
                    If UBound(sngDevStp_06) < k Then
                        blnCalcEachFreq = False
                        Exit Function
                    End If
                    txtFrequency(CShort(intCurrentLine)).Text = CStr(CDbl(txtFrequency(CShort(intCurrentLine)).Text) + 0.00005)
                End If
            End If

        Else
            If mstrOverWr = "" Then
                '設定値から分周値を計算
                'm800MHz以外
                If (gstrRadioSelect = 0 Or gstrRadioSelect = 2) Then
                    sngCalcData = sngData

                    If (gstrChanParaTxRx(intCurrentLine + gintChannelNo) = "RX") Then sngCalcData = sngCalcData + mdblIfFreq

                    lngPlLast = CLng(sngCalcData / (lngDevStp * 1000))
                    If CLng(sngCalcData) <> CLng((lngDevStp * 1000) * lngPlLast) Then
                        blnCalcEachFreq = False
                        Exit Function
                    End If
                Else
                    For k = 0 To UBound(sngDevStp_06)
                        lngPlLast = CLng(sngData / sngDevStp_06(k))
                        If CLng(sngData) = CLng(sngDevStp_06(k) * lngPlLast) Then Exit For
                    Next k
                    If UBound(sngDevStp_06) < k Then
                        blnCalcEachFreq = False
                        Exit Function
                    End If
                End If
            End If
        End If
        ' Families 0 and 2 switch prescaler at 300 MHz, family 1 at 60 MHz. The larger prescaler
        ' is used at or above the threshold.
        Select Case gstrRadioSelect
            '出力範囲に該当するか判定
            'プリスケ値の入力
            Case 0
                typFreqRange.RANGE = 300000000#
                typFreqRange.PRES_LOW = 128
                typFreqRange.PRES_HIGH = 64
            Case 1
                typFreqRange.RANGE = 60000000
                typFreqRange.PRES_LOW = 64
                typFreqRange.PRES_HIGH = 32
                '600MHzMobile
            Case 2
                typFreqRange.RANGE = 300000000#
                typFreqRange.PRES_LOW = 128
                typFreqRange.PRES_HIGH = 64
        End Select
        ' Example: 851012500 Hz is at least 300000000, so the prescaler is 128. At 200 MHz it
        ' would be 64.
        If typFreqRange.RANGE <= sngData Then
            lngCalcData = CInt(typFreqRange.PRES_LOW)
        Else
            lngCalcData = CInt(typFreqRange.PRES_HIGH)
        End If


        ' For RX rows, step and counters are worked on the text frequency plus mdblIfFreq. The
        ' text may already be raised by 50 Hz.
        If (gstrChanParaTxRx(intCurrentLine + gintChannelNo) = "RX") Then
            sngData = Val(txtFrequency(CShort(intCurrentLine)).Text)
            sngData = sngData * 1000000
            sngData = sngData + mdblIfFreq
        End If

        b = True
        If lngDevStp = 0 Then
            If gstrRadioSelect = 2 Then
                ' The second search goes downward. Family 2 starts at index 4 (10000 Hz), so 12500
                ' is never picked for it. The +0.1 lets a value a hair below an exact multiple
                ' still give a remainder under 0.5. A step is taken only if prescaler squared is
                ' at most frequency / step.
                For k = 4 To 0 Step -1
                    dblDev = sngData + 0.1

                    lngData_s = Fix(dblDev / sngDevStp_07(k))
                    dblDev = dblDev - (sngDevStp_07(k) * lngData_s)

                    If dblDev < 0.5 Then
                        lngData_s = sngData / sngDevStp_07(k)
                        If lngCalcData * lngCalcData <= lngData_s Then
                            Exit For
                        End If
                    End If
                Next k
            ElseIf gstrRadioSelect = 0 Then
                ' Example: 851012500 / 12500 = 68081 with no remainder, and 128 * 128 = 16384 <=
                ' 68081, so k stays 5.
                For k = 5 To 0 Step -1
                    dblDev = sngData + 0.1

                    lngData_s = Fix(dblDev / sngDevStp_07(k))
                    dblDev = dblDev - (sngDevStp_07(k) * lngData_s)

                    If dblDev < 0.5 Then
                        lngData_s = sngData / sngDevStp_07(k)
                        If lngCalcData * lngCalcData <= lngData_s Then
                            Exit For
                        End If
                    End If
                Next k
            Else
                For k = 3 To 0 Step -1
                    dblDev = sngData + 0.1

                    lngData_s = Fix(dblDev / sngDevStp_06(k))
                    dblDev = dblDev - (sngDevStp_06(k) * lngData_s)

                    If dblDev < 0.5 Then
                        lngData_s = sngData / sngDevStp_06(k)
                        If lngCalcData * lngCalcData <= lngData_s Then
                            Exit For
                        End If
                    End If
                Next k
            End If

            ' A Step -1 loop that never exits early leaves k at -1.
            If 0 <= k Then
                b = True
            Else
                b = False
            End If
        End If

        If b = False Then
            ' Retry 50 Hz higher. Unlike the first pass, this raise is not written back to the
            ' text box.
            sngData = sngData + 50
            If (gstrRadioSelect = 2) Then
                For k = 4 To 0 Step -1
                    dblDev = sngData + 0.1

                    lngData_s = Fix(dblDev / sngDevStp_07(k))
                    dblDev = dblDev - (sngDevStp_07(k) * lngData_s)

                    If dblDev < 0.5 Then
                        lngData_s = sngData / sngDevStp_07(k)
                        If lngCalcData * lngCalcData <= lngData_s Then
                            Exit For
                        End If
                    End If
                Next k
            ElseIf gstrRadioSelect = 0 Then
                For k = 5 To 0 Step -1
                    dblDev = sngData + 0.1

                    lngData_s = Fix(dblDev / sngDevStp_07(k))
                    dblDev = dblDev - (sngDevStp_07(k) * lngData_s)

                    If dblDev < 0.5 Then
                        lngData_s = sngData / sngDevStp_07(k)

                        If lngCalcData * lngCalcData <= lngData_s Then

                            Exit For

                        End If

                    End If

                Next k

            Else

                For k = 3 To 0 Step -1

                    dblDev = sngData + 0.1

                    lngData_s = Fix(dblDev / sngDevStp_06(k))

                    dblDev = dblDev - (sngDevStp_06(k) * lngData_s)

                    If dblDev < 0.5 Then

                        lngData_s = sngData / sngDevStp_06(k)

                        If lngCalcData * lngCalcData <= lngData_s Then

                            Exit For

                        End If

                    End If

                Next k

            End If

            If (0 <= k) Then

                b = True

            Else

                b = False

            End If

        End If

        ' Returning here leaves txtReference and txtPrescaler as they were.
        If b = False Then

            blnCalcEachFreq = False

            Exit Function

        End If



        ' The counter target is rebuilt from the text, so the 50 Hz added in the retry above is
        ' not carried into the counters.
        If (gstrChanParaTxRx(intCurrentLine + gintChannelNo) = "RX") Then

            sngData = (Val(txtFrequency(CShort(intCurrentLine)).Text) * 1000000) + mdblIfFreq

        Else

            sngData = Val(txtFrequency(CShort(intCurrentLine)).Text) * 1000000

        End If

        ' A zero or negative target would make the counter division meaningless.
        If sngData <= 0 Then

            blnCalcEachFreq = False

            Exit Function

        End If

        'Cntr値を計算する参照信号を設定
        If lngDevStp = 0 Then
            ' The step in Hz is shown in kHz with two decimals (12500 becomes 12.50).
            ' strCalcCounter multiplies this text by 1000 to get its reference.
            If gstrRadioSelect = 2 Then
                txtReference(CShort(intCurrentLine)).Text = Format(sngDevStp_07(k) / 1000, "####0.00")
            ElseIf gstrRadioSelect = 0 Then
                txtReference(CShort(intCurrentLine)).Text = Format(sngDevStp_07(k) / 1000, "####0.00")
            Else
                txtReference(CShort(intCurrentLine)).Text = Format(sngDevStp_06(k) / 1000, "####0.00")
            End If
        End If

        'プログラマブルカウンタ値、スワロカウンタ値の計算
        If strCalcCounter(CShort(intCurrentLine), sngData, CShort(lngCalcData)) = False Then
            '06/25 Ｒ設定値
            b = False
            ' Fallback used only when the stored reference column holds "6.25". It retries with
            ' the stored column 2 value times 1,000,000 plus 50 Hz, keeping the prescaler chosen
            ' above.
            If gstrChanPara(intCurrentLine + gintChannelNo, 1) = "6.25" Then
                sngData = (Val(gstrChanPara(intCurrentLine + gintChannelNo, 2)) * 1000000) + 50
                If strCalcCounter(CShort(intCurrentLine), sngData, CShort(lngCalcData)) = True Then
                    b = True
                Else
                    b = False
                End If
            End If
        Else
            b = True
        End If

        '分周値をセットしてOKを返す
        If b = True Then
            ' The prescaler is shown only on success. A failed row keeps its old prescaler text,
            ' while typCounter has been zeroed.
            txtPrescaler(CShort(intCurrentLine)).Text = CStr(lngCalcData)
        End If
        blnCalcEachFreq = b
    End Function
	
	''' <summary>
	''' Splits frequency / reference into programmable and swallow counts for prescaler P, so that N
	''' = programmable * P + swallow. It stores them in typCounter(intCalcLine) in reversed bit
	''' order, or zeros them and returns False.
	''' </summary>
	Private Function strCalcCounter(ByVal intCalcLine As Short, ByVal dblFrequency As Double, ByVal intPrescaler As Short) As Boolean		'数値戻り

		Dim blnRet As Boolean
		Dim sngReference As Double
		Dim dblReminderData As Double		'100Hz刻みにした時の余り
		Dim sngResult As Double
        Dim vntData As Object
		Dim lngData As Integer

		blnRet = True
		
		'参照信号が入力されていれば
		sngReference = Val(txtReference(intCalcLine).Text) * 1000
		' An empty or non-numeric reference text gives 0 and fails before any division.
		If sngReference <= 0 Then
			strCalcCounter = False
			Exit Function
		End If
		
		'100Hz刻みの余剰を計算
		dblReminderData = dblFrequency + 0.1
		' The reference must fit the frequency: the dblModData result for frequency + 0.1 must be
		' below 0.5.
		sngResult = dblModData(dblReminderData, sngReference)
		
		If sngResult < 0.5 Then
			'余剰の戻り値が１以下の場合
			
			'プリスケラー＾２が離調周波数以下ならプログラマブルカウンタと
			'スワロカウンタを計算する。
            If (Val(CStr(intPrescaler)) * Val(CStr(intPrescaler))) <= (dblFrequency / sngReference) Then
                ' Decimal arithmetic is used, and the 1e-8 nudge keeps an exact quotient from
                ' truncating one count low.
                vntData = CDec(dblFrequency)
                If (0 <= vntData) And (vntData <= 999999990) Then
                    vntData = vntData + 0.00000001
                    vntData = (vntData / sngReference) / intPrescaler
                    lngData = Fix(vntData)	' 余り捨て
                    typCounter(intCalcLine).PROGRAMBLE = lngData
                    ' Example: 851012500 / 12500 / 128 = 531.8828125, so programmable = 531 and
                    ' swallow = 0.8828125 * 128 = 113 (+0.1 guard). Check: 531 * 128 + 113 =
                    ' 68081.
                    typCounter(intCalcLine).SWALLOW = ((vntData - lngData) * intPrescaler) + 0.1
                    ' A swallow count of P or more cannot be expressed, so it is rejected.
                    If (intPrescaler <= typCounter(intCalcLine).SWALLOW) Then
                        blnRet = False
                    End If
                Else
                    blnRet = False
                End If
            Else
                blnRet = False
            End If
        Else
            blnRet = False
        End If

        ' Packing: the low 8 programmable bits are reversed and shifted up 3. Bits 8–10 are
        ' reversed into the low 3 bits. Example: 531 (&H213) gives &HC8 * 8 + 2 = 1602. The
        ' swallow is reversed and halved to a reversed 7-bit value: 113 gives 142 / 2 = 71.
        If blnRet = True Then
			'計算に成功したらデータ加工
			'上位上位バイトを下位上位へ
			typCounter(intCalcLine).PROGRAMBLE = bytBitReverse(CByte(typCounter(intCalcLine).PROGRAMBLE And &HFFs)) * 8 + bytBitReverse(CByte((typCounter(intCalcLine).PROGRAMBLE And &H700s) / 8))
			'下位下位バイトを上位下位へ
			typCounter(intCalcLine).SWALLOW = bytBitReverse(typCounter(intCalcLine).SWALLOW) / 2
		Else
			'計算に失敗すればカウンタ値は0
			typCounter(intCalcLine).PROGRAMBLE = 0
			typCounter(intCalcLine).SWALLOW = 0
		End If
		
		strCalcCounter = blnRet
	End Function
	
	''' <summary>
	''' Recomputes the counters from stored parameters, where column 0 is the prescaler and column 1
	''' is the reference in kHz. RX rows get the IF offset added. Successful counters stay in plain
	''' binary for family 0, whose records hold them so; families 1 and 2 get them in the reversed
	''' bit order their records hold, as strCalcCounter builds them and blnGetChanPara reads them.
	''' </summary>
	Private Function strReCalcCounter(ByVal intCalcLine As Short, ByVal dblFrequency As Double) As Boolean		'数値戻り
		
		Dim blnRet As Boolean
		Dim sngReference As Double
		Dim dblReminderData As Double		'100Hz刻みにした時の余り
		Dim sngResult As Double
        Dim vntData As Object
		Dim lngData As Integer

        ' intCalcLine indexes gstrChanParaTxRx, gstrChanPara and typCounter directly, with no
        ' gintChannelNo offset added.
        If gstrChanParaTxRx(intCalcLine) = "RX" Then dblFrequency = dblFrequency + mdblIfFreq

		blnRet = True
		
		'参照信号が入力されていれば
		sngReference = CDbl(gstrChanPara(intCalcLine, 1)) * 1000#
		
		'100Hz刻みの余剰を計算
		dblReminderData = dblFrequency + 0.1
		sngResult = dblModData(dblReminderData, sngReference)
		
		' These are the same tests as strCalcCounter. Here the prescaler comes from column 0, and
		' its square is compared with (frequency + 0.1) / reference.
		If sngResult < 0.5 Then
			'余剰の戻り値が１以下の場合
			
			'プリスケラー＾２が離調周波数以下ならプログラマブルカウンタと
			'スワロカウンタを計算する。
			If (CDbl(gstrChanPara(intCalcLine, 0)) * CDbl(gstrChanPara(intCalcLine, 0))) <= dblReminderData / sngReference Then
				vntData = CDec(dblFrequency)
				If (0 <= vntData) And (vntData <= 999999990) Then
					vntData = vntData + 0.00000001
					vntData = (vntData / sngReference) / CDbl(gstrChanPara(intCalcLine, 0))
					lngData = Fix(vntData)	' 余り捨て
					typCounter(intCalcLine).PROGRAMBLE = lngData
					typCounter(intCalcLine).SWALLOW = ((vntData - lngData) * CDbl(gstrChanPara(intCalcLine, 0))) + 0.1
					If CDbl(gstrChanPara(intCalcLine, 0)) <= typCounter(intCalcLine).SWALLOW Then
						blnRet = False
					End If
				Else
					blnRet = False
				End If
			Else
				blnRet = False
			End If
		Else
			blnRet = False
		End If
		If blnRet = True Then
			' gstrRadioSelect is compared as the string "0" here.
			If gstrRadioSelect <> "0" Then
				typCounter(intCalcLine).PROGRAMBLE = bytBitReverse(CByte(typCounter(intCalcLine).PROGRAMBLE And &HFFs)) * 8 + bytBitReverse(CByte((typCounter(intCalcLine).PROGRAMBLE And &H700s) / 8))
				typCounter(intCalcLine).SWALLOW = bytBitReverse(typCounter(intCalcLine).SWALLOW) / 2
			End If
		Else
			'計算に失敗すればカウンタ値は0
			typCounter(intCalcLine).PROGRAMBLE = 0
			typCounter(intCalcLine).SWALLOW = 0
		End If
		strReCalcCounter = blnRet
	End Function
	
	''' <summary>
	''' Mirrors the bit order of a byte: bit 0 moves to bit 7, bit 1 to bit 6, and so on. Example:
	''' &amp;H13 (00010011) becomes &amp;HC8 (11001000). The masked bits never overlap, so the sum
	''' stays within a byte.
	''' </summary>
	Private Function bytBitReverse(ByVal bytBit As Byte) As Byte
		
		Dim bytData As Byte
		
		bytData = 0
		bytData = bytData + (((bytBit And &H1s)) * 128)
		bytData = bytData + (((bytBit And &H2s)) * 32)
		bytData = bytData + (((bytBit And &H4s)) * 8)
		bytData = bytData + (((bytBit And &H8s)) * 2)
		bytData = bytData + ((bytBit And &H10s) / 2)
		bytData = bytData + ((bytBit And &H20s) / 8)
		bytData = bytData + ((bytBit And &H40s) / 32)
		bytData = bytData + ((bytBit And &H80s) / 128)
		
		bytBitReverse = bytData
	End Function
	
	
	''' <summary>
	''' Converts a row's counters back to MHz: (programmable + swallow / P) * P * reference - IF *
	''' intRxTxSelect. The formula treats PROGRAMBLE and SWALLOW as plain binary counts.
	''' </summary>
	Private Function strCalcFrequency(ByVal lngLineCnt As Integer, ByVal intRxTxSelect As Short) As String		'戻り字数
		
		Dim sngProgramFreq As Double
		Dim sngData As Double
		Dim sngIfFreq As Double
		Dim strRet As String
		
		' An empty prescaler or reference column, or a zero msngIfFreq, gives an empty string. The
		' subtraction below uses mdblIfFreq instead.
		If (gstrChanPara((lngLineCnt), 0) = "") Or (gstrChanPara((lngLineCnt), 1) = "") Or (msngIfFreq = 0) Then
			strCalcFrequency = ""
			Exit Function
		End If
		
		' This result is replaced by the step-by-step computation that follows, which evaluates
		' the same formula.
		sngProgramFreq = ((typCounter(lngLineCnt).PROGRAMBLE + typCounter(lngLineCnt).SWALLOW / CDbl(gstrChanPara((lngLineCnt), 0))) * CDbl(gstrChanPara((lngLineCnt), 0)) * (CDbl(gstrChanPara((lngLineCnt), 1)) * 1000) - mdblIfFreq * intRxTxSelect) / 1000000
		
		sngData = typCounter(lngLineCnt).SWALLOW
		sngData = sngData / CDbl(gstrChanPara((lngLineCnt), 0))
		sngData = typCounter(lngLineCnt).PROGRAMBLE + sngData
		sngData = sngData * CDbl(gstrChanPara((lngLineCnt), 0))
		sngIfFreq = (CDbl(gstrChanPara((lngLineCnt), 1)) * 1000)
		sngData = sngData * sngIfFreq
		' intRxTxSelect scales the IF offset: 0 leaves the frequency alone, 1 subtracts mdblIfFreq
		' once.
		sngIfFreq = mdblIfFreq * intRxTxSelect
		sngData = sngData - sngIfFreq
		sngProgramFreq = sngData / 1000000
		' Example: programmable 531, swallow 113, P 128, reference 12.5 kHz, with intRxTxSelect 0
		' gives 68081 * 12500 Hz = "851.01250".
		strRet = VB6.Format(sngProgramFreq, "####0.00000")
		
		strCalcFrequency = strRet
	End Function
	
	''' <summary>
	''' When the frequency evaluates to 0, including empty or non-numeric text, every other field of
	''' the row is cleared. The function always returns True.
	''' </summary>
	Private Function blnInputCheck(ByVal intCurrentLine As Short) As Boolean
		
		If Val((txtFrequency((intCurrentLine)).Text)) = 0 Then
			'周波数が０の時は他のフィールドをクリア
			txtPrescaler((intCurrentLine)).Text = ""
			txtReference((intCurrentLine)).Text = ""
			txtWideNarrow((intCurrentLine)).Text = ""
			txtMode((intCurrentLine)).Text = ""
			txtScan((intCurrentLine)).Text = ""
			txtTxPower((intCurrentLine)).Text = ""
			txtCTCSS((intCurrentLine)).Text = ""
			txtCTCSS2((intCurrentLine)).Text = ""
			' CTCSS2 and INV also get a grey background when cleared.
			txtCTCSS2((intCurrentLine)).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			txtPMFM((intCurrentLine)).Text = ""
			txtDCS((intCurrentLine)).Text = ""
			txtINV((intCurrentLine)).Text = ""
			txtINV((intCurrentLine)).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			txtSH((intCurrentLine)).Text = ""
			txtSR((intCurrentLine)).Text = ""
			txtName((intCurrentLine)).Text = ""
			txtDigiAna((intCurrentLine)).Text = ""
			txtNAC((intCurrentLine)).Text = ""
			txtNAC2((intCurrentLine)).Text = ""
			txtTGID((intCurrentLine)).Text = ""
			txtTGIDName((intCurrentLine)).Text = ""
			txtALGID((intCurrentLine)).Text = ""
			txtKEYID((intCurrentLine)).Text = ""
			txtThrough((intCurrentLine)).Text = ""
			txtEncryptionOnly((intCurrentLine)).Text = ""
		End If
		
		blnInputCheck = True
	End Function
	
	''' <summary>
	''' Opening the AutoSet menu runs the same handler as clicking it.
	''' </summary>
	Public Sub mnuAutoSet_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAutoSet.Popup
		mnuAutoSet_Click(eventSender, eventArgs)
	End Sub

#Region "App Extra"
#End Region
End Class
