' Moves scan settings between this form's controls and one of two in-memory records: the element
' of mtypScanSetRM71BS picked by mintGroupSelect when gstrRadioSelect is 0, otherwise mtypScanSet.
' Each up-down is loaded from the record on Enter. Its value is written back on Leave or Escape
' only when InputDataCheck passes, and it is cleared to no selection on Leave. Text boxes accept
' only digits, or digits and a point for the two time fields, and copy their text back under the
' same check. A failed check calls SetCondition, puts focus back on the control and sets
' txtEndForcus to "1", while an accepted Escape closes the form. The mblnInitializing and
' mblnEventSkip flags stop validation during setup and while a rejected change is being undone.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmScanSet
    Inherits System.Windows.Forms.Form
    '-----------------------------------------------------------------
    '  モジュール名    : frmScanSet
    '-----------------------------------------------------------------

#Region "Windows フォーム デザイナによって生成されたコード "
#End Region

    ''' <summary>
    ''' Lazily created shared instance of the form, so callers can reach one form without holding a
    ''' reference.
    ''' </summary>
    Public Shared Property DefInstance() As frmScanSet
        Get
            ' A disposed form cannot be shown again, so a closed instance is replaced by a new one
            ' as if none existed.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                ' The flag stays True only while the constructor runs, so code reached from
                ' construction can tell this is the default-instance build.
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmScanSet()
                m_InitializingDefInstance = False
            End If
            ' Assigning to the property name inside Get sets the value it returns.
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmScanSet)
            ' Replaces the cached instance; if Nothing or a disposed form is set, the next Get
            ' builds a fresh one.
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Private Sub frmScanSet_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Activated fires each time the form regains focus, but the control states from SetCondition
    ''' are needed only on the first activation.
    ''' </summary>
    Private Sub frmScanSet_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        ' Once the flag is True, later activations return at once.
        If mblnCancelActivate = True Then Exit Sub
        Call SetCondition()
        ' Set after SetCondition, so the first activation always applies the conditions before
        ' further activations are skipped.
        mblnCancelActivate = True
    End Sub

    '----- Sub updRemoteScanChannel.Enter -----
    Private Sub updRemoteScanChannel_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles updRemoteScanChannel.Enter
        ' gstrRadioSelect = 0 means the per-group array element indexed by mintGroupSelect; any
        ' other value means the single mtypScanSet record. Every handler below uses this same
        ' branch.
        If gstrRadioSelect = 0 Then
            updRemoteScanChannel.SelectedIndex = CInt(mtypScanSetRM71BS(mintGroupSelect).S_RemoteScanChannel)
        Else
            updRemoteScanChannel.SelectedIndex = CInt(mtypScanSet.S_RemoteScanChannel)
        End If
    End Sub

    '----- Sub updRemoteScanChannel.KeyPress -----
    Private Sub updRemoteScanChannel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles updRemoteScanChannel.KeyPress
        Const Keys_RETURN As Short = 13
        Const Keys_ESCAPE As Short = 27
        Const Keys_F8 As Short = 119
        ' Only Escape is acted on below; any other key passes to the control unchanged because
        ' KeyAscii is never set to 0 in this handler.
        Dim KeyAscii As Short = Asc(e.KeyChar)

        Select Case KeyAscii
            Case Keys_ESCAPE
                ' Escape saves and closes only if the whole form passes InputDataCheck; otherwise
                ' the form stays open on this control.
                If InputDataCheck() = True Then
                    ' An index of -1 means nothing is selected, and it is not written so the
                    ' stored value is kept.
                    If updRemoteScanChannel.SelectedIndex > -1 Then
                        If gstrRadioSelect = 0 Then
                            mtypScanSetRM71BS(mintGroupSelect).S_RemoteScanChannel = updRemoteScanChannel.SelectedIndex
                        Else
                            mtypScanSet.S_RemoteScanChannel = updRemoteScanChannel.SelectedIndex
                        End If
                    End If
                    ' Cleared before Close so the empty marker means the last check passed.
                    txtEndForcus.Text = ""
                    Me.Close()
                Else
                    ' On a failed check, SetCondition refreshes the control states, focus returns
                    ' here, and "1" marks that input was rejected.
                    Call SetCondition()
                    updRemoteScanChannel.Focus()
                    txtEndForcus.Text = "1"
                End If
        End Select

        ' KeyAscii keeps the typed code, so Handled is never set here.
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    '----- Sub updRemoteScanChannel.Leave -----
    Private Sub updRemoteScanChannel_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles updRemoteScanChannel.Leave
        ' A failed check stores nothing and only refreshes the conditions; unlike the text boxes,
        ' focus is not pulled back.
        If InputDataCheck() = False Then
            Call SetCondition()
        Else
            ' Guards against writing -1 when the up-down was left with no selection.
            If updRemoteScanChannel.SelectedIndex > -1 Then
                If gstrRadioSelect = 0 Then
                    mtypScanSetRM71BS(mintGroupSelect).S_RemoteScanChannel = updRemoteScanChannel.SelectedIndex
                Else
                    mtypScanSet.S_RemoteScanChannel = updRemoteScanChannel.SelectedIndex
                End If
            End If
        End If
        ' Always cleared on Leave, whether or not the value was stored. Because Enter reloads the
        ' stored value, the control shows a selection only while it has focus.
        updRemoteScanChannel.SelectedIndex = -1
    End Sub

    '----- Sub updPriorityChannelChange.Enter -----
    Private Sub updPriorityChannelChange_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles updPriorityChannelChange.Enter
        ' Same loading as updRemoteScanChannel_Enter, for the priority channel change setting.
        If gstrRadioSelect = 0 Then
            updPriorityChannelChange.SelectedIndex = CInt(mtypScanSetRM71BS(mintGroupSelect).S_PriorityChannelChange)
        Else
            updPriorityChannelChange.SelectedIndex = CInt(mtypScanSet.S_PriorityChannelChange)
        End If
    End Sub

    '----- Sub updPriorityChannelChange.KeyPress -----
    Private Sub updPriorityChannelChange_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles updPriorityChannelChange.KeyPress
        Const Keys_RETURN As Short = 13
        Const Keys_ESCAPE As Short = 27
        Const Keys_F8 As Short = 119
        Dim KeyAscii As Short = Asc(e.KeyChar)

        Select Case KeyAscii
            Case Keys_ESCAPE
                ' Same Escape handling as updRemoteScanChannel_KeyPress: validate, store a
                ' non-negative index, clear the marker and close; or refresh, refocus and set the
                ' marker to "1".
                If InputDataCheck() = True Then
                    If updPriorityChannelChange.SelectedIndex > -1 Then
                        If gstrRadioSelect = 0 Then
                            mtypScanSetRM71BS(mintGroupSelect).S_PriorityChannelChange = updPriorityChannelChange.SelectedIndex
                        Else
                            mtypScanSet.S_PriorityChannelChange = updPriorityChannelChange.SelectedIndex
                        End If
                    End If
                    txtEndForcus.Text = ""
                    Me.Close()
                Else
                    Call SetCondition()
                    updPriorityChannelChange.Focus()
                    txtEndForcus.Text = "1"
                End If
        End Select

        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    '----- Sub updPriorityChannelChange.Leave -----
    Private Sub updPriorityChannelChange_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles updPriorityChannelChange.Leave
        ' Same rule as updRemoteScanChannel_Leave: store only when the check passes and an item is
        ' selected, then clear the selection.
        If InputDataCheck() = False Then
            Call SetCondition()
        Else
            If updPriorityChannelChange.SelectedIndex > -1 Then
                If gstrRadioSelect = 0 Then
                    mtypScanSetRM71BS(mintGroupSelect).S_PriorityChannelChange = updPriorityChannelChange.SelectedIndex
                Else
                    mtypScanSet.S_PriorityChannelChange = updPriorityChannelChange.SelectedIndex
                End If
            End If
        End If
        ' Clearing the selection here means the next Enter shows the stored value again.
        updPriorityChannelChange.SelectedIndex = -1
    End Sub

    '----- Sub updAutoAllChannelScan.Enter -----
    Private Sub updAutoAllChannelScan_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles updAutoAllChannelScan.Enter
        ' CInt converts the stored value to the index. A stored value outside the item range would
        ' be rejected by the control when it is assigned.
        If gstrRadioSelect = 0 Then
            updAutoAllChannelScan.SelectedIndex = CInt(mtypScanSetRM71BS(mintGroupSelect).S_AutoAllChannelScan)
        Else
            updAutoAllChannelScan.SelectedIndex = CInt(mtypScanSet.S_AutoAllChannelScan)
        End If
    End Sub

    '----- Sub updAutoAllChannelScan.KeyPress -----
    Private Sub updAutoAllChannelScan_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles updAutoAllChannelScan.KeyPress
        Const Keys_RETURN As Short = 13
        Const Keys_ESCAPE As Short = 27
        Const Keys_F8 As Short = 119
        Dim KeyAscii As Short = Asc(e.KeyChar)

        Select Case KeyAscii
            Case Keys_ESCAPE
                ' Same Escape handling as the other up-downs, here for the auto all-channel scan
                ' setting.
                If InputDataCheck() = True Then
                    If updAutoAllChannelScan.SelectedIndex > -1 Then
                        If gstrRadioSelect = 0 Then
                            mtypScanSetRM71BS(mintGroupSelect).S_AutoAllChannelScan = updAutoAllChannelScan.SelectedIndex
                        Else
                            mtypScanSet.S_AutoAllChannelScan = updAutoAllChannelScan.SelectedIndex
                        End If
                    End If
                    txtEndForcus.Text = ""
                    Me.Close()
                Else
                    Call SetCondition()
                    updAutoAllChannelScan.Focus()
                    txtEndForcus.Text = "1"
                End If
        End Select

        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    '----- Sub updAutoAllChannelScan.Leave -----
    Private Sub updAutoAllChannelScan_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles updAutoAllChannelScan.Leave
        ' Same Leave rule as the other up-downs: store on a passing check, refresh on a failing
        ' one, and always clear the selection.
        If InputDataCheck() = False Then
            Call SetCondition()
        Else
            If updAutoAllChannelScan.SelectedIndex > -1 Then
                If gstrRadioSelect = 0 Then
                    mtypScanSetRM71BS(mintGroupSelect).S_AutoAllChannelScan = updAutoAllChannelScan.SelectedIndex
                Else
                    mtypScanSet.S_AutoAllChannelScan = updAutoAllChannelScan.SelectedIndex
                End If
            End If
        End If
        updAutoAllChannelScan.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Keeps mintScanDecodeQuitIndex as the last index that passed InputDataCheck and rolls the
    ''' control back to it when a new choice fails. Example: the last accepted index is 2 and the
    ''' user moves to 3 but the check fails; the control is set back to 2 and 2 is recorded again.
    ''' </summary>
    Private Sub updScanDecodeQuit_SelectedItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles updScanDecodeQuit.SelectedItemChanged
        ' During form setup, selection changes come from code loading values, so they are neither
        ' checked nor recorded.
        If mblnInitializing = True Then
            Exit Sub
        End If
        ' When mblnEventSkip is True, this call was raised by the rollback below, so the check is
        ' skipped to avoid running it again on the restored value.
        If mblnEventSkip = False Then
            If InputDataCheck() = False Then
                Call SetCondition()
                ' The flag wraps the assignment because setting SelectedIndex raises this same
                ' event again inside the call. The flag is cleared right after the assignment.
                mblnEventSkip = True
                updScanDecodeQuit.SelectedIndex = mintScanDecodeQuitIndex
                mblnEventSkip = False
            End If
        End If
        ' Runs on both paths, so after a rollback it records the restored index and after an
        ' accepted change it records the new one.
        mintScanDecodeQuitIndex = updScanDecodeQuit.SelectedIndex
    End Sub

    ''' <summary>
    ''' Same rollback scheme as updScanDecodeQuit_SelectedItemChanged, with
    ''' mintRemoteScanControlIndex as the last accepted index.
    ''' </summary>
    Private Sub updRemoteScanControl_SelectedItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles updRemoteScanControl.SelectedItemChanged
        If mblnInitializing = True Then
            Exit Sub
        End If
        If mblnEventSkip = False Then
            If InputDataCheck() = False Then
                Call SetCondition()
                mblnEventSkip = True
                updRemoteScanControl.SelectedIndex = mintRemoteScanControlIndex
                mblnEventSkip = False
            End If
        End If
        mintRemoteScanControlIndex = updRemoteScanControl.SelectedIndex
    End Sub

    ''' <summary>
    ''' Same rollback scheme, using mintRemoteScanChannelIndex. When the Leave handler clears the
    ''' selection, a -1 reaching this point would be recorded as the last index.
    ''' </summary>
    Private Sub updRemoteScanChannel_SelectedItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles updRemoteScanChannel.SelectedItemChanged
        If mblnInitializing = True Then
            Exit Sub
        End If
        If mblnEventSkip = False Then
            If InputDataCheck() = False Then
                Call SetCondition()
                mblnEventSkip = True
                updRemoteScanChannel.SelectedIndex = mintRemoteScanChannelIndex
                mblnEventSkip = False
            End If
        End If
        mintRemoteScanChannelIndex = updRemoteScanChannel.SelectedIndex
    End Sub

    ''' <summary>
    ''' Same rollback scheme, using mintPriorityChannelChangeIndex to hold the last accepted index.
    ''' </summary>
    Private Sub updPriorityChannelChange_SelectedItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles updPriorityChannelChange.SelectedItemChanged
        If mblnInitializing = True Then
            Exit Sub
        End If
        If mblnEventSkip = False Then
            If InputDataCheck() = False Then
                Call SetCondition()
                mblnEventSkip = True
                updPriorityChannelChange.SelectedIndex = mintPriorityChannelChangeIndex
                mblnEventSkip = False
            End If
        End If
        mintPriorityChannelChangeIndex = updPriorityChannelChange.SelectedIndex
    End Sub

    ''' <summary>
    ''' Same rollback scheme for the auto all-channel scan up-down, using
    ''' mintAutoAllChannelScanIndex.
    ''' </summary>
    Private Sub updAutoAllChannelScan_SelectedItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles updAutoAllChannelScan.SelectedItemChanged
        If mblnInitializing = True Then
            Exit Sub
        End If
        If mblnEventSkip = False Then
            If InputDataCheck() = False Then
                Call SetCondition()
                mblnEventSkip = True
                updAutoAllChannelScan.SelectedIndex = mintAutoAllChannelScanIndex
                mblnEventSkip = False
            End If
        End If
        ' Because mblnEventSkip is shared by all up-downs, a rollback on one control also stops
        ' validation in any handler it sets off during that assignment.
        mintAutoAllChannelScanIndex = updAutoAllChannelScan.SelectedIndex
    End Sub

    ''' <summary>
    ''' Has no Handles clause. When run, it loads four of the up-downs, though not the auto
    ''' all-channel scan one, from the selected record in one step.
    ''' </summary>
    Private Sub lstPriorityCHChange_GotFocus()
        If gstrRadioSelect = 0 Then
            ' Val reads the leading number of the stored value, so "3" gives index 3 and a
            ' non-numeric value gives 0.
            updScanDecodeQuit.SelectedIndex = Val(mtypScanSetRM71BS(mintGroupSelect).S_ScanDecodeQuit)
            updRemoteScanControl.SelectedIndex = Val(mtypScanSetRM71BS(mintGroupSelect).S_RemoteScanCOntrol)
            updRemoteScanChannel.SelectedIndex = Val(mtypScanSetRM71BS(mintGroupSelect).S_RemoteScanChannel)
            updPriorityChannelChange.SelectedIndex = Val(mtypScanSetRM71BS(mintGroupSelect).S_PriorityChannelChange)
        Else
            updScanDecodeQuit.SelectedIndex = Val(mtypScanSet.S_ScanDecodeQuit)
            updRemoteScanControl.SelectedIndex = Val(mtypScanSet.S_RemoteScanCOntrol)
            updRemoteScanChannel.SelectedIndex = Val(mtypScanSet.S_RemoteScanChannel)
            updPriorityChannelChange.SelectedIndex = Val(mtypScanSet.S_PriorityChannelChange)
        End If
    End Sub

    '----- Sub updScanDecodeQuit.KeyPress -----
    Private Sub updScanDecodeQuit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles updScanDecodeQuit.KeyPress
        Const Keys_RETURN As Short = 13
        Const Keys_ESCAPE As Short = 27
        Const Keys_F8 As Short = 119
        Dim KeyAscii As Short = Asc(e.KeyChar)

        ' Same Escape handling as the other up-downs, applied to the scan decode quit setting.
        Select Case KeyAscii
            Case Keys_ESCAPE
                If InputDataCheck() = True Then
                    ' Writes the index only when an item is selected, so an empty up-down leaves
                    ' the stored value unchanged.
                    If updScanDecodeQuit.SelectedIndex > -1 Then
                        If gstrRadioSelect = 0 Then
                            mtypScanSetRM71BS(mintGroupSelect).S_ScanDecodeQuit = updScanDecodeQuit.SelectedIndex
                        Else
                            mtypScanSet.S_ScanDecodeQuit = updScanDecodeQuit.SelectedIndex
                        End If
                    End If
                    txtEndForcus.Text = ""
                    Me.Close()
                Else
                    Call SetCondition()
                    updScanDecodeQuit.Focus()
                    txtEndForcus.Text = "1"
                End If
        End Select

        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    '----- Sub updScanDecodeQuit.Enter -----
    Private Sub updScanDecodeQuit_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles updScanDecodeQuit.Enter
        ' Loads the stored scan decode quit value into the up-down each time it gains focus.
        If gstrRadioSelect = 0 Then
            updScanDecodeQuit.SelectedIndex = CInt(mtypScanSetRM71BS(mintGroupSelect).S_ScanDecodeQuit)
        Else
            updScanDecodeQuit.SelectedIndex = CInt(mtypScanSet.S_ScanDecodeQuit)
        End If
    End Sub

    '----- Sub updScanDecodeQuit.Leave -----
    Private Sub updScanDecodeQuit_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles updScanDecodeQuit.Leave
        ' Same Leave rule as the other up-downs; stored only on a passing check, and the selection
        ' is always cleared afterwards.
        If InputDataCheck() = False Then
            Call SetCondition()
        Else
            If updScanDecodeQuit.SelectedIndex > -1 Then
                If gstrRadioSelect = 0 Then
                    mtypScanSetRM71BS(mintGroupSelect).S_ScanDecodeQuit = updScanDecodeQuit.SelectedIndex
                Else
                    mtypScanSet.S_ScanDecodeQuit = updScanDecodeQuit.SelectedIndex
                End If
            End If
        End If
        ' The cleared selection is reloaded from the record by updScanDecodeQuit_Enter the next
        ' time the control is entered.
        updScanDecodeQuit.SelectedIndex = -1
    End Sub
    '----- Sub updRemoteScanControl.KeyPress -----
    Private Sub updRemoteScanControl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles updRemoteScanControl.KeyPress
        Const Keys_RETURN As Short = 13
        Const Keys_ESCAPE As Short = 27
        Const Keys_F8 As Short = 119
        Dim KeyAscii As Short = Asc(e.KeyChar)

        ' Same Escape handling as the other up-downs, for the remote scan control setting; note
        ' the field name S_RemoteScanCOntrol is used as declared.
        Select Case KeyAscii
            Case Keys_ESCAPE
                If InputDataCheck() = True Then
                    If updRemoteScanControl.SelectedIndex > -1 Then
                        If gstrRadioSelect = 0 Then
                            mtypScanSetRM71BS(mintGroupSelect).S_RemoteScanCOntrol = updRemoteScanControl.SelectedIndex
                        Else
                            mtypScanSet.S_RemoteScanCOntrol = updRemoteScanControl.SelectedIndex
                        End If
                    End If
                    txtEndForcus.Text = ""
                    Me.Close()
                Else
                    Call SetCondition()
                    updRemoteScanControl.Focus()
                    txtEndForcus.Text = "1"
                End If
        End Select

        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    '----- Sub updRemoteScanControl.Enter -----------------------
    Private Sub updRemoteScanControl_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles updRemoteScanControl.Enter
        ' Loads the stored remote scan control value into the up-down when it gains focus.
        If gstrRadioSelect = 0 Then
            updRemoteScanControl.SelectedIndex = CInt(mtypScanSetRM71BS(mintGroupSelect).S_RemoteScanCOntrol)
        Else
            updRemoteScanControl.SelectedIndex = CInt(mtypScanSet.S_RemoteScanCOntrol)
        End If
    End Sub

    '----- Sub updRemoteScanControl.Leave -----------------------
    Private Sub updRemoteScanControl_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles updRemoteScanControl.Leave
        ' Same Leave rule as the other up-downs: store the index only when the check passes and an
        ' item is selected.
        If InputDataCheck() = False Then
            Call SetCondition()
        Else
            If updRemoteScanControl.SelectedIndex > -1 Then
                If gstrRadioSelect = 0 Then
                    mtypScanSetRM71BS(mintGroupSelect).S_RemoteScanCOntrol = updRemoteScanControl.SelectedIndex
                Else
                    mtypScanSet.S_RemoteScanCOntrol = updRemoteScanControl.SelectedIndex
                End If
            End If
        End If
        ' Always cleared on Leave; the next Enter restores it from the record.
        updRemoteScanControl.SelectedIndex = -1
    End Sub

    '----- Sub txtAllScanPchLOW.KeyPress -------------------------
    Private Sub txtAllScanPchLOW_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtAllScanPchLOW.KeyPress
        ' Handles Escape first, then filters the typed character. Setting KeyAscii to 0 marks the
        ' key to be dropped at EventExitSub.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Const Keys_RETURN As Short = 13
        Const Keys_ESCAPE As Short = 27
        Const Keys_F8 As Short = 119

        Const BS_CODE As Short = 8

        Select Case KeyAscii
            Case Keys_ESCAPE
                ' An accepted Escape copies the box text to the record as typed, then closes the
                ' form.
                If InputDataCheck() = True Then
                    If gstrRadioSelect = 0 Then
                        mtypScanSetRM71BS(mintGroupSelect).S_AllScanPchLOW = Me.txtAllScanPchLOW.Text
                    Else
                        mtypScanSet.S_AllScanPchLOW = Me.txtAllScanPchLOW.Text
                    End If
                    txtEndForcus.Text = ""
                    Me.Close()
                    ' Jumps past the digit filter; KeyAscii is still 27 (Escape), so Handled stays
                    ' False.
                    GoTo EventExitSub
                Else
                    ' A rejected Escape keeps focus here and then falls through to the filter,
                    ' where Escape is not a digit and is dropped.
                    Call SetCondition()
                    txtAllScanPchLOW.Focus()
                    txtEndForcus.Text = "1"
                End If
        End Select

        '数字範囲チェック
        If KeyAscii <> BS_CODE Then
            ' Any character other than 0-9 or backspace is dropped. For example "7" is found and
            ' kept, while "a", "-" or Enter (13) give InStr 0 and are cancelled.
            If InStr("0123456789", Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If
EventExitSub:
        ' Setting Handled stops the character from reaching the text box.
        If KeyAscii = 0 Then
            eventArgs.Handled = True   'KeyAsciiをキャンセル
        End If
    End Sub


    '----- Sub txtAllScanPchLOW.Leave ----------------------------
    Private Sub txtAllScanPchLOW_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAllScanPchLOW.Leave
        ' On a passing check the text is stored as typed and the marker cleared. On a failing one
        ' the text is not stored, focus is pulled back into the box and the marker is set to "1".
        If InputDataCheck() = True Then
            If gstrRadioSelect = 0 Then
                mtypScanSetRM71BS(mintGroupSelect).S_AllScanPchLOW = Me.txtAllScanPchLOW.Text
            Else
                mtypScanSet.S_AllScanPchLOW = Me.txtAllScanPchLOW.Text
            End If
            txtEndForcus.Text = ""
        Else
            Call SetCondition()
            ' Calling Focus from inside Leave returns the caret to this box, so the user cannot
            ' move on without correcting the input.
            txtAllScanPchLOW.Focus()
            txtEndForcus.Text = "1"
        End If
    End Sub

    '----- Sub txtAllScanPchHIGH.KeyPress ------------------------
    Private Sub txtAllScanPchHIGH_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtAllScanPchHIGH.KeyPress
        ' Same Escape handling and digit-only filter as txtAllScanPchLOW_KeyPress, here for the
        ' upper bound of the all-scan range.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Const Keys_RETURN As Short = 13
        Const Keys_ESCAPE As Short = 27
        Const Keys_F8 As Short = 119

        Const BS_CODE As Short = 8

        ' An accepted Escape stores the text and jumps past the filter; a rejected one refocuses
        ' the box and lets the filter drop the Escape.
        Select Case KeyAscii
            Case Keys_ESCAPE
                If InputDataCheck() = True Then
                    If gstrRadioSelect = 0 Then
                        mtypScanSetRM71BS(mintGroupSelect).S_AllScanPchHIGH = Me.txtAllScanPchHIGH.Text
                    Else
                        mtypScanSet.S_AllScanPchHIGH = Me.txtAllScanPchHIGH.Text
                    End If
                    txtEndForcus.Text = ""
                    Me.Close()
                    GoTo EventExitSub
                Else
                    Call SetCondition()
                    txtAllScanPchHIGH.Focus()
                    txtEndForcus.Text = "1"
                End If
        End Select

        '数字範囲チェック
        If KeyAscii <> BS_CODE Then
            If InStr("0123456789", Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If
EventExitSub:
        If KeyAscii = 0 Then
            eventArgs.Handled = True   'KeyAsciiをキャンセル
        End If
    End Sub

    '----- Sub txtAllScanPchHIGH.Leave ---------------------------
    Private Sub txtAllScanPchHIGH_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAllScanPchHIGH.Leave
        ' Same Leave rule as txtAllScanPchLOW: store only on a passing check, otherwise refresh
        ' the conditions and keep focus in this box.
        If InputDataCheck() = True Then
            If gstrRadioSelect = 0 Then
                mtypScanSetRM71BS(mintGroupSelect).S_AllScanPchHIGH = Me.txtAllScanPchHIGH.Text
            Else
                mtypScanSet.S_AllScanPchHIGH = Me.txtAllScanPchHIGH.Text
            End If
            txtEndForcus.Text = ""
        Else
            Call SetCondition()
            txtAllScanPchHIGH.Focus()
            txtEndForcus.Text = "1"
        End If
    End Sub

    '----- Sub txtPrgScanPchLOW.KeyPress -------------------------
    Private Sub txtPrgScanPchLOW_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtPrgScanPchLOW.KeyPress
        ' Same Escape handling and digit-only filter as the all-scan boxes, for the lower bound of
        ' the program scan range.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Const Keys_RETURN As Short = 13
        Const Keys_ESCAPE As Short = 27
        Const Keys_F8 As Short = 119

        Const BS_CODE As Short = 8

        Select Case KeyAscii
            Case Keys_ESCAPE
                ' On a passing check, the typed text is copied into the selected record before the
                ' form closes.
                If InputDataCheck() = True Then
                    If gstrRadioSelect = 0 Then
                        mtypScanSetRM71BS(mintGroupSelect).S_PrgScanPchLOW = Me.txtPrgScanPchLOW.Text
                    Else
                        mtypScanSet.S_PrgScanPchLOW = Me.txtPrgScanPchLOW.Text
                    End If
                    txtEndForcus.Text = ""
                    Me.Close()
                    GoTo EventExitSub
                Else
                    Call SetCondition()
                    txtPrgScanPchLOW.Focus()
                    txtEndForcus.Text = "1"
                End If
        End Select

        '数字範囲チェック
        If KeyAscii <> BS_CODE Then
            If InStr("0123456789", Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If
EventExitSub:
        If KeyAscii = 0 Then
            eventArgs.Handled = True   'KeyAsciiをキャンセル
        End If
    End Sub

    '----- Sub txtPrgScanPchLOW.Leave ----------------------------
    Private Sub txtPrgScanPchLOW_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrgScanPchLOW.Leave
        ' Same Leave rule: the text is stored only when InputDataCheck accepts the whole form.
        If InputDataCheck() = True Then
            If gstrRadioSelect = 0 Then
                mtypScanSetRM71BS(mintGroupSelect).S_PrgScanPchLOW = Me.txtPrgScanPchLOW.Text
            Else
                mtypScanSet.S_PrgScanPchLOW = Me.txtPrgScanPchLOW.Text
            End If
            txtEndForcus.Text = ""
        Else
            Call SetCondition()
            txtPrgScanPchLOW.Focus()
            txtEndForcus.Text = "1"
        End If
    End Sub

    '----- Sub txtPrgScanPchHIGH.KeyPress ------------------------
    Private Sub txtPrgScanPchHIGH_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtPrgScanPchHIGH.KeyPress
        ' Same Escape handling and digit-only filter, for the upper bound of the program scan
        ' range.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Const Keys_RETURN As Short = 13
        Const Keys_ESCAPE As Short = 27
        Const Keys_F8 As Short = 119

        Const BS_CODE As Short = 8

        Select Case KeyAscii
            Case Keys_ESCAPE
                If InputDataCheck() = True Then
                    If gstrRadioSelect = 0 Then
                        mtypScanSetRM71BS(mintGroupSelect).S_PrgScanPchHIGH = Me.txtPrgScanPchHIGH.Text
                    Else
                        mtypScanSet.S_PrgScanPchHIGH = Me.txtPrgScanPchHIGH.Text
                    End If
                    txtEndForcus.Text = ""
                    Me.Close()
                    GoTo EventExitSub
                Else
                    Call SetCondition()
                    txtPrgScanPchHIGH.Focus()
                    txtEndForcus.Text = "1"
                End If
        End Select

        '数字範囲チェック
        If KeyAscii <> BS_CODE Then
            If InStr("0123456789", Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If
EventExitSub:
        If KeyAscii = 0 Then
            eventArgs.Handled = True   'KeyAsciiをキャンセル
        End If
    End Sub

    '----- Sub txtPrgScanPchHIGH.Leave ---------------------------
    Private Sub txtPrgScanPchHIGH_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrgScanPchHIGH.Leave
        ' Same Leave rule: a failing check leaves the record unchanged and puts focus back in this
        ' box.
        If InputDataCheck() = True Then
            If gstrRadioSelect = 0 Then
                mtypScanSetRM71BS(mintGroupSelect).S_PrgScanPchHIGH = Me.txtPrgScanPchHIGH.Text
            Else
                mtypScanSet.S_PrgScanPchHIGH = Me.txtPrgScanPchHIGH.Text
            End If
            txtEndForcus.Text = ""
        Else
            Call SetCondition()
            txtPrgScanPchHIGH.Focus()
            txtEndForcus.Text = "1"
        End If
    End Sub

    '----- Sub txtScanStartDelayTime.KeyPress --------------------
    Private Sub txtScanStartDelayTime_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtScanStartDelayTime.KeyPress
        ' Same Escape handling as the other text boxes, but the filter below also lets a decimal
        ' point through for this time value.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Const Keys_RETURN As Short = 13
        Const Keys_ESCAPE As Short = 27
        Const Keys_F8 As Short = 119

        Const BS_CODE As Short = 8

        Select Case KeyAscii
            Case Keys_ESCAPE
                If InputDataCheck() = True Then
                    If gstrRadioSelect = 0 Then
                        mtypScanSetRM71BS(mintGroupSelect).S_ScanStartDelayTime = Me.txtScanStartDelayTime.Text
                    Else
                        mtypScanSet.S_ScanStartDelayTime = Me.txtScanStartDelayTime.Text
                    End If
                    txtEndForcus.Text = ""
                    Me.Close()
                    GoTo EventExitSub
                Else
                    Call SetCondition()
                    txtScanStartDelayTime.Focus()
                    txtEndForcus.Text = "1"
                End If
        End Select

        '数字範囲チェック
        If KeyAscii <> BS_CODE Then
            ' The filter checks one character at a time, so it allows "." and digits anywhere; for
            ' example "2.5" can be typed keystroke by keystroke.
            If InStr("0123456789.", Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If
EventExitSub:
        If KeyAscii = 0 Then
            eventArgs.Handled = True   'KeyAsciiをキャンセル
        End If
    End Sub

    '----- Sub txtScanStartDelayTime.KeyUp -----------------------
    Private Sub txtScanStartDelayTime_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtScanStartDelayTime.KeyUp
        ' Runs on key release, after the character filter in KeyPress. It reformats the box text
        ' when Enter is released.
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Const Keys_Enter As Short = 13

        If KeyCode = Keys_Enter Then
            ' "#0.0" gives at least one integer digit and exactly one decimal: "5" becomes "5.0",
            ' ".5" becomes "0.5" and "12.34" becomes "12.3".
            txtScanStartDelayTime.Text = VB6.Format(txtScanStartDelayTime.Text, "#0.0")
        End If
    End Sub

    '----- Sub txtScanStartDelayTime.Leave -----------------------
    Private Sub txtScanStartDelayTime_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtScanStartDelayTime.Leave
        ' Stores the text as it stands, so the value is reformatted to one decimal only if Enter
        ' was pressed before leaving.
        If InputDataCheck() = True Then
            If gstrRadioSelect = 0 Then
                mtypScanSetRM71BS(mintGroupSelect).S_ScanStartDelayTime = Me.txtScanStartDelayTime.Text
            Else
                mtypScanSet.S_ScanStartDelayTime = Me.txtScanStartDelayTime.Text
            End If
            txtEndForcus.Text = ""
        Else
            Call SetCondition()
            txtScanStartDelayTime.Focus()
            txtEndForcus.Text = "1"
        End If
    End Sub

    '----- Sub txtPchWatchIntTime.KeyPress -----------------------
    Private Sub txtPchWatchIntTime_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtPchWatchIntTime.KeyPress
        ' Same Escape handling and digit-plus-point filter as txtScanStartDelayTime_KeyPress, for
        ' the watch interval time.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Const Keys_RETURN As Short = 13
        Const Keys_ESCAPE As Short = 27
        Const Keys_F8 As Short = 119

        Const BS_CODE As Short = 8

        Select Case KeyAscii
            Case Keys_ESCAPE
                If InputDataCheck() = True Then
                    If gstrRadioSelect = 0 Then
                        mtypScanSetRM71BS(mintGroupSelect).S_PchWatchIntTime = Me.txtPchWatchIntTime.Text
                    Else
                        mtypScanSet.S_PchWatchIntTime = Me.txtPchWatchIntTime.Text
                    End If
                    txtEndForcus.Text = ""
                    Me.Close()
                    GoTo EventExitSub
                Else
                    Call SetCondition()
                    txtPchWatchIntTime.Focus()
                    txtEndForcus.Text = "1"
                End If
        End Select

        '数字範囲チェック
        If KeyAscii <> BS_CODE Then
            ' Besides the decimal point, only digits and backspace are let through; every other
            ' character is cancelled at EventExitSub.
            If InStr("0123456789.", Chr(KeyAscii)) = 0 Then
                KeyAscii = 0
            End If
        End If
EventExitSub:
        If KeyAscii = 0 Then
            eventArgs.Handled = True   'KeyAsciiをキャンセル
        End If
    End Sub


    '----- Sub txtPchWatchIntTime.KeyUp --------------------------
    Private Sub txtPchWatchIntTime_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtPchWatchIntTime.KeyUp
        ' Same Enter-on-release reformatting as txtScanStartDelayTime_KeyUp.
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Const Keys_Enter As Short = 13

        If KeyCode = Keys_Enter Then
            ' For example, typing "3" and pressing Enter leaves "3.0" in the box, and that text is
            ' what Leave or Escape stores.
            txtPchWatchIntTime.Text = VB6.Format(txtPchWatchIntTime.Text, "#0.0")
        End If
    End Sub

    '----- Sub txtPchWatchIntTime.Leave --------------------------
    Private Sub txtPchWatchIntTime_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPchWatchIntTime.Leave
        ' Same Leave rule as the other text boxes: store the text on a passing check, otherwise
        ' refresh the conditions, refocus this box and set the marker to "1".
        If InputDataCheck() = True Then
            If gstrRadioSelect = 0 Then
                mtypScanSetRM71BS(mintGroupSelect).S_PchWatchIntTime = Me.txtPchWatchIntTime.Text
            Else
                mtypScanSet.S_PchWatchIntTime = Me.txtPchWatchIntTime.Text
            End If
            txtEndForcus.Text = ""
        Else
            Call SetCondition()
            txtPchWatchIntTime.Focus()
            txtEndForcus.Text = "1"
        End If
    End Sub
End Class
