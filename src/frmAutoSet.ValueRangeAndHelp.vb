Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class frmAutoSet
	Inherits System.Windows.Forms.Form

'********************************************************************************************************
'Common data storage for module
'********************************************************************************************************

''' <summary>
''' Validates the typed frequency when the box loses focus. Any rejected value is cleared and focus
''' is put back in the box. An accepted value is rewritten with five decimals.
''' </summary>
Private Sub txtValue_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtValue.Leave
Dim intSearchCount As Short
Dim dblValue As Double
Dim strMessage As String
Dim strTempText02 As String

    ' An empty box is accepted as is, so the user can leave it blank.
    If txtValue.Text = "" Then
        txtValue.MaxLength = 8
        Exit Sub
    Else
        ' Only digits and "." pass this loop, so a minus sign or a space is rejected here, before
        ' any numeric test. The first bad character shows the message and ends the check.
        For intSearchCount = 1 To Len(txtValue.Text)
            Select Case Mid(txtValue.Text, intSearchCount, 1)
                Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "."
                Case Else
                   If gintSoundOnOff Then
                      strTempText02 = gstrMediaPath & gstrInformation
                      glngPlaySoundA = sndPlaySound(strTempText02, 2)
                   End If
                   
                   'Message Set (Display invalid text)
                   strMessage = VB6.LoadResString(10032) & Chr(13) & VB6.LoadResString(10033)
                   gintResult = MsgBox(strMessage, MsgBoxStyle.Information, "txtValue_LostFocus")
                   'Reset default
                   txtValue.Text = ""
                   'focus text box
                   txtValue.Focus()
                   txtValue.MaxLength = 8
                   Exit Sub
            End Select
            
         Next intSearchCount
         
      'character range check
      If Val(txtValue.Text) < 0# Or 1000 <= Val(txtValue.Text) Then
         If gintSoundOnOff Then
            strTempText02 = gstrMediaPath & gstrAttention
            glngPlaySoundA = sndPlaySound(strTempText02, 2)
         End If
         
         strMessage = VB6.LoadResString(10032)
         'Message Set (Display invalid text)
         gintResult = MsgBox(strMessage, MsgBoxStyle.Exclamation, "txtValue_LostFocus")
         'Reset default
         txtValue.Text = ""
         'focus text box
         txtValue.Focus()
         txtValue.MaxLength = 8
         Exit Sub
      End If
      
      ' Only values from 0 up to but not including 1000 reach this point.
      dblValue = Val(txtValue.Text)
      ' Scaled by 1000 so the spacing steps below apply in thousandths of the typed unit. For
      ' example, 150.0125 becomes 150012.5, which is 12001 steps of 12.5.
      dblValue = dblValue * 1000#
      
      ' Radio selections 0 and 2 also accept the 2.5 step. Every other selection accepts only 5,
      ' 6.25, 10 and 12.5. The value is rejected only when dblModData is nonzero for every listed
      ' step.
      If (gstrRadioSelect = 0) Or (gstrRadioSelect = 2) Then
         
         'Channel Spacing Check
         If dblModData(dblValue, 2.5) <> 0 And dblModData(dblValue, 5) <> 0 And dblModData(dblValue, 6.25) <> 0 And dblModData(dblValue, 10) <> 0 And dblModData(dblValue, 12.5) <> 0 Then
            
            If gintSoundOnOff Then
               strTempText02 = gstrMediaPath & gstrAttention
               glngPlaySoundA = sndPlaySound(strTempText02, 2)
            End If
            
            strMessage = VB6.LoadResString(10031)
            gintResult = MsgBox(strMessage, MsgBoxStyle.Exclamation, "txtValue_LostFocus")
            'Reset default
            txtValue.Text = ""
            'focus text box
            txtValue.Focus()
         Else
            'Normal End
            txtValue.MaxLength = 8
            ' For example, 150.0125 is shown as "150.01250". MaxLength limits only typed input,
            ' not Text set in code, so this 9-character result is allowed.
            txtValue.Text = VB6.Format(txtValue.Text, "####0.00000")
         End If
      Else
         'Channel Spacing Check
         If dblModData(dblValue, 5) <> 0 And dblModData(dblValue, 6.25) <> 0 And dblModData(dblValue, 10) <> 0 And dblModData(dblValue, 12.5) <> 0 Then
            
            If gintSoundOnOff Then
               strTempText02 = gstrMediaPath & gstrAttention
               glngPlaySoundA = sndPlaySound(strTempText02, 2)
            End If
            
            strMessage = VB6.LoadResString(10031)
            gintResult = MsgBox(strMessage, MsgBoxStyle.Exclamation, "txtValue_LostFocus")
            'Reset default
            txtValue.Text = ""
            'focus text box
            txtValue.Focus()
         Else
            'Normal End
            txtValue.MaxLength = 8
            txtValue.Text = VB6.Format(txtValue.Text, "####0.00000")
         End If
      End If
      
      ' Also reached after a spacing rejection, so MaxLength is 8 on every path that gets past the
      ' range check.
      txtValue.MaxLength = 8
      
      
   End If
   
