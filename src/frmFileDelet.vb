' Lets the user pick a drive, a folder and a settings file of one type, then delete that file
' after a confirmation. The load handler chooses the file-list pattern from the radio selection
' and a memory-map byte. It then restores the last drive and folder from saved settings. The drive
' and folder handlers pass each new choice down to the folder and file lists and save it for the
' next load. The action handler deletes the file through oFileControl and then reselects a
' neighbouring entry. A shared default instance lets other code reach the form without holding a
' reference to it.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class frmFileDelet
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Registers the default instance before the controls are built. The flag is set while
	''' DefInstance is creating the form; otherwise the form is registered only if its type declares
	''' the program entry point. The reflection lookup is wrapped, so a failure just skips
	''' registration.
	''' </summary>
	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		' Places the form 700 twips below and 1100 twips right of the main menu. The position is
		' converted to twips first, so the offset is in twips, not pixels.
		Me.Top = CInt(Compatibility.VB6.TwipsToPixelsY(Compatibility.VB6.PixelsToTwipsY(gfrmMainMenu.Top) + 700))
		Me.Left = CInt(Compatibility.VB6.TwipsToPixelsX(Compatibility.VB6.PixelsToTwipsX(gfrmMainMenu.Left) + 1100))
		ShowInTaskbar = False
		' Val parses the stored color code and FromOle turns it into a Color. The frame gets the
		' same color so it matches the form.
		BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))
		fraAction.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))
	End Sub

#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As frmFileDelet
	Private Shared m_InitializingDefInstance As Boolean
	''' <summary>
	''' Returns the shared instance, creating a new one when none exists or the old one was
	''' disposed. The flag tells the constructor to adopt the new object as the default.
	''' </summary>
	Public Shared Property DefInstance() As frmFileDelet
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmFileDelet()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmFileDelet)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region

	Private strTargetFileName As String
	Private strExtend As String
	'--------------------------------------------------------------------------------
	'   機能　　：初期処理
	'
	'   説明　　：
	'
	'   備考　　：
	'
	'--------------------------------------------------------------------------------
	Private Sub frmFileDelet_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' From here on, errors are skipped instead of stopping the load. Examples are a saved
		' folder that no longer exists, or an empty file list when the index is set below.
		On Error Resume Next

		Select Case (gstrRadioSelect) 'RadioButton
			Case 0
				filSetUpFile.Pattern = "*.7KB"
				strExtend = ".7KB"
			Case 1
				' For the second option, the extension depends on byte 1017 of the memory map. For
				' any value other than 1 or 2, the pattern keeps its designer setting and
				' strExtend stays unset.
				Select Case gbytMemoryMap(1017)
					Case 1
						filSetUpFile.Pattern = "*.9EN"
						strExtend = ".9EN"
					Case 2
						filSetUpFile.Pattern = "*.8EN"
						strExtend = ".8EN"
				End Select
			Case 2
				filSetUpFile.Pattern = "*.0B3"
				strExtend = ".0B3"
		End Select

		' Restores the drive and folder that the change handlers below saved, falling back to
		' defaults on the first run.
		Drive1.Drive = GetSetting("FR9000 Programmer", "CONFIGURATION", "Drive", "C")
		Dir1.Path = GetSetting("FR9000 Programmer", "CONFIGURATION", "Directory", "C:\Program Files\Dalbeza America Systems\FR9000 Programmer V1.0")
		LabChangePath.Text = Dir1.Path
		filSetUpFile.Path = LabChangePath.Text

		' Selecting the first file fires the selection handler, which records the file's name.
		filSetUpFile.SelectedIndex = 0

PROC_EXIT:
		Exit Sub

	End Sub

	'--------------------------------------------------------------------------------
	'   機能　　：ドライブが選択されたことを通知する。
	'
	'   説明　　：
	'
	'   備考　　：
	'
	'--------------------------------------------------------------------------------
	Private Sub Drive1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Drive1.SelectedIndexChanged

		' SaveSetting runs only after the new path has been accepted, so a drive that fails is
		' never saved.
		On Error GoTo HandlerHDD
        Dir1.Path = Drive1.Drive
		SaveSetting("FR9000 Programmer", "CONFIGURATION", "Drive", Drive1.Drive)
		On Error GoTo 0
		Exit Sub

