Partial Friend Class frmEncodeSet
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	''' <summary>
	''' One shared instance of the window. It is built on demand by the getter.
	''' </summary>
	Public Overloads Shared Property DefInstance() As frmEncodeSet
		Get
			' A closed form is disposed, so a new instance is built on the next access. Otherwise
			' the same instance is always returned.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				' True only while the constructor runs inside this getter.
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmEncodeSet()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set
			' Replaces the shared instance without checks. Nothing is recreated until the getter
			' next finds it Nothing or disposed.
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region

    Private Sub frmEncodeSet_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        '------------------------------------------------------------------------------------
        '       名称：Private Sub frmEncodeSet_Load(eventSender As Object, eventArgs As EventArgs)
        '       機能：FORM LOADのイベント
        '       説明：
        '       引数：ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs
        '       戻値：なし   
        '------------------------------------------------------------------------------------

    End Sub
    Private Sub frmEncodeSet_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated

        '------------------------------------------------------------------------------------
        '       名称：Private Sub frmEncodeSet_Activated(eventSender As Object, eventArgs As EventArgs)
        '       機能：ACTIVATEのイベント
        '       説明：
        '       引数：ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs
        '       戻値：なし   
        '------------------------------------------------------------------------------------
        If mblnCancelActivate = True Then Exit Sub
        ' Runs before the flag is set. If SetCondition throws, the next activation tries again.
        SetCondition()
        mblnCancelActivate = True

    End Sub
    Private Sub updCallRepeaterNo_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updCallRepeaterNo.SelectedItemChanged

        '------------------------------------------------------------------------------------
        '       名称：Private Sub updCallRepeaterNo_SelectedItemChanged(eventSender As Object, eventArgs As EventArgs) 
        '       機能：Up Down ボックス変更した時のイベント
        '       説明：
        '       引数：ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs
        '       戻値：なし   
        '------------------------------------------------------------------------------------
        If mblnInitializing = True Then Exit Sub

        If (mblnEventSkip <> True) Then
            ' Any result other than True rejects the change. SetCondition runs first, then the
            ' previous accepted index is put back.
            If (InputDataCheck() <> True) Then
                SetCondition()
                mblnEventSkip = True
                ' Setting SelectedIndex here raises SelectedItemChanged again. The flag makes that
                ' nested call skip the check and just record the restored index, so the undo does
                ' not loop or get checked a second time.
                updCallRepeaterNo.SelectedIndex = mintCallRepeaterNoIndex
                mblnEventSkip = False
            End If
        End If
        ' This is the last accepted index, and the next rejected change goes back to it. A
        ' rejected change also reaches this line, but by then it holds the restored value.
        mintCallRepeaterNoIndex = updCallRepeaterNo.SelectedIndex
    End Sub
    Private Sub updLcdClearbyPtt_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updLcdClearbyPtt.SelectedItemChanged

        '------------------------------------------------------------------------------------
        '       名称：Private Sub updLcdClearbyPtt_SelectedItemChanged((eventSender As Object, eventArgs As EventArgs) 
        '       機能：Up Down ボックス変更した時のイベント
        '       説明：
        '       引数：ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs
        '       戻値：なし   
        '------------------------------------------------------------------------------------
        If mblnInitializing = True Then Exit Sub

        ' Same check-and-undo pattern as updCallRepeaterNo. See that handler.
        If (mblnEventSkip <> True) Then
            If (InputDataCheck() <> True) Then
                SetCondition()
                mblnEventSkip = True
                updLcdClearbyPtt.SelectedIndex = mintLcdClearbyPttIndex
                mblnEventSkip = False
            End If
        End If
        mintLcdClearbyPttIndex = updLcdClearbyPtt.SelectedIndex
    End Sub
    Private Sub updDtmfEncode_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updDtmfEncode.SelectedItemChanged

        '------------------------------------------------------------------------------------
        '       名称：Private Sub updDtmfEncode_SelectedItemChanged(eventSender As Object, eventArgs As EventArgs) 
        '       機能：Up Down ボックス変更した時のイベント
        '       説明：
        '       引数：ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs
        '       戻値：なし   
        '------------------------------------------------------------------------------------
        If mblnInitializing = True Then Exit Sub

        ' Same check-and-undo pattern as updCallRepeaterNo.
        If (mblnEventSkip <> True) Then
            If (InputDataCheck() <> True) Then
                SetCondition()
                mblnEventSkip = True
                updDtmfEncode.SelectedIndex = mintDtmfEncodeIndex
                mblnEventSkip = False
            End If
        End If
        mintDtmfEncodeIndex = updDtmfEncode.SelectedIndex
    End Sub
    Private Sub updAttachDecodeNo_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updAttachDecodeNo.SelectedItemChanged

        '------------------------------------------------------------------------------------
        '       名称：Private Sub updAttachDecodeNo_SelectedItemChanged(eventSender As Object, eventArgs As EventArgs) 
        '       機能：Up Down ボックス変更した時のイベント
        '       説明：
        '       引数：ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs
        '       戻値：なし   
        '------------------------------------------------------------------------------------
        If mblnInitializing = True Then Exit Sub

        ' Same check-and-undo pattern as updCallRepeaterNo.
        If (mblnEventSkip <> True) Then
            If (InputDataCheck() <> True) Then
                SetCondition()
                mblnEventSkip = True
                updAttachDecodeNo.SelectedIndex = mintAttachDecodeNoIndex
                mblnEventSkip = False
            End If
        End If
        mintAttachDecodeNoIndex = updAttachDecodeNo.SelectedIndex
    End Sub
    Private Sub updAutoANIencode_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updAutoANIencode.SelectedItemChanged

        '------------------------------------------------------------------------------------
        '       名称：Private Sub updAutoANIencode_SelectedItemChanged(eventSender As Object, eventArgs As EventArgs) 
        '       機能：Up Down ボックス変更した時のイベント
        '       説明：
        '       引数：ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs
        '       戻値：なし   
        '------------------------------------------------------------------------------------
        If mblnInitializing = True Then Exit Sub

        ' Same check-and-undo pattern as updCallRepeaterNo.
        If (mblnEventSkip <> True) Then
            If (InputDataCheck() <> True) Then
                SetCondition()
                mblnEventSkip = True
                updAutoANIencode.SelectedIndex = mintAutoANIencodeIndex
                mblnEventSkip = False
            End If
        End If
        mintAutoANIencodeIndex = updAutoANIencode.SelectedIndex
    End Sub
    Private Sub updEmergencySpeaker_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updEmergencySpeaker.SelectedItemChanged

        '------------------------------------------------------------------------------------
        '       名称：Private Sub updEmergencySpeaker_SelectedItemChanged(eventSender As Object, eventArgs As EventArgs)
        '       機能：Up Down ボックス変更した時のイベント
        '       説明：
        '       引数：ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs
        '       戻値：なし   
        '------------------------------------------------------------------------------------
        If mblnInitializing = True Then Exit Sub

        ' Same check-and-undo pattern as updCallRepeaterNo.
        If (mblnEventSkip <> True) Then
            If (InputDataCheck() <> True) Then
                SetCondition()
                mblnEventSkip = True
                updEmergencySpeaker.SelectedIndex = mintEmergencySpeakerIndex
                mblnEventSkip = False
            End If
        End If
        mintEmergencySpeakerIndex = updEmergencySpeaker.SelectedIndex
    End Sub
    Private Sub optEncodeMenu_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles optEncodeMenu.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Index As Short = optEncodeMenu.GetIndex(eventSender)

        Select Case KeyAscii
            ' Key code 27 is Escape. Pressing it on any option button closes the window.
            Case 27
                '---------------------------------------------------------------------------------
                'ESCキー処理 / Escape key handling
                '---------------------------------------------------------------------------------
                Me.Close()
        End Select
        ' KeyAscii is never changed in this handler, so this only marks the key handled when the
        ' typed character itself has code 0.
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
End Class