End Sub

''' <summary>
''' Clicking the box closes every option pop-up on this form. It also closes the CTC and DCS frames,
''' help and shadow on gfrmChannel.
''' </summary>
Private Sub txtValue_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtValue.MouseDown
	Dim Button As Short = eventArgs.Button \ &H100000
	Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
	Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
	Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
   
   'Hide mode options
   fraMode.Visible = False
   
   'Hide W/N select options
   fraWNSelect.Visible = False
   
   'Hide scan options
   fraScan.Visible = False
   
   'Hide tx power options
   fraTxPower.Visible = False
   
   'Hide pm / fm options
   fraPMFM.Visible = False
   
   'Hide INV options
   fraINV.Visible = False
   
   'Hide Security Header options
   fraSH.Visible = False
   
   fraSR.Visible = False
   
   'Hide Security Reference
   fraReference.Visible = False
   
   'Hide CTC Tone Adjust options
   gfrmChannel.fraCTC(gstrRadioSelect).Visible = False
   'Hide DCS Mute Code Adjust options
   gfrmChannel.fraDCS(gstrRadioSelect).Visible = False
   'Hide Help options
   gfrmChannel.fraHelp.Visible = False
   'Hide shadow options
   gfrmChannel.picShadow.Visible = False
   
   fraDigiAna.Visible = False
   
   fraThrough.Visible = False
   
   fraALGID.Visible = False
   
   fraEncryption.Visible = False
   
   fraEncryptionOnly.Visible = False
End Sub

Private Sub txtStartNo_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStartNo.Enter
   System.Windows.Forms.Clipboard.GetDataObject()?.SetData(CStr(8), Nothing)
   
   'Hide mode options
   fraMode.Visible = False
   
   'Hide W/N select options
   fraWNSelect.Visible = False
   
   'Hide scan options
   fraScan.Visible = False
   
   'Hide tx power options
   fraTxPower.Visible = False
   
   'Hide pm / fm options
   fraPMFM.Visible = False
   
   'Hide INV options
   fraINV.Visible = False
   
   'Hide Security Header options
   fraSH.Visible = False
   
   fraSR.Visible = False
   
   'Hide Security Reference
   fraReference.Visible = False
   
   'Hide CTC Tone Adjust options
   gfrmChannel.fraCTC(gstrRadioSelect).Visible = False
   'Hide DCS Mute Code Adjust options
   gfrmChannel.fraDCS(gstrRadioSelect).Visible = False
   'Hide Help options
   gfrmChannel.fraHelp.Visible = False
   'Hide shadow options
   gfrmChannel.picShadow.Visible = False
   
   fraDigiAna.Visible = False
   
   fraThrough.Visible = False
   
   fraALGID.Visible = False
   
   fraEncryption.Visible = False
   
   fraEncryptionOnly.Visible = False

   ' Selecting the whole entry on focus lets new typing replace it.
   With txtStartNo
      If .Text <> "" Then
         .SelectionStart = 0
         .SelectionLength = Len(.Text)
      End If
   End With

End Sub

Private Sub txtStartNo_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtStartNo.KeyUp
Dim KeyCode As Short = eventArgs.KeyCode
Dim Shift As Short = eventArgs.KeyData \ &H10000
Dim strMessage As String
Dim strTempText02 As String

   If txtStartNo.Text = "" Then
      Exit Sub
   End If
   
   ' Only Return triggers the check here. Other keys are ignored, and an empty box exits above
   ' without any check.
   Select Case KeyCode
      Case System.Windows.Forms.Keys.Return
         'Verification
         If Val(txtStartNo.Text) < 1 Or (mintMaxMapByte + 1) / 2 < Val(txtStartNo.Text) Then
            If gintSoundOnOff Then
               strTempText02 = gstrMediaPath & gstrAttention
               glngPlaySoundA = sndPlaySound(strTempText02, 2)
            End If
            
            strMessage = VB6.LoadResString(10043)
            
            gintResult = MsgBox(strMessage, MsgBoxStyle.Exclamation, "txtStartNo_KeyUp")
            txtStartNo.Text = ""
            'focus text box
            txtStartNo.Focus()
            Exit Sub
         End If
         
         ' After a valid Return, focus moves to the end box. That also raises this box's Leave
         ' handler, which repeats the same range check.
         txtEndNo.Focus()
   End Select
   
   