HandlerHDD:
		' Error 68 means the device is unavailable, for example an empty removable drive. The user
		' is warned, and both controls go back to the path from GetPath. Other errors get no
		' handling here.
		If Err.Number = 68 Then 'MsgBox で対応
            If gintSoundOnOff Then
                glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInquiry, 2)
            End If
			Dim strMsgBox As String = Compatibility.VB6.LoadResString(10005) & Drive1.Drive
            gintResult = MsgBox(strMsgBox, MsgBoxStyle.Exclamation, "Drive1_Change")
			Drive1.Drive = Compatibility.VB6.GetPath
			Dir1.Path = Compatibility.VB6.GetPath
            Err.Clear()
		End If
    End Sub

	'--------------------------------------------------------------------------------
	'   機能　　：ディレクトリが選択されたことを通知する。
	'
	'   説明　　：
	'
	'   備考　　：
	'
	'--------------------------------------------------------------------------------
	Private Sub Dir1_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Dir1.Change

		' Keeps the path label and file list in step with the chosen folder, and saves the folder
		' for the next load.
		On Error Resume Next

		SaveSetting("FR9000 Programmer", "CONFIGURATION", "Directory", Dir1.Path)
		LabChangePath.Text = Dir1.Path
		filSetUpFile.Path = LabChangePath.Text
		filSetUpFile.Refresh()

		On Error GoTo 0

	End Sub

	Private Sub filSetUpFile_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles filSetUpFile.SelectedIndexChanged
		' An index of -1 means nothing is selected, so the last recorded name is kept.
		If filSetUpFile.SelectedIndex >= 0 Then
			strTargetFileName = filSetUpFile.FileName
		End If
	End Sub

	'--------------------------------------------------------------------------------
	'   機能　　：実行ボタンが押されたことを通知する。
	'
	'   説明　　：
	'
	'   備考　　：
	'
	'--------------------------------------------------------------------------------
    Private Sub CmdAction_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdAction.Click
        ' CmdAction is a control array: index 0 deletes and index 1 closes.
        Dim Index As Short = CmdAction.GetIndex(eventSender)
        Dim intSelect As Short

        Select Case Index
            Case 0
                ' Nothing is deleted unless a file is selected and the user confirms with OK.
                If filSetUpFile.SelectedIndex < 0 Then Exit Sub
                strTargetFileName = filSetUpFile.FileName
                If strTargetFileName = "" Then Exit Sub
                If gintSoundOnOff Then
                    glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInquiry, 2)

                End If
                Dim strMsgBox As String
                strMsgBox = Compatibility.VB6.LoadResString(10014) & vbCr & "FileName:" & strTargetFileName

                If MsgBox(strMsgBox, MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "CmdAction_Click") = MsgBoxResult.Cancel Then Exit Sub

                ' Deletes the file using the list's current path and name. If the delete fails, no
                ' message is shown and the selection stays as it was.
                If (oFileControl.blnDelFile(filSetUpFile.Path, filSetUpFile.FileName)) Then
                    If gintSoundOnOff Then
                        glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                    End If
                    strMsgBox = Compatibility.VB6.LoadResString(10013)
                    gintResult = MsgBox(strMsgBox, MsgBoxStyle.Information, "CmdAction_Click")
                    intSelect = filSetUpFile.SelectedIndex
                    filSetUpFile.Refresh()
                    ' After the refresh, the old index is reused if it is still in range. For
                    ' example, with five files, deleting the last one (index 4) leaves four, so
                    ' index 3 is chosen. Deleting index 1 keeps index 1, which is now the next
                    ' file. An emptied list gets -1.
                    If filSetUpFile.Items.Count <= intSelect Then
                        filSetUpFile.SelectedIndex = filSetUpFile.Items.Count - 1
                    Else
                        filSetUpFile.SelectedIndex = intSelect
                    End If
                    strTargetFileName = filSetUpFile.FileName
                End If

            Case 1
                Me.Close()

        End Select
    End Sub

End Class
