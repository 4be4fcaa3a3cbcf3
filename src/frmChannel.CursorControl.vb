' Handles keyboard navigation and shortcut keys for the channel grid on this form. blnCurSolCtrl
' is the main dispatcher. It first closes any open help or popup frame, then acts on the key: it
' deletes a row, shows help or a popup, opens channel-number entry, or scrolls vscChanPara and
' moves focus between rows. blnSetCursor moves focus left or right between neighbouring controls.
' dblModData returns a remainder worked out by repeated subtraction. The form-level flags
' mblnCancelLeave and mintEventAction are held only for the length of a scroll or delete, and
' gobjBeforeCont and gobjAfterCont are cleared right after use.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmChannel
#Region "Windows Code"
	Inherits System.Windows.Forms.Form
	
#End Region 
	
	''' <summary>
	''' Ignores its argument and always returns True.
	''' </summary>
	Private Function blnIniCursorPos(ByVal objCurrentCont As Object) As Boolean
		blnIniCursorPos = True
	End Function
	
	Private Function blnSetCursor(ByVal objCurrentCont As Object, ByVal objBeforeCont As Object, ByVal objAfterCont As Object, ByVal intKeyCode As Short) As Boolean
		blnSetCursor = True
		' When a neighbour is disabled, the current control stands in for it, so the arrow key
		' leaves focus where it is. The result is always True.
		If objBeforeCont.Enabled = False Then
			objBeforeCont = objCurrentCont
		End If
		
		If objAfterCont.Enabled = False Then
			objAfterCont = objCurrentCont
		End If
		
		' Only Left and Right move focus; any other key code leaves focus unchanged.
		Select Case intKeyCode
		Case System.Windows.Forms.Keys.Left
			objBeforeCont.Focus()
		Case System.Windows.Forms.Keys.Right
			objAfterCont.Focus()
		End Select
	End Function
	
	
	Private Function blnCurSolCtrl(ByVal intIndex As Short, ByVal intKeyCode As Short, ByVal intShift As Short, ByVal objCurrentCont As Object, ByVal intDirection As Short) As Boolean
		On Error GoTo errTrap
		' Returns False when the help frame is closed or opened, and for Home, End, PageUp,
		' PageDown and Up; every other key leaves it True.
		blnCurSolCtrl = True
		
		' While help is showing, a key press only closes help and the shadow box; the key itself
		' is not processed.
		If fraHelp.Visible = True Then
			fraHelp.Visible = False
			picShadow.Visible = False
			blnCurSolCtrl = False
			Exit Function
		End If
        ' The CTC and DCS frames for the current gstrRadioSelect index are hidden before every
        ' key, so F2 always opens them from a closed state.
        If fraCTC.Item(CShort(gstrRadioSelect)).Visible = True Then
            fraCTC.Item(CShort(gstrRadioSelect)).Visible = False
        End If
        If fraDCS.Item(CShort(gstrRadioSelect)).Visible = True Then
            fraDCS.Item(CShort(gstrRadioSelect)).Visible = False
        End If

        Select Case intKeyCode
            Case System.Windows.Forms.Keys.D
                ' intShift 2 is the Ctrl mask in VB key events, so only Ctrl+D deletes;
                ' mintEventAction stays 1 for the length of the delete call.
                If intShift = 2 Then
                    mintEventAction = 1
                    Call subChannelDataDelete(intIndex)
                    mintEventAction = 0
                End If
            Case System.Windows.Forms.Keys.F1
                If fraHelp.Visible = False Then
                    fraHelp.Top = VB6.TwipsToPixelsY(1200)
                    picShadow.Top = VB6.TwipsToPixelsY(1380)
                    fraHelp.Visible = True
                    blnCurSolCtrl = False
                    Exit Function
                End If
            Case System.Windows.Forms.Keys.F2
                ' Tag "8" or "21" opens the CTC frame and Tag "9" opens the DCS frame; lblClone
                ' appears only on even-indexed rows with Tag "8".
                If objCurrentCont(intIndex).Tag = "8" Or objCurrentCont(intIndex).Tag = "21" Then
                    fraCTC.Item(CShort(gstrRadioSelect)).Top = VB6.TwipsToPixelsY(1350)
                    fraCTC.Item(CShort(gstrRadioSelect)).Visible = True
                    If (intIndex Mod 2 = 0) And objCurrentCont(intIndex).Tag = "8" Then
                        lblClone.Visible = True
                    Else
                        lblClone.Visible = False
                    End If
                ElseIf objCurrentCont(intIndex).Tag = "9" Then
                    fraDCS.Item(CShort(gstrRadioSelect)).Top = VB6.TwipsToPixelsY(1350)
                    fraDCS.Item(CShort(gstrRadioSelect)).Visible = True
                End If
            Case System.Windows.Forms.Keys.F11
                LabFuncMenu(4).Visible = True
                txtInputChannel.Visible = True
                LabChannelRange.Visible = True
                LabChannelRange.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))
                ' Each channel takes two map rows, so with mintMaxMapByte at 255 this shows "(No.
                ' 1 - 128)".
                LabChannelRange.Text = "(No. 1 - " & (mintMaxMapByte + 1) / 2 & ")"
                txtInputChannel.Text = ""
                txtInputChannel.Focus()
            Case System.Windows.Forms.Keys.Home
                vscChanPara.Value = 0
                Call vscChanPara_Change(vscChanPara.Value)
                txtFrequency.Item(0).Focus()
                blnCurSolCtrl = False
                Exit Function
            Case System.Windows.Forms.Keys.End
                ' Scrolls to the last page; And Not 1 clears the low bit of the index, so row 5
                ' moves focus to row 4, the first row of its pair.
                vscChanPara.Value = mintMaxMapByte - mintShowMaxLine
                Call vscChanPara_Change(vscChanPara.Value)
                txtFrequency.Item(intIndex And Not 1).Focus()
                blnCurSolCtrl = False
            Case System.Windows.Forms.Keys.PageUp
                If vscChanPara.Value > 0 Then
                    ' mblnCancelLeave stays True while the value changes and focus moves, and is
                    ' cleared after vscChanPara_Change runs.
                    mblnCancelLeave = True
                    ' Pages back 16 rows; values of 17 or less go straight to 0, so 20 becomes 4
                    ' and 17 becomes 0.
                    If vscChanPara.Value <= 17 Then
                        vscChanPara.Value = 0
                        txtFrequency.Item(intIndex).Focus()
                        blnCurSolCtrl = False
                    Else
                        vscChanPara.Value = vscChanPara.Value - 16
                        txtFrequency.Item(intIndex).Focus()
                        blnCurSolCtrl = False
                    End If
                    Call vscChanPara_Change(vscChanPara.Value)
                    mblnCancelLeave = False
                End If
                blnCurSolCtrl = False
                Exit Function
            Case System.Windows.Forms.Keys.PageDown
                ' Pages forward 16 rows and clamps near the end: with mintMaxMapByte 255, a value
                ' of 200 becomes 216, while 230 jumps to 255 minus mintShowMaxLine.
                If vscChanPara.Value < mintMaxMapByte - 15 Then
                    mblnCancelLeave = True
                    If vscChanPara.Value >= mintMaxMapByte - 31 Then
                        vscChanPara.Value = mintMaxMapByte - mintShowMaxLine
                        txtFrequency.Item(intIndex).Focus()
                        blnCurSolCtrl = False
                    Else
                        vscChanPara.Value = vscChanPara.Value + 16
                        txtFrequency.Item(intIndex).Focus()
                        blnCurSolCtrl = False
                    End If
                    Call vscChanPara_Change(vscChanPara.Value)
                    mblnCancelLeave = False
                End If
                blnCurSolCtrl = False
                Exit Function
            Case System.Windows.Forms.Keys.Up
                If intIndex = 0 Then
                    If vscChanPara.Value > 0 Then
                        vscChanPara.Value = vscChanPara.Value - 1
                        ' Steps back one row, then rounds down to even to keep channel pairs
                        ' aligned: 6 goes to 5 and then 4, and 5 goes to 4 and stays 4.
                        vscChanPara.Value = vscChanPara.Value - (vscChanPara.Value Mod 2)
                        Call vscChanPara_Change(vscChanPara.Value)
                    End If
                Else
                    If objCurrentCont(intIndex - 1).Enabled Then
                        objCurrentCont(intIndex - 1).Focus()
                    Else
                        ' When the previous control is disabled, blnValidControl supplies the
                        ' control array to use, indexed from mintCurrentIndex rather than
                        ' intIndex.
                        gobjBeforeCont = blnValidControl(CShort(mintCurrentIndex - 1), objCurrentCont(mintCurrentIndex).Tag, intDirection)
                        gobjBeforeCont(mintCurrentIndex - 1).Focus()
                        gobjBeforeCont = Nothing
                    End If
                End If
                blnCurSolCtrl = False
                Exit Function
            Case System.Windows.Forms.Keys.Down
                ' On the last visible row, the grid scrolls two rows, one step at a time with a
                ' change call after each, so the view stays pair-aligned. Focus then goes to the
                ' row above because the content has shifted up.
                If intIndex = mintShowMaxLine Then
                    If vscChanPara.Value < mintMaxMapByte - mintShowMaxLine Then
                        vscChanPara.Value = vscChanPara.Value + 1
                        Call vscChanPara_Change(vscChanPara.Value)
                        vscChanPara.Value = vscChanPara.Value + 1
                        Call vscChanPara_Change(vscChanPara.Value)
                        If objCurrentCont(intIndex - 1).Enabled Then
                            objCurrentCont(intIndex - 1).Focus()
                        Else
                            gobjBeforeCont = blnValidControl(CShort(mintCurrentIndex - 1), objCurrentCont(mintCurrentIndex).Tag, intDirection)
                            gobjBeforeCont(mintCurrentIndex - 1).Focus()
                            gobjBeforeCont = Nothing
                        End If
                        ' Records the text now shown in this row's frequency box as mstrOverWr.
                        mstrOverWr = txtFrequency.Item(intIndex).Text
                    End If
                Else
                    If objCurrentCont(intIndex + 1).Enabled Then
                        objCurrentCont(intIndex + 1).Focus()
                    Else
                        gobjAfterCont = blnValidControl(CShort(mintCurrentIndex + 1), objCurrentCont(mintCurrentIndex).Tag, intDirection)
                        gobjAfterCont(mintCurrentIndex + 1).Focus()
                        gobjAfterCont = Nothing
                    End If

                    'Horiz Scroll for Little Screen Size
                    If intDirection = -1 And objCurrentCont(mintCurrentIndex).Tag > 16 And HScrollBar1.Value > mintDeltaScroll * 2 Then
                        ' Shifts the panel back by one scroll step, and only while the bar stays
                        ' above twice mintDeltaScroll.
                        HScrollBar1.Value = HScrollBar1.Value - mintDeltaScroll
                        Panel2.Left = -HScrollBar1.Value
                    End If


                End If


        End Select

        Exit Function
errTrap: 
        ' Any runtime error shows its description with resource string 10076 in the caption,
        ' clears the error and returns the result value set so far.
        MsgBox(Err.Description, MsgBoxStyle.OKOnly, Err.Source & " " & VB6.LoadResString(10076))
        Err.Clear()
		Exit Function
	End Function
	
	''' <summary>
	''' Subtracts the second argument from the first until the result falls below it: with 10 and 3
	''' the result goes 7, 4, 1 and returns 1. A first value already below the second, including a
	''' negative one, comes back unchanged.
	''' </summary>
	Public Function dblModData(ByVal dblDenominat As Double, ByVal dblNumerat As Double) As Double

		Dim lngOccurCount As Double
		
		lngOccurCount = dblDenominat
		
		Do Until lngOccurCount < dblNumerat
			lngOccurCount = lngOccurCount - dblNumerat
		Loop 
		
		dblModData = lngOccurCount
	End Function
End Class
