' Keeps a set of option-button panels and a grid of text-box arrays in step, and steers movement
' between the grid's cells. Each column of the grid is a control array indexed by row.
' subOptionSelect reads the box for the row in mintCurrentIndex under whichever option frame is
' shown and checks the matching option button, keeping mintEventAction at 1 only while it does so.
' blnValidControl walks the columns of one row, numbered 0 to 22, forward or backward from a
' starting column. It returns the control array of the next enabled column and moves to the next
' row when a forward walk runs out. blnChanColEnable disables every member of a control array and
' gives each one the same BackColor.
Option Strict Off
Option Explicit On
Partial Friend Class frmAutoSet
	Inherits System.Windows.Forms.Form
	
	
	Private Sub subOptionSelect()
		
        ' Holds 1 only while the option buttons below are being set; it goes back to 0 at the end
        ' of the routine, after whichever branch ran.
        mintEventAction = 1
		
		' Only the first visible frame in this ElseIf chain is synced, and only from the row at
		' mintCurrentIndex; if none of the listed frames is visible, no option changes. In every
		' group an empty text clears all its options, a listed text checks the one matching
		' option, and any other text leaves the options as they were.
		If fraReference.Visible Then

            ' Texts are compared as whole strings, so "2.5" or "5" match neither "2.50" nor "5.00"
            ' and leave the Reference options unchanged.
            If txtReference(mintCurrentIndex).Text = "" Then
                ' All six Reference options are cleared one by one for an empty box, so none of
                ' the listed values shows as selected.
                optReference(0).Checked = False
                optReference(1).Checked = False
                optReference(2).Checked = False
                optReference(3).Checked = False
                optReference(4).Checked = False
                optReference(5).Checked = False

            ElseIf txtReference(mintCurrentIndex).Text = "2.50" Then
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
        ElseIf fraWNSelect.Visible Then
            If (txtWideNarrow(mintCurrentIndex).Text = "") Then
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

        ElseIf fraMode.Visible Then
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
        ElseIf fraScan.Visible Then
            ' The ON/OFF groups here and below (Scan, INV, SH, SR, Through) all put ON in option 0
            ' and OFF in option 1.
            If txtScan(mintCurrentIndex).Text = "" Then
                optScan(0).Checked = False
                optScan(1).Checked = False
            ElseIf txtScan(mintCurrentIndex).Text = "ON" Then
                optScan(0).Checked = True
            ElseIf txtScan(mintCurrentIndex).Text = "OFF" Then
                optScan(1).Checked = True
            End If
        ElseIf fraTxPower.Visible Then
            If txtTxPower(mintCurrentIndex).Text = "" Then
                optTxPower(0).Checked = False
                optTxPower(1).Checked = False
            ElseIf txtTxPower(mintCurrentIndex).Text = "High" Then
                optTxPower(0).Checked = True
            ElseIf txtTxPower(mintCurrentIndex).Text = "Low" Then
                optTxPower(1).Checked = True
            End If
        ElseIf fraPMFM.Visible Then
            If txtPMFM(mintCurrentIndex).Text = "" Then
                optPMFM(0).Checked = False
                optPMFM(1).Checked = False
            ElseIf txtPMFM(mintCurrentIndex).Text = "Norm" Then
                optPMFM(0).Checked = True
            ElseIf txtPMFM(mintCurrentIndex).Text = "Flat" Then
                optPMFM(1).Checked = True
            End If
        ElseIf fraINV.Visible Then
            If txtINV(mintCurrentIndex).Text = "" Then
                optINV(0).Checked = False
                optINV(1).Checked = False
            ElseIf txtINV(mintCurrentIndex).Text = "ON" Then
                optINV(0).Checked = True
            ElseIf txtINV(mintCurrentIndex).Text = "OFF" Then
                optINV(1).Checked = True
            End If
        ElseIf fraSH.Visible Then
            If txtSH(mintCurrentIndex).Text = "" Then
                optSH(0).Checked = False
                optSH(1).Checked = False
            ElseIf txtSH(mintCurrentIndex).Text = "ON" Then
                optSH(0).Checked = True
            ElseIf txtSH(mintCurrentIndex).Text = "OFF" Then
                optSH(1).Checked = True
            End If
        ElseIf fraSR.Visible Then
            If txtSR(mintCurrentIndex).Text = "" Then
                optSR(0).Checked = False
                optSR(1).Checked = False
            ElseIf txtSR(mintCurrentIndex).Text = "ON" Then
                optSR(0).Checked = True
            ElseIf txtSR(mintCurrentIndex).Text = "OFF" Then
                optSR(1).Checked = True
            End If
        ElseIf fraDigiAna.Visible Then
            If txtDigiAna(mintCurrentIndex).Text = "" Then
                optDigiAna(0).Checked = False
                optDigiAna(1).Checked = False
                optDigiAna(2).Checked = False
            ElseIf mintCurrentIndex Mod 2 <> 0 Then
                If txtDigiAna(mintCurrentIndex).Text = "Analog" Then
                    optDigiAna(0).Checked = True
                ElseIf txtDigiAna(mintCurrentIndex).Text = "Digital" Then
                    optDigiAna(1).Checked = True
                End If
            Else
                If txtDigiAna(mintCurrentIndex).Text = "Analog" Then
                    optDigiAna(0).Checked = True
                ElseIf txtDigiAna(mintCurrentIndex).Text = "Digital" Then
                    optDigiAna(1).Checked = True
                ElseIf txtDigiAna(mintCurrentIndex).Text = "Mixed" Then
                    optDigiAna(2).Checked = True
                End If
            End If
        ElseIf fraALGID.Visible Then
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
        ElseIf fraEncryption.Visible Then
            ' Only the two Encryption texts below are recognised, and each must match in full,
            ' spaces and hyphens included.
            If txtEncryption(mintCurrentIndex).Text = "" Then
                optEncryption(0).Checked = False
                optEncryption(1).Checked = False
            ElseIf txtEncryption(mintCurrentIndex).Text = "IMBE-ON LSD-ON LC-OFF" Then
                optEncryption(0).Checked = True
            ElseIf txtEncryption(mintCurrentIndex).Text = "IMBE-ON LSD-ON LC-ON" Then
                optEncryption(1).Checked = True
            End If
        ElseIf fraThrough.Visible Then
            If txtThrough(mintCurrentIndex).Text = "" Then
                optThrough(0).Checked = False
                optThrough(1).Checked = False
            ElseIf txtThrough(mintCurrentIndex).Text = "ON" Then
                optThrough(0).Checked = True
            ElseIf txtThrough(mintCurrentIndex).Text = "OFF" Then
                optThrough(1).Checked = True
            End If
        ElseIf fraEncryptionOnly.Visible Then
            If txtEncryptionOnly(mintCurrentIndex).Text = "" Then
                optEncryptionOnly(0).Checked = False
                optEncryptionOnly(1).Checked = False
                optEncryptionOnly(2).Checked = False
            ElseIf txtEncryptionOnly(mintCurrentIndex).Text = "ON(w/ Beep)" Then
                optEncryptionOnly(2).Checked = True
            ElseIf txtEncryptionOnly(mintCurrentIndex).Text = "ON(w/o Beep)" Then
                optEncryptionOnly(1).Checked = True
            ElseIf txtEncryptionOnly(mintCurrentIndex).Text = "OFF" Then
                optEncryptionOnly(0).Checked = True
            End If
        End If
		
		mintEventAction = 0
		
	End Sub
	
	''' <summary>
	''' Reaches the members through late binding (Option Strict Off), so objControl must be
	''' enumerable, such as a control array. The result is True every time, including for an empty
	''' collection. Members are left disabled, and nothing in this routine enables them again.
	''' </summary>
	Private Function blnChanColEnable(ByVal objControl As Object) As Boolean
		
		Dim objControlMember As Object
		
		For	Each objControlMember In objControl
			objControlMember.Enabled = False
			objControlMember.BackColor = &HC0C0C0
		Next objControlMember
		
		blnChanColEnable = True
		
	End Function
	
	''' <summary>
	''' Finds the column to move to within row intCurrentLine, using the column order of the Select
	''' Case below. With intDirection 1 the walk goes toward 22; any other value walks toward 0 with
	''' that value as the step. The result is the whole control array of the column found, not one
	''' box. The caller indexes it with intCurrentLine, which this function raises by one when a
	''' forward walk wraps to the next row.
	''' </summary>
	Private Function blnValidControl(ByRef intCurrentLine As Short, ByVal intControlIndex As Short, ByVal intDirection As Short) As Object
		
		Dim intCounter As Short
		Dim intCheckIndex As Short
		
		'Check enable of prescaler, reference, frequency, channel name, wide/narrow, mode,
		'scan, transmit power, CTCSS, DCS, INV, SH, SR, PM/FM, digital/analog, NAC,
		'through, TGID, TGID name, encryption, encryption only, CTCSS2, NAC2
		intCheckIndex = 0
		If intDirection = 1 Then
			intCheckIndex = 22
		End If
		
		' The starting column is checked too. If it is enabled it becomes the result, but the loop
		' goes on, and only an enabled column other than the start ends the function. For example,
		' start 4 going forward on a row where WideNarrow and Mode are enabled: column 4 is
		' stored, column 5 is found and txtMode is returned with the row unchanged.
		For intCounter = intControlIndex To intCheckIndex Step intDirection
			
			'select except cell
			Select Case intCounter
				'Prescaler
				Case 0
					
					' Every case follows this pattern: a disabled box is passed over without
					' touching the result.
					If txtPrescaler(intCurrentLine).Enabled Then
						blnValidControl = txtPrescaler
						' A stored start column is the fallback when no other column in the walk
						' is enabled. If the start is disabled too, the result stays Nothing.
						If intCounter <> intControlIndex Then Exit Function
					End If
					
					'Reference
				Case 1
					
					If txtReference(intCurrentLine).Enabled Then
						blnValidControl = txtReference
						If intCounter <> intControlIndex Then Exit Function
					End If
					
					'Frequency
				Case 2
					
					If txtFrequency(intCurrentLine).Enabled Then
						blnValidControl = txtFrequency
						If intCounter <> intControlIndex Then Exit Function
					End If
					
					'NAme
				Case 3
					
					If txtName(intCurrentLine).Enabled Then
						blnValidControl = txtName
						If intCounter <> intControlIndex Then Exit Function
					End If
					
					'wide/narrow
				Case 4
					
                    ' Going backward from 5 with WideNarrow disabled, column 4 is passed over and
                    ' the walk goes on to Name at column 3.
                    If (txtWideNarrow(intCurrentLine).Enabled) Then
                        blnValidControl = txtWideNarrow
                        If (intCounter <> intControlIndex) Then
                            Exit Function
                        End If
                    End If
					
					'mode
				Case 5
					
					If txtMode(intCurrentLine).Enabled Then
						blnValidControl = txtMode
						If intCounter <> intControlIndex Then Exit Function
					End If
					
					'scan
				Case 6
					
					If txtScan(intCurrentLine).Enabled Then
						blnValidControl = txtScan
						If intCounter <> intControlIndex Then Exit Function
					End If
					
					'Transmit power
				Case 7
					
					If txtTxPower(intCurrentLine).Enabled Then
						blnValidControl = txtTxPower
						If intCounter <> intControlIndex Then Exit Function
					End If
					
					'CTCSS
				Case 8
					
					If txtCTCSS(intCurrentLine).Enabled Then
						blnValidControl = txtCTCSS
						If intCounter <> intControlIndex Then Exit Function
					End If
					
					'DCS
				Case 9
					
					If txtDCS(intCurrentLine).Enabled Then
						blnValidControl = txtDCS
						If intCounter <> intControlIndex Then Exit Function
					End If
					
					'INV
				Case 10
					
					If txtINV(intCurrentLine).Enabled Then
						blnValidControl = txtINV
						If intCounter <> intControlIndex Then Exit Function
					End If
					
					'SH
				Case 11
					
					If txtSH(intCurrentLine).Enabled Then
						blnValidControl = txtSH
						If intCounter <> intControlIndex Then Exit Function
					End If
					
					'SR
				Case 12
					
					If txtSR(intCurrentLine).Enabled Then
						blnValidControl = txtSR
						If intCounter <> intControlIndex Then Exit Function
					End If
					
					'PM/FM
				Case 13
					
					If txtPMFM(intCurrentLine).Enabled Then
						blnValidControl = txtPMFM
						If intCounter <> intControlIndex Then Exit Function
					End If
					
					'Digital-Analog
				Case 14
					
					If txtDigiAna(intCurrentLine).Enabled Then
						blnValidControl = txtDigiAna
						If intCounter <> intControlIndex Then Exit Function
					End If
					
					'NAC
				Case 15
					
					If txtNAC(intCurrentLine).Enabled Then
						blnValidControl = txtNAC
						If intCounter <> intControlIndex Then Exit Function
					End If
					
					'Through
				Case 16
					
					If txtThrough(intCurrentLine).Enabled Then
						blnValidControl = txtThrough
						If intCounter <> intControlIndex Then Exit Function
					End If
					
					'TGID
				Case 17
					
					If txtTGID(intCurrentLine).Enabled Then
						blnValidControl = txtTGID
						If intCounter <> intControlIndex Then Exit Function
					End If
					
					'TGID NAme
				Case 18
					
					If txtTGIDName(intCurrentLine).Enabled Then
						blnValidControl = txtTGIDName
						If intCounter <> intControlIndex Then Exit Function
					End If
					
					'Encryption
				Case 19
					
					If txtEncryption(intCurrentLine).Enabled Then
						blnValidControl = txtEncryption
						If intCounter <> intControlIndex Then Exit Function
					End If
					
					'Encryption only
				Case 20
					
					If txtEncryptionOnly(intCurrentLine).Enabled Then
						blnValidControl = txtEncryptionOnly
						If intCounter <> intControlIndex Then Exit Function
					End If
					
				Case 21
					
					If txtCTCSS2(intCurrentLine).Enabled Then
						blnValidControl = txtCTCSS2
						If intCounter <> intControlIndex Then Exit Function
					End If
					
				' Column 22 is the last column. A forward walk that reaches it without an enabled
				' column falls through to the row wrap below.
				Case 22
					
					If txtNAC2(intCurrentLine).Enabled Then
						blnValidControl = txtNAC2
						If intCounter <> intControlIndex Then Exit Function
					End If
					
			End Select
			
		Next intCounter
		
		' Reached only when the walk ends without an early exit. Backward walks never change row,
		' so they return the start column if it is enabled, or Nothing.
		If intDirection = 1 Then
			If intCurrentLine < mintShowMaxLine Then
				
				' On any row before mintShowMaxLine, a forward walk wraps to the frequency column
				' of the next row, replacing a stored start column; that box's Enabled state is
				' not checked here. On mintShowMaxLine or beyond, the row is kept and the result
				' stays the start column or Nothing.
				blnValidControl = txtFrequency
				' intCurrentLine is passed ByRef, so the caller sees the new row; for example, row
				' 4 becomes 5 when mintShowMaxLine is 10.
				intCurrentLine = intCurrentLine + 1
			End If
		End If
		
	End Function
End Class
