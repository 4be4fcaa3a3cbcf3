Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmAutoSet
	Inherits System.Windows.Forms.Form
	
	
	'==================================================================================
	' Module Name  : frmAutoSet
	' Function     : Frequency AutoSet Module
	'==================================================================================

	Private Enum mRADIO_
		''' <summary>
		''' Holds the encryption-only part of the frequency auto-set form, with private constant
		''' sets and structures for radio models, frequency ranges, direction, action status, TX/RX
		''' and counters. Each row has a text box in a control array. The option buttons in
		''' fraEncryptionOnly write "OFF", "ON(w/o Beep)" or "ON(w/ Beep)" into the row chosen by
		''' mintCurrentIndex, then move focus on and hide the frame. The handlers share
		''' mblnInitializing and mintEventAction as guards, and mstrEncryptionOnly as the last
		''' accepted ON value.
		''' </summary>
		MAP_59KS = 0
		MAP_6KEN = 1
		MAP_51BS = 2
	End Enum

	Private Structure mFREQ_RANGE_
		Dim RANGE As Double
		Dim PRES_LOW As Single
		Dim PRES_HIGH As Single
	End Structure

    ''' <summary>
    ''' The 59KS, 51BS and 71BS sets hold equal values; 6KEN has a fifth of their range (60000000
    ''' against 300000000) and half of each other value (64 and 32 against 128 and 64).
    ''' </summary>
    Private Enum mRANGE_59KS_
        RANGE = 300000000
        PRES_LOW = 128
        PRES_HIGH = 64
    End Enum

	Private Enum mRANGE_6KEN_
		RANGE = 60000000
		PRES_LOW = 64
		PRES_HIGH = 32
	End Enum

    Private Enum mRANGE_51BS_
        RANGE = 300000000
        PRES_LOW = 128
        PRES_HIGH = 64
    End Enum
	
	Private Enum mRANGE_71BS_
        RANGE = 300000000
		PRES_LOW = 128
		PRES_HIGH = 64
	End Enum
	
	Private Enum mDIRECTION_
		PLUS = 1
		MINUS = - 1
	End Enum
	
	Private Enum mACTION_
		OK = 0
		NG = 1
	End Enum
	
	
	Private Enum mRXTX_
		TX = 0
		RX = 1
	End Enum
	
	Private Structure mCOUNTER_
        Dim PROGRAMBLE As Short
        Dim SWALLOW As Byte
	End Structure
	
	Private Sub txtEncryptionOnly_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtEncryptionOnly.MouseUp
		' Rescales .NET flags to VB6 codes: Left (&H100000) gives 1 and Right (&H200000) gives 2;
		' Shift (&H10000) gives 1, Ctrl 2 and Alt 4.
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Dim Index As Short = txtEncryptionOnly.GetIndex(eventSender)

		' A click in the box closes the help frame and its shadow on gfrmChannel.
		If gfrmChannel.fraHelp.Visible = True Then
			gfrmChannel.fraHelp.Visible = False
			gfrmChannel.picShadow.Visible = False
		End If

		' Selects the whole text so that typing replaces it.
		txtEncryptionOnly(Index).SelectionStart = 0
		txtEncryptionOnly(Index).SelectionLength = Len(txtEncryptionOnly(Index).Text)
	End Sub
	
	Private Sub txtEncryptionOnly_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEncryptionOnly.TextChanged
		Dim Index As Short = txtEncryptionOnly.GetIndex(eventSender)

		If mblnInitializing Then Exit Sub
        If mintEventAction = mACTION_.NG Then Exit Sub

		txtEncryptionOnly(Index).Text = txtEncryptionOnly(Index).Text
	End Sub
	
	Private Sub optEncryptionOnly_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optEncryptionOnly.CheckedChanged
		' CheckedChanged fires for the button being cleared as well, so only the newly checked one
		' does any work.
		If eventSender.Checked Then
			Dim Index As Short = optEncryptionOnly.GetIndex(eventSender)
			
			If mblnInitializing Then
				Exit Sub
			End If
            If mintEventAction = mACTION_.NG Then
				Exit Sub
			End If
			
			Select Case Index
				Case 0 'Turn Off Encryption
                    txtEncryptionOnly(mintCurrentIndex).Text = "OFF"
                Case 1, 2 'Turn On Encryption (Analog)
                    ' Only txtDigiAna(1) is checked. When it reads "Analog", ON is refused: the
                    ' row gets back mstrEncryptionOnly, and the handler exits with the frame still
                    ' shown.
                    If txtDigiAna(1).Text = "Analog" Then
                        Dim strMsg As String
                        If gintSoundOnOff <> 0 Then
                            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrAttention, 2)
                        End If
                        strMsg = VB6.LoadResString(10081)
                        gintResult = MsgBox(strMsg, MsgBoxStyle.Exclamation, "optEncryptionOnly_CheckedChanged")
                        txtEncryptionOnly(mintCurrentIndex).Text = mstrEncryptionOnly
                        txtEncryptionOnly(mintCurrentIndex).Focus()
                        Exit Sub
                    Else
                        'Validate Turn On Encryption With / Without Beep (Digital only)
                        If Index = 1 Then
                            txtEncryptionOnly(mintCurrentIndex).Text = "ON(w/o Beep)"
                        Else
                            txtEncryptionOnly(mintCurrentIndex).Text = "ON(w/ Beep)"
                        End If
                        ' Only accepted ON values are saved; choosing OFF leaves the saved value
                        ' as it was.
                        mstrEncryptionOnly = txtEncryptionOnly(mintCurrentIndex).Text
                    End If
			End Select
			
			' The control array that blnValidControl returns gives focus to its element at the
			' current row, and the reference is then released.
			gobjAfterCont = blnValidControl(mintCurrentIndex, txtEncryptionOnly(mintCurrentIndex).Tag, 1)
			gobjAfterCont(mintCurrentIndex).Focus()
			gobjAfterCont = Nothing
			fraEncryptionOnly.Visible = False
		End If
	End Sub
	
	Private Sub optEncryptionOnly_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optEncryptionOnly.Enter
		Dim Index As Short = optEncryptionOnly.GetIndex(eventSender)
		' Entering a button runs the change handler again, so a button that is already checked
		' still applies its value.
		optEncryptionOnly_CheckedChanged(optEncryptionOnly(Index), New System.EventArgs())
	End Sub
End Class
