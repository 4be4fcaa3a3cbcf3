' Lets the user load a saved memory image from disk into the shared memory map, save the map to
' disk, or open a delete dialog, all through one button array. The constructor picks the file
' filter and extension from gstrRadioSelect, and for selection 1 from byte 1017 of the map.
' Reading first checks the file length, then takes a backup of the map and channel number so that
' a rejected image can be rolled back. Writing stores a 16-bit checksum for every selection except
' 0. Both paths remember the chosen folder in the registry, and cancelling a dialog jumps to a
' handler that sets gintResult to -1.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class frmFileUtility
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		' A form built while DefInstance is creating it, or the first form built for the start-up
		' type, becomes the shared default instance; forms built later leave it unchanged.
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
        ' Places the form 1800 twips below and 2500 twips right of the main menu, converting
        ' through twips because the offsets are given in twips.
        Me.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(modPublic.gfrmMainMenu.Top) + 1800)
        Me.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(modPublic.gfrmMainMenu.Left) + 2500)
        Me.ShowInTaskbar = False
        Me.Text = "FR9000 Programmer-" & Me.Text
        ' gstrColorCode holds a number as text; Val converts it to an OLE colour value.
        Me.BackColor = System.Drawing.ColorTranslator.FromOle(Val(gstrColorCode))

        Me.Height = 259

        Dim w As Short
        Dim d As Short
        Select Case gstrRadioSelect
            Case CStr(0)
                mstrFilter = System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & "(*.7KB)|*.7KB"
                mstrExtend = ".7KB"
            Case CStr(1)
                ' If byte 1017 is neither 1 nor 2, mstrFilter and mstrExtend stay unset and the
                ' dialogs open with no filter.
                Select Case gbytMemoryMap(1017)
                    Case 1
                        mstrFilter = System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & "-KG209(*.9EN)|*.9EN"
                        mstrExtend = ".9EN"
                    Case 2
                        mstrFilter = System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & "-KG208(*.8EN)|*.8EN"
                        mstrExtend = ".8EN"
                End Select
            Case CStr(2)
                mstrFilter = System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & "(*.0B3)|*.0B3"
                mstrExtend = ".0B3"
        End Select


        ' The three buttons take resource strings 1400, 1401 and 1402 in index order.
        For w = 0 To 2
            comReadWrite(w).Text = VB6.LoadResString(1400 + w)
        Next w
        comExit.Text = VB6.LoadResString(1403)
        labTitle.Text = VB6.LoadResString(1404)
	End Sub
#End Region 
#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As frmFileUtility
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As frmFileUtility
		Get
			' Builds the form lazily and builds it again after disposal; the flag makes the
			' constructor adopt the new form as the default.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmFileUtility()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region 
	
	Private mstrTargetFilePath As String
    Private mstrExtend As String
    Private mstrFilter As String
	
	Private Sub frmFileUtility_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
	End Sub
	
	Private Sub comReadWrite_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles comReadWrite.Click
		
		' Index 0 reads, 1 writes and 2 opens the delete dialog modally, then disposes it.
		Dim Index As Short = comReadWrite.GetIndex(eventSender)
		Select Case Index
			Case 0
				Call subFileRead()
			Case 1
				Call subFileWrite()
            Case 2
                Dim frmDelete As New frmFileDelet

                frmDelete.ShowDialog()
                frmDelete.Dispose()

		End Select
        ' Returns the current drive to the application path's drive after whichever action ran.
        Call ChDrive(VB6.GetPath)
		
	End Sub
	
	Private Sub comExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles comExit.Click
		Me.Close()
	End Sub
	
	Private Sub frmFileUtility_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		
	End Sub
	
	Private Sub mnuExit_Click()
		Me.Close()
		
	End Sub
	Public Sub mnuHelp_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Popup
		Call mnuHelp_Click(eventSender, eventArgs)
		
	End Sub
	Public Sub mnuHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Click
		
		' Any failure to open the help file is silently ignored.
		On Error GoTo HelpHandler
		
        Call System.Windows.Forms.Help.ShowHelp(Me, "FR9000_HTMLHelp.chm", HelpNavigator.KeywordIndex, "File Menu")
		
		Exit Sub
