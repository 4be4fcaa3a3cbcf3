Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmDecodeSet
	Inherits System.Windows.Forms.Form
	'UPGRADE_NOTE: DefInstance ¤ƒ¤ò¥·¥ã¡¼¥É¥³¡¼¥Ë¥ó¥°¤Ë¥◊¥í¥Ñ¥Æ¥£ ¢ö¥¬ ª˝Ø‰§∆•Ô•´§ ¢´•´¯§•ñ•Û•“•Û•∞§Œ§¢§∆§Œ 4ª˝•Û•◊•Î ¿˜§∑§∆§Ø§ø§µ§§ ÜÎ©§ ≥§´§˜§»•Û•ﬂ¢¨§∑§∆§Ø§ø§µ§§ ≥§´§`§
	Public Shared Property DefInstance() As frmDecodeSet
		Get
			' A closed form is disposed, so the next access builds a fresh one instead of
			' returning the dead instance.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmDecodeSet
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set
			m_vb6FormDefInstance = Value
		End Set
	End Property

	''' <summary>
	''' Size of each group's block in the memory map, &amp;H180 = 384 bytes. Group 2's block sits
	''' 768 bytes past group 0's.
	''' </summary>
	Private Const mGROUP_DATA As Integer = &H180

	'UPGRADE_WARNING: Lower bound of array mtypDecodeSetRM71BS was changed from 1 to 0. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0F1C9BE7-A7EF-404E-B7CF-A80014C6CC9E"'


	'''''''''''''''''''''''''''''''''''''''''''''''''
	'••°¶••ø•ßÕ€°•åÆ•Ù•Û•»°•ÀΩ˚ÕÀ§π§Î§Ë§Ë§§§Ë§¶∂⁄§Ø§Î§ø§·°…        '#113
	Private Sub frmDecodeSet_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		'••••••••∫€¿Æ–Ù¡∞∞Ë–—ΩÈΩ§Õ˝§Û

	End Sub

	'''''''''''''''''''''''''''''''''''''''''''''''''
	'••°¶••∆•ﬂ•¶∞ ∞÷Õ¡§À§‚§‹§µ§ ªÈ∞Ï∏˝¿∏◊ /••°¶•∆•ﬂ•¶                        '#114
	Private Sub frmDecodeSet_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated


		'UPGRADE_WARNING: ∞ ∞÷§π§Î mblnCancelActivate §Œ—“—‘¡ÓÕÆ¡˛ True §À§ ¿® §Í§‹§∑§øΩ˚ÕÀ§À¿ÆØ§∑§ƒ°•§π§Ø¿⁄±«Ω˚ÕÀ§œ§∫§§§ø°√´–°√´«§§§∑§ ° Wait a Moment ª£§Œ§´§`§`§¨•Û•◊•Î•”¿§¿“
		If mblnCancelActivate Then Exit Sub

		Call SetCondition()

		' 0 selects the RM-71BS layout, which keeps one decode record per group. Any other value
		' uses the single record.
		If gstrRadioSelect = 0 Then
			' RM-71BS
			If gbytMemoryMap(16) = &H4C And gbytMemoryMap(17) = &H4B Then
				' Kill shows ON only when both bytes 16 and 17 hold these exact values.
				mtypDecodeSetRM71BS(mintGroupSelect).D_KillStatus = "ON"
			Else
				mtypDecodeSetRM71BS(mintGroupSelect).D_KillStatus = "OFF"
			End If
			labKillStatus.Text = mtypDecodeSetRM71BS(mintGroupSelect).D_KillStatus
		Else
			'UPGRADE_WARNING: Couldn't resolve default property of object gbytMemoryMap(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If (gbytMemoryMap(849) And &HF0S) = &HA0S Then  'KILL__timer OFF
				mtypDecodeSet.D_KillStatus = "ON"
			Else
				mtypDecodeSet.D_KillStatus = "OFF"
			End If
			labKillStatus.Text = mtypDecodeSet.D_KillStatus
		End If

		' After this, later Activated events return at once. The kill status is read only on an
		' activation where the flag is False.
		mblnCancelActivate = True
	End Sub

	'''''''''''''''''''''''''''''''''''''''''''''''''
	'••°¶••ªÈ•Ø•‹•√•Ø•π≥„π‘°•°•Î°º•◊•‚°º•…                                    '#131
	Private Sub updGroupMode_SelectedItemChanged(ByVal sender As Object, ByVal e As EventArgs) Handles updGroupMode.SelectedItemChanged

		'UPGRADE_WARNING: ∞ ∞÷§π§Î mblnInitializing §Œ—“—‘¡ÓÕÆ¡˛ True §À§ ¿® §Í§‹§∑§øΩ˚ÕÀ§À¿ÆØ§∑§ƒ°•§π§Ø¿⁄±«Ω˚ÕÀ§œ§∫§§§ø°√´–°√´«§§§∑§ ° Wait a Moment ª£§Œ§´§`§`§¨•Û•◊•Î•”¿§¿“
		If mblnInitializing Then Exit Sub

		' A failed check puts back the previous index. The skip flag stops the event raised by
		' that assignment from checking it again.
		If mblnEventSkip = False And mblnActionFlg = False Then
			If InputDataCheck() = False Then
				Call SetCondition()
				mblnEventSkip = True
				updGroupMode.SelectedIndex = mintGroupModeIndex
				mblnEventSkip = False
			End If
		End If

		' This also runs after a revert, so the stored index matches the restored one.
		mintGroupModeIndex = updGroupMode.SelectedIndex

	End Sub

	'''''''''''''''''''''''''''''''''''''''''''''''''
	'••°¶••ªÈ•Ø•‹•√•Ø•π≥„π‘°•∏•ß•‡•Î°¶∞ ∞÷Õ¡                                  '#132
	Private Sub updLimitedDecode_SelectedItemChanged(ByVal sender As Object, ByVal e As EventArgs) Handles updLimitedDecode.SelectedItemChanged

		'UPGRADE_WARNING: ∞ ∞÷§π§Î mblnInitializing §Œ—“—‘¡ÓÕÆ¡˛ True §À§ ¿® §Í§‹§∑§øΩ˚ÕÀ§À¿ÆØ§∑§ƒ°•§π§Ø¿⁄±«Ω˚ÕÀ§œ§∫§§§ø°√´–°√´«§§§∑§ ° Wait a Moment ª£§Œ§´§`§`§¨•Û•◊•Î•”¿§¿“
		If mblnInitializing Then Exit Sub
		Dim l_strMessage As String         'ªÈ•·•√•œ°º•∏
		Dim l_intAddress As Short          'ªÈ•¢•…•Ï•π≠Ô

		If Not mblnEventSkip Then
			If InputDataCheck() = False Then
				Call SetCondition()
				mblnEventSkip = True
				updLimitedDecode.SelectedIndex = mintLimitedDecodeIndex
				mblnEventSkip = False
			Else
				'UPGRADE_WARNING: Couldn't resolve default property of object gstrRadioSelect. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				If gstrRadioSelect = "0" Then
					' On the RM-71BS the byte is per group: 568 + 384 * group, so group 1 reads
					' byte 952. The other radio always uses byte 953.
					l_intAddress = 568 + mGROUP_DATA * mintGroupSelect
				Else
					l_intAddress = 953
				End If

				'Calling Group Only    ¿≠¥Ô§π§Î§»¿◊Ω–≤˜Õ≠∫€¿Æ§Ú•™•‹°º∆§´§`§Û    '#10  '#92
				'UPGRADE_WARNING: Couldn't resolve default property of object gbytMemoryMap(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				If (gbytMemoryMap(l_intAddress) And &H7S) < 1 And updLimitedDecode.SelectedIndex = 1 Then
					If gintSoundOnOff Then 'Sound  '#98
						glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrAttention, 2)
					End If
					l_strMessage = LoadResString(10041) & vbCr & LoadResString(10042)
					gintResult = MsgBox(l_strMessage, vbExclamation, "cboDisplayDigit_Change")
					' With the flag set, the event raised by restoring the index skips checking.
					' That nested call reaches the last line and stores the restored index.
					mblnEventSkip = True
					'UPGRADE_WARNING: Couldn't resolve default property of object gstrRadioSelect. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					If gstrRadioSelect = "0" Then
						'UPGRADE_WARNING: Couldn't resolve default property of object gbytMemoryMap(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
						updLimitedDecode.SelectedIndex = (CInt((gbytMemoryMap(517 + mGROUP_DATA * mintGroupSelect) And &H2S) / 2))
					Else
						'UPGRADE_WARNING: Couldn't resolve default property of object gbytMemoryMap(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
						updLimitedDecode.SelectedIndex = gbytMemoryMap(939) And &H1S
					End If
					mblnEventSkip = False
					updLimitedDecode.Focus()
					' Leaves without storing, since the nested event already saved the restored
					' index.
					Exit Sub
				End If

			End If
		End If

		mintLimitedDecodeIndex = updLimitedDecode.SelectedIndex

	End Sub

	'''''''''''''''''''''''''''''''''''''''''''''''''
	'••°¶••ªÈ•Ø•‹•√•Ø•π≥„π‘°•§•„•√•»•Ø§À§ € ANIºË®“∞ ∞÷Õ¡                        '#217
	Private Sub updAniReceive_SelectedItemChanged(ByVal sender As Object, ByVal e As EventArgs) Handles updAniReceive.SelectedItemChanged

		'UPGRADE_WARNING: ∞ ∞÷§π§Î mblnInitializing §Œ—“—‘¡ÓÕÆ¡˛ True §À§ ¿® §Í§‹§∑§øΩ˚ÕÀ§À¿ÆØ§∑§ƒ°•§π§Ø¿⁄±«Ω˚ÕÀ§œ§∫§§§ø°√´–°√´«§§§∑§ ° Wait a Moment ª£§Œ§´§`§`§¨•Û•◊•Î•”¿§¿“
		If mblnInitializing Then Exit Sub
		If Not mblnEventSkip Then
			If InputDataCheck() = False Then
				Call SetCondition()
				mblnEventSkip = True
				updAniReceive.SelectedIndex = mintAniReceiveIndex
				mblnEventSkip = False
			End If
		End If
		mintAniReceiveIndex = updAniReceive.SelectedIndex
	End Sub

	'''''''''''''''''''''''''''''''''''''''''''''''''
	'••°¶••ªÈ•Ø•‹•√•Ø•π≥„π‘°•§•„•√•»•Ø§À§ € ∏∆ºË®“∞ ∞÷Õ¡                         '#217
	Private Sub updCallReceive_SelectedItemChanged(ByVal sender As Object, ByVal e As EventArgs) Handles updCallReceive.SelectedItemChanged
		'UPGRADE_WARNING: ∞ ∞÷§π§Î mblnInitializing §Œ—“—‘¡ÓÕÆ¡˛ True §À§ ¿® §Í§‹§∑§øΩ˚ÕÀ§À¿ÆØ§∑§ƒ°•§π§Ø¿⁄±«Ω˚ÕÀ§œ§∫§§§ø°√´–°√´«§§§∑§ ° Wait a Moment ª£§Œ§´§`§`§¨•Û•◊•Î•”¿§¿“
		If mblnInitializing Then Exit Sub

		If Not mblnEventSkip Then
			If InputDataCheck() = False Then
				Call SetCondition()
				mblnEventSkip = True
				updCallReceive.SelectedIndex = mintCallReceiveIndex
				mblnEventSkip = False
			End If
		End If
		mintCallReceiveIndex = updCallReceive.SelectedIndex
	End Sub
End Class
