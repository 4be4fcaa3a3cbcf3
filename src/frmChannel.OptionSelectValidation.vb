' Helpers for the channel form's per-line grid. The first copies the current row's cell text into
' the option buttons of whichever option frame is shown. The second disables and greys every
' control in a collection. The third finds the control array of the next or previous enabled
' column on a line. The option helper takes its row from mintCurrentIndex and raises
' mintEventAction while it works. The column search numbers the columns 0 to 22 and, going
' forward, can move its caller's line number on to the next line's frequency column.
Option Strict Off
Option Explicit On
Partial Friend Class frmChannel
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Sets the option buttons from the text box of row mintCurrentIndex. Only the first visible
	''' frame in the ElseIf chain is handled, so exactly one group is refreshed per call. Empty text
	''' clears every button in the group. Text matching none of the listed values leaves the buttons
	''' as they were.
	''' </summary>
	Private Sub subOptionSelect()
		
		' mintEventAction is 1 only while these Checked values are set, so other code reading it
		' can tell them apart from user clicks.
		mintEventAction = 1
		
		If fraReference.Visible = True Then
			' An empty cell unchecks each button one by one, because checking none of them in the
			' chain below would leave the previous choice showing.
			If txtReference(mintCurrentIndex).Text = "" Then
				optReference(0).Checked = False
				optReference(1).Checked = False
				optReference(2).Checked = False
				optReference(3).Checked = False
				optReference(4).Checked = False
				optReference(5).Checked = False
			ElseIf txtReference(mintCurrentIndex).Text = "2.00" Then 
				optReference(0).Checked = True
			ElseIf txtReference(mintCurrentIndex).Text = "5.00" Then 
				optReference(1).Checked = True
			ElseIf txtReference(mintCurrentIndex).Text = "6.25" Then 
				optReference(2).Checked = True
			ElseIf txtReference(mintCurrentIndex).Text = "7.50" Then 
				optReference(3).Checked = True
			ElseIf txtReference(mintCurrentIndex).Text = "10.00" Then 
				optReference(4).Checked = True
			ElseIf txtReference(mintCurrentIndex).Text = "12.50" Then 
				optReference(5).Checked = True
			End If
		ElseIf fraWNSelect.Visible = True Then 
			If txtWideNarrow(mintCurrentIndex).Text = "" Then
				optWideNarrow(0).Checked = False
				optWideNarrow(1).Checked = False
				optWideNarrow(2).Checked = False
			ElseIf txtWideNarrow(mintCurrentIndex).Text = "Wide" Then 
				optWideNarrow(0).Checked = True
			ElseIf txtWideNarrow(mintCurrentIndex).Text = "Nrw" Then 
				optWideNarrow(1).Checked = True
			ElseIf txtWideNarrow(mintCurrentIndex).Text = "4KHz" Then 
				optWideNarrow(2).Checked = True
			End If
		ElseIf fraMode.Visible = True Then 
			If txtMode(mintCurrentIndex).Text = "" Then
				optMode(0).Checked = False
				optMode(1).Checked = False
				optMode(2).Checked = False
				optMode(3).Checked = False
			ElseIf txtMode(mintCurrentIndex).Text = "Simp" Then 
				optMode(0).Checked = True
			ElseIf txtMode(mintCurrentIndex).Text = "Semi" Then 
				optMode(1).Checked = True
			ElseIf txtMode(mintCurrentIndex).Text = "Dupl" Then 
				optMode(2).Checked = True
			ElseIf txtMode(mintCurrentIndex).Text = "Rpt" Then 
				optMode(3).Checked = True
			End If
		ElseIf fraScan.Visible = True Then 
			If txtScan(mintCurrentIndex).Text = "" Then
				optScan(0).Checked = False
				optScan(1).Checked = False
			ElseIf txtScan(mintCurrentIndex).Text = "ON" Then 
				optScan(0).Checked = True
			ElseIf txtScan(mintCurrentIndex).Text = "OFF" Then 
				optScan(1).Checked = True
			End If
		ElseIf fraTxPower.Visible = True Then 
			If txtTxPower(mintCurrentIndex).Text = "" Then
				optTxPower(0).Checked = False
				optTxPower(1).Checked = False
			ElseIf txtTxPower(mintCurrentIndex).Text = "High" Then 
				optTxPower(0).Checked = True
			ElseIf txtTxPower(mintCurrentIndex).Text = "Low" Then 
				optTxPower(1).Checked = True
			End If
		ElseIf fraPMFM.Visible = True Then 
			If txtPMFM(mintCurrentIndex).Text = "" Then
				optPMFM(0).Checked = False
				optPMFM(1).Checked = False
			ElseIf txtPMFM(mintCurrentIndex).Text = "Norm" Then 
				optPMFM(0).Checked = True
			ElseIf txtPMFM(mintCurrentIndex).Text = "Flat" Then 
				optPMFM(1).Checked = True
			End If
		ElseIf fraINV.Visible = True Then 
			If txtINV(mintCurrentIndex).Text = "" Then
				optINV(0).Checked = False
				optINV(1).Checked = False
			ElseIf txtINV(mintCurrentIndex).Text = "ON" Then 
				optINV(0).Checked = True
			ElseIf txtINV(mintCurrentIndex).Text = "" Then 
				optINV(1).Checked = True
			End If
		ElseIf fraSH.Visible = True Then 
			If txtSH(mintCurrentIndex).Text = "" Then
				optSH(0).Checked = False
				optSH(1).Checked = False
			ElseIf txtSH(mintCurrentIndex).Text = "ON" Then 
				optSH(0).Checked = True
			ElseIf txtSH(mintCurrentIndex).Text = "" Then 
				optSH(1).Checked = True
			End If
		ElseIf fraSR.Visible = True Then 
			If txtSR(mintCurrentIndex).Text = "" Then
				optSR(0).Checked = False
				optSR(1).Checked = False
			ElseIf txtSR(mintCurrentIndex).Text = "ON" Then 
				optSR(0).Checked = True
			ElseIf txtSR(mintCurrentIndex).Text = "" Then 
				optSR(1).Checked = True
			End If
		ElseIf fraDigiAna.Visible = True Then 
			If txtDigiAna(mintCurrentIndex).Text = "" Then
				optDigiAna(0).Checked = False
				optDigiAna(1).Checked = False
				optDigiAna(2).Checked = False
			ElseIf labChanParaTxRx(mintCurrentIndex).Text = "TX" Then 
				If txtDigiAna(mintCurrentIndex).Text = "Analog" Then
					optDigiAna(0).Checked = True
				ElseIf txtDigiAna(mintCurrentIndex).Text = "Digital" Then 
					optDigiAna(1).Checked = True
				End If
			ElseIf txtDigiAna(mintCurrentIndex).Text = "Analog" Then 
				optDigiAna(0).Checked = True
			ElseIf txtDigiAna(mintCurrentIndex).Text = "Digital" Then 
				optDigiAna(1).Checked = True
			ElseIf txtDigiAna(mintCurrentIndex).Text = "Mixed" Then 
				optDigiAna(2).Checked = True
			End If
		ElseIf fraALGID.Visible = True Then 
			If txtALGID(mintCurrentIndex).Text = "" Then
				optALGID(0).Checked = False
				optALGID(1).Checked = False
				optALGID(2).Checked = False
			ElseIf txtALGID(mintCurrentIndex).Text = "Unencryption" Then 
				optALGID(0).Checked = True
			ElseIf txtALGID(mintCurrentIndex).Text = "DES" Then 
				optALGID(1).Checked = True
			ElseIf txtALGID(mintCurrentIndex).Text = "AES" Then 
				optALGID(2).Checked = True
			End If
		ElseIf fraEncryption.Visible = True Then 
			If txtEncryption(mintCurrentIndex).Text = "" Then
				optEncryption(0).Checked = False
				optEncryption(1).Checked = False
			ElseIf txtEncryption(mintCurrentIndex).Text = "IMBE-ON LSD-ON LC-OFF" Then 
				optEncryption(0).Checked = True
			ElseIf txtEncryption(mintCurrentIndex).Text = "IMBE-ON LSD-ON LC-ON" Then 
				optEncryption(1).Checked = True
			End If
		ElseIf fraThrough.Visible = True Then 
			If txtThrough(mintCurrentIndex).Text = "" Then
				optThrough(0).Checked = False
				optThrough(1).Checked = False
			ElseIf txtThrough(mintCurrentIndex).Text = "ON" Then 
				optThrough(0).Checked = True
			ElseIf txtThrough(mintCurrentIndex).Text = "OFF" Then 
				optThrough(1).Checked = True
			End If
		ElseIf fraEncryptionOnly.Visible = True Then 
			If txtEncryptionOnly(mintCurrentIndex).Text = "" Then
				optEncryptionOnly(0).Checked = False
				optEncryptionOnly(1).Checked = False
				optEncryptionOnly(2).Checked = False
			ElseIf txtEncryptionOnly(mintCurrentIndex).Text = "ON (w/ Beep)" Then 
				optEncryptionOnly(2).Checked = True
			ElseIf txtEncryptionOnly(mintCurrentIndex).Text = "ON (w/o Beep)" Then 
				optEncryptionOnly(1).Checked = True
			ElseIf txtEncryptionOnly(mintCurrentIndex).Text = "OFF" Then 
				optEncryptionOnly(0).Checked = True
			End If
		End If
		
		' Reset the flag on the way out. Every path through the chain reaches this line, because
		' none of them returns early.
		mintEventAction = 0
		
	End Sub
	''' <summary>
	''' Disables every control in objControl and paints it grey, whatever the function's name
	''' suggests. objControl is enumerated late-bound (Option Strict Off), so any enumerable of
	''' controls works. The result is always True.
	''' </summary>
	Private Function blnChanColEnable(ByVal objControl As Object) As Boolean
		
		Dim objTmpControl As Object
		
		For	Each objTmpControl In objControl
			objTmpControl.Enabled = False
			
			' FromOle reads &HC0C0C0 as an OLE BGR value, giving a mid grey background for the
			' disabled cells.
			objTmpControl.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
		Next objTmpControl
		
		blnChanColEnable = True
		
	End Function
	
	
	''' <summary>
	''' Returns the text-box array (not a Boolean) for the next enabled column after intControlIndex
	''' on line intCurrentLine. The caller then indexes that array with the line. intDirection 1
	''' searches toward column 22 and -1 toward column 0. intCurrentLine is ByRef and may be
	''' advanced.
	''' </summary>
	Private Function blnValidControl(ByRef intCurrentLine As Short, ByVal intControlIndex As Short, ByVal intDirection As Short) As Object
		
		Dim intStartIndex As Short
		Dim I As Short
		
		' Find Next Text Box
		'Direction : 1 -> Forward, -1 -> Backward
		'
		intStartIndex = 0
		' intStartIndex is really the loop's end bound: 22 when moving forward, 0 when moving
		' backward.
		If intDirection = 1 Then intStartIndex = 22
		
		' The starting column is visited too. If it is enabled it becomes the provisional result,
		' but the search keeps going. For example, backward from column 2 with txtFrequency and
		' txtReference both enabled, I=2 sets txtFrequency without leaving, then I=1 returns
		' txtReference.
		For I = intControlIndex To intStartIndex Step intDirection
			Select Case I
				Case 0
					If txtPrescaler(intCurrentLine).Enabled = True Then
						blnValidControl = txtPrescaler
						' Exit only on a column other than the start, so focus really moves. If no
						' other column is enabled, a backward search returns the start column's
						' array, or Nothing if that column was disabled too.
						If I <> intControlIndex Then Exit Function
						
					End If
				Case 1
					If txtReference(intCurrentLine).Enabled = True Then
						blnValidControl = txtReference
						If I <> intControlIndex Then Exit Function
						
					End If
				Case 2
					If txtFrequency(intCurrentLine).Enabled = True Then
						blnValidControl = txtFrequency
						If I <> intControlIndex Then Exit Function
						
					End If
				Case 3
					If txtName(intCurrentLine).Enabled = True Then
						blnValidControl = txtName
						If I <> intControlIndex Then Exit Function
						
					End If
				Case 4
					If txtWideNarrow(intCurrentLine).Enabled = True Then
						blnValidControl = txtWideNarrow
						If I <> intControlIndex Then Exit Function
						
					End If
				Case 5
					If txtMode(intCurrentLine).Enabled = True Then
						blnValidControl = txtMode
						If I <> intControlIndex Then Exit Function
						
					End If
				Case 6
					If txtScan(intCurrentLine).Enabled = True Then
						blnValidControl = txtScan
						If I <> intControlIndex Then Exit Function
						
					End If
				Case 7
					If txtTxPower(intCurrentLine).Enabled = True Then
						blnValidControl = txtTxPower
						If I <> intControlIndex Then Exit Function
						
					End If
				Case 8
					If txtCTCSS(intCurrentLine).Enabled = True Then
						blnValidControl = txtCTCSS
						If I <> intControlIndex Then Exit Function
						
					End If
				Case 9
					If txtDCS(intCurrentLine).Enabled = True Then
						blnValidControl = txtDCS
						If I <> intControlIndex Then Exit Function
						
					End If
				Case 10
					If txtINV(intCurrentLine).Enabled = True Then
						blnValidControl = txtINV
						If I <> intControlIndex Then Exit Function
						
					End If
				Case 11
					If txtSH(intCurrentLine).Enabled = True Then
						blnValidControl = txtSH
						If I <> intControlIndex Then Exit Function
						
					End If
				Case 12
					If txtSR(intCurrentLine).Enabled = True Then
						blnValidControl = txtSR
						If I <> intControlIndex Then Exit Function
						
					End If
				Case 13
					If txtPMFM(intCurrentLine).Enabled = True Then
						blnValidControl = txtPMFM
						If I <> intControlIndex Then Exit Function
						
					End If
				Case 14
					If txtDigiAna(intCurrentLine).Enabled = True Then
						blnValidControl = txtDigiAna
						If I <> intControlIndex Then Exit Function
						
					End If
				Case 15
					If txtNAC(intCurrentLine).Enabled = True Then
						blnValidControl = txtNAC
						If I <> intControlIndex Then Exit Function
						
					End If
				Case 16
					If txtThrough(intCurrentLine).Enabled = True Then
						blnValidControl = txtThrough
						If I <> intControlIndex Then Exit Function
						
					End If
				Case 17
					If txtTGID(intCurrentLine).Enabled = True Then
						blnValidControl = txtTGID
						If I <> intControlIndex Then Exit Function
						
					End If
				Case 18
					If txtTGIDName(intCurrentLine).Enabled = True Then
						blnValidControl = txtTGIDName
						If I <> intControlIndex Then Exit Function
						
					End If
				Case 19
					If txtEncryption(intCurrentLine).Enabled = True Then
						blnValidControl = txtEncryption
						If I <> intControlIndex Then Exit Function
						
					End If
				Case 20
					If txtEncryptionOnly(intCurrentLine).Enabled = True Then
						blnValidControl = txtEncryptionOnly
						If I <> intControlIndex Then Exit Function
						
					End If
				Case 21
					If txtCTCSS2(intCurrentLine).Enabled = True Then
						blnValidControl = txtCTCSS2
						If I <> intControlIndex Then Exit Function
					End If
				Case 22
					If txtNAC2(intCurrentLine).Enabled = True Then
						blnValidControl = txtNAC2
						If I <> intControlIndex Then Exit Function
					End If
			End Select
		Next I
		
		' Reached only when no later column was enabled. A backward search keeps whatever the loop
		' left in the result.
		If intDirection = 1 Then
			If intCurrentLine < mintShowMaxLine Then
				blnValidControl = txtFrequency
				intCurrentLine = intCurrentLine + 1
			Else
				' On the last shown line there is no next line, so the target is that same line's
				' frequency column.
				blnValidControl = txtFrequency
			End If
		End If
		
	End Function
End Class