HelpHandler:

	End Sub
	
	Private Sub subFileRead()
		
		
		Dim strErrMsg As String
		Dim lngResult As Integer
		Dim lngSpeaker As Integer
		Dim CurFolder As String
		Dim lngVol As Integer
		Dim intMaxCount As Integer
		Dim dblCount As Double
		Dim strMemory As String
		Dim sngC As Single
		Dim intConfMemoryLen As Integer
		Dim typFileInfo As System.IO.FileInfo
		Dim i As Integer
		Dim bytMemoryMap(32768) As Byte
		Dim lngChannelNo As Integer
		With dlgFileReadWrite
			
			.CancelError = True
			.Flags = 4100
            .Filter = mstrFilter
			
            CurFolder = GetSetting("FR9000 Programmer", "CONFIGURATION", "Directory", "C:\Program Files\Dalbeza America Systems\FR9000 Programmer V1.0")

			.InitDir = CurFolder
            .DialogTitle = System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & "-File Open"
			.FileName = ""
			
			On Error GoTo AppErrHnd
			
			.ShowOpen()
			' Splits off the folder, keeping its trailing backslash: for "C:\Data\a.7KB" with
			' title "a.7KB", InStr returns 9, so Mid keeps "C:\Data\".
			mstrTargetFilePath = Mid(.FileName, 1, InStr(.FileName, .FileTitle) - 1)
			
			typFileInfo = New System.IO.FileInfo(dlgFileReadWrite.FileName)
			' A file that is not the family's size (glngMaxLen + 1 bytes: 28608, 2048 or 2560) is
			' refused before the memory map is touched.
			If typFileInfo.Length <> glngMaxLen + 1 Then
				Call MsgBox("Can't open file created with different version software.", MsgBoxStyle.Information, "subFileRead")
				Exit Sub
			End If
			
			' Backs up the map and channel number before loading, so a rejected image can be
			' undone below.
			Dim idx As Long
			lngChannelNo = gintChannelNo
			For idx = 0 To UBound(gbytMemoryMap)
				bytMemoryMap(idx) = gbytMemoryMap(idx)
			Next 
			
            ' If the load reports failure, the flow skips the success message and post-processing
            ' but still saves the folder below.
            If oFileControl.blnGetEEPROMData(mstrTargetFilePath, .FileTitle, gbytMemoryMap, gbytWorkMemoryMap, glngMaxLen) Then
                Select Case gstrRadioSelect
                    Case 0
                        ' For selection 0, byte 19 must lie in 16–47; otherwise the backed-up map
                        ' and channel number are restored and nothing is saved.
                        If gbytMemoryMap(19) < 16 Or gbytMemoryMap(19) >= 48 Then
                            Call MsgBox("Unsupported progam data!", MsgBoxStyle.Information, "subFileRead")
                            gintChannelNo = lngChannelNo
                            For idx = 0 To UBound(gbytMemoryMap)
                                gbytMemoryMap(idx) = bytMemoryMap(idx)
                            Next
                            Exit Sub
                        End If
                        ' If channel status data can't be read from the loaded image, the channel
                        ' number is reset to 0.
                        If blnGetChanStaDat() = False Then
                            gintChannelNo = 0
                        End If
                        gbytMemoryMap(16) = 0
                        gbytMemoryMap(17) = 0
                        ' Byte 101 sets the DSP flag: 0 gives 0, and any other value gives 1.
                        If gbytMemoryMap(101) = 0 Then
                            gintDSPUse = 0
                        Else
                            gintDSPUse = 1
                        End If

                    Case 2
                        If blnGetChanStaDat() = False Then
                            gintChannelNo = 0
                        End If

                        ' Byte 937 chooses the MODEL_IF value for all three gtypRM51BS entries:
                        ' zero gives 21.6, and anything else gives 73.35.
                        If gbytMemoryMap(937) = 0 Then
                            gtypRM51BS(0).MODEL_IF = 21.6
                            gtypRM51BS(1).MODEL_IF = 21.6
                            gtypRM51BS(2).MODEL_IF = 21.6
                        Else
                            gtypRM51BS(0).MODEL_IF = 73.35
                            gtypRM51BS(1).MODEL_IF = 73.35
                            gtypRM51BS(2).MODEL_IF = 73.35
                        End If
                End Select

                If gintSoundOnOff Then
                    glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                End If
                strErrMsg = VB6.LoadResString(10008)

                gintResult = MsgBox(strErrMsg, MsgBoxStyle.Information, "subFileRead")

            End If

            ' The drive letter and folder are stored so the next dialog opens in the same place;
            ' early exits above skip this.
            SaveSetting("FR9000 Programmer", "CONFIGURATION", "Drive", Mid(mstrTargetFilePath, 1, 1))
            SaveSetting("FR9000 Programmer", "CONFIGURATION", "Directory", mstrTargetFilePath)

        End With

        ' Clears the write flag of the loaded family; for selection 1 and on early exits, no flag
        ' changes.
        Select Case gstrRadioSelect
            Case 2
                gbln51BSWriteFlg = False
            Case 0
                gbln71BSWriteFlg = False
        End Select

	    Exit Sub