End Sub

Private Sub txtStartNo_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStartNo.Leave
Dim strMessage As String
Dim strTempText02 As String

   If txtStartNo.Text = "" Then
      Exit Sub
   End If
   
   'Verification
   If Val(txtStartNo.Text) < 1 Or (mintMaxMapByte + 1) / 2 < Val(txtStartNo.Text) Then
      If gintSoundOnOff Then
         strTempText02 = gstrMediaPath & gstrAttention
         glngPlaySoundA = sndPlaySound(strTempText02, 2)
      End If
      
      strMessage = VB6.LoadResString(10043)
      
      gintResult = MsgBox(strMessage, MsgBoxStyle.Exclamation, "txtStartNo_KeyUp")
      txtStartNo.Text = ""
      'focus text box
      txtStartNo.Focus()
      Exit Sub
   End If
   
End Sub

Private Sub txtStartNo_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtStartNo.MouseDown
	Dim Button As Short = eventArgs.Button \ &H100000
	Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
	Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
	Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
   
   'Hide mode options
   fraMode.Visible = False
   
   'Hide W/N select options
   fraWNSelect.Visible = False
   
   'Hide scan options
   fraScan.Visible = False
   
   'Hide tx power options
   fraTxPower.Visible = False
   
   'Hide pm / fm options
   fraPMFM.Visible = False
   
   'Hide INV options
   fraINV.Visible = False
   
   'Hide Security Header options
   fraSH.Visible = False
   
   fraSR.Visible = False
   
   'Hide Security Reference
   fraReference.Visible = False
   
   'Hide CTC Tone Adjust options
   gfrmChannel.fraCTC(gstrRadioSelect).Visible = False
   'Hide DCS Mute Code Adjust options
   gfrmChannel.fraDCS(gstrRadioSelect).Visible = False
   'Hide Help options
   gfrmChannel.fraHelp.Visible = False
   'Hide shadow options
   gfrmChannel.picShadow.Visible = False
   
   fraDigiAna.Visible = False
   
   fraThrough.Visible = False
   
   fraALGID.Visible = False
   
   fraEncryption.Visible = False
   
   fraEncryptionOnly.Visible = False
End Sub

Private Sub txtEndNo_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEndNo.Enter
   System.Windows.Forms.Clipboard.GetDataObject()?.SetData(CStr(8), Nothing)
   
   'Hide mode options
   fraMode.Visible = False
   
   'Hide W/N select options
   fraWNSelect.Visible = False
   
   'Hide scan options
   fraScan.Visible = False
   
   'Hide tx power options
   fraTxPower.Visible = False
   
   'Hide pm / fm options
   fraPMFM.Visible = False
   
   'Hide INV options
   fraINV.Visible = False
   
   'Hide Security Header options
   fraSH.Visible = False
   
   fraSR.Visible = False
   
   'Hide Security Reference
   fraReference.Visible = False
   
   'Hide CTC Tone Adjust options
   gfrmChannel.fraCTC(gstrRadioSelect).Visible = False
   'Hide DCS Mute Code Adjust options
   gfrmChannel.fraDCS(gstrRadioSelect).Visible = False
   'Hide Help options
   gfrmChannel.fraHelp.Visible = False
   'Hide shadow options
   gfrmChannel.picShadow.Visible = False
   
   fraDigiAna.Visible = False
   
   fraThrough.Visible = False
   
   fraALGID.Visible = False
   
   fraEncryption.Visible = False
   
   fraEncryptionOnly.Visible = False

   With txtEndNo
      If .Text <> "" Then
         .SelectionStart = 0
         .SelectionLength = Len(.Text)
      End If
   End With
End Sub

