' Works out, for one channel row of the form, a channel step (reference) and a dual-modulus
' prescaler, then splits the synthesizer frequency into a programmable count and a swallow count
' stored in typCounter. blnCalcEachFreq reads the row's frequency and reference text, validates
' the step, picks the prescaler from the frequency range of the selected radio, and calls
' strCalcCounter to fill typCounter. strReCalcCounter repeats the counter split from the row's
' stored channel parameters in gstrChanPara instead of the text boxes. For RX rows the synthesizer
' frequency is the entered frequency plus mdblIfFreq. blnInputCheck blanks a row whose frequency
' is empty or zero.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class frmAutoSet
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Returns True only when a step, a prescaler and a counter pair were all found; on success it
	''' may rewrite the row's frequency, reference and prescaler text.
	''' </summary>
	Private Function blnCalcEachFreq(ByVal intCurrentLine As Short, ByVal dblFreqData As Double) As Boolean
		
		Const CntrFreq1 As Short = 4
		Const CntrFreq2 As Short = 5
		
		' The four-entry table is used when gstrRadioSelect is neither 0 nor 2; radio values 0 and
		' 2 use the six-entry table. Steps are in Hz.
		Dim dblChanStepAry(CntrFreq1 - 1) As Double
		Dim dblChanStepAry2(CntrFreq2) As Double
		
		Dim dblReference As Double
		Dim lngTempFreq As Double
		' Added before each remainder test so that a product that comes out a hair under a
		' multiple of the step still leaves a tiny remainder instead of one almost a whole step
		' wide.
		Const cDblNearly1kHz As Double = 0.1
		Dim j As Integer
		Dim blnMatch As Boolean
		Dim dbltmp As Double
		
		Dim intPrescaler As Integer
		Dim lngWorkFreq As Double
		Dim lngWorkFreq2 As Double
		Dim MultOfRange As mFREQ_RANGE_
		
		
		dblChanStepAry(0) = 5000#
		dblChanStepAry(1) = 6250#
		dblChanStepAry(2) = 10000#
		dblChanStepAry(3) = 12500#
		
		dblChanStepAry2(0) = 2500#
		dblChanStepAry2(1) = 5000#
		dblChanStepAry2(2) = 6250#
		dblChanStepAry2(3) = 7500#
		dblChanStepAry2(4) = 10000#
		dblChanStepAry2(5) = 12500#
		
		' The frequency box holds MHz, so 146.52 becomes 146520000 Hz.
		lngTempFreq = (Val(txtFrequency(intCurrentLine).Text) * 1000000#)
		dblReference = Val(txtReference(intCurrentLine).Text) 
		
		' Rejects a zero or negative frequency argument and any entered frequency of 1 GHz or
		' more.
		If (Val(CStr(dblFreqData)) <= 0) Or (lngTempFreq >= 1000000000.0#) Then
			blnCalcEachFreq = False
		Else
			' With no reference typed, the frequency only has to be a whole multiple of some step
			' in the table.
			If (dblReference = 0#) Then
				If CDbl(gstrRadioSelect) = 2 Then
					For j = 0 To UBound(dblChanStepAry2)
						' CLng rounds the quotient, and the product is compared back to the
						' frequency: 146520000 / 12500 rounds to 11722, whose product 146525000
						' differs, so the loop moves on; it exits at 5000 where 29304 × 5000 is
						' exact.
						lngWorkFreq = CLng(lngTempFreq / dblChanStepAry2(j))
						If CLng(lngTempFreq) = CLng(dblChanStepAry2(j) * lngWorkFreq) Then Exit For
					Next 
				ElseIf CDbl(gstrRadioSelect) = 0 Then 
					For j = 0 To UBound(dblChanStepAry2)
						lngWorkFreq = CLng(lngTempFreq / dblChanStepAry2(j))
						If CLng(lngTempFreq) = CLng(dblChanStepAry2(j) * lngWorkFreq) Then Exit For
					Next 
				Else
					For j = 0 To UBound(dblChanStepAry)
						lngWorkFreq = CLng(lngTempFreq / dblChanStepAry(j))
						If CLng(lngTempFreq) = CLng(dblChanStepAry(j) * lngWorkFreq) Then Exit For
					Next 
				End If
				If CDbl(gstrRadioSelect) = 2 Then
					' A loop that never hits Exit For leaves j one past UBound. Then 50 Hz is
					' added and every step is tried again: 145999950 Hz fits no step, but
					' 146000000 fits 2500.
					If UBound(dblChanStepAry2) < j Then
						lngTempFreq = lngTempFreq + 50
						For j = 0 To UBound(dblChanStepAry2)
							lngWorkFreq = CLng(lngTempFreq / dblChanStepAry2(j))
							If CLng(lngTempFreq) = CLng(dblChanStepAry2(j) * lngWorkFreq) Then Exit For
						Next 
						
						If UBound(dblChanStepAry2) < j Then
							blnCalcEachFreq = False
							Exit Function
						Else
							' The row's text is moved up by the same 50 Hz (0.00005 MHz), so
							' 145.99995 becomes 146.
							txtFrequency(intCurrentLine).Text = CStr(CDbl(txtFrequency(intCurrentLine).Text) + 0.00005)
						End If
					End If
				ElseIf CDbl(gstrRadioSelect) = 0 Then 
					If UBound(dblChanStepAry2) < j Then
						lngTempFreq = lngTempFreq + 50
						For j = 0 To UBound(dblChanStepAry2)
							lngWorkFreq = CLng(lngTempFreq / dblChanStepAry2(j))
							If CLng(lngTempFreq) = CLng(dblChanStepAry2(j) * lngWorkFreq) Then Exit For
						Next 
						
						If UBound(dblChanStepAry2) < j Then
							blnCalcEachFreq = False
							Exit Function
						Else
							txtFrequency(intCurrentLine).Text = CStr(CDbl(txtFrequency(intCurrentLine).Text) + 0.00005)
						End If
					End If
				Else
					If UBound(dblChanStepAry) < j Then
						lngTempFreq = lngTempFreq + 50
						For j = 0 To UBound(dblChanStepAry)
							lngWorkFreq = CLng(lngTempFreq / dblChanStepAry(j))
							If CLng(lngTempFreq) = CLng(dblChanStepAry(j) * lngWorkFreq) Then Exit For
						Next 
						
						If UBound(dblChanStepAry) < j Then
							blnCalcEachFreq = False
							Exit Function
						Else
							txtFrequency(intCurrentLine).Text = CStr(CDbl(txtFrequency(intCurrentLine).Text) + 0.00005)
						End If
					End If
				End If
			Else
				
				' With a typed reference and mstrOverWr empty, the frequency must be a whole
				' multiple of a table step and there is no 50 Hz retry. Any table step passes this
				' test, not only the typed one.
				If mstrOverWr = "" Then
					If CDbl(gstrRadioSelect) = 2 Then
						For j = 0 To UBound(dblChanStepAry2)
							lngWorkFreq = CLng(lngTempFreq / dblChanStepAry2(j))
							If CLng(lngTempFreq) = CLng(dblChanStepAry2(j) * lngWorkFreq) Then Exit For
						Next 
						
						If UBound(dblChanStepAry2) < j Then
							blnCalcEachFreq = False
							Exit Function
						End If
					ElseIf CDbl(gstrRadioSelect) = 0 Then 
						For j = 0 To UBound(dblChanStepAry2)
							lngWorkFreq = CLng(lngTempFreq / dblChanStepAry2(j))
							If CLng(lngTempFreq) = CLng(dblChanStepAry2(j) * lngWorkFreq) Then Exit For
						Next 
						
						If UBound(dblChanStepAry2) < j Then
							blnCalcEachFreq = False
							Exit Function
						End If
					Else
						For j = 0 To UBound(dblChanStepAry)
							lngWorkFreq = CLng(lngTempFreq / dblChanStepAry(j))
							If CLng(lngTempFreq) = CLng(dblChanStepAry(j) * lngWorkFreq) Then Exit For
						Next 
						
						If UBound(dblChanStepAry) < j Then
							blnCalcEachFreq = False
							Exit Function
						End If
					End If
				Else
					' When mstrOverWr is set, the typed reference is dropped, so the step search
					' below runs and its result later replaces the reference text.
					dblReference = 0
				End If
			End If
			
			' Radio values 0 and 2 switch at 300 MHz between prescalers 128 and 64, and value 1
			' switches at 60 MHz between 64 and 32. For example, 146.52 MHz on radio 1 gets 64.
			Select Case gstrRadioSelect
				Case CStr(CInt(0))
					MultOfRange.RANGE = 300000000#
					MultOfRange.PRES_LOW = 128
					MultOfRange.PRES_HIGH = 64
				Case CStr(CInt(1))
					MultOfRange.RANGE = 60000000#
					MultOfRange.PRES_LOW = 64
					MultOfRange.PRES_HIGH = 32
				Case CStr(CInt(2))
					MultOfRange.RANGE = 300000000#
					MultOfRange.PRES_LOW = 128
					MultOfRange.PRES_HIGH = 64
			End Select
			
			If MultOfRange.RANGE <= lngTempFreq Then
				intPrescaler = MultOfRange.PRES_LOW
			Else
				intPrescaler = MultOfRange.PRES_HIGH
			End If
			
			' For RX the prescaler was chosen from the entered frequency, but the step search
			' below uses the frequency plus the IF, read again from the text box so that any 50 Hz
			' correction is included.
			If gstrChanParaTxRx(intCurrentLine) = "RX" Then
				'2004/12/07
				lngTempFreq = Val(txtFrequency(intCurrentLine).Text)
				lngTempFreq = lngTempFreq * 1000000#
				lngTempFreq = lngTempFreq + mdblIfFreq
			End If
			
			blnMatch = True
			If dblReference = 0 Then
				'Check Reference Freq and Prescaler resolution again.
				If CDbl(gstrRadioSelect) = 2 Then
					' Searches from the largest step down, so the coarsest step that fits wins.
					' Radio 2 starts at index 4 (10000 Hz), so its 12500 Hz entry is not tried
					' here.
					For j = CntrFreq1 To 0 Step -1
						
						' For 146520000 Hz and step 12500, Fix gives 11721 and the remainder is
						' 7500.1, which fails. For step 10000 the remainder is 0.1, which passes.
						dbltmp = lngTempFreq + cDblNearly1kHz
						lngWorkFreq = Fix(dbltmp / dblChanStepAry2(j))
						lngWorkFreq = dbltmp - (dblChanStepAry2(j) * lngWorkFreq)
						
						If lngWorkFreq < 0.5 Then
							'2004/11/17
							lngWorkFreq2 = (lngTempFreq / dblChanStepAry2(j))
							' The division ratio must reach the prescaler squared so that a
							' swallow count below the prescaler can always be formed; with 64 this
							' needs at least 4096, and 14652 passes.
							If CDbl((intPrescaler * intPrescaler)) <= lngWorkFreq2 Then
								
								Exit For
							End If
						End If
					Next 
				ElseIf CDbl(gstrRadioSelect) = 0 Then 
					For j = CntrFreq2 To 0 Step -1
						
						dbltmp = lngTempFreq + cDblNearly1kHz
						lngWorkFreq = Fix(dbltmp / dblChanStepAry2(j))
						lngWorkFreq = dbltmp - (dblChanStepAry2(j) * lngWorkFreq)
						
						If lngWorkFreq < 0.5 Then
							'2004/11/17
							lngWorkFreq2 = (lngTempFreq / dblChanStepAry2(j))
							If CDbl((intPrescaler * intPrescaler)) <= lngWorkFreq2 Then
								
								Exit For
							End If
						End If
					Next 
				Else
					For j = CntrFreq1 - 1 To 0 Step -1
						
						dbltmp = lngTempFreq + cDblNearly1kHz
						lngWorkFreq = Fix(dbltmp / dblChanStepAry(j))
						lngWorkFreq = dbltmp - (dblChanStepAry(j) * lngWorkFreq)
						
						If lngWorkFreq < 0.5 Then
							'2004/11/17
							lngWorkFreq2 = (lngTempFreq / dblChanStepAry(j))
							If CDbl((intPrescaler * intPrescaler)) <= lngWorkFreq2 Then
								
								Exit For
							End If
						End If
					Next 
				End If
				
				' A descending loop that never exits leaves j at -1, so a nonnegative j means a
				' step was found.
				If 0 <= j Then
					blnMatch = True
				Else
					blnMatch = False
				End If
			End If
			
			If blnMatch = False Then
				' The 50 Hz retry changes only this local value. The counters later use a
				' frequency rebuilt from dblFreqData.
				lngTempFreq = lngTempFreq + 50
				
				If CDbl(gstrRadioSelect) = 2 Then
					For j = CntrFreq1 To 0 Step -1
						
						dbltmp = lngTempFreq + cDblNearly1kHz
						lngWorkFreq = Fix(dbltmp / dblChanStepAry2(j))
						lngWorkFreq = dbltmp - (dblChanStepAry2(j) * lngWorkFreq)
						
						If lngWorkFreq < 0.5 Then
							'2004/11/17
							lngWorkFreq2 = (lngTempFreq / dblChanStepAry2(j))
							If CDbl((intPrescaler * intPrescaler)) <= lngWorkFreq2 Then
								
								Exit For
							End If
						End If
					Next 
				ElseIf CDbl(gstrRadioSelect) = 0 Then 
					For j = CntrFreq2 To 0 Step -1
						
						dbltmp = lngTempFreq + cDblNearly1kHz
						lngWorkFreq = Fix(dbltmp / dblChanStepAry2(j))
						lngWorkFreq = dbltmp - (dblChanStepAry2(j) * lngWorkFreq)
						
						If lngWorkFreq < 0.5 Then
							'2004/11/17
							lngWorkFreq2 = (lngTempFreq / dblChanStepAry2(j))
							If CDbl((intPrescaler * intPrescaler)) <= lngWorkFreq2 Then
								
								Exit For
							End If
						End If
					Next 
				Else
					For j = CntrFreq1 - 1 To 0 Step -1
						
						dbltmp = lngTempFreq + cDblNearly1kHz
						lngWorkFreq = Fix(dbltmp / dblChanStepAry(j))
						lngWorkFreq = dbltmp - (dblChanStepAry(j) * lngWorkFreq)
						
						If lngWorkFreq < 0.5 Then
							'2004/11/17
							lngWorkFreq2 = (lngTempFreq / dblChanStepAry(j))
							If CDbl((intPrescaler * intPrescaler)) <= lngWorkFreq2 Then
								
								Exit For
							End If
						End If
					Next 
				End If
				
				If 0 <= j Then
					blnMatch = True
				Else
					blnMatch = False
				End If
			End If
			
			If blnMatch = False Then
				
				blnCalcEachFreq = False
				
			Else
				' The counter frequency is taken from the dblFreqData argument in MHz, not from
				' the text box, with the IF added again for RX.
				If gstrChanParaTxRx(intCurrentLine) = "RX" Then
					'2004/12/07
					lngTempFreq = Val(CStr(dblFreqData))
					lngTempFreq = lngTempFreq * 1000000#
					lngTempFreq = lngTempFreq + mdblIfFreq
				Else
					lngTempFreq = Val(CStr(dblFreqData))
					lngTempFreq = lngTempFreq * 1000000#
				End If
				
				'2004/12/02
				If lngTempFreq <= 0 Then
					blnCalcEachFreq = False
				Else
					If dblReference = 0 Then
						If CDbl(gstrRadioSelect) = 2 Then
							' The chosen step is written in kHz with two decimals, so 6250 becomes
							' "6.25" and 10000 becomes "10.00". j is still the index found by the
							' search above.
							txtReference(intCurrentLine).Text = VB6.Format(dblChanStepAry2(j) / 1000#, "####0.00")
						ElseIf CDbl(gstrRadioSelect) = 0 Then 
							txtReference(intCurrentLine).Text = VB6.Format(dblChanStepAry2(j) / 1000#, "####0.00")
						Else
							txtReference(intCurrentLine).Text = VB6.Format(dblChanStepAry(j) / 1000#, "####0.00")
						End If
					End If
					
					If Not strCalcCounter(intCurrentLine, lngTempFreq, intPrescaler) Then
						' Only a 6.25 kHz reference gets a second counter attempt at 50 Hz higher.
						If txtReference(intCurrentLine).Text = "6.25" Then
							lngTempFreq = lngTempFreq + 50
							If strCalcCounter(intCurrentLine, lngTempFreq, intPrescaler) Then
								blnMatch = True
							Else
								blnMatch = False
							End If
						Else
							blnMatch = False
						End If
					Else
						blnMatch = True
					End If
					
					If blnMatch = True Then
						' The prescaler text is written only when a counter pair was found.
						txtPrescaler(intCurrentLine).Text = CStr(intPrescaler)
					End If
					
					blnCalcEachFreq = blnMatch
				End If
			End If
		End If
		
	End Function
	
	''' <summary>
	''' Splits dblFrequency (Hz) by the reference text (kHz) and intPrescaler into typCounter's
	''' PROGRAMBLE and SWALLOW. It returns False if the reference is missing, the frequency is off
	''' the step grid, the ratio is below the prescaler squared, the frequency is outside 0 to
	''' 999999990, or the swallow count reaches the prescaler.
	''' </summary>
	Private Function strCalcCounter(ByVal intCalcLine As Short, ByVal dblFrequency As Double, ByVal intPrescaler As Short) As Boolean
		Const NEARLY_1k As Double = 0.1
		
		Dim blnReturn As Boolean
		Dim lngWorkFreq As Double '*100回避
		
		Dim intProgram As Integer
		Dim dblReference As Double
		Dim dbltmp As Double
		Dim varTmp As Object
		
		blnReturn = True
		
		' The reference box holds kHz, so it is scaled to Hz. A blank, zero or negative reference
		' returns False at once.
		dblReference = Val(txtReference(intCalcLine).Text) * 1000#
		
		If dblReference <= 0 Then
			strCalcCounter = False
			Exit Function
		End If
		
		dbltmp = dblFrequency + NEARLY_1k
		
		lngWorkFreq = dblModData(dbltmp, dblReference)
		If lngWorkFreq < 0.5 Then
			'2004/11/17
			If (Val(CStr(intPrescaler)) * Val(CStr(intPrescaler))) <= (dblFrequency / dblReference) Then
				varTmp = CDec(dblFrequency)
				If 0 <= varTmp And varTmp <= 999999990 Then
					' The tiny offset keeps a quotient that should be whole from being truncated
					' by Fix to one less.
					varTmp = varTmp + 0.00000001
					varTmp = varTmp / dblReference / intPrescaler
					intProgram = Fix(varTmp)
					' Example: 146520000 / 10000 / 64 = 228.9375, so PROGRAMBLE is 228 and SWALLOW
					' is 0.9375 × 64 + 0.1, rounded to 60; 228 × 64 + 60 gives back 14652.
					typCounter(intCalcLine).PROGRAMBLE = intProgram
					'2004/11/17
					typCounter(intCalcLine).SWALLOW = CByte(((varTmp - intProgram) * intPrescaler) + 0.1)
					
					' The swallow count has to stay below the prescaler, or the pair cannot be
					' produced.
					If (intPrescaler <= typCounter(intCalcLine).SWALLOW) Then
						blnReturn = False
					End If
				Else
					blnReturn = False
				End If
			Else
				blnReturn = False
			End If
		Else
			blnReturn = False
		End If
		
		strCalcCounter = blnReturn
	End Function
	
	''' <summary>
	''' Does the same split as strCalcCounter, but takes the prescaler from gstrChanPara column 0
	''' and the reference in kHz from column 1. It adds mdblIfFreq itself for RX rows, so callers
	''' pass the entered frequency in Hz.
	''' </summary>
	Private Function strReCalcCounter(ByVal intCalcLine As Short, ByVal dblFrequency As Double) As Boolean
		Const NEARLY_1k As Double = 0.1
		
		Dim blnReturn As Boolean
		Dim lngWorkFreq As Double '*100 avoid rewont.
		
		Dim intProgram As Integer
		Dim dblReference As Double
		Dim dbltmp As Double
		Dim varTmp As Object
		
		If gstrChanParaTxRx(intCalcLine) = "RX" Then
			dblFrequency = dblFrequency + mdblIfFreq
		End If
		
		blnReturn = True
		
		dblReference = CDbl(gstrChanPara(intCalcLine, 1)) * 1000#
		
		dbltmp = dblFrequency + NEARLY_1k
		lngWorkFreq = dblModData(dbltmp, dblReference)
		
		If lngWorkFreq < 0.5 Then
			'2004/11/17
			If (CDbl(gstrChanPara(intCalcLine, 0)) * CDbl(gstrChanPara(intCalcLine, 0))) <= (dbltmp / dblReference) Then
				varTmp = CDec(dblFrequency)
				If 0 <= varTmp And varTmp <= 999999990 Then
					varTmp = varTmp + 0.00000001
					varTmp = varTmp / dblReference / CDbl(gstrChanPara(intCalcLine, 0))
					intProgram = Fix(varTmp)
					typCounter(intCalcLine).PROGRAMBLE = intProgram
					'2004/11/17
					typCounter(intCalcLine).SWALLOW = CByte(((varTmp - intProgram) * (CDbl(gstrChanPara(intCalcLine, 0)))) + 0.1)
					
					If (CDbl(gstrChanPara(intCalcLine, 0)) <= typCounter(intCalcLine).SWALLOW) Then
						blnReturn = False
					End If
				Else
					blnReturn = False
				End If
			Else
				blnReturn = False
			End If
		Else
			blnReturn = False
		End If
		
		strReCalcCounter = blnReturn
	End Function
	
	''' <summary>
	''' A frequency box that is blank or non-numeric reads as 0 through Val, and the whole row is
	''' then cleared. The INV and Encryption boxes go back to grey.
	''' </summary>
	Private Function blnInputCheck(ByVal intCurrentLine As Short) As Boolean
		
		If Val(txtFrequency(intCurrentLine).Text) = 0# Then
			txtPrescaler(intCurrentLine).Text = ""
			txtReference(intCurrentLine).Text = ""
			txtWideNarrow(intCurrentLine).Text = ""
			txtMode(intCurrentLine).Text = ""
			txtScan(intCurrentLine).Text = ""
			txtTxPower(intCurrentLine).Text = ""
			txtCTCSS(intCurrentLine).Text = ""
			txtDCS(intCurrentLine).Text = ""
			txtINV(intCurrentLine).Text = ""
			txtINV(intCurrentLine).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			txtSH(intCurrentLine).Text = ""
			txtSR(intCurrentLine).Text = ""
			txtPMFM(intCurrentLine).Text = ""
			txtName(intCurrentLine).Text = ""
			txtDigiAna(intCurrentLine).Text = ""
			txtNAC(intCurrentLine).Text = ""
			txtThrough(intCurrentLine).Text = ""
			txtTGID(intCurrentLine).Text = ""
			txtTGIDName(intCurrentLine).Text = ""
			txtALGID(intCurrentLine).Text = ""
			txtKEYID(intCurrentLine).Text = ""
			txtEncryption(intCurrentLine).Text = ""
			txtEncryption(intCurrentLine).BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			txtEncryptionOnly(intCurrentLine).Text = ""
		End If
		
		' The result is True whether or not the row was cleared.
		blnInputCheck = True
	End Function
End Class