AppErrHnd:
	    ' With CancelError set, cancelling the dialog raises 32755, which sets gintResult to -1;
	    ' other errors end the read silently.
	    If Err.Number = 32755 Then
		    gintResult = -1
	    End If
    End Sub
    Private Sub subFileWrite()
        Dim strErrMsg As String
        Dim CurFolder As String
        Dim dblCount As Double
        Dim intMaxCount As Double
        Dim dblMemoryLogTotal As Double
        Dim FileName As New VB6.FixedLengthString(12)
        Dim lngResult As Integer
        Dim intChannelNo As Short
        Dim intchecksumoffset As Short

        With dlgFileReadWrite
            .CancelError = True
            .Flags = 4102
            .Filter = mstrFilter
            CurFolder = GetSetting("FR9000 Programmer", "CONFIGURATION", "Directory", "C:\Program Files\Dalbeza America Systems\FR9000 Programmer V1.0")
            .InitDir = CurFolder
            .DialogTitle = System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & "-File Save"
            .FileName = ""

On Error GoTo AppErrHnd

            .ShowSave()


            mstrTargetFilePath = Mid(.FileName, 1, InStr(.FileName, .FileTitle) - 1)
            ' Runs before the checksum, so any bytes it changes are included in the sum.
            Call subLastChannelSet()

            dblMemoryLogTotal = 0
            ' Adds the 1023 little-endian 16-bit words at offsets 0–2045; because the low byte is
            ' below 256, Or acts as addition here.
            If gstrRadioSelect <> 0 Then
                intMaxCount = 2044
                intchecksumoffset = 2046
                For dblCount = 0 To intMaxCount Step 2
                    dblMemoryLogTotal = dblMemoryLogTotal + (CLng(gbytMemoryMap(dblCount)) Or CLng(gbytMemoryMap(dblCount + 1)) * 256)
                Next dblCount
                gbytMemoryMap(intchecksumoffset) = dblMemoryLogTotal And &HFF
                ' Stores bits 8–15 of the total at offset 2047: a total of &H12345 puts &H45 at
                ' 2046, and (&H12345 And &H1000FF00) / 256 = &H23 at 2047.
                gbytMemoryMap(intchecksumoffset + 1) = (dblMemoryLogTotal And &H1000FF00) / 2 ^ 8
            End If

            ' Writes the whole map; only success plays the sound and shows resource string 10010.
            If oFileControl.blnPutBinaryData(mstrTargetFilePath, .FileTitle, gbytMemoryMap) = True Then
                If gintSoundOnOff Then
                    glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
                End If
                strErrMsg = VB6.LoadResString(10010)

                gintResult = MsgBox(strErrMsg, MsgBoxStyle.Information, "CmdAction_Click")

            End If


            ' The folder is remembered whether or not the write succeeded.
            SaveSetting("FR9000 Programmer", "CONFIGURATION", "Drive", Mid(mstrTargetFilePath, 1, 1))
            SaveSetting("FR9000 Programmer", "CONFIGURATION", "Directory", mstrTargetFilePath)

        End With
        Exit Sub
AppErrHnd:
        ' As in subFileRead, cancelling the save dialog sets gintResult to -1, and other errors
        ' are dropped.
        If Err.Number = 32755 Then
            gintResult = -1
        End If
    End Sub
End Class