Private Sub txtEndNo_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtEndNo.KeyUp
Dim KeyCode As Short = eventArgs.KeyCode
Dim Shift As Short = eventArgs.KeyData \ &H10000
Dim strMessage As String
Dim strTempText02 As String

   If txtEndNo.Text = "" Then
      Exit Sub
   End If
   
   Select Case KeyCode
      Case System.Windows.Forms.Keys.Return
      
   'Verification
      If Val(txtEndNo.Text) < 1 Or (mintMaxMapByte + 1) / 2 < Val(txtEndNo.Text) Then
         If gintSoundOnOff Then
            strTempText02 = gstrMediaPath & gstrAttention
            glngPlaySoundA = sndPlaySound(strTempText02, 2)
         End If
         
         strMessage = VB6.LoadResString(10043)
         
         gintResult = MsgBox(strMessage, MsgBoxStyle.Exclamation, "txtEndNo_KeyUp")
         txtEndNo.Text = ""
         'focus text box
         txtEndNo.Focus()
         Exit Sub
      End If
      
      'Start/End Verification
      If Val(txtEndNo.Text) < Val(txtStartNo.Text) Then
         If gintSoundOnOff Then
            strTempText02 = gstrMediaPath & gstrAttention
            glngPlaySoundA = sndPlaySound(strTempText02, 2)
         End If
         
         strMessage = VB6.LoadResString(10065)
         
         gintResult = MsgBox(strMessage, MsgBoxStyle.Exclamation, "txtEndNo_KeyUp")
         txtEndNo.Text = ""
         'focus text box
         txtEndNo.Focus()
         Exit Sub
      End If
   End Select

End Sub

Private Sub txtEndNo_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEndNo.Leave
Dim strMessage As String
Dim strTempText02 As String

   If txtEndNo.Text = "" Then
      Exit Sub
   End If
   
   'Verification
   If Val(txtEndNo.Text) < 1 Or (mintMaxMapByte + 1) / 2 < Val(txtEndNo.Text) Then
      If gintSoundOnOff Then
         strTempText02 = gstrMediaPath & gstrAttention
         glngPlaySoundA = sndPlaySound(strTempText02, 2)
      End If
      
      strMessage = VB6.LoadResString(10043)
      
      gintResult = MsgBox(strMessage, MsgBoxStyle.Exclamation, "txtEndNo_LostFocus")
      txtEndNo.Text = ""
      'focus text box
      txtEndNo.Focus()
      Exit Sub
   End If
   
   'Start/End Verification
   If Val(txtEndNo.Text) < Val(txtStartNo.Text) Then
      If gintSoundOnOff Then
         strTempText02 = gstrMediaPath & gstrAttention
         glngPlaySoundA = sndPlaySound(strTempText02, 2)
      End If
      
      strMessage = VB6.LoadResString(10065)
      
      gintResult = MsgBox(strMessage, MsgBoxStyle.Exclamation, "txtEndNo_KeyUp")
      txtEndNo.Text = ""
      'focus text box
      txtEndNo.Focus()
      Exit Sub
   End If
End Sub

Private Sub txtEndNo_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtEndNo.MouseDown
	Dim Button As Short = eventArgs.Button \ &H100000
	Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
	Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
	Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
   
   'Hide mode options
   fraMode.Visible = False
   
   'Hide W/N select options
   fraWNSelect.Visible = False
   
   'Hide scan options
   fraScan.Visible = False
   
   'Hide tx power options
   fraTxPower.Visible = False
   
   'Hide pm / fm options
   fraPMFM.Visible = False
   
   'Hide INV options
   fraINV.Visible = False
   
   'Hide Security Header options
   fraSH.Visible = False
   
   fraSR.Visible = False
   
   'Hide Security Reference
   fraReference.Visible = False
   
   'Hide CTC Tone Adjust options
   gfrmChannel.fraCTC(gstrRadioSelect).Visible = False
   'Hide DCS Mute Code Adjust options
   gfrmChannel.fraDCS(gstrRadioSelect).Visible = False
   'Hide Help options
   gfrmChannel.fraHelp.Visible = False
   'Hide shadow options
   gfrmChannel.picShadow.Visible = False
   
   fraDigiAna.Visible = False
   
   fraThrough.Visible = False
   
   fraALGID.Visible = False
   
   fraEncryption.Visible = False
   
   fraEncryptionOnly.Visible = False
   
End Sub

''' <summary>
''' Opening the help menu shows the help at once, the same as clicking it.
''' </summary>
Public Sub mnuHelp_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Popup
	mnuHelp_Click(eventSender, eventArgs)
End Sub

Public Sub mnuHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Click
	' Any error from ShowHelp is passed to PROC_ERR, which resumes at PROC_EXIT and shows nothing
	' to the user.
	On Error GoTo PROC_ERR
	
	' Opens the keyword index of the help file in gstrHelpPath at the "AutoSet Menu" entry.
	System.Windows.Forms.Help.ShowHelp(Me, gstrHelpPath, System.Windows.Forms.HelpNavigator.KeywordIndex, "AutoSet Menu")
	
PROC_EXIT: 
	Exit Sub
	
PROC_ERR: 
	
	Resume PROC_EXIT
	
End Sub
End Class
