Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class frmProgramming
	Inherits System.Windows.Forms.Form

	'**************************************************************************
	'   Module:         frmProgramming(frmProgram.frm)
	'		
	'   Description:    Programming and other function
	'
	'   Date:           06-20-2006
	'
	'   Functions:      New (Form_Load)
	'                   comReadWrite_Click
	'                   comExit_Click
	'                   subFalseControl
	'                   subEnableControl
	'                   blnCommRFormat71BS
	'                   blnComm71BSCompFormat
	'                   blnCommRFormat59KS
	'                   blnComm59KSCompFormat
	'                   blnCommSFormat
	'                   blnCommCompFormat
	'                   blnCommRFormat
	'                   blnCommCommand
	'                   blnSCommData
	'                   blnRCommData
	'                   blnCommStateAnalyze
	'                   bln71BSCheckSum
	'                   bln59KSCheckSum
	'                   usrPortOpen
	'                   usrRePortOpen
	'                   usrPortClose
	'                   Form_Closed
	'**************************************************************************

	'**************************************************************************
	'   Local Constant Declaration
	'**************************************************************************
	Private Const mREPEATCOUNT As Short = 3 'Repeat Send Count to invalid response

	'**************************************************************************
	'   Local Enumeration Declaration
	'**************************************************************************

	Private Enum BAUDRATE_
		BAUDRATE_300 = 300
		BAUDRATE_600 = 600
		BAUDRATE_1200 = 1200
		BAUDRATE_2400 = 2400
		BAUDRATE_4800 = 4800
		BAUDRATE_9600 = 9600
		BAUDRATE_19200 = 19200
		BAUDRATE_38400 = 38400
		BAUDRATE_57600 = 57600
		BAUDRATE_115200 = 115200
	End Enum

	Private Enum ADDRESS_SIZE_
		SIZE_3BYTE = 2
		SIZE_4BYTE = 3
	End Enum

	Private Enum SIZE_
		MAP_59KS = 509
		MAP_6KEN_S = 199
		MAP_6KEN_L = 399
		MAP_51BS = 197
		MAP_71BS = 999
	End Enum

	Private Enum COMMAND_KG209_
		''' <summary>
		''' KG208 and KG209 share the read and delete bytes and differ only in the send command.
		''' </summary>
		MODE_SEND = &HE7
		MODE_READ = &H4C
		MODE_DEL = &H4D
	End Enum

	Private Enum COMMAND_KG208_
		MODE_SEND = &HE6
		MODE_READ = &H4C
		MODE_DEL = &H4D
	End Enum

	Private Enum COMMAND_KG510_
		''' <summary>
		''' MODE_COMP is the same byte as MODE_SEND, so the differential and the full write send the
		''' same command.
		''' </summary>
		MODE_SEND = &H5A
		MODE_READ = &H5C
		MODE_COMP = &H5A
	End Enum

	Private Enum COMMAND_59KS_
		MODE_SEND = &H69
		MODE_READ = &H6A
		MODE_COMP = &H69
	End Enum

	Private Enum COMMAND_71BS_
		MODE_SEND = &H71
		MODE_READ = &H73
		MODE_DATA = &H74
		MODE_COMP = &H71
	End Enum

	''' <summary>
	''' The current value lives in usrErrStatus, which every routine in this form shares. Most send
	''' and receive routines return at once when it is not ERR_NONE, so each top-level step resets
	''' it first. Their Boolean results are mostly True whatever happened, so callers read
	''' usrErrStatus instead.
	''' </summary>
	Private Enum COMM_ERR_
		ERR_NONE = 0 'None of Error
		ERR_BUSY = 1 'Status Error Busy Bit
		ERR_TX = 2 'Status Error Transmit
		ERR_RX = 3 'Status Error Receive
		ERR_STATUS = 4 'Transmit Retry Over
		ERR_RETRY = 5 'Error Retry
		ERR_TIMEOUT = 6 'Timeout Error
		ERR_COMMTIMEOUT = 7 'COMM control Timeout Error
		ERR_TIMEOVER = 8 'Timeout over
		ERR_UNMATCH = 9 'Answerback Error
		ERR_PORTCLOSE = 10 'COMM Port Close
		ERR_USERSTOP = 11 'User Process Stop
		ERR_DATANONE = 12 'Send File Data none
		ERR_OTHER = 13
	End Enum

	'**************************************************************************
	'   Local Variables Declaration
	'**************************************************************************
	Private typCommSet As COMM_SET_
	Private usrErrStatus As COMM_ERR_

	''' <summary>
	''' One received word. COMM_ADDRESS records the address the radio sent, so that after the read
	''' each slot can be checked against its own index.
	''' </summary>
	Private Structure COMM_FORMAT_
		Dim COMM_ADDRESS As Double
		Dim COMM_DATA1 As Byte
		Dim COMM_DATA2 As Byte
	End Structure

	'**HPR004 Add -S
	Private Structure COMM_SET_
		''' <summary>
		''' SET_BAUDRATE, SET_PARITYBIT, SET_SIZE and SET_STOPBIT are joined in that order, with commas,
		''' into MSComm1.Settings on every open.
		''' </summary>
		Dim SET_PORT As String
		Dim SET_BAUDRATE As String
		Dim SET_PARITYBIT As String
		Dim SET_SIZE As String
		Dim SET_STOPBIT As String
		Dim SET_FLOW As String
		Dim SET_TX_WAIT_KG209 As Short 'Transmit Frame Control Wait Time
		' SET_TX_WAIT_KG510 in units of msec
		Dim SET_TX_WAIT_KG510 As Short 'Transmit 1Byte Data Wait Time
		' SET_TX_WAIT_KG509 in units of msec
		Dim SET_TX_WAIT_KG509 As Short 'Transmit 1Byte Data Wait Time
		''' <summary>
		''' Milliseconds waited after the 71BS command frame, once the port has been reopened,
		''' before the first data frame.
		''' </summary>
		Dim SET_TX_WAIT_KG710 As Integer 'Transmit 1Block Data Wait Time
		' SET_RX_WAIT in units of msec (will use with Timer)
		Dim SET_RX_WAIT As Short 'Receive 1Byte Data Wait Time
		' SET_ONCOMM_WAIT in units of msec (will use with Timer)
		Dim SET_ONCOMM_WAIT As Short 'OnComm Wait Time
		' SET_INTERVAL_WAIT in units of msec (will use with Timer)
		Dim SET_INTERVAL_WAIT As Short 'Receive 1Byte Interval Wait Time
		' SET_TX_INTERVAL_WAIT in units of msec (will use with Timer)
		Dim SET_TX_INTERVAL_WAIT As Short 'Transmit 1Byte Interval Wait Time
	End Structure
	'**HPR004 Add -E

#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As frmProgramming
	Private Shared m_InitializingDefInstance As Boolean
	''' <summary>
	''' Creates a new form when none exists or the last one was disposed, so a closed form is never
	''' handed back.
	''' </summary>
	Public Shared Property DefInstance() As frmProgramming
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmProgramming()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmProgramming)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region

	'**************************************************************************
	'   Name:           New (Form_Load)
	'   Description:    Form construction and initial settings
	'		
	'   Arguments:      None
	'   Returns:        None
	'**************************************************************************
	Public Sub New()
		MyBase.New()
		' Registers this instance as DefInstance when DefInstance itself is building it, or when
		' it is the start-up form.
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

		Dim intLoop As Short
		Dim strMessage As String

		' Places the form 1800 twips below and 2500 twips right of the main menu's corner; at 96
		' DPI that is 120 and about 167 pixels.
		Me.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(gfrmMainMenu.Top) + 1800)
		Me.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(gfrmMainMenu.Left) + 2500)
		Me.ShowInTaskbar = False

		' Defaults for every transfer. The baud rate is changed per radio before each transfer;
		' the other settings stay fixed.
		typCommSet.SET_PORT = CStr(gintPort)
		typCommSet.SET_BAUDRATE = CStr(38400)
		typCommSet.SET_PARITYBIT = "n"
		typCommSet.SET_SIZE = "8"
		typCommSet.SET_STOPBIT = "1"
		typCommSet.SET_FLOW = "0"
		typCommSet.SET_TX_WAIT_KG209 = 5
		typCommSet.SET_TX_WAIT_KG510 = 50
		typCommSet.SET_TX_WAIT_KG509 = 50
		typCommSet.SET_TX_WAIT_KG710 = 50
		' SET_RX_WAIT allows 3 s for the first byte of any reply. SET_INTERVAL_WAIT ends a frame
		' after a 30 ms gap between bytes.
		typCommSet.SET_RX_WAIT = 3000
		typCommSet.SET_ONCOMM_WAIT = 30
		typCommSet.SET_INTERVAL_WAIT = 30
		typCommSet.SET_TX_INTERVAL_WAIT = 5

		' The port is opened here so a missing port is reported at once; later steps that find it
		' closed reopen it.
		usrErrStatus = usrPortOpen()
		If usrErrStatus = COMM_ERR_.ERR_PORTCLOSE Then
			If gintSoundOnOff <> 0 Then
				glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrWorning, &H2S)
			End If
			strMessage = LoadResString(10017) & Chr(13) & "PORT : " & typCommSet.SET_PORT
			gintResult = MsgBox(strMessage, MsgBoxStyle.Critical, "Form_Load")
		End If
		Me.Text = "FR9000 Programmer-" & Me.Text
		Me.BackColor = System.Drawing.ColorTranslator.FromOle(Val(gstrColorCode)) 'FSW027
		For intLoop = 0 To 2
			Me.comReadWrite(intLoop).Text = LoadResString(1090 + intLoop)
		Next 'intLoop
		Me.comExit.Text = LoadResString(1093)
		If gstrRadioSelect = "2" Or gstrRadioSelect = "0" Then
			Me.comReadWrite(2).Text = LoadResString(1094)
			Me.ToolTip1.SetToolTip(Me.comReadWrite(1), "Write the changed configuration data to the radio at click")
			Me.ToolTip1.SetToolTip(Me.comReadWrite(2), LoadResString(1094) & " all configuration data to the radio at click")
		End If
		' The delete button is hidden whatever the selection; the retitling above matters only if
		' it is shown again.
		Me.comReadWrite(2).Visible = False
		Me.labTitle.Text = LoadResString(1095) '"Menu"

		' A non-empty gstrPfileName means a write without user input, run from the constructor
		' before the form is shown.
		If gstrPfileName <> "" Then
			'****   write mode  ****
			comReadWrite_Click(Me.comReadWrite(1), New System.EventArgs())
			' The port is closed before End, which stops the process at once without the usual
			' form closing.
			usrErrStatus = usrPortClose()
			End
		End If
	End Sub

	Private Sub frmProgramming_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

	End Sub

	'**************************************************************************
	'   Name:           comReadWrite_Click
	'   Description:    comReadWrite Click Event Procedure
	'		
	'   Arguments:      eventSender As System.Object
	'                   eventArgs As System.EventArgs
	'   Returns:        None
	'**************************************************************************
	Private Sub comReadWrite_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles comReadWrite.Click
		Dim Index As Short = Me.comReadWrite.GetIndex(eventSender)
		Dim bytWork As Byte
		Dim intLoop As Short
		Dim intIMax As Short
		Dim dblLoop As Double
		Dim dblMax As Double
		Dim byteAnswerBuff(80) As Byte
		Dim lngMAPAdd1 As Integer
		Dim lngMAPAdd2 As Integer
		Dim intLoopJ As Integer
		Dim intLoopK As Integer
		Dim intWork As Integer
		Dim varAddress As Object
		Dim varAddress2 As Object
		Dim FWVersion(1) As Byte
		Dim valBuff50 As New VB6.FixedLengthString(12)

		Dim version As System.Version = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version

		' Tag "1" marks a transfer in progress. The waits call DoEvents, so without this guard a
		' second click could start another transfer on the same port while one is running. Every
		' Exit Sub below must set the tag back to "0", or the buttons stay dead.
		If comExit.Tag = "1" Then
			Exit Sub
		Else
			comExit.Tag = "1"
		End If

		Select Case Index
			Case 0 'Reading process mode
				subFalseControl()
				Select Case gstrRadioSelect
					Case 0
						'**HPR004 Add -S
						typCommSet.SET_BAUDRATE = CStr(38400)
						usrErrStatus = usrRePortOpen()
						'**HPR004 Add -E
						If blnCommRFormat71BS(3, byteAnswerBuff, &H73S) Then
							' The read map is updated only when the whole read succeeded, and
							' gbln71BSWriteFlg then marks it as matching the radio.
							If usrErrStatus = COMM_ERR_.ERR_NONE Then
								dblMax = UBound(gbytMemoryMap) - 1
								For dblLoop = 0 To dblMax
									gbytReadMemoryMap(dblLoop) = gbytMemoryMap(dblLoop) 'Write Memory Key Map
								Next 'dblLoop
								'**HPR004 Add
								gbln71BSWriteFlg = True
								'**HPR004 Add
							End If
						End If
					Case 1
						' Both values of byte 1017 use the same read command with 3-byte frames.
						' Any other value skips the read and leaves gblnResult as it was.
						If gbytMemoryMap(1017) = 2 Then '* 6kenL
							gblnResult = blnCommRFormat(2, (COMMAND_KG208_.MODE_READ))
						ElseIf gbytMemoryMap(1017) = 1 Then '* 6kenS
							gblnResult = blnCommRFormat(2, (COMMAND_KG208_.MODE_READ))
						End If

						If gblnResult = True Then
							If blnGetChanStaDat() = False Then
								gintChannelNo = 1
							End If
						End If
					Case 2
						' Selection 2 uses 9600 baud for read, write and delete. Selection 0 reads
						' and writes at 38400.
						typCommSet.SET_BAUDRATE = CStr(9600)
						usrErrStatus = usrRePortOpen()
						If blnCommRFormat(3, (COMMAND_KG510_.MODE_READ)) Then
							If usrErrStatus = COMM_ERR_.ERR_NONE Then
								For dblLoop = 0 To UBound(gbytMemoryMap)
									gbytReadMemoryMap(dblLoop) = gbytMemoryMap(dblLoop) 'Write Memory Key Map
								Next 'dblLoop
								gbln51BSWriteFlg = True

								If blnGetChanStaDat() = False Then
									gintChannelNo = 1
								End If

								If gbytMemoryMap(937) = 0 Then
									gtypRM51BS(0).MODEL_IF = 21.6
									gtypRM51BS(1).MODEL_IF = 21.6
									gtypRM51BS(2).MODEL_IF = 21.6
								Else
									gtypRM51BS(0).MODEL_IF = 73.35
									gtypRM51BS(1).MODEL_IF = 73.35
									gtypRM51BS(2).MODEL_IF = 73.35
								End If
							End If
						End If
				End Select 'gstrRadioSelect

				If gstrRadioSelect = "0" Then
					' Byte 18 of the working map is cleared after the read; gbytReadMemoryMap
					' keeps the value read.
					gbytMemoryMap(18) = 0
				End If
				gblnResult = blnCommStateAnalyze()
				subEnableControl()
			Case 1 'Send process mode
				Call subLastChannelSet()

				If blnChanCheck() = False Then
					subEnableControl()
					comExit.Tag = "0"
					Exit Sub
				End If
				If gstrRadioSelect <> "0" Then
					If blnWriteCheck() = False Then
						subEnableControl()
						comExit.Tag = "0"
						Exit Sub
					End If
				End If
				If gstrRadioSelect = "0" Then
					' For selection 0, firmware version bytes 16-17 go out as 0 and byte 18 as 1.
					' The user's values are saved here and put back after the write, whether or
					' not it succeeded.
					FWVersion(0) = gbytMemoryMap(16) 'Firmware Version
					FWVersion(1) = gbytMemoryMap(17)
					bytWork = gbytMemoryMap(18)
					gbytMemoryMap(16) = 0
					gbytMemoryMap(17) = 0
					gbytMemoryMap(18) = 1
				End If
				subFalseControl()
				Select Case gstrRadioSelect
					Case 0
						'**HPR004 Add -S
						typCommSet.SET_BAUDRATE = CStr(38400)
						usrErrStatus = usrRePortOpen()
						' The channel count sits at bytes 0x70-0x71, high byte first, and each
						' channel takes 48 bytes after MAP_ADDRESS_.ChannlDataByte71. So 10
						' channels make lngMAPAdd1 480 bytes more than that offset.
						varAddress = gbytMemoryMap(&H70) * 256 + gbytMemoryMap(&H71)
						varAddress2 = varAddress * 48 + MAP_ADDRESS_.ChannlDataByte71
						lngMAPAdd1 = CInt(varAddress2)
						'**HPR004 Add -E
						gblnResult = bln71BSCheckSum(lngMAPAdd1, lngMAPAdd2)
						' lngMAPAdd2 is still 0 here, which bln71BSCheckSum requires because it
						' adds onto it.
						If blnComm71BSCompFormat(1, lngMAPAdd1, lngMAPAdd2, &H71S) Then
							If usrErrStatus = COMM_ERR_.ERR_NONE Then
								For dblLoop = 0 To UBound(gbytMemoryMap)
									gbytReadMemoryMap(dblLoop) = gbytMemoryMap(dblLoop) 'Write Memory Key Map
								Next 'dblLoop
								'**HPR004 Add
								gbln71BSWriteFlg = True
								'**HPR004 Add
								' changed to allow programming even if memory mapped files match
							ElseIf usrErrStatus <> COMM_ERR_.ERR_COMMTIMEOUT Then
								gbln71BSWriteFlg = False
							End If
						End If
					Case 1
						' The upper four bits of byte 849 are cleared before every write.
						gbytMemoryMap(849) = gbytMemoryMap(849) And &HFS
						If gbytMemoryMap(1017) = 2 Then '* 6kenL
							gblnResult = blnCommSFormat(2, (COMMAND_KG208_.MODE_SEND))
						ElseIf (gbytMemoryMap(1017) = 1) Then '* 6kenS
							gblnResult = blnCommSFormat(2, (COMMAND_KG209_.MODE_SEND))
						End If

					Case 2
						typCommSet.SET_BAUDRATE = CStr(9600)
						usrErrStatus = usrRePortOpen()

						' Added routine to copy firmware version number
						' only for programming
						valBuff50.Value = VB.Left("p-kgprg " & version.Major & "." & version.Minor & "." & version.Build & "            ", 12)
						' Bytes 2016-2027 get "p-kgprg " followed by the program version, cut or
						' space-padded to 12 characters. Example: version 1.0.5 gives "p-kgprg
						' 1.0.", because the string is 13 characters long before the cut.
						intLoopJ = 2016
						intLoopK = 1
						Do
							gbytMemoryMap(intLoopJ) = Asc(Mid(valBuff50.Value, intLoopK, 1))
							If intLoopK > Len(valBuff50.Value) Then Exit Do
							intLoopJ = intLoopJ + 1
							intLoopK = intLoopK + 1
						Loop While intLoopK <= 12

						gbytMemoryMap(849) = gbytMemoryMap(849) And &HFS
						If blnCommCompFormat(3, (COMMAND_KG510_.MODE_SEND)) Then
							If usrErrStatus = COMM_ERR_.ERR_NONE Then
								For dblLoop = 0 To UBound(gbytMemoryMap)
									gbytReadMemoryMap(dblLoop) = gbytMemoryMap(dblLoop) 'Write Memory Key Map
								Next 'dblLoop
								gbln51BSWriteFlg = True
								' changed to allow 6KLS programming even if memory mapped files match
							ElseIf usrErrStatus <> COMM_ERR_.ERR_COMMTIMEOUT Then
								' A comm timeout keeps gbln51BSWriteFlg. Any other failure clears
								' it, and blnCommCompFormat then sends every word on the next
								' write, not only the changed ones.
								gbln51BSWriteFlg = False
							End If
						Else
							' If the write fails, byte 849 is restored from the read copy, so its
							' upper bits survive a failed write.
							gbytMemoryMap(849) = gbytReadMemoryMap(849)
						End If
				End Select 'gstrRadioSelect
				' This runs after the copy into gbytReadMemoryMap. The read copy therefore keeps
				' the transmitted 0, 0, 1 in bytes 16-18, while the working map gets the user's
				' values back.
				If gstrRadioSelect = "0" Then
					gbytMemoryMap(16) = FWVersion(0) ' Firmware Version
					gbytMemoryMap(17) = FWVersion(1)
					gbytMemoryMap(18) = bytWork 'Restore Scan Thresh 2
				End If
				gblnResult = blnCommStateAnalyze()
				subEnableControl()

			Case 2 'Deleting process mode
				'****   check write condition   ****
				If CDbl(gstrRadioSelect) <> 1 Then
					' Delete runs the same checks as a write for selections 0 and 2; selection 1
					' skips them.
					Call subLastChannelSet()
					If blnChanCheck() = False And gstrRadioSelect = "2" Then
						subEnableControl()
						comExit.Tag = "0"
						Exit Sub
					End If
					If blnChanCheck() = False And gstrRadioSelect = "0" Then
						subEnableControl()
						comExit.Tag = "0"
						Exit Sub
					End If
					If blnWriteCheck() = False Then
						subEnableControl()
						comExit.Tag = "0"
						Exit Sub
					End If
				End If

				subFalseControl()
				Select Case gstrRadioSelect
					Case 0
						typCommSet.SET_BAUDRATE = CStr(9600)
						usrErrStatus = usrRePortOpen()
						' Bytes 64-65 go out as 0 and are restored from the read copy only if the
						' write fails.
						gbytMemoryMap(64) = 0
						gbytMemoryMap(65) = 0
						' lngMAPAdd1 and lngMAPAdd2 are outputs here: bln59KSCheckSum sets both
						' the byte count and the word sum.
						gblnResult = bln59KSCheckSum(lngMAPAdd1, lngMAPAdd2)
						' intWriteFlag 1 takes the full-write branch, so every word up to
						' lngMAPAdd1 is sent.
						If blnComm59KSCompFormat(1, lngMAPAdd1, lngMAPAdd2, &H69S) Then
							If usrErrStatus = COMM_ERR_.ERR_NONE Then
								For dblLoop = 0 To UBound(gbytMemoryMap)
									gbytReadMemoryMap(dblLoop) = gbytMemoryMap(dblLoop) 'Write Memory Key Map
								Next 'dblLoop
								gbln59KSWriteFlg = True
								' changed to allow 59KS-1 programming even if the memory mapped files match
							ElseIf usrErrStatus <> COMM_ERR_.ERR_COMMTIMEOUT Then
								' As for selection 2: only a non-timeout failure clears the flag,
								' and a cleared flag makes blnComm59KSCompFormat's compare
								' branches send every word.
								gbln59KSWriteFlg = False
							End If
						Else
							gbytMemoryMap(64) = gbytReadMemoryMap(64)
							gbytMemoryMap(65) = gbytReadMemoryMap(65)
						End If
					Case 1
						If gbytMemoryMap(1017) = 2 Then '* 6kenL
							gblnResult = blnCommCommand((COMMAND_KG209_.MODE_DEL))
						ElseIf (gbytMemoryMap(1017)) = (1) Then '* 6kenS
							gblnResult = blnCommCommand((COMMAND_KG209_.MODE_DEL))
						End If
					Case 2

						typCommSet.SET_BAUDRATE = CStr(9600)
						usrErrStatus = usrRePortOpen()

						' Added routine to copy firmware version number
						' only for programming
						valBuff50.Value = VB.Left("p-kgprg " & version.Major & "." & version.Minor & "." & version.Build & "            ", 12)
						intLoopJ = 2016
						intLoopK = 1
						Do
							gbytMemoryMap(intLoopJ) = Asc(Mid(valBuff50.Value, intLoopK, 1))
							If intLoopK > Len(valBuff50.Value) Then Exit Do
							intLoopJ = intLoopJ + 1
							intLoopK = intLoopK + 1
						Loop While intLoopK <= 12

						gbytMemoryMap(849) = gbytMemoryMap(849) And &HFS

						'Delete All Channel Date
						lngMAPAdd2 = 0
						' For an odd intIMax, the last word (bytes intIMax - 1 and intIMax) gets
						' the 16-bit sum of all earlier words read low byte first, and the sum is
						' stored low byte first. Example: intIMax 1023 sums the words at 0 to 1020
						' and stores the result at 1022-1023; a sum of 0x12345 stores 45 23.
						intIMax = Int(glngMaxLen)
						For intLoop = 0 To intIMax - 2 Step 2
							lngMAPAdd2 = lngMAPAdd2 + (gbytMemoryMap(intLoop) Or gbytMemoryMap(intLoop + 1) * 256&)
						Next 'intLoop
						gbytMemoryMap(intLoop) = CByte(lngMAPAdd2 And &HFF)
						intWork = lngMAPAdd2 Mod &H10000
						gbytMemoryMap(intLoop + 1) = (intWork And &HFF00S) / &H100 'Checksum Adding
						' Unlike the write, delete always sends every word through blnCommSFormat,
						' not only the changed ones.
						If blnCommSFormat(3, (COMMAND_KG510_.MODE_SEND)) Then
							If usrErrStatus = COMM_ERR_.ERR_NONE Then
								For dblLoop = 0 To UBound(gbytMemoryMap)
									gbytReadMemoryMap(dblLoop) = gbytMemoryMap(dblLoop) 'Write Memory Key Map
								Next 'dblLoop
								gbln51BSWriteFlg = True
								' changed to allow 6KLS programming even if memory mapped files match
							ElseIf usrErrStatus <> COMM_ERR_.ERR_COMMTIMEOUT Then
								gbln51BSWriteFlg = False
							End If
						Else
							gbytMemoryMap(849) = gbytReadMemoryMap(849)
						End If

				End Select 'gstrRadioSelect

				gblnResult = blnCommStateAnalyze()
				subEnableControl()
		End Select 'Index
		comExit.Tag = "0"
	End Sub

	'**************************************************************************
	'   Name:           comExit_Click
	'   Description:    comExit Click Event Procedure
	'		
	'   Arguments:      eventSender As System.Object
	'                   eventArgs As System.EventArgs
	'   Returns:        None
	'**************************************************************************
	Private Sub comExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles comExit.Click
		' While a transfer runs, Exit only sets ERR_USERSTOP. The transfer loops see that
		' usrErrStatus is no longer ERR_NONE and stop, and the port stays open. Only when the form
		' is idle does Exit close the port and the form.
		If comExit.Tag = "1" Then
			usrErrStatus = COMM_ERR_.ERR_USERSTOP
		Else
			usrErrStatus = usrPortClose()
			Me.Close()
		End If
	End Sub

	'**************************************************************************
	'   Name:           subFalseControl
	'   Description:    Control Enabled at Falsed proc
	'		
	'   Arguments:      None
	'   Returns:        None
	'**************************************************************************
	Private Sub subFalseControl()
		' While a transfer runs, Exit turns into the stop button (text 1096) and read and write
		' are disabled; comExit.Tag guards against any other clicks.
		Me.comExit.Text = LoadResString(1096)
		Me.prbProcessRate.Value = 0
		Me.prbProcessRate.Visible = True
		Me.labRate(0).Visible = True
		Me.labRate(1).Visible = True
		Me.comReadWrite(0).Enabled = False
		Me.comReadWrite(1).Enabled = False
	End Sub

	'**************************************************************************
	'   Name:           subEnableControl
	'   Description:    Control Enable proc
	'		
	'   Arguments:      None
	'   Returns:        None
	'**************************************************************************
	Private Sub subEnableControl()
		' Undoes subFalseControl. Callers must also reset comExit.Tag.
		Me.comExit.Text = LoadResString(1093)
		Me.prbProcessRate.Value = 0
		Me.prbProcessRate.Visible = False
		Me.labRate(0).Visible = False
		Me.labRate(1).Visible = False
		Me.comReadWrite(0).Enabled = True
		Me.comReadWrite(1).Enabled = True
	End Sub

	'**************************************************************************
	'   Name:           blnCommRFormat71BS
	'   Description:    Receiving Command Control (Read) for 71BS
	'		
	'   Arguments:      intAdderByte As Integer (Received Address Byte Count)
	'                   bytAnswerBuff() As Byte (Received Data)
	'                   bytRCommand As Byte(Receive Command)
	'   Returns:        true (Successful Receive) / false (Timeout or else Error)
	'**************************************************************************
	Private Function blnCommRFormat71BS(ByVal intAdderByte As Integer, ByRef bytAnswerBuff() As Byte, ByVal bytRCommand As Byte) As Boolean
		' Reads the whole 71BS memory: a read command at the current port setting, then data
		' frames into bytReadData, then a copy of 28607 bytes into gbytMemoryMap. gbytMemoryMap
		' must hold at least indexes 0 to 28606.
		Dim bytReadBuff(80) As Byte
		Dim bytReadData(28607) As Byte
		Dim intCount As Integer
		Dim intLoop As Integer
		Dim intLoop2 As Integer
		Dim lngStartAddress As Integer
		Dim lngEndAddress As Integer
		Dim intWork As Integer
		Dim bytFWver(16) As Byte

		'**HPR004 Add -S
		usrErrStatus = COMM_ERR_.ERR_NONE
		If MSComm1.PortOpen = False Then
			usrErrStatus = usrPortOpen()
			If (MSComm1.PortOpen = False) Then
				Return False
			End If
		End If
		'**HPR004 Add -E

		lngEndAddress = 28606
		' lngStartAddress stays 28606 and bounds the copy into gbytMemoryMap. lngEndAddress is
		' reused below for the size the radio reports.
		lngStartAddress = 28606

		For intLoop = 0 To lngEndAddress
			bytReadData(intLoop) = 0
		Next 'intLoop
		' The reply carries the data size in bytes 3 and 4, high byte first, and ten bytes of
		' firmware version starting at byte 5. Example: 12 34 gives 4660 bytes.
		gblnResult = blnComm71BSReadCommand(bytRCommand, bytAnswerBuff, 3)
		' First radio responds frame size
		intWork = CInt(bytAnswerBuff(3)) * &H100 + bytAnswerBuff(4)

		For intLoop = 0 To 9
			bytFWver(intLoop) = bytAnswerBuff(intLoop + 5) ' contains EP firmware version
		Next

		If usrErrStatus = COMM_ERR_.ERR_NONE Then
			'**HPR004 Add -S
			typCommSet.SET_BAUDRATE = CStr(38400)
			' The port is closed and reopened at 38400 before the data frames, and usrRePortOpen's
			' result replaces usrErrStatus.
			usrErrStatus = usrRePortOpen()
			'**HPR004 Add -E
			gblnResult = blnRCommData71BS(bytReadBuff, bytReadData, intWork)
		End If

		MSComm1.InBufferCount = CShort(0) 'Delete Buffer
		MSComm1.OutBufferCount = CShort(0) 'Delete Buffer

		' The buffers are emptied before this check, so a failed read leaves nothing queued for
		' the next command.
		If usrErrStatus <> COMM_ERR_.ERR_NONE Then
			blnCommRFormat71BS = False
			Exit Function
		End If

		lngEndAddress = intWork - 1
		For intLoop = 0 To lngEndAddress

		Next 'intLoop

		' A map whose byte 18 is 0 or 0x81 is rejected with this message before anything is copied
		' into gbytMemoryMap or gbytFirmware.
		If bytReadData(18) = &H0 Or bytReadData(18) = &H81 Then
			MsgBox("71MD, 71FS or 71CS firmware is required.", MsgBoxStyle.Information, "blnCommRFormat71BS")
			Return False
		End If

		intLoop2 = 0
		For intCount = 0 To 9
			gbytFirmware(intCount) = bytFWver(intCount)
		Next intCount

		For intLoop = 0 To lngStartAddress
			gbytMemoryMap(intLoop) = bytReadData(intLoop) 'Write Memory Key Map
		Next 'intLoop

		' temporary flag until fix EP version used in sDriver.dll is provided
		If gbytMemoryMap(101) = 0 Then
			' totally for read_only
			gintDSPUse = 0
		Else
			gintDSPUse = 1
		End If

		' For selection 0 this clears the displayed channel text, so no text from an earlier map
		' remains.
		blnClearChanPara()
		blnCommRFormat71BS = True
	End Function
	'**************************************************************************
	'   Name:           blnComm71BSReadCommand
	'   Description:    Sending Read Command to 71BS
	'		
	'   Arguments:      bytCommand As Byte (Sent Command)
	'                   bytAnswerBuff() As Byte (Answerback(Linkage Data))
	'                   intByteCount As Integer (Data Count)
	'   Returns:        true (No Error of Communication data)
	'                   false (Error)
	'**************************************************************************
	' Added version number reading to firmware
	'
	Private Function blnComm71BSReadCommand(ByVal bytCommand As Byte, ByRef bytAnswerBuff() As Byte, ByVal intByteCount As Integer) As Boolean
		' Sends the two-byte frame [command, 1] plus its BCC, for example 73 01 8C. Any error is
		' retried, up to three attempts. The function returns True even after three failures;
		' usrErrStatus holds the outcome.
		Dim intLoopJ As Integer
		Dim intCount As Integer

		Dim bytSendBuff(80) As Byte

		'**HPR004 Add
		If usrErrStatus <> COMM_ERR_.ERR_NONE Then
			Return False
		End If
		'**HPR004 Add

		For intCount = 3 To 1 Step -1 'FSW026

			usrErrStatus = COMM_ERR_.ERR_NONE

			' Clears 80 bytes of the answer buffer on each attempt, so bytAnswerBuff must have at
			' least 80 elements.
			For intLoopJ = 0 To 79
				bytAnswerBuff(intLoopJ) = 0
			Next 'intLoopJ

			bytSendBuff(0) = bytCommand
			bytSendBuff(1) = 1

			gblnResult = blnSCommData(bytSendBuff, bytAnswerBuff, 2)

			If usrErrStatus = COMM_ERR_.ERR_NONE Then
				Exit For
			End If
		Next 'intCount

		blnComm71BSReadCommand = True

	End Function

	'**************************************************************************
	'   Name:           blnRCommData71BS
	'   Description:    Receiving Data from 71BS to PC
	'		
	'   Arguments:      bytReadBuff() As Byte(Receive Buffer One[Format Data])
	'                   usrReadData() As Byte(Receive Buffer Two[Receive Data])
	'                   intReadDataSize As Integer   (Receive Data Size)
	'   Returns:        true (Successful Receive) / false (Retry Over)
	'**************************************************************************
	Private Function blnRCommData71BS(ByRef bytReadBuff() As Byte, ByRef usrReadData() As Byte, ByVal intReadDataSize As Integer) As Boolean
		' Reads 71BS data frames until the end frame, a timeout or another error. Each frame is
		' laid out as: byte 0 tag, byte 1 length L, bytes 2-3 start address high byte first, bytes
		' 4 to L data, byte L + 1 BCC. The end frame has address FF FF and carries a 16-bit
		' checksum of all data in bytes 4-5.
		On Error GoTo ErrHand
		Dim bytBCC1 As Byte
		Dim bytBCC2 As Byte
		Dim bytOutput(0) As Byte
		Dim dblWork As Double
		Dim intWork2 As Integer
		Dim intByteCount As Integer
		Dim intWork As Integer
		Dim intLoop As Integer
		Dim intLoop2 As Integer
		Dim intCount As Integer
		Dim lngWork As Long
		Dim lngWork2 As Long
		Dim bytAnswer(80) As Byte
		Dim varBuff As Object

		If usrErrStatus <> COMM_ERR_.ERR_NONE Then Exit Function
		Err.Clear()

		' Loop reads the data a frame at a time.
		intByteCount = 80 ' max size of a data receipt frame from 71BS

		For intLoop = 0 To intByteCount - 1
			bytReadBuff(intLoop) = 0 'Read Buffer Clear
		Next 'intLoop

		dblWork = 0
		intWork2 = 0
		lngWork = 0

		'Loops to read all data from 71BS
		Do Until usrErrStatus <> COMM_ERR_.ERR_NONE

			' Each time we do a read, reset the read index to zero
			intCount = 0

			tmrWait.Interval = typCommSet.SET_RX_WAIT
			tmrWait.Enabled = True 'Late used
			Do While tmrWait.Enabled = True
				If MSComm1.InBufferCount <> 0 Then
					tmrWait.Enabled = False
					Exit Do
				End If
				System.Windows.Forms.Application.DoEvents()
			Loop

			'Stop the Timer and Read the buffer data from the com port.
			If MSComm1.InBufferCount <> 0 And usrErrStatus = COMM_ERR_.ERR_NONE Then

				'read as many bytes in memory as in the input buffer
				Do While MSComm1.InBufferCount <> 0

					varBuff = MSComm1.Input
					bytReadBuff(intCount) = varBuff(0)

					'** Total Byte Count + 1 (non byte error buffers) Checksum Data
					intCount = intCount + 1

					' Once byte 1 is known, the frame is complete when L + 2 bytes are in.
					' Leftover bytes stay queued for the next frame.
					If (1 < intCount) AndAlso (bytReadBuff(1) + 1) < intCount Then
						tmrWait.Enabled = False
						Exit Do
					End If
					' Stops at 81 bytes, so bytReadBuff, sized 0 to 80, is never overrun.
					If intByteCount < intCount Then Exit Do '** Endless Loop when bytReadBuff(1)=4
					tmrWait.Interval = typCommSet.SET_INTERVAL_WAIT
					tmrWait.Enabled = True
					Do While tmrWait.Enabled = True
						If MSComm1.InBufferCount <> 0 Then
							tmrWait.Enabled = False
							Exit Do
						End If
						System.Windows.Forms.Application.DoEvents()
					Loop
				Loop

				'Check the Answer Back to use the BCC Checksums and Check the answer and reply with 2 bytes

				intWork = 0
				' This uses the same BCC rule as blnSCommData: bytes 0 to L plus the BCC at L + 1
				' must add to 0 modulo 256. A mismatch is reported to the radio as status 0x63
				' rather than ending the read.
				For intLoop2 = 0 To bytReadBuff(1)
					intWork = intWork + bytReadBuff(intLoop2)
				Next 'intLoop2
				intLoop2 = intWork And &HFF
				If intLoop2 = 0 Then
					bytBCC1 = 0
				Else
					bytBCC1 = 256 - intLoop2
				End If
				bytBCC2 = bytReadBuff(bytReadBuff(1) + 1)
				If bytBCC2 <> bytBCC1 Then
					bytAnswer(2) = &H63
				Else
					bytAnswer(2) = 0
				End If
				If bytAnswer(2) = 0 Then
					'Data was read successfully, so calculate the checksum
					If bytReadBuff(2) = &HFF And bytReadBuff(3) = &HFF Then
						'Loop for calculating 2-byte checksum
						For intLoop = 0 To intReadDataSize - 1
							lngWork2 = usrReadData(intLoop)
							lngWork = lngWork + lngWork2
						Next 'intLoop

						' The expected value is 0x10000 minus the low 16 bits of the byte sum,
						' compared with bytes 4-5, high byte first. Example: data summing to
						' 0x21234 gives 0xEDCC. A mismatch is sent back as status 3.
						lngWork = &H10000& - (lngWork And &HFFFF&)

						lngWork2 = CLng(bytReadBuff(4)) * &H100 + bytReadBuff(5)

						If lngWork = lngWork2 Then
							bytAnswer(2) = 0 'Good
						Else
							bytAnswer(2) = 3 'CheckSum Error
						End If
					End If
				End If
				' The acknowledgement is four bytes: the received tag, length 2, the status (0
				' good, 0x63 BCC error, 3 checksum error) and its BCC. Example: tag 74 with status
				' 0 gives 74 02 00 8A. The bytes go out one per Output call.
				bytAnswer(0) = bytReadBuff(0)
				bytAnswer(1) = 2
				intWork = 0
				For intLoop2 = 0 To 2
					intWork = intWork + bytAnswer(intLoop2)
				Next 'intLoop2
				intLoop2 = intWork And &HFF
				If intLoop2 = 0 Then
					bytAnswer(3) = 0
				Else
					bytAnswer(3) = 256 - intLoop2
				End If

				'Send frame to 71BS to confirm reception of data
				For intLoop = 0 To 3
					bytOutput(0) = bytAnswer(intLoop)
					MSComm1.Output = bytOutput 'Answer Latch
				Next 'intLoop

				'Terminate the loop reading from the 71BS when all data has been sent
				If bytReadBuff(2) = &HFF And bytReadBuff(3) = &HFF Then
					' The end frame has already been acknowledged like the others when the loop
					' ends here.
					Exit Do
				End If
				' A data frame holds L - 3 bytes, copied from its start address onward; a full
				' frame with L = 0x43 carries 64 bytes. Frames starting beyond intReadDataSize are
				' acknowledged but dropped.
				dblWork = CDbl(bytReadBuff(2)) * &H100 + CDbl(bytReadBuff(3))
				If dblWork <= intReadDataSize Then
					For intLoop = 0 To bytReadBuff(1) - 4
						usrReadData(CInt(dblWork)) = bytReadBuff(4 + intLoop) 'Copy Read Data
						dblWork = dblWork + 1
					Next 'intLoop

					'Display progress of read
					If (intReadDataSize > dblWork) Then
						' Progress is the share received so far. Example: 499 bytes of 1000 gives
						' 100 / (1000 / 500) = 50.
						Me.prbProcessRate.Value = 100 / (intReadDataSize / (dblWork + 1))
					Else
						Me.prbProcessRate.Value = 100
					End If

				End If

			ElseIf usrErrStatus = COMM_ERR_.ERR_NONE Then
				' If no byte arrives within SET_RX_WAIT, the loop ends with ERR_TIMEOUT, and
				' blnCommRFormat71BS then returns False.
				usrErrStatus = COMM_ERR_.ERR_TIMEOUT
			End If
		Loop

		blnRCommData71BS = True
		Exit Function


ErrHand:
		' The error message is shown and ERR_OTHER ends the read; the function then returns False.
		gblnResult = blnCommErrAnalyze(CShort(Err.Number))
		usrErrStatus = COMM_ERR_.ERR_OTHER
	End Function
	'**************************************************************************
	'   Name:           blnComm71BSCompFormat
	'   Description:    Data Support Routine (Special Program for 71BS)
	'		
	'   Arguments:      intWriteFlag As Integer (write Start Address)
	'                   lngDataSize As Long
	'                   lngSum As Long
	'                   bytSCommand As Byte
	'   Returns:        true (No Error of Communication Routine)
	'                   false (Error)
	'**************************************************************************
	Private Function blnComm71BSCompFormat(ByVal intWriteFlag As Integer, ByVal lngDataSize As Long, ByVal lngSum As Long, ByVal bytSCommand As Byte) As Boolean
		' Writes lngDataSize bytes of gbytMemoryMap from address 0: a command frame, then data
		' frames at 38400 baud, then an end frame carrying lngSum. Every frame goes through
		' blnSCommData, which appends the BCC and checks the reply.
		Dim bytBCC1(2) As Byte
		Dim bytBCC2(2) As Byte
		Dim intLoop As Integer
		Dim lngBuffCount As Long
		Dim lngWork As Long
		Dim lngWork1 As Long
		Dim bytOutput(80) As Byte
		Dim bytRead(80) As Byte
		' variables for debug use
		Dim intFileNo As Integer
		Dim strStartDate As String
		Dim strEndDate As String

		'   This routine logs the process to "p-kgprg.out" when debug is enabled.
		If gintdebpara1 = 1 Then
			' Logging runs only when gintdebpara1 = 1. Every PrintLine below is under the same
			' test because intFileNo is opened only then. The file is appended in the current
			' directory.
			intFileNo = FreeFile()
			FileOpen(intFileNo, "p-kgprg.out", OpenMode.Append, OpenAccess.Default, OpenShare.Shared)
			strStartDate = VB6.Format(Today, "yyyy-mm-dd")
			strEndDate = VB6.Format(TimeOfDay, "h:nn:ss")
			PrintLine(intFileNo, "Start of blnComm71BSCompFormat:  " & strStartDate, SPC(1), strEndDate)
		End If

		'Begin send frame to 71BS

		usrErrStatus = COMM_ERR_.ERR_NONE

		'**HPR004 Add -S
		If MSComm1.PortOpen = False Then
			usrErrStatus = usrPortOpen()
			If (MSComm1.PortOpen = False) Then
				Return False
			End If
		End If
		'**HPR004 Add -E

		If gintdebpara1 = 1 Then
			PrintLine(intFileNo, "lngBuffCount=" & lngWork)
		End If

		bytOutput(0) = bytSCommand
		bytOutput(1) = 3
		' The command carries the last address, lngDataSize - 1, high byte first. Example: 1000
		' bytes gives 03 E7. The &H100FF00 mask yields the high byte for sizes up to 65536.
		bytOutput(2) = ((lngDataSize - 1) And &H100FF00&) / &H100
		bytOutput(3) = (lngDataSize - 1) And &HFF&

		If gintdebpara1 = 1 Then
			PrintLine(intFileNo, "Send Write Command:  Send=" & Hex(bytOutput(0)), SPC(1), Hex(bytOutput(1)), SPC(1), Hex(bytOutput(2)), SPC(1), Hex(bytOutput(3)), SPC(1), Hex(bytOutput(4)))
		End If
		gblnResult = blnSCommData(bytOutput, bytRead, 4)

		'**HPR004 Add -S
		If usrErrStatus = COMM_ERR_.ERR_NONE Then
			' Data frames always go out at 38400. The port is reopened and SET_TX_WAIT_KG710 ms
			' (50 by default) pass before the first frame.
			typCommSet.SET_BAUDRATE = CStr(38400)
			usrErrStatus = usrRePortOpen()
			tmrWait.Interval = typCommSet.SET_TX_WAIT_KG710
			tmrWait.Enabled = True
			Do While tmrWait.Enabled = True
				System.Windows.Forms.Application.DoEvents()
			Loop

			lngBuffCount = 0

			Do Until lngBuffCount >= lngDataSize

				bytOutput(0) = &H74
				' A frame holds at most 64 data bytes: length 0x43 is 3 header bytes plus 64. When
				' 63 or fewer bytes remain, the length is 3 plus the rest; for example, 10 left
				' gives 0x0D.
				If (lngDataSize - lngBuffCount) > &H3F Then
					bytOutput(1) = &H43
				Else
					bytOutput(1) = CByte(3 + (lngDataSize - lngBuffCount))
				End If
				bytOutput(2) = (lngBuffCount And &H100FF00&) / &H100
				bytOutput(3) = lngBuffCount And &HFF&
				' Copies length - 3 bytes and advances lngBuffCount, so the next frame's address
				' starts where this one ended.
				For intLoop = 1 To bytOutput(1) - 3
					bytOutput(intLoop + 3) = gbytMemoryMap(lngBuffCount)
					lngBuffCount = lngBuffCount + 1
				Next 'intLoop

				If gintdebpara1 = 1 Then
					PrintLine(intFileNo, "Tag, Size=" & Hex(bytOutput(0)), SPC(1), Hex(bytOutput(1)), SPC(2), "byte address=" & Hex(bytOutput(2)), SPC(1), Hex(bytOutput(3)), SPC(2), "Send=" & Hex(bytOutput(4)), SPC(1), Hex(bytOutput(5)), SPC(1), Hex(bytOutput(6)), SPC(1), Hex(bytOutput(7)))
				End If
				' The send count is length + 1, covering tag, length, address and data;
				' blnSCommData appends the BCC. A full frame is 68 bytes plus the BCC.
				gblnResult = blnSCommData(bytOutput, bytRead, bytOutput(1) + 1)
				If usrErrStatus <> COMM_ERR_.ERR_NONE Then Exit Do
				If lngDataSize > lngBuffCount Then
					' Example: 1000 bytes with 640 sent gives 100 / (1000 / 641), about 64.
					Me.prbProcessRate.Value = 100 / (lngDataSize / (lngBuffCount + 1))
				Else
					Me.prbProcessRate.Value = 100
				End If
			Loop
		End If

		If usrErrStatus = COMM_ERR_.ERR_NONE Then
			' The end frame carries lngSum high byte in byte 4 and low byte in byte 5, the same
			' order blnRCommData71BS checks when reading.
			bytBCC2(1) = lngSum And &HFF&
			lngWork1 = lngSum Mod &H10000 'Buffer BCC Adding
			bytBCC2(0) = (lngWork1 And &HFF00&) / &H100 'Buffer BCC Adding

			'Check Sum Send

			If usrErrStatus = COMM_ERR_.ERR_NONE Then
				' Send check for right answerback
				bytOutput(0) = &H74
				' Address FF FF marks the end frame. Length 5 means bytes 0 to 5: tag, length,
				' address and two checksum bytes.
				bytOutput(1) = 5

				bytOutput(2) = &HFF
				bytOutput(3) = &HFF
				bytOutput(4) = bytBCC2(0)
				bytOutput(5) = bytBCC2(1)  'Low byte of Check Sum
				If gintdebpara1 = 1 Then
					PrintLine(intFileNo, "lngSum=" & lngSum)
					PrintLine(intFileNo, "Tag, Size=" & Hex(bytOutput(0)), SPC(1), Hex(bytOutput(1)), SPC(2), "byte address=" & Hex(bytOutput(2)), SPC(1), Hex(bytOutput(3)), SPC(2), "Send=" & Hex(bytOutput(4)), SPC(1), Hex(bytOutput(5)), SPC(1), Hex(bytOutput(6)), SPC(1), Hex(bytOutput(7)))
				End If
				gblnResult = blnSCommData(bytOutput, bytRead, 6)
			End If

		End If

		blnComm71BSCompFormat = True
		If gintdebpara1 = 1 Then
			strStartDate = VB6.Format(Today, "yyyy-mm-dd")
			strEndDate = VB6.Format(TimeOfDay, "h:nn:ss")
			PrintLine(intFileNo, "End of blnComm71bSCompFormat  " & strStartDate, SPC(1), strEndDate)
			PrintLine(intFileNo)
			FileClose(intFileNo)
		End If
	End Function
	'**************************************************************************
	'   Name:           blnCommRFormat59KS
	'   Description:    Receiving Command Control (Read)
	'		
	'   Arguments:      intAdderByte As Integer (Received Address Byte Count)
	'                   bytAnswerBuff() As Byte (Received Data)
	'                   bytRCommand As Byte(Receive Command)
	'   Returns:        true (Successful Receive) / false (Timeout or else Error)
	'**************************************************************************

	Private Function blnCommRFormat59KS(ByVal intAdderByte As Short, ByRef bytAnswerBuff() As Byte, ByVal bytRCommand As Byte) As Boolean
		Dim intReadDataSize As Short
		Dim bytReadBuff() As Byte
		Dim usrReadData() As COMM_FORMAT_
		Dim bytWork As Short
		Dim intLoop As Short
		Dim lngStartAddress As Short
		Dim lngEndAddress As Short

		usrErrStatus = COMM_ERR_.ERR_NONE

		'**HPR004 Add -S
		If MSComm1.PortOpen = False Then
			usrErrStatus = usrPortOpen()
			If (MSComm1.PortOpen = False) Then
				Return False
			End If
		End If
		'**HPR004 Add -E

		lngEndAddress = (Int(glngMaxLen) + 1) / 2 - 1
		' lngEndAddress, just set, is the last word index of the map: (glngMaxLen + 1) / 2 - 1.
		' For example, 1023 gives 511, which is 512 two-byte words. usrReadData gets one slot per
		' word.
		lngStartAddress = lngEndAddress
		ReDim bytReadBuff(intAdderByte)
		ReDim usrReadData(lngEndAddress)

		For intLoop = 0 To lngEndAddress
			usrReadData(intLoop).COMM_ADDRESS = 0
			usrReadData(intLoop).COMM_DATA1 = 0
			usrReadData(intLoop).COMM_DATA2 = 0
		Next 'intLoop
		gblnResult = blnComm59KSReadCommand(bytRCommand, bytAnswerBuff, 16)
		' Bytes 1 and 2 of the answer hold the number of words to read, low byte first. Example:
		' F8 01 gives 504.
		intReadDataSize = bytAnswerBuff(2) * &H100S + bytAnswerBuff(1)

		If usrErrStatus = COMM_ERR_.ERR_NONE Then
			gblnResult = blnRCommData59KS(bytReadBuff, usrReadData, intReadDataSize)
		End If

		MSComm1.InBufferCount = CShort(0) 'Delete Buffer
		MSComm1.OutBufferCount = CShort(0) 'Delete Buffer

		If usrErrStatus <> COMM_ERR_.ERR_NONE Then
			blnCommRFormat59KS = False
			Exit Function
		End If

		lngEndAddress = intReadDataSize - 1
		For intLoop = 0 To lngEndAddress
			' Every word from 0 to intReadDataSize - 1 must have arrived under its own address. A
			' gap gives ERR_RX and leaves both maps untouched.
			If usrReadData(intLoop).COMM_ADDRESS <> intLoop Then
				usrErrStatus = COMM_ERR_.ERR_RX
				Exit Function
			End If
		Next 'intLoop

		bytWork = 0
		' Each word unpacks into two bytes, low byte first, in both maps. Right after a read the
		' two maps therefore agree, and a differential write would find nothing to send.
		For intLoop = 0 To lngStartAddress
			gbytMemoryMap(bytWork) = usrReadData(intLoop).COMM_DATA1
			gbytReadMemoryMap(bytWork) = usrReadData(intLoop).COMM_DATA1
			bytWork = bytWork + 1
			gbytMemoryMap(bytWork) = usrReadData(intLoop).COMM_DATA2
			gbytReadMemoryMap(bytWork) = usrReadData(intLoop).COMM_DATA2
			bytWork = bytWork + 1
		Next 'intLoop
		blnCommRFormat59KS = True
	End Function
	'**************************************************************************
	'   Name:           blnComm59KSReadCommand
	'   Description:    Sending Read Command to 59KS
	'		
	'   Arguments:      bytCommand As Byte (Sent Command)
	'                   bytAnswerBuff() As Byte (Answerback(Linkage Data))
	'                   intByteCount As Integer (Data Count)
	'   Returns:        true (No Error of Communication data)
	'                   false (Error)
	'**************************************************************************
	Private Function blnComm59KSReadCommand(ByVal bytCommand As Byte, ByRef bytAnswerBuff() As Byte, ByVal intByteCount As Short) As Boolean
		Dim intCount As Short
		Dim intCount2 As Short
		Dim intCount3 As Short
		Dim bytSendBuff(0) As Byte
		Dim bytReadBuff(3) As Byte
		Dim varBuff As Object

		If usrErrStatus <> COMM_ERR_.ERR_NONE Then Exit Function

		' Up to three attempts. As in blnCommCommand, only ERR_UNMATCH starts another.
		For intCount = 3 To 1 Step -1

			usrErrStatus = COMM_ERR_.ERR_NONE
			MSComm1.InBufferCount = 0 'Delete Buffer
			MSComm1.OutBufferCount = 0 'Delete Buffer

			For intCount3 = 0 To intByteCount - 1
				bytAnswerBuff(intCount3) = 0
			Next 'intCount3

			For intCount3 = 0 To 2
				bytReadBuff(intCount3) = 0
			Next 'intCount3

			' The command goes out as three bytes, the command and two zeros, each followed by a
			' SET_TX_INTERVAL_WAIT pause. No BCC is added here.
			bytReadBuff(0) = bytCommand
			For intCount2 = 0 To 2
				bytSendBuff(0) = bytReadBuff(intCount2)
				MSComm1.Output = VB6.CopyArray(bytSendBuff) 'Send Command
				tmrWait.Interval = CShort(typCommSet.SET_TX_INTERVAL_WAIT)
				tmrWait.Enabled = True
				Do While tmrWait.Enabled = True
					System.Windows.Forms.Application.DoEvents()
				Loop
			Next 'intCount2
			intCount2 = 0
			tmrWait.Interval = CShort(typCommSet.SET_RX_WAIT)
			tmrWait.Enabled = True 'Late used
			Do While tmrWait.Enabled = True
				If MSComm1.InBufferCount <> 0 Then
					tmrWait.Enabled = False
					Exit Do
				End If
				System.Windows.Forms.Application.DoEvents()
			Loop

			'Stop the Timer and Read from the Com port.
			If MSComm1.InBufferCount <> 0 And usrErrStatus = COMM_ERR_.ERR_NONE Then

				Do While Not MSComm1.InBufferCount = 0
					varBuff = MSComm1.Input
					bytAnswerBuff(intCount2) = varBuff(0) '' It is important to leave varBuff(0), because varBuff is ByAry variable
					'** Total Byte Count + 1 (non byte error buffers)
					If intCount2 < intByteCount - 1 Then
						intCount2 = intCount2 + 1
					End If
					tmrWait.Interval = typCommSet.SET_INTERVAL_WAIT
					tmrWait.Enabled = True
					Do While tmrWait.Enabled = True
						If MSComm1.InBufferCount <> 0 Then
							tmrWait.Enabled = False
							Exit Do
						End If
						System.Windows.Forms.Application.DoEvents()
					Loop
				Loop

			ElseIf usrErrStatus = COMM_ERR_.ERR_NONE Then

				usrErrStatus = COMM_ERR_.ERR_COMMTIMEOUT
			End If
			'******************* hp310ztb *************************
			If usrErrStatus = COMM_ERR_.ERR_COMMTIMEOUT Then
				' After a timeout, a full reply whose first byte echoes the command counts as
				' success, a partial reply counts as a mismatch to retry, and no bytes at all
				' stays a timeout.
				If (intCount2 + 1) = intByteCount Then
					If bytCommand = bytAnswerBuff(0) Then
						usrErrStatus = COMM_ERR_.ERR_NONE
					Else
						usrErrStatus = COMM_ERR_.ERR_UNMATCH
					End If

				Else

					If intCount2 = 0 Then
						usrErrStatus = COMM_ERR_.ERR_COMMTIMEOUT
					Else
						usrErrStatus = COMM_ERR_.ERR_UNMATCH
					End If
				End If

			End If

			'******************************************************
			If usrErrStatus <> COMM_ERR_.ERR_UNMATCH Then
				Exit For
			End If
		Next 'intCount

		blnComm59KSReadCommand = True
	End Function
	'**************************************************************************
	'   Name:           blnRCommData59KS
	'   Description:    Receiving Data from 59KS to PC
	'   Arguments:      bytReadBuff() As Byte(Receive Buffer One[Format Data])
	'                   usrReadData() As COMM_FORMAT(Receive Buffer Two[Receive Data])
	'                   intReadDataSize As Integer   (Receive Data Size)
	'   Returns:        true (Successful Receive) / false (Retry Over)
	'**************************************************************************
	Private Function blnRCommData59KS(ByRef bytReadBuff() As Byte, ByRef usrReadData() As COMM_FORMAT_, ByVal intReadDataSize As Short) As Boolean
		On Error GoTo ErrHand
		Dim bytOutput(0) As Byte

		If usrErrStatus <> COMM_ERR_.ERR_NONE Then Exit Function
		Err.Clear()

		Dim dblWork As Double
		Dim intLoop2 As Short
		Dim intByteCount As Short = 3
		Dim intLoop As Short
		Dim intCount As Short
		Dim varBuff As Object

		For intLoop = 0 To intByteCount
			bytReadBuff(intLoop) = 0 'Read Buffer Clear
		Next 'intLoop

		dblWork = 0
		intLoop2 = 0
		Do Until usrErrStatus <> COMM_ERR_.ERR_NONE

			intCount = 0
			tmrWait.Interval = CShort(typCommSet.SET_RX_WAIT)
			tmrWait.Enabled = True 'Late used
			Do While tmrWait.Enabled = True
				If MSComm1.InBufferCount <> 0 Then
					tmrWait.Enabled = False
					Exit Do
				End If
				System.Windows.Forms.Application.DoEvents()
			Loop

			'Stop the Timer and Read the buffer data from the com port.
			If MSComm1.InBufferCount <> 0 And usrErrStatus = COMM_ERR_.ERR_NONE Then

				Do While MSComm1.InBufferCount <> 0

					varBuff = MSComm1.Input
					bytReadBuff(intCount) = varBuff(0) 'Buffer(0-154)

					'** Total Byte Count + 1 (non byte error buffers) Checksum Data
					intCount = intCount + 1
					' A frame is four bytes. After the fourth byte the frame is complete, and any
					' further bytes stay queued for the next frame.
					If intCount > intByteCount Then Exit Do
					tmrWait.Interval = CShort(typCommSet.SET_INTERVAL_WAIT)
					tmrWait.Enabled = True
					Do While tmrWait.Enabled = True
						If MSComm1.InBufferCount <> 0 Then
							tmrWait.Enabled = False
							' This jumps to the end of the outer read loop's body, which re-checks
							' InBufferCount. It has the same effect as leaving the inner wait.
							GoTo Skip
						End If
						System.Windows.Forms.Application.DoEvents()
					Loop
Skip:
				Loop


				'** Check the Answer Back to use the BCC Checksums and Check the answer and reply

				If bytReadBuff(0) = &HFF And bytReadBuff(1) = &HFF Then
					' A frame whose first two bytes are FF FF ends the transfer and is not echoed.
					Exit Do
				End If
				' Every data frame is acknowledged by echoing its four bytes back unchanged.
				For intLoop = 0 To intByteCount
					bytOutput(0) = bytReadBuff(intLoop)
					MSComm1.Output = VB6.CopyArray(bytOutput) 'Answer Latch
				Next 'intLoop
				' Frames carry the word address in bytes 0 and 1, low byte first. dblWork advances
				' only when the address is exactly one past the last accepted one; any other
				' address leaves dblWork unchanged, so that frame's data lands at the last
				' accepted slot. The first frame must be address 0, which matches the starting
				' value.
				If dblWork + 1 = CDbl(bytReadBuff(1)) * &H100 + CDbl(bytReadBuff(0)) Then
					dblWork = CDbl(bytReadBuff(1)) * &H100 + CDbl(bytReadBuff(0)) 'Buffer BCC Adding
				End If
				If dblWork <= intReadDataSize Then
					usrReadData(CInt(dblWork)).COMM_ADDRESS = dblWork
					usrReadData(CInt(dblWork)).COMM_DATA1 = bytReadBuff(2)
					usrReadData(CInt(dblWork)).COMM_DATA2 = bytReadBuff(3)
					' Example: word 251 of 504 gives 100 / (505 / 252), about 50.
					Me.prbProcessRate.Value = 100 / ((intReadDataSize + 1) / (dblWork + 1))
				End If

			ElseIf usrErrStatus = COMM_ERR_.ERR_NONE Then

				usrErrStatus = COMM_ERR_.ERR_TIMEOUT

			End If

		Loop


		blnRCommData59KS = True
		Exit Function

ErrHand:
		gblnResult = blnCommErrAnalyze(CShort(Err.Number))
		' Resume Next continues with the statement after the failing one, so a communication error
		' shows its message and the transfer carries on.
		Resume Next

	End Function
	'**************************************************************************
	'   Name:           blnComm59KSCompFormat
	'   Description:    Data Support Routine (Special Program for 59KS)
	'		
	'   Arguments:      intWriteFlag As Integer (write Start Address)
	'                   lngDataSize As Long
	'                   lngSum As Long
	'                   bytSCommand As Byte
	'   Returns:        true (No Error of Communication Routine)
	'                   false (Error)
	'**************************************************************************
	' Do as little processing as possible----
	' No need to send bytes if read back the same as sent already.
	Private Function blnComm59KSCompFormat(ByVal intWriteFlag As Short, ByVal lngDataSize As Integer, ByVal lngSum As Integer, ByVal bytSCommand As Byte) As Boolean
		' Writes the 59KS map in two-byte words. Each word is queued in bytOutputBuff as index
		' low, index high, data low, data high. The queue is sent after one command frame and
		' ended by an FF FF frame carrying lngSum.
		Dim intTest As Short      'variable only used for debug
		Dim bytBCC1(2) As Byte
		Dim bytBCC2(2) As Byte
		Dim dblKs As Double
		Dim intWork As Integer
		Dim intLoop As Short
		Dim intIMax As Short
		Dim intBuffCount As Integer 'No Error Data Count + 1
		Dim intLoop2 As Integer
		Dim intBuff As Integer
		Dim bytRead(3) As Byte
		Dim bytOutput(3) As Byte
		Dim bytOutputBuff(,) As Byte
		Dim strStartDate As String
		Dim strEndDate As String

		If gintdebpara1 = 1 Then
			intTest = FreeFile()
			FileOpen(intTest, "p-kgprg.out", OpenMode.Append, OpenAccess.Default, OpenShare.Shared)
			strStartDate = VB6.Format(Today, "yyyy-mm-dd")
			strEndDate = VB6.Format(TimeOfDay, "h:nn:ss")
			PrintLine(intTest, "Start of blnComm59KSCompFormat:  " & strStartDate, SPC(1), strEndDate)
		End If

		'Begin send frame to 59KS

		usrErrStatus = COMM_ERR_.ERR_NONE

		'**HPR004 Add -S
		If MSComm1.PortOpen = False Then
			usrErrStatus = usrPortOpen()
			If (MSComm1.PortOpen = False) Then
				Return False
			End If
		End If
		'**HPR004 Add -E

		ReDim bytOutputBuff(CInt(Fix(glngMaxLen / 2)), 3)
		' intIMax is the byte offset of the last word, lngDataSize - 2; for example, 1008 bytes
		' give 1006.
		intIMax = CType(Int(lngDataSize) - 2, Short)
		' dblKs is the word index sent with each frame. It counts every word, sent or not, so it
		' stays equal to the byte offset divided by 2.
		dblKs = 0
		intBuffCount = 0

		If gintdebpara1 = 1 Then
			PrintLine(intTest, "lngDataSize=" & lngDataSize, SPC(1), "intMaxLen=" & intIMax)
		End If

		'***** check all changing data *****
		If intWriteFlag = 0 And gbytMemoryMap(32) <= gbytReadMemoryMap(32) Then
			'When Startup from the Scanning List 0-382
			For intLoop = 0 To intIMax Step 2
				' When the channel count at byte 32 has not increased, only words that differ from
				' gbytReadMemoryMap go out, or all of them when gbln59KSWriteFlg is False.
				If gbytMemoryMap(intLoop) <> gbytReadMemoryMap(intLoop) Or gbytMemoryMap(intLoop + 1) <> gbytReadMemoryMap(intLoop + 1) Or gbln59KSWriteFlg = False Then
					bytOutputBuff(intBuffCount, 0) = CType(dblKs And &HFFS, Byte)
					' KS High Byte
					bytOutputBuff(intBuffCount, 1) = CType(CShort(dblKs And &HFF00S) / &H100S, Byte)
					bytOutputBuff(intBuffCount, 2) = gbytMemoryMap(intLoop)
					bytOutputBuff(intBuffCount, 3) = gbytMemoryMap(intLoop + 1)
					intBuffCount = intBuffCount + 1
				End If
				dblKs = dblKs + 1
			Next 'intLoop

			' Word 32 (bytes 64-65) is queued once more as the last data frame.
			If intBuffCount < 3444 Then
				intLoop = 64
				dblKs = 32
				bytOutputBuff(intBuffCount, 0) = CType(dblKs And &HFFS, Byte)                                   'KS Low Byte
				bytOutputBuff(intBuffCount, 1) = CType(CShort(dblKs And &HFF00S) / &H100S, Byte)                'KS High Byte
				bytOutputBuff(intBuffCount, 2) = gbytMemoryMap(intLoop)                                         '&H61
				bytOutputBuff(intBuffCount, 3) = gbytMemoryMap(intLoop + 1)                                     '&H30
				intBuffCount = intBuffCount + 1
			End If
		ElseIf intWriteFlag = 0 And gbytMemoryMap(32) > gbytReadMemoryMap(32) Then
			' When the channel count at byte 32 has increased, the first 384 words (bytes 0-767)
			' go out only when changed. Every word from byte 768 up to lngDataSize - 2 goes out
			' regardless, starting at index 384.
			For intLoop = 0 To 766 Step 2
				If gbytMemoryMap(intLoop) <> gbytReadMemoryMap(intLoop) Or gbytMemoryMap(intLoop + 1) <> gbytReadMemoryMap(intLoop + 1) Or gbln59KSWriteFlg = False Then
					bytOutputBuff(intBuffCount, 0) = CType(dblKs And &HFFS, Byte)                             'KS Low Byte
					bytOutputBuff(intBuffCount, 1) = CType(CShort(dblKs And &HFF00S) / &H100S, Byte)          'KS High Byte
					bytOutputBuff(intBuffCount, 2) = gbytMemoryMap(intLoop) '&H55
					bytOutputBuff(intBuffCount, 3) = gbytMemoryMap(intLoop + 1) '&H30
					intBuffCount = intBuffCount + 1
				End If
				dblKs = dblKs + 1
			Next 'intLoop

			'** Endless Loop when bytReadBuff(1)=4
			intWork = lngDataSize - 2

			dblKs = 384
			For intLoop = 768 To intWork Step 2

				bytOutputBuff(intBuffCount, 0) = CType(dblKs And &HFFS, Byte)                 'KS Low Byte
				bytOutputBuff(intBuffCount, 1) = CType(CShort(dblKs And &HFF00S) / &H100S, Byte)      'KS High Byte
				bytOutputBuff(intBuffCount, 2) = gbytMemoryMap(intLoop) '&H55
				bytOutputBuff(intBuffCount, 3) = gbytMemoryMap(intLoop + 1) '&H34
				intBuffCount = intBuffCount + 1
				dblKs = dblKs + 1
			Next 'intLoop

			If intBuffCount < 3444 Then
				intLoop = 64
				dblKs = 32
				bytOutputBuff(intBuffCount, 0) = CType(dblKs And &HFFS, Byte)                                   'KS Low Byte
				bytOutputBuff(intBuffCount, 1) = CType(CShort(dblKs And &HFF00S) / &H100S, Byte)                'KS High Byte
				bytOutputBuff(intBuffCount, 2) = gbytMemoryMap(intLoop)                                         '&H62
				bytOutputBuff(intBuffCount, 3) = gbytMemoryMap(intLoop + 1)                                     '&H30
				intBuffCount = intBuffCount + 1
			End If
		Else
			' Any intWriteFlag other than 0 sends every word.
			intWork = lngDataSize - 2                       '** Endless Loop when bytReadBuff(1)=4

			For intLoop = 0 To intWork Step 2

				bytOutputBuff(intBuffCount, 0) = CType(dblKs And &HFFS, Byte)                 'KS Low Byte
				bytOutputBuff(intBuffCount, 1) = CType(CShort(dblKs And &HFF00S) / &H100S, Byte)      'KS High Byte
				bytOutputBuff(intBuffCount, 2) = gbytMemoryMap(intLoop)                                 '&H34
				bytOutputBuff(intBuffCount, 3) = gbytMemoryMap(intLoop + 1)                             '&H31
				intBuffCount = intBuffCount + 1
				dblKs = dblKs + 1
			Next 'intLoop
			' For an even lngDataSize this equals the count the loop produced; for example, 1008
			' bytes give 504 frames.
			intBuffCount = CInt(lngDataSize / 2)                           'changed from byte to integer. 
		End If

		If gintdebpara1 = 1 Then
			PrintLine(intTest, "lngBuffCount=" & intBuffCount)

		End If

		' When nothing is queued, the result is ERR_DATANONE, no command is sent, and False is
		' returned.
		If intBuffCount = 0 Then
			usrErrStatus = COMM_ERR_.ERR_DATANONE
			blnComm59KSCompFormat = False
			If gintdebpara1 = 1 Then
				strStartDate = VB6.Format(Today, "yyyy-mm-dd")
				strEndDate = VB6.Format(TimeOfDay, "h:nn:ss")
				PrintLine(intTest, "End of blnComm59KSCompFormat  There are no send data" & strStartDate, SPC(1), strEndDate)
				PrintLine(intTest)
				FileClose(intTest)
			End If
		Else
			bytOutput(0) = bytSCommand
			' The command carries the word count, low byte first. Example: 1008 bytes make 504
			' words, sent as F8 01.
			bytOutput(1) = (lngDataSize / 2) And &HFF 'FSW027
			bytOutput(2) = CShort((lngDataSize / 2) And &H100FF00&) / &H100

			If gintdebpara1 = 1 Then
				PrintLine(intTest, "Send Write Command:  Send=" & Hex(bytOutput(0)), SPC(1), Hex(bytOutput(1)), SPC(1), Hex(bytOutput(2)), SPC(1), Hex(bytOutput(3)))
			End If
			gblnResult = blnSCommData(bytOutput, bytRead, 3)

			If usrErrStatus = COMM_ERR_.ERR_NONE Then
				' Waits SET_TX_WAIT_KG509 ms (50 by default) after the command before the first
				' word frame.
				tmrWait.Interval = CShort(typCommSet.SET_TX_WAIT_KG509)
				tmrWait.Enabled = True
				Do While tmrWait.Enabled = True
					System.Windows.Forms.Application.DoEvents()
				Loop

				For intLoop2 = 0 To intBuffCount - 1
					bytOutput(0) = bytOutputBuff(intLoop2, 0)
					bytOutput(1) = bytOutputBuff(intLoop2, 1)
					bytOutput(2) = bytOutputBuff(intLoop2, 2)
					bytOutput(3) = bytOutputBuff(intLoop2, 3)

					If gintdebpara1 = 1 Then
						intWork = (bytOutput(1) * &H100S + bytOutput(0)) * 2
						PrintLine(intTest, "byte address=" & Hex(intWork), SPC(2), "Send=" & Hex(bytOutput(0)), SPC(1), Hex(bytOutput(1)), SPC(1), Hex(bytOutput(2)), SPC(1), Hex(bytOutput(3)))
					End If


					gblnResult = blnSCommData(bytOutput, bytRead, 3)

					If usrErrStatus <> COMM_ERR_.ERR_NONE Then
						Exit For
					End If
					Me.prbProcessRate.Value = 100 / (intBuffCount / (intLoop2 + 1))
				Next 'intLoop2
			End If

			If usrErrStatus = COMM_ERR_.ERR_NONE Then
				' The end frame carries lngSum low byte first, the reverse of the 71BS end frame.
				bytBCC2(0) = CType(lngSum And &HFF, Byte)
				intBuff = lngSum Mod &H10000
				bytBCC2(1) = CType(((intBuff And &HFF00S) / &H100S), Byte)

				'Check Sum Send

				If usrErrStatus = COMM_ERR_.ERR_NONE Then

					bytOutput(0) = &HFF 'Check Sum Send
					bytOutput(1) = &HFF
					bytOutput(2) = bytBCC2(0)
					bytOutput(3) = bytBCC2(1)
					If gintdebpara1 = 1 Then
						PrintLine(intTest, "lngSum=" & lngSum)
						PrintLine(intTest, "Send=" & Hex(bytOutput(0)), SPC(1), Hex(bytOutput(1)), SPC(1), Hex(bytOutput(2)), SPC(1), Hex(bytOutput(3)))
					End If
					gblnResult = blnSCommData(bytOutput, bytRead, 3)
				End If

			End If

			blnComm59KSCompFormat = True
			If gintdebpara1 = 1 Then
				strStartDate = VB6.Format(Today, "yyyy-mm-dd")
				strEndDate = VB6.Format(TimeOfDay, "h:nn:ss")
				PrintLine(intTest, "End of blnComm59KSCompFormat  " & strStartDate, SPC(1), strEndDate)
				PrintLine(intTest)

				FileClose(intTest)
			End If
		End If

	End Function
	'**************************************************************************
	'   Name:           blnCommSFormat
	'   Description:    Sending Data(Command for 6KEN-S)
	'		
	'   Arguments:      intAdderLen As Integer
	'                   bytSCommand As Byte (Send Command)
	'   Returns:        true (No Error of Communication Routine)
	'                   false (Error)
	'**************************************************************************
	Private Function blnCommSFormat(ByVal intAdderLen As Short, ByVal bytSCommand As Byte) As Boolean
		' Full write: the command byte, a pause, then one frame per two-byte word of gbytMemoryMap
		' from 0 to intIMax, changed or not. Selection 1 frames carry the word index as one
		' wrapping byte; the others carry it as two bytes, low byte first.
		Dim intTest As Short      'variable only used for debug
		Dim dblLoop As Double
		Dim intWork As Integer
		Dim intLoop As Short
		Dim intIMax As Short
		Dim bytOutput() As Byte 'Send Frame Byte Data
		Dim bytRead() As Byte 'Read Frame Byte Data
		Dim strStartDate As String
		Dim strEndDate As String

		' debug code to determine cause of programming error
		' runs only when debug option specified.
		'******************************************************************************
		If gintdebpara1 = 1 Then
			intTest = FreeFile()                                    'variable only used for debug

			FileOpen(intTest, "p-kgprg.out", OpenMode.Append, OpenAccess.Default, OpenShare.Shared)

			strStartDate = VB6.Format(Today, "yyyy-mm-dd")
			strEndDate = VB6.Format(TimeOfDay, "h:nn:ss")

			PrintLine(intTest, "Start of blnCommSFormat:  " & strStartDate, SPC(1), strEndDate)
		End If
		'******************************************************************************

		usrErrStatus = COMM_ERR_.ERR_NONE

		'**HPR004 Add -S
		If MSComm1.PortOpen = False Then
			usrErrStatus = usrPortOpen()
			If (MSComm1.PortOpen = False) Then
				Return False
			End If
		End If
		'**HPR004 Add -E

		ReDim bytOutput(intAdderLen)
		ReDim bytRead(intAdderLen + 1)

		' count number of "read bytes" equals to number of data sent by radio
		intIMax = Int(glngMaxLen)

		gblnResult = blnCommCommand(bytSCommand)

		If usrErrStatus = COMM_ERR_.ERR_NONE Then
			dblLoop = 0
			' Pause between the command and the first data frame: SET_TX_WAIT_KG510 (50 ms) for
			' selection 2, SET_TX_WAIT_KG209 (5 ms) for the others.
			If CDbl(gstrRadioSelect) = 2 Then
				tmrWait.Interval = CShort(typCommSet.SET_TX_WAIT_KG510)
				tmrWait.Enabled = True
				Do While tmrWait.Enabled = True
					System.Windows.Forms.Application.DoEvents()
				Loop
			Else
				tmrWait.Interval = CShort(typCommSet.SET_TX_WAIT_KG209)
				tmrWait.Enabled = True
				Do While tmrWait.Enabled = True
					System.Windows.Forms.Application.DoEvents()
				Loop
			End If

			If CDbl(gstrRadioSelect) = 1 Then
				For intLoop = 0 To intIMax Step 2
					bytOutput(0) = CByte(dblLoop And &HFFS)                             'KS Low Byte
					bytOutput(1) = gbytMemoryMap(intLoop)                                       'Low Address

					bytOutput(2) = gbytMemoryMap(intLoop + 1)                                   'Low Address

					' The one-byte index wraps from 255 to 0, so word 256 goes out with index 0
					' again.
					If dblLoop = 255 Then
						dblLoop = 0
					Else
						dblLoop = dblLoop + 1
					End If

					gblnResult = blnSCommData(bytOutput, bytRead, intAdderLen + 1)

					If usrErrStatus <> COMM_ERR_.ERR_NONE Then
						Exit For
					End If
					' Example: intIMax 1023 at word 1022 gives 100 / (1024 / 1024) = 100.
					Me.prbProcessRate.Value = 100 / ((intIMax + 1) / (intLoop + 2))
				Next 'intLoop
			Else
				For intLoop = 0 To intIMax Step 2
					bytOutput(0) = CByte(dblLoop And &HFFS)                             'KS Low Byte
					bytOutput(1) = CByte(CShort(dblLoop And &HFF00S) / &H100S)          'KS High Byte

					bytOutput(2) = gbytMemoryMap(intLoop)                                   'Low Address
					bytOutput(3) = gbytMemoryMap(intLoop + 1)                               'Low Address

					'debug code to determine cause of problem detected in 6KS
					'******************************************************************************
					If gintdebpara1 = 1 Then
						intWork = (bytOutput(1) * &H100S + bytOutput(0)) * 2
						PrintLine(intTest, "byte address=" & Hex(intWork), SPC(2), "Send=" & Hex(bytOutput(0)), SPC(1), Hex(bytOutput(1)), SPC(1), Hex(bytOutput(2)), SPC(1), Hex(bytOutput(3)))
					End If
					'******************************************************************************

					gblnResult = blnSCommData(bytOutput, bytRead, intAdderLen + 1)

					If usrErrStatus <> COMM_ERR_.ERR_NONE Then
						Exit For
					End If
					dblLoop = dblLoop + 1

					Me.prbProcessRate.Value = 100 / ((intIMax + 1) / (intLoop + 2))
				Next 'intLoop
			End If
		End If

		'memory card copy
		If CDbl(gstrRadioSelect) = 2 And usrErrStatus = COMM_ERR_.ERR_NONE Then
			' Selection 2 ends with a fixed frame addressed FF FF whose last two bytes are
			' constants. It is sent only when all data frames succeeded.
			bytOutput(0) = &HFF
			bytOutput(1) = &HFF
			bytOutput(2) = &HAB
			bytOutput(3) = &HCD

			'******************************************************************************
			If gintdebpara1 = 1 Then

				PrintLine(intTest, SPC(2), "Send=" & Hex(bytOutput(0)), SPC(1), Hex(bytOutput(1)), SPC(1), Hex(bytOutput(2)), SPC(1), Hex(bytOutput(3)))
			End If
			'******************************************************************************

			gblnResult = blnSCommData(bytOutput, bytRead, intAdderLen + 1)
		End If

		blnCommSFormat = True

		'******************************************************************************
		If gintdebpara1 = 1 Then
			strStartDate = VB6.Format(Today, "yyyy-mm-dd")
			strEndDate = VB6.Format(TimeOfDay, "h:nn:ss")
			PrintLine(intTest, "End of blnCommSFormat  " & strStartDate, SPC(1), strEndDate)
			PrintLine(intTest)
			FileClose(intTest)
		End If
		'******************************************************************************
	End Function
	'**************************************************************************
	'   Name:           blnCommCompFormat
	'   Description:    Data Support Routine (Send data only when changed from value
	'                      read from radio)
	'		
	'   Arguments:      intAdderLen As Integer
	'                   bytSCommand As Byte (Sent Command)
	'   Returns:        true (No Error of Communication Routine)
	'                   false (Error)
	'**************************************************************************
	' Only taking out byte when data in memory map is different than
	' what was read in memory map.
	'
	' This routine does not reform the radio to program as some of the data (pointers)
	' might be different if the listing of array is changing.
	'
	'  Therefore need to init all data in the radio first for most cases.
	' Therefore still sending all data in:
	'      -when changing radio model
	'      -when not changing radio model but changing band or channel size.
	'
	Private Function blnCommCompFormat(ByVal intAdderLen As Short, ByVal bytSCommand As Byte) As Boolean
		' Differential write for selection 2. Before comparing, it writes the checksum word into
		' gbytMemoryMap, so the compare sees the new checksum. Words that differ from
		' gbytReadMemoryMap go out; when gbln51BSWriteFlg is False, every word goes out.
		Dim intTest As Short      'variable only used for debug
		Dim dblLoop As Double
		Dim intWork As Integer
		Dim intLoop As Short
		Dim intIMax As Short
		Dim intLoop2 As Integer
		Dim intLoop3 As Integer
		Dim intWorksum As Integer
		Dim intWork2 As Integer
		Dim bytRead() As Byte 'Read Frame Byte Data
		Dim bytOutput() As Byte 'Send Frame Byte Data
		Dim bytOutputBuff(,) As Byte
		Dim strStartDate As String
		Dim strEndDate As String

		' debug code to determine cause of programming error
		' runs only when debug option specified.
		'******************************************************************************
		If gintdebpara1 = 1 Then
			intTest = FreeFile()                                    'variable only used for debug

			FileOpen(intTest, "p-kgprg.out", OpenMode.Append, OpenAccess.Default, OpenShare.Shared)

			strStartDate = VB6.Format(Today, "yyyy-mm-dd")
			strEndDate = VB6.Format(TimeOfDay, "h:nn:ss")

			PrintLine(intTest, "Start of blnCommCompFormat:  " & strStartDate, SPC(1), strEndDate)
		End If
		'******************************************************************************

		usrErrStatus = COMM_ERR_.ERR_NONE

		'**HPR004 Add -S
		If MSComm1.PortOpen = False Then
			usrErrStatus = usrPortOpen()
			If (MSComm1.PortOpen = False) Then
				Return False
			End If
		End If
		'**HPR004 Add -E

		ReDim bytOutput(intAdderLen)
		ReDim bytOutputBuff(CInt(Fix(glngMaxLen / 2)), intAdderLen)
		ReDim bytRead(intAdderLen + 1)

		' count number of "read bytes" equals to number of data sent by radio
		intIMax = Int(glngMaxLen)
		dblLoop = 0
		intLoop2 = 0
		intWorksum = 0

		'******************************************************************************
		'In the loop below:  Note that buffer bytes use two bytes per address.  We loop through by two.
		'   1.  First we check to see if there is a difference in the two bytes between radio and its' respective
		'       MemoryMap.
		'   2.  If there is a difference then the bytes are stored in buffer:  KS low byte,
		'       KS high byte, then MemoryMap low byte and MemoryMap high byte.
		'   3.  After the bytes are stored in buffer, the buffer count must be incremented.  This counter is named
		'       intLoop2.
		'   The last word carries the checksum of all previous words.
		'******************************************************************************

		For intLoop = 0 To intIMax Step 2

			' Words before intIMax - 1 are summed, and the word at intIMax - 1 holds the checksum.
			' Example: intIMax 1023 sums words 0 to 1020 and fills bytes 1022-1023.
			If intLoop < intIMax - 1 Then
				intWorksum = intWorksum + (gbytMemoryMap(intLoop) Or gbytMemoryMap(intLoop + 1) * 256&)
			Else
				intWork = intLoop
			End If

			' The checksum is stored only when the sum is above 0; an all-zero map keeps its last
			' word as it is.
			If intLoop >= intIMax - 1 And intWorksum > 0 Then
				'** Checksum Data
				gbytMemoryMap(intLoop) = intWorksum And &HFF
				intWork2 = intWorksum Mod &H10000
				gbytMemoryMap(intLoop + 1) = (intWork2 And &HFF00S) / &H100S
			End If

			' send the word if data read from radio does not match data in memory map
			If (gbytMemoryMap(intLoop) <> gbytReadMemoryMap(intLoop) Or
			     gbytMemoryMap(intLoop + 1) <> gbytReadMemoryMap(intLoop + 1) Or gbln51BSWriteFlg = False) Then

				' Frame layout: word index low, word index high, then data low, data high.
				' Example: word 300, holding bytes 600-601, gives 2C 01 followed by those two
				' bytes.
				bytOutputBuff(intLoop2, 0) = CByte(dblLoop And &HFFS)                             'KS Low Byte
				bytOutputBuff(intLoop2, 1) = CByte(CShort(dblLoop And &HFF00S) / &H100S)          'KS High Byte

				bytOutputBuff(intLoop2, 2) = gbytMemoryMap(intLoop)                                    '&H55
				' Output High Byte
				bytOutputBuff(intLoop2, 3) = gbytMemoryMap(intLoop + 1)                               '&H40

				' increment index for output buffer.
				intLoop2 = intLoop2 + 1

			ElseIf intLoop >= intIMax - 1 And intWorksum > 0 Then
				' Whenever the sum is above 0, the checksum word is queued even when unchanged, so
				' any write carries it.
				bytOutputBuff(intLoop2, 0) = CByte(dblLoop And &HFFS)                                'KS Low Byte
				bytOutputBuff(intLoop2, 1) = CByte(CShort(dblLoop And &HFF00S) / &H100S)             'KS High Byte

				bytOutputBuff(intLoop2, 2) = gbytMemoryMap(intLoop)                                      '&H2
				bytOutputBuff(intLoop2, 3) = gbytMemoryMap(intLoop + 1)                                      '&H8
				intLoop2 = intLoop2 + 1
			End If

			dblLoop = dblLoop + 1

		Next 'intLoop

		' When nothing has changed, the result is ERR_DATANONE, no command is sent, and False is
		' returned.
		If intLoop2 = 0 Then
			usrErrStatus = COMM_ERR_.ERR_DATANONE
			blnCommCompFormat = False
			If gintdebpara1 = 1 Then
				strStartDate = VB6.Format(Today, "yyyy-mm-dd")
				strEndDate = VB6.Format(TimeOfDay, "h:nn:ss")

				PrintLine(intTest, "End of blnCommSFormat  There are no send data" & strStartDate, SPC(1), strEndDate)
				PrintLine(intTest)

				FileClose(intTest)
			End If

		Else

			' The command goes out only after the compare has found something to send.
			gblnResult = blnCommCommand(bytSCommand)

			If usrErrStatus = COMM_ERR_.ERR_NONE Then
				tmrWait.Interval = CShort(typCommSet.SET_TX_WAIT_KG510)
				tmrWait.Enabled = True
				Do While tmrWait.Enabled = True
					System.Windows.Forms.Application.DoEvents()
				Loop

				For intLoop3 = 0 To intLoop2 - 1

					bytOutput(0) = bytOutputBuff(intLoop3, 0)
					bytOutput(1) = bytOutputBuff(intLoop3, 1)
					bytOutput(2) = bytOutputBuff(intLoop3, 2)
					bytOutput(3) = bytOutputBuff(intLoop3, 3)

					If gintdebpara1 = 1 Then
						intWork = (bytOutput(1) * &H100S + bytOutput(0)) * 2
						PrintLine(intTest, "byte address=" & Hex(intWork), SPC(2), "Send=" & Hex(bytOutput(0)), SPC(1), Hex(bytOutput(1)), SPC(1), Hex(bytOutput(2)), SPC(1), Hex(bytOutput(3)))
					End If

					'******************************************************************************

					gblnResult = blnSCommData(bytOutput, bytRead, intAdderLen + 1)

					If usrErrStatus <> COMM_ERR_.ERR_NONE Then
						Exit For
					End If

					' Progress counts frames sent, not words in the map.
					Me.prbProcessRate.Value = 100 / (intLoop2 / (intLoop3 + 1))
				Next 'intLoop3

			End If

			' gstrRadioSelect is a String. With Option Strict Off it is converted to a number for
			' this compare, as in the Select Case statements above, and a non-numeric value would
			' throw.
			If gstrRadioSelect = 2 And usrErrStatus = COMM_ERR_.ERR_NONE Then
				bytOutput(0) = &HFF
				bytOutput(1) = &HFF
				bytOutput(2) = &HAB
				bytOutput(3) = &HCD
				'******************************************************************************
				If gintdebpara1 = 1 Then
					PrintLine(intTest, SPC(2), "Send=" & Hex(bytOutput(0)), SPC(1), Hex(bytOutput(1)), SPC(1), Hex(bytOutput(2)), SPC(1), Hex(bytOutput(3)))
				End If
				'******************************************************************************

				gblnResult = blnSCommData(bytOutput, bytRead, intAdderLen + 1)

			End If

			blnCommCompFormat = True

			'******************************************************************************
			If gintdebpara1 = 1 Then
				strStartDate = VB6.Format(Today, "yyyy-mm-dd")
				strEndDate = VB6.Format(TimeOfDay, "h:nn:ss")
				PrintLine(intTest, "End of blnCommSFormat  " & strStartDate, SPC(1), strEndDate)
				PrintLine(intTest)
				FileClose(intTest)
			End If
			'******************************************************************************

		End If

	End Function
	'**************************************************************************
	'   Name:           blnCommRFormat
	'   Description:    Receiving Command Control (Read)
	'		
	'   Arguments:      intAdderByte As Integer (Received Address Byte Count)
	'                   bytRCommand As Byte(Receive Command)
	'   Returns:        true (Successful Receive) / false (Timeout or else Error)
	'**************************************************************************
	' Function used to read data from radio.
	'
	Private Function blnCommRFormat(ByVal intAdderByte As Short, ByVal bytRCommand As Byte) As Boolean
		' Reads the whole map for selection 1 or 2: a one-byte command that the radio echoes, then
		' word frames into usrReadData. intAdderByte sets the frame format: 2 gives three-byte
		' frames with a one-byte wrapping address, 3 gives four-byte frames with a two-byte
		' address, low byte first.
		Dim bytAnswerBuff() As Byte
		Dim usrReadData() As COMM_FORMAT_
		Dim bytWork As Short
		Dim intLoop As Short
		Dim lngEndAddress As Short

		usrErrStatus = COMM_ERR_.ERR_NONE

		'**HPR004 Add -S
		If MSComm1.PortOpen = False Then
			usrErrStatus = usrPortOpen()
			If (MSComm1.PortOpen = False) Then
				Return False
			End If
		End If
		'**HPR004 Add -E

		lngEndAddress = (Int(glngMaxLen) + 1) / 2 - 1
		' bytAnswerBuff holds one frame of intAdderByte + 1 bytes.
		ReDim bytAnswerBuff(intAdderByte)
		ReDim usrReadData(lngEndAddress)

		gblnResult = blnCommCommand(bytRCommand)

		If usrErrStatus = COMM_ERR_.ERR_NONE Then
			gblnResult = blnRCommData(bytAnswerBuff, usrReadData, intAdderByte)
		End If

		MSComm1.InBufferCount = CShort(0) 'Delete Buffer
		MSComm1.OutBufferCount = CShort(0) 'Delete Buffer

		If usrErrStatus <> COMM_ERR_.ERR_NONE Then
			blnCommRFormat = False
			Exit Function
		End If

		For intLoop = 0 To lngEndAddress
			' Every slot up to lngEndAddress must hold its own address. A missing word gives
			' ERR_RX, and the maps stay as they were.
			If usrReadData(intLoop).COMM_ADDRESS <> intLoop Then
				usrErrStatus = COMM_ERR_.ERR_RX
				Exit Function
			End If
		Next 'intLoop

		bytWork = 0
		' Words unpack low byte first into both maps, so the two agree straight after a read.
		For intLoop = 0 To lngEndAddress
			gbytMemoryMap(bytWork) = usrReadData(intLoop).COMM_DATA1
			gbytReadMemoryMap(bytWork) = usrReadData(intLoop).COMM_DATA1
			bytWork = bytWork + 1
			gbytMemoryMap(bytWork) = usrReadData(intLoop).COMM_DATA2
			gbytReadMemoryMap(bytWork) = usrReadData(intLoop).COMM_DATA2
			bytWork = bytWork + 1
		Next 'intLoop
		blnCommRFormat = True
	End Function

	'**************************************************************************
	'   Name:           blnCommCommand
	'   Description:    Sending Command Control
	'		
	'   Arguments:      bytCommand As Byte(Sent Command)
	'   Returns:        true (No Error of Communication Routine)
	'                   false (Error)
	'**************************************************************************
	Private Function blnCommCommand(ByVal bytCommand As Byte) As Boolean
		Dim intCount As Short
		Dim bytSendBuff(0) As Byte
		Dim varBuff As Object

		If usrErrStatus <> COMM_ERR_.ERR_NONE Then Exit Function

		' Up to three attempts, but only an echo mismatch leads to another one. A timeout ends the
		' loop at once with ERR_COMMTIMEOUT.
		For intCount = 3 To 1 Step -1

			usrErrStatus = COMM_ERR_.ERR_NONE
			MSComm1.InBufferCount = 0
			MSComm1.OutBufferCount = 0

			bytSendBuff(0) = bytCommand

			MSComm1.Output = VB6.CopyArray(bytSendBuff) 'Send Command

			tmrWait.Interval = CShort(typCommSet.SET_RX_WAIT)
			tmrWait.Enabled = True 'Late used
			Do While tmrWait.Enabled = True
				If MSComm1.InBufferCount <> 0 Then
					tmrWait.Enabled = False
					Exit Do
				End If
				System.Windows.Forms.Application.DoEvents()
			Loop


			'Stop the Timer and Read from the Com port.
			If MSComm1.InBufferCount <> 0 And usrErrStatus = COMM_ERR_.ERR_NONE Then

				tmrWait.Enabled = False

				varBuff = MSComm1.Input
				' The radio acknowledges a command by echoing the same byte. Only the first byte
				' of the Input result is compared.
				If bytCommand <> varBuff(0) And usrErrStatus = COMM_ERR_.ERR_NONE Then
					usrErrStatus = COMM_ERR_.ERR_UNMATCH
				End If

			ElseIf usrErrStatus = COMM_ERR_.ERR_NONE Then
				usrErrStatus = COMM_ERR_.ERR_COMMTIMEOUT
			End If


			If usrErrStatus <> COMM_ERR_.ERR_UNMATCH Then
				Exit For
			End If
		Next 'intCount

		blnCommCommand = True
	End Function

	'**************************************************************************
	'   Name:           blnSCommData
	'   Description:    Sending Data from PC to radio
	'		
	'   Arguments:      bytDataFormat() As Byte (Send Buffer[Format Data])
	'                   bytAnsBuff() As Byte (Receive Buffer[BCC Data])
	'                   intByteCount As Integer(include Byte Total Count)
	'   Returns:        true (Successful Receive) / false (Error or else Retry Over)
	'**************************************************************************
	Private Function blnSCommData(ByRef bytDataFormat() As Byte, ByRef bytAnsBuff() As Byte, ByVal intByteCount As Short) As Boolean
		On Error GoTo ErrHand
		Dim bytBCC1 As Byte
		Dim bytBCC2 As Byte
		Dim bytSBuff(0) As Byte

		If usrErrStatus <> COMM_ERR_.ERR_NONE Then Exit Function

		Dim intWork As Short
		Dim intLoop As Integer
		Dim intLoop2 As Short
		Dim intLoop3 As Short
		Dim varBuff As Object

		'Send the Setting Data Frame to the Com port.

		intWork = 0
		' BCC over the frame: sum the bytes, keep the low byte, and send its two's complement, so
		' that all bytes plus the BCC add to 0 modulo 256. Example: 71 03 00 10 sums to 0x84, so
		' the BCC is 0x7C. A low byte of 0 gives a BCC of 0, because 256 does not fit a Byte.
		For intLoop = 0 To intByteCount - 1
			intWork = intWork + bytDataFormat(intLoop)
		Next 'intLoop
		intLoop = intWork And &HFF 'Byte BCC Data Adding
		If intLoop = 0 Then
			bytBCC1 = 0
		Else
			bytBCC1 = 256 - intLoop
		End If
		intLoop3 = mREPEATCOUNT
		Do While intLoop3 > 0
			' The exchange starts from ERR_NONE with both MSComm buffers emptied, so leftover
			' bytes from an earlier exchange are not taken as this frame's reply.
			usrErrStatus = COMM_ERR_.ERR_NONE
			MSComm1.InBufferCount = 0 'Delete Buffer
			MSComm1.OutBufferCount = 0 'Delete Buffer

			' The loop runs one step past the data. Indexes 0 to intByteCount - 1 carry the frame
			' and index intByteCount carries the BCC, so intByteCount + 1 bytes go out.
			For intLoop2 = 0 To intByteCount

				If intLoop2 < intByteCount Then
					bytSBuff(0) = bytDataFormat(intLoop2) 'Copy send Data
				Else
					bytSBuff(0) = bytBCC1 'Set Sending Checksum Data
				End If
				MSComm1.Output = VB6.CopyArray(bytSBuff) 'Send Command
				bytAnsBuff(intLoop2) = 0

				' Selection 1 gets a SET_TX_INTERVAL_WAIT pause after each byte; the other radios
				' receive the frame back to back.
				If CDbl(gstrRadioSelect) = 1 Then 'hp310ztb
					tmrWait.Interval = CShort(typCommSet.SET_TX_INTERVAL_WAIT)
					tmrWait.Enabled = True 'Late used
					Do While tmrWait.Enabled = True
						System.Windows.Forms.Application.DoEvents()
					Loop
				End If
			Next 'intLoop2

			bytAnsBuff(0) = 0 'Receive Data Clear
			bytAnsBuff(1) = 0 'Receive Data Clear

			' The first byte of the reply must arrive within SET_RX_WAIT ms (3000 by default);
			' otherwise the result is ERR_TIMEOUT.
			tmrWait.Interval = CShort(typCommSet.SET_RX_WAIT)
			tmrWait.Enabled = True 'Late used

			Do While tmrWait.Enabled = True
				If MSComm1.InBufferCount <> 0 Then
					tmrWait.Enabled = False
					Exit Do
				End If
				System.Windows.Forms.Application.DoEvents()
			Loop

			'Stop the Timer and Read the buffer data from the com port.
			If MSComm1.InBufferCount <> 0 And usrErrStatus = COMM_ERR_.ERR_NONE Then

				intLoop2 = 0
				Do While MSComm1.InBufferCount <> 0
					'Timing issue: SET_INTERVAL_WAIT defines the wait between received bytes. If data is not received
					'quickly enough the frame is treated as complete.

					varBuff = MSComm1.Input
					bytAnsBuff(intLoop2) = varBuff(0) 'Copy buffer data
					intLoop2 = intLoop2 + 1

					'**** check for endless loop in buffer

					If intLoop2 > 1 Then
						' Byte 1 of a reply is its length L. The frame is bytes 0 to L plus a BCC
						' at L + 1, so reading stops after L + 2 bytes even if more are queued.
						If intLoop2 > bytAnsBuff(1) + 1 Then
							tmrWait.Enabled = False
							Exit Do
						End If
					ElseIf intLoop2 > 79 Then
						tmrWait.Enabled = False
						Exit Do
					End If

					tmrWait.Interval = CShort(typCommSet.SET_INTERVAL_WAIT)
					tmrWait.Enabled = True
					Do While tmrWait.Enabled = True
						If MSComm1.InBufferCount <> 0 Then
							tmrWait.Enabled = False
							Exit Do
						End If
						System.Windows.Forms.Application.DoEvents()
					Loop
				Loop

				tmrWait.Enabled = False

				If usrErrStatus = COMM_ERR_.ERR_NONE Then
					If usrErrStatus = COMM_ERR_.ERR_NONE Then
						' A length byte above 78 is rejected before the sum, which keeps index L +
						' 1 inside an 81-byte answer buffer.
						If bytAnsBuff(1) + 2 > 80 Then
							usrErrStatus = COMM_ERR_.ERR_UNMATCH
						Else
							intWork = 0
							For intLoop = 0 To bytAnsBuff(1)
								intWork = intWork + bytAnsBuff(intLoop)
							Next 'intLoop
							intLoop = intWork And &HFF
							If intLoop = 0 Then
								bytBCC1 = 0
							Else
								bytBCC1 = 256 - intLoop
							End If
							bytBCC2 = bytAnsBuff(bytAnsBuff(1) + 1)
							If bytBCC2 <> bytBCC1 Then
								usrErrStatus = COMM_ERR_.ERR_UNMATCH
							End If

							' A reply is accepted only when its BCC checks, its first byte echoes
							' the first byte sent, and status byte 2 is 0. If any of these fails,
							' the result is ERR_UNMATCH.
							If bytAnsBuff(0) <> bytDataFormat(0) Then
								usrErrStatus = COMM_ERR_.ERR_UNMATCH
							End If

							If bytAnsBuff(2) <> 0 Then '** Byte Error Analyze
								usrErrStatus = COMM_ERR_.ERR_UNMATCH
							End If '** Byte Error Analyze
						End If
					End If
				End If
			ElseIf usrErrStatus = COMM_ERR_.ERR_NONE Then

				usrErrStatus = COMM_ERR_.ERR_TIMEOUT
			End If

			If usrErrStatus <> COMM_ERR_.ERR_UNMATCH Then
				Exit Do
			End If
			intLoop3 = intLoop3 - 1
			Exit Do
		Loop

		blnSCommData = True
		Exit Function

ErrHand:

		gblnResult = blnCommErrAnalyze(CShort(Err.Number))
	End Function
	'**************************************************************************
	'   Name:           blnRCommData
	'   Description:    Receiving Data from radio to PC
	'
	'   Arguments:      bytReadBuff() As Byte(Receive Buffer One[Format Data])
	'                   usrReadData() As COMM_FORMAT(Receive Buffer Two[Receive Data])
	'                   intByteCount As Integer   (Receive Data Size)
	'   Returns:        true (Successful Receive) / false (Retry Over)
	'**************************************************************************
	Private Function blnRCommData(ByRef bytReadBuff() As Byte, ByRef usrReadData() As COMM_FORMAT_, ByVal intByteCount As Short) As Boolean
		' Receives word frames until the end condition and acknowledges each one. Addresses must
		' rise by one; a frame with any other address overwrites the last accepted slot.
		On Error GoTo ErrHand
		Dim bytOutput(0) As Byte

		If usrErrStatus <> COMM_ERR_.ERR_NONE Then Exit Function
		Err.Clear()

		Dim dblWork As Double
		Dim intLoop2 As Short
		Dim intLoop As Short
		Dim intCount As Short
		' This is usrReadData's upper bound. Frames with a higher address are acknowledged but not
		' stored.
		Dim intMaxData As Short = CType(UBound(usrReadData), Short)
		Dim varBuff As Object

		For intLoop = 0 To intByteCount
			bytReadBuff(intLoop) = 0 'Read Buffer Clear
		Next 'intLoop

		dblWork = 0
		intLoop2 = 0
		Do Until usrErrStatus <> COMM_ERR_.ERR_NONE

			intCount = 0
			tmrWait.Interval = CShort(typCommSet.SET_RX_WAIT)
			tmrWait.Enabled = True 'Late used
			Do While tmrWait.Enabled = True
				If MSComm1.InBufferCount <> 0 Then
					tmrWait.Enabled = False
					Exit Do
				End If
				System.Windows.Forms.Application.DoEvents()
			Loop

			'Stop the Timer and Read the buffer data from the com port.
			If MSComm1.InBufferCount <> 0 And usrErrStatus = COMM_ERR_.ERR_NONE Then

				Do While MSComm1.InBufferCount <> 0

					varBuff = MSComm1.Input

					bytReadBuff(intCount) = varBuff(0) 'Buffer(0-154)
					intCount = intCount + 1

					' A frame is intByteCount + 1 bytes. Reading stops there, and extra bytes stay
					' queued for the next frame.
					If intCount > intByteCount Then Exit Do '** Endless Loop when bytReadBuff(1)=4
					tmrWait.Interval = CShort(typCommSet.SET_INTERVAL_WAIT)
					tmrWait.Enabled = True
					Do While tmrWait.Enabled = True
						If MSComm1.InBufferCount <> 0 Then
							tmrWait.Enabled = False
							Exit Do
						End If
						System.Windows.Forms.Application.DoEvents()
					Loop

				Loop

				' For selection 2, a frame starting FF FF ends the read without being echoed.
				If CDbl(gstrRadioSelect) = 2 Then
					If bytReadBuff(0) = &HFF And bytReadBuff(1) = &HFF Then
						Exit Do
					End If
				End If

				' The acknowledgement is the received frame echoed byte for byte. Selection 1 gets
				' a SET_TX_INTERVAL_WAIT pause after each byte.
				For intLoop = 0 To intByteCount
					bytOutput(0) = bytReadBuff(intLoop)
					MSComm1.Output = VB6.CopyArray(bytOutput) 'Answer Latch  bytOutput(0)

					If CDbl(gstrRadioSelect) = 1 Then
						tmrWait.Interval = CShort(typCommSet.SET_TX_INTERVAL_WAIT)
						tmrWait.Enabled = True
						Do While tmrWait.Enabled = True
							System.Windows.Forms.Application.DoEvents()
						Loop
					End If

				Next 'intLoop

				Select Case intByteCount
					Case 2

						' Three-byte frames carry only the low address byte. intLoop2 adds 256
						' each time address 255 is accepted, so the next 0 counts as 256. Example:
						' after 255, a frame with 0 gives 256 + 0, which is one past 255 and is
						' accepted.
						If dblWork + 1 = intLoop2 + bytReadBuff(0) Then
							dblWork = intLoop2 + bytReadBuff(0) 'Buffer BCC Adding
							If bytReadBuff(0) = 255 Then
								intLoop2 = intLoop2 + 256
							End If
						End If


						If dblWork <= intMaxData Then
							usrReadData(CInt(dblWork)).COMM_ADDRESS = dblWork
							usrReadData(CInt(dblWork)).COMM_DATA1 = bytReadBuff(1)
							usrReadData(CInt(dblWork)).COMM_DATA2 = bytReadBuff(2)
							Me.prbProcessRate.Value = 100 / ((intMaxData + 1) / (dblWork + 1))
						End If

						If CDbl(gstrRadioSelect) = 2 Then
							If dblWork = 1279 Then       'when last address for radio 2 is reached (1279 inclusive) exit Loop
								Exit Do
							End If
						Else
							If dblWork = 1023 Then       'when last address for radio 1 is reached (1023 inclusive) exit Loop
								Exit Do
							End If
						End If

					Case 3
						' Four-byte frames carry the address in bytes 0-1, low byte first, and the
						' data in bytes 2-3.
						If dblWork + 1 = CDbl(bytReadBuff(1)) * &H100 + CDbl(bytReadBuff(0)) Then
							dblWork = CDbl(bytReadBuff(1)) * &H100 + CDbl(bytReadBuff(0)) 'Buffer BCC Adding
						End If
						If dblWork <= intMaxData Then
							usrReadData(CInt(dblWork)).COMM_ADDRESS = dblWork
							usrReadData(CInt(dblWork)).COMM_DATA1 = bytReadBuff(2)
							usrReadData(CInt(dblWork)).COMM_DATA2 = bytReadBuff(3)
							Me.prbProcessRate.Value = 100 / ((intMaxData + 1) / (dblWork + 1))
						End If
				End Select


			ElseIf usrErrStatus = COMM_ERR_.ERR_NONE Then

				usrErrStatus = COMM_ERR_.ERR_TIMEOUT

			End If
		Loop

		' For selection 1, a timeout after the last slot has been filled counts as a successful
		' end.
		If CDbl(gstrRadioSelect) = 1 And usrErrStatus = COMM_ERR_.ERR_TIMEOUT And usrReadData(intMaxData).COMM_ADDRESS = intMaxData Then
			usrErrStatus = COMM_ERR_.ERR_NONE
		End If

		blnRCommData = True
		Exit Function

ErrHand:
		gblnResult = blnCommErrAnalyze(CShort(Err.Number))
		usrErrStatus = COMM_ERR_.ERR_OTHER

	End Function
	'**************************************************************************
	'   Name:           blnCommStateAnalyze
	'   Description:    Communication State Analyze
	'		
	'   Arguments:      None
	'   Returns:        true (Successful Process)
	'                   false (Error)
	'**************************************************************************
	Private Function blnCommStateAnalyze() As Boolean
		Dim intType As Short
		Dim strMessage As String
		Dim strTitle As String
		Dim strSound As String

		' Shows the outcome of the last step from usrErrStatus, with a sound when sound is
		' enabled. &H40 and &H30 are the MsgBox information and exclamation styles. Both kinds of
		' timeout share message 10026.
		Select Case usrErrStatus
			Case COMM_ERR_.ERR_NONE
				strMessage = LoadResString(10020)
				strSound = gstrInformation
				intType = &H40S
			Case COMM_ERR_.ERR_BUSY
				strMessage = LoadResString(10021)
				strSound = gstrAttention
				intType = &H30S
			Case COMM_ERR_.ERR_TX
				strMessage = LoadResString(10022)
				strSound = gstrAttention
				intType = &H30S
			Case COMM_ERR_.ERR_RX
				strMessage = LoadResString(10023)
				strSound = gstrAttention
				intType = &H30S
			Case COMM_ERR_.ERR_STATUS
				strMessage = LoadResString(10024)
				strSound = gstrAttention
				intType = &H30S
			Case COMM_ERR_.ERR_RETRY
				strMessage = LoadResString(10025)
				strSound = gstrAttention
				intType = &H30S
			Case COMM_ERR_.ERR_TIMEOUT
				strMessage = LoadResString(10026)
				strSound = gstrAttention
				intType = &H30S
			Case COMM_ERR_.ERR_COMMTIMEOUT
				strMessage = LoadResString(10026)
				strSound = gstrAttention
				intType = &H30S
			Case COMM_ERR_.ERR_TIMEOVER
				strMessage = LoadResString(10048)
				strSound = gstrAttention
				intType = &H30S
			Case COMM_ERR_.ERR_UNMATCH
				strMessage = LoadResString(10027)
				strSound = gstrAttention
				intType = &H30S
			Case COMM_ERR_.ERR_USERSTOP
				strMessage = LoadResString(10057)
				strSound = gstrAttention
				intType = &H30S
			Case COMM_ERR_.ERR_PORTCLOSE
				strMessage = LoadResString(10018)
				strSound = gstrAttention
				intType = &H30S
			Case COMM_ERR_.ERR_DATANONE
				strMessage = LoadResString(10073)
				strSound = gstrAttention
				intType = &H30S
			Case COMM_ERR_.ERR_OTHER
				strMessage = LoadResString(10028)
				strSound = gstrAttention
				intType = &H30S
		End Select

		If gintSoundOnOff <> 0 Then
			glngPlaySoundA = sndPlaySound(gstrMediaPath & strSound, &H2S)
		End If
		'****          changed Ver.025 Start          ****
		If gstrPfileName <> "" Then
			' In command-line write mode (gstrPfileName set), success is silent and only failures
			' are shown.
			If usrErrStatus <> COMM_ERR_.ERR_NONE Then
				strTitle = System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & " Progamming blnCommStateAnalyze"
				gintResult = MsgBox(strMessage, intType + 0, strTitle)
			End If
		Else
			gintResult = MsgBox(strMessage, intType + 0, "blnCommStateAnalyze")
		End If
		'****          changed Ver.025 End            ****

		blnCommStateAnalyze = True
	End Function
	'**************************************************************************
	'   Name:           blnCommErrAnalyze
	'   Description:    Communication Error Analyze
	'		
	'   Arguments:      intState As Integer
	'   Returns:        true (Successful Process)
	'                   false (Error)
	'**************************************************************************
	Private Function blnCommErrAnalyze(ByVal intState As Short) As Boolean
		Dim intType As Short
		Dim strMessage As String
		Dim strSound As String

		' Called from the error handlers with Err.Number. Every case shows a critical-style box
		' (&H10) and returns True.
		Select Case intState
			Case &H3E9S : '1001
				strMessage = LoadResString(10049)
				strSound = gstrWorning
				intType = &H10S
			Case &H3ECS : '1004
				strMessage = LoadResString(10050)
				strSound = gstrWorning
				intType = &H10S
			Case &H3EES : '1006
				strMessage = LoadResString(10051)
				strSound = gstrWorning
				intType = &H10S
			Case &H3F0S : '1008
				strMessage = LoadResString(10052)
				strSound = gstrWorning
				intType = &H10S
			Case &H3F1S : '1009
				strMessage = LoadResString(10053)
				strSound = gstrWorning
				intType = &H10S
			Case &H3F2S : '1010
				strMessage = LoadResString(10054)
				strSound = gstrWorning
				intType = &H10S
			Case &H3F3S : '1011
				strMessage = LoadResString(10055)
				strSound = gstrWorning
				intType = &H10S
			Case Else
				strMessage = LoadResString(10056)
				strSound = gstrWorning
				intType = &H10S
		End Select

		If gintSoundOnOff <> 0 Then
			glngPlaySoundA = sndPlaySound(gstrMediaPath & strSound, &H2S)
		End If

		gintResult = MsgBox(strMessage, intType + 0, "blnCommErrAnalyze")

		blnCommErrAnalyze = True
	End Function
	'**************************************************************************
	'   Name:           bln71BSCheckSum
	'   Description:    Checksum of the data sent to 71BS
	'
	'   Returns:        False
	'**************************************************************************
	Private Function bln71BSCheckSum(ByRef lngDataSize As Integer, ByRef lngSum As Integer) As Boolean
		' Adds bytes 0 to lngDataSize - 1 onto whatever lngSum already holds, so callers must pass
		' it in as 0.
		Dim dblLoop As Double
		Dim dblWork As Double = lngDataSize - 1
		Dim lngLoop As Short = 0
		Dim intFileNo As Short
		Dim intWork As Integer
		Dim strStartDate As String
		Dim strEndDate As String

		For dblLoop = 0 To dblWork

			intWork = gbytMemoryMap(dblLoop)
			lngSum = lngSum + intWork
			lngLoop = lngLoop + 1
		Next 'dblLoop

		' The result is the 16-bit two's complement. A sum of 0x21234 gives 0xEDCC; a sum whose
		' low 16 bits are 0 gives 0.
		lngSum = (&H10000 - (lngSum And &HFFFF)) And &HFFFF 'Buffer BCC Adding

		If gintdebpara1 = 1 Then

			intFileNo = FreeFile()

			FileOpen(intFileNo, "p-kgprg.out", OpenMode.Append, OpenAccess.Default, OpenShare.Shared)

			strStartDate = VB6.Format(Today, "yyyy-mm-dd")
			strEndDate = VB6.Format(TimeOfDay, "h:nn:ss")

			PrintLine(intFileNo, "Start of bln71BSCheckSum:  " & strStartDate, SPC(1), strEndDate)

			intWork = CInt(dblWork)
			PrintLine(intFileNo, "    lngSum=" & lngSum, SPC(1), "lngWork=" & intWork)

			PrintLine(intFileNo, "End of bln71BSCheckSum")

			FileClose(intFileNo)

		End If

	End Function

	'**************************************************************************
	'   Name:           bln59KSCheckSum
	'   Description:    Checksum and data size of the data sent to 59KS
	'
	'   Returns:        False
	'**************************************************************************
	'
	' Data size is calculated from the channel count * 24.
	'
	Private Function bln59KSCheckSum(ByRef lngDataSize As Integer, ByRef lngSum As Integer) As Boolean
		' Works out both outputs. lngDataSize is 768 bytes plus 24 bytes per channel counted at
		' byte 32. lngSum is the plain 16-bit word sum over that range, words read low byte first,
		' with no complement.
		lngSum = 0

		Dim dblLoop As Double
		Dim dblWork As Double = 768 + gbytMemoryMap(32) * 24 - 2

		' FSW056. Maximum data size for 59KS is 0x1AC0 (6880) for 20 channel radio
		If dblWork > 6886 Then dblWork = 6886
		' Example: byte 32 = 10 gives dblWork 1006 and lngDataSize 1008.
		lngDataSize = CInt(dblWork) + 2

		Dim lngLoop As Short = 0
		Dim intFileNo As Short
		Dim intWork As Integer
		Dim strStartDate As String
		Dim strEndDate As String

		' The last word starts at dblWork, so bytes 0 to dblWork + 1 are summed, exactly
		' lngDataSize bytes.
		For dblLoop = 0 To dblWork Step 2

			intWork = gbytMemoryMap(dblLoop) Or gbytMemoryMap(dblLoop + 1) * &H100
			lngSum = lngSum + intWork

			lngLoop = lngLoop + 1

		Next dblLoop

		If gintdebpara1 = 1 Then

			intFileNo = FreeFile()

			FileOpen(intFileNo, "p-kgprg.out", OpenMode.Append, OpenAccess.Default, OpenShare.Shared)

			strStartDate = VB6.Format(Today, "yyyy-mm-dd")
			strEndDate = VB6.Format(TimeOfDay, "h:nn:ss")

			PrintLine(intFileNo, "Start of bln59KSCheckSum:  " & strStartDate, SPC(1), strEndDate)

			intWork = CInt(dblWork)
			PrintLine(intFileNo, "    lngSum=" & lngSum, SPC(1), "lngWork=" & intWork)

			PrintLine(intFileNo, "End of bln59KSCheckSum")

			FileClose(intFileNo)

		End If

	End Function
	'**************************************************************************
	'   Name:           usrPortOpen
	'   Description:    To set up communication port
	'
	'   Returns:        No Error / Error
	'**************************************************************************
	Private Function usrPortOpen() As COMM_ERR_
		' Closes the port first so the new Settings and CommPort take effect. On Error Resume Next
		' lets a failure in any of the three steps fall through to the Err.Number test, which then
		' returns ERR_PORTCLOSE.
		On Error Resume Next

		' usrPortClose always returns ERR_PORTCLOSE, so usrErrStatus holds that value until the
		' caller stores this function's result.
		usrErrStatus = usrPortClose()
		Err.Clear()
		MSComm1.Settings = typCommSet.SET_BAUDRATE & "," & typCommSet.SET_PARITYBIT & "," & typCommSet.SET_SIZE & "," & typCommSet.SET_STOPBIT
		MSComm1.CommPort = CType(typCommSet.SET_PORT, Short)
		MSComm1.PortOpen = True

		If Err.Number <> 0 Then
			usrPortOpen = COMM_ERR_.ERR_PORTCLOSE

		Else

			usrPortOpen = COMM_ERR_.ERR_NONE
		End If
	End Function

	'**************************************************************************
	'   Name:           usrRePortOpen
	'   Description:    To Reset up communication port
	'
	'   Returns:        No Error / Error
	'**************************************************************************
	Private Function usrRePortOpen() As COMM_ERR_
		' Same steps as usrPortOpen. It is used to change the baud rate between the steps of one
		' transfer.
		On Error Resume Next

		usrErrStatus = usrPortClose()
		Err.Clear()
		MSComm1.Settings = typCommSet.SET_BAUDRATE & "," & typCommSet.SET_PARITYBIT & "," & typCommSet.SET_SIZE & "," & typCommSet.SET_STOPBIT
		MSComm1.CommPort = CType(typCommSet.SET_PORT, Short)
		MSComm1.PortOpen = True

		If Err.Number <> 0 Then
			usrRePortOpen = COMM_ERR_.ERR_PORTCLOSE

		Else

			usrRePortOpen = COMM_ERR_.ERR_NONE
		End If
	End Function

	'**************************************************************************
	'   Name:           usrPortClose
	'   Description:    To Clear communication port
	'
	'   Returns:        No Error / Error
	'**************************************************************************
	Private Function usrPortClose() As COMM_ERR_
		On Error Resume Next
		If MSComm1.PortOpen = True Then
			MSComm1.PortOpen = False

		End If
		' This value is returned even when the port closed normally, so it means "port not open"
		' rather than a failure.
		usrPortClose = COMM_ERR_.ERR_PORTCLOSE

	End Function

	'**************************************************************************
	'   Name:           Form_Closed
	'   Description:    Form Closed
	'		
	'   Arguments:      eventSender As System.Object
	'                   eventArgs As System.EventArgs
	'   Returns:        None
	'**************************************************************************
	Private Sub frmProgramming_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed

	End Sub

	''' <summary>
	''' Every wait in this form sets tmrWait.Interval, enables the timer and spins on DoEvents until
	''' this handler turns it off, so a tick here is what ends a wait. The loops that poll
	''' InBufferCount also turn the timer off themselves as soon as a byte arrives.
	''' </summary>
	Private Sub tmrWait_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrWait.Tick
		tmrWait.Enabled = False
	End Sub

	''' <summary>
	''' On a send event this waits SET_ONCOMM_WAIT ms, then sets both thresholds to 0, which in
	''' MSComm stops further send and receive OnComm events. tmrWait is the same timer the transfer
	''' waits use, and its interval is replaced here.
	''' </summary>
	Private Sub MSComm1_OnComm(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MSComm1.OnComm
		Dim intEvent As Short
		' ** HPR004 Add -S
		intEvent = MSComm1.CommEvent
		Select Case intEvent
			Case MSCommLib.OnCommConstants.comEvSend
				tmrWait.Interval = CShort(typCommSet.SET_ONCOMM_WAIT)
				tmrWait.Enabled = True 'Late used
				Do While tmrWait.Enabled = True
					System.Windows.Forms.Application.DoEvents()
				Loop

				MSComm1.SThreshold = 0
				MSComm1.RThreshold = 0

		End Select
		' ** HPR004
	End Sub

	'**************************************************************************
	'   Name:           blnChanCheck
	'   Description:    To Channel Parameter Check
	'		
	'   Returns:        true (Exist Channel data)
	'                   false (None Channel)
	'**************************************************************************
	Public Function blnChanCheck() As Boolean
		' Returns True when at least one channel holds data; otherwise it shows message 10061. For
		' selection 0 it also adjusts channel records in the map that is about to be written.
		Dim intChIndex As Short
		Dim intIMax As Short
		Dim intIMax2 As Short
		Dim intAddresOffset As Integer
		Dim blnChange As Boolean
		Dim strMessage As String
		Dim strSound As String

		Select Case gstrRadioSelect
			Case 0
				' The channel count is stored at 0x70-0x71, high byte first; 0 means there is
				' nothing to write.
				intIMax = gbytMemoryMap(&H70) * 256 + gbytMemoryMap(&H71)
				If intIMax = 0 Then
					If gintSoundOnOff <> 0 Then
						strSound = gstrMediaPath & gstrAttention
						glngPlaySoundA = sndPlaySound(strSound, &H2S)
					End If
					strMessage = LoadResString(10061)

					gintResult = MsgBox(strMessage, MsgBoxStyle.Exclamation, "blnChanCheck")
					blnChanCheck = False
					Exit Function
				End If
			Case 1
				' Bit 1 of byte 0x321 picks the smaller layout: 200 entries instead of 400, with
				' the first 100 (instead of 200) at offset 0.
				If (gbytMemoryMap(&H321) And &H2S) = 2 Then
					intIMax = 199
					intIMax2 = 100
				Else
					intIMax = 399
					intIMax2 = 200
				End If
			Case 2
				intIMax = 98
				intIMax2 = 200
		End Select

		If gstrRadioSelect = "0" Then
			blnChange = False
			For intChIndex = 0 To CType(intIMax - 1, Short)
				' Records are 48 bytes each, starting at 0x1200; channel 3 starts at 0x1290. A
				' record is in use when either of its first two bytes is not 0.
				intAddresOffset = intChIndex * 48 + &H1200
				If gbytMemoryMap(intAddresOffset + 0) <> 0 Or gbytMemoryMap(intAddresOffset + 1) <> 0 Then
					' If the field in bits 3-4 of byte 4 or byte 12 is 0, adding 8 sets it to 1
					' (for example, 0x21 becomes 0x29), and the display text becomes "Nrw".
					If ((gbytMemoryMap(intAddresOffset + 4) And &H18S) / CDbl(&H8)) = 0 Then
						gbytMemoryMap(intAddresOffset + 4) = CByte(gbytMemoryMap(intAddresOffset + 4) + 8)
						gstrChanPara(intChIndex * 2, 3) = "Nrw"
						blnChange = True
					End If
					If ((gbytMemoryMap(intAddresOffset + 12) And &H18S) / CDbl(&H8)) = 0 Then
						gbytMemoryMap(intAddresOffset + 12) = CByte(gbytMemoryMap(intAddresOffset + 12) + 8)
						gstrChanPara(intChIndex * 2 + 1, 3) = "Nrw"
						blnChange = True
					End If
				End If
			Next 'intChIndex
			If blnChange = True Then
				strMessage = LoadResString(999)

				gintResult = MsgBox(strMessage, MsgBoxStyle.Exclamation, "blnChanCheck")
			End If

			For intChIndex = 0 To CType(intIMax - 1, Short)
				intAddresOffset = intChIndex * 48 + &H1200
				If gbytMemoryMap(intAddresOffset + 0) <> 0 Or gbytMemoryMap(intAddresOffset + 1) <> 0 Then
					blnChanCheck = True
					Exit Function
				End If
			Next 'intChIndex
		ElseIf CDbl(gstrRadioSelect) = 1 Then
			For intChIndex = 0 To CType(intIMax, Short)
				If intChIndex < intIMax2 Then
					' Entries are 4 bytes each, and those from intIMax2 onward continue at 1024.
					' Example: with intIMax2 200, entry 250 is at 1024 + 50 × 4 = 1224.
					intAddresOffset = intChIndex * 4
				Else
					intAddresOffset = 1024 + (CType((intChIndex - intIMax2), Short) * 4)
				End If


				' An entry is in use when its first byte is not 0xFF.
				If gbytMemoryMap(intAddresOffset + 0) <> &HFFS Then
					blnChanCheck = True
					Exit Function
				End If
			Next 'intChIndex
		Else
			For intChIndex = 0 To CType(intIMax, Short)
				If intChIndex < intIMax2 Then
					intAddresOffset = intChIndex * 4
				Else
					intAddresOffset = 1024 + (CType((intChIndex - intIMax2), Short) * 4)
				End If

				' An entry is empty when both bytes are 0, or when byte 0 is 249 or byte 1 is 63;
				' anything else counts as in use.
				If gbytMemoryMap(intAddresOffset + 0) = 0 And gbytMemoryMap(intAddresOffset + 1) = 0 Then
				ElseIf gbytMemoryMap(intAddresOffset + 0) <> 249 And gbytMemoryMap(intAddresOffset + 1) <> 63 Then
					blnChanCheck = True
					Exit Function
				End If
			Next 'intChIndex
		End If
		If gintSoundOnOff <> 0 Then
			strSound = gstrMediaPath & gstrAttention
			glngPlaySoundA = sndPlaySound(strSound, &H2S)
		End If
		strMessage = LoadResString(10061)

		gintResult = MsgBox(strMessage, MsgBoxStyle.Exclamation, "blnChanCheck")
		blnChanCheck = False

	End Function

	'**************************************************************************
	'   Name:           blnWriteCheck
	'   Description:    To Write Check
	'		
	'   Returns:        true (None Busy Condition)
	'                   false (Busy Condition)
	'**************************************************************************
	Public Function blnWriteCheck() As Boolean
		Dim intMsgNo As Short
		Dim intDW As Short
		Dim intSC As Short


		' Rejects conflicting combinations of DW and SC with message 10077 or 10078. Which config
		' bytes they come from depends on the selection.
		blnWriteCheck = True
		If CDbl(gstrRadioSelect) = 0 Then
			' For selection 0, DW is the low nibble of byte 42 and SC is the low three bits of
			' byte 66. DW 1 or 3 with SC 2, or DW 2 or 4 with SC 1, gives 10077; SC 1 or 2 with DW
			' 0 gives 10078.
			intDW = gbytMemoryMap(42) And &HFS
			intSC = gbytMemoryMap(66) And &H7S
			If intDW = 1 Or intDW = 3 Then
				If intSC = 2 Then
					blnWriteCheck = False
					intMsgNo = 10077
				End If
			ElseIf intDW = 2 Or intDW = 4 Then
				If intSC = 1 Then
					blnWriteCheck = False
					intMsgNo = 10077
				End If
			End If
			If blnWriteCheck = True Then
				If intSC = 1 Or intSC = 2 Then
					If intDW = 0 Then
						blnWriteCheck = False
						intMsgNo = 10078
					End If
				End If
			End If
		ElseIf CDbl(gstrRadioSelect) = 1 Then
			' Selections 1 and 2 take DW and SC from the low three bits of bytes 810 and 834.
			intDW = gbytMemoryMap(810) And &H7S
			intSC = gbytMemoryMap(834) And &H7S
			If intDW = 0 Or intDW = 4 Then
				If intSC = 3 Then
					blnWriteCheck = False
					intMsgNo = 10077
				End If
			ElseIf intDW = 2 Or intDW = 6 Then
				If intSC = 0 Then
					blnWriteCheck = False
					intMsgNo = 10077
				End If
			End If
			If blnWriteCheck = True Then
				If intSC = 0 Or intSC = 3 Then
					If intDW = 7 Then
						blnWriteCheck = False
						intMsgNo = 10078
					End If
				End If
			End If
		ElseIf CDbl(gstrRadioSelect) = 2 Then
			intDW = gbytMemoryMap(810) And &H7S
			intSC = gbytMemoryMap(834) And &H7S
			If intDW = 0 Then
				If intSC = 3 Then
					blnWriteCheck = False
					intMsgNo = 10077
				End If
			ElseIf intDW = 2 Then
				If intSC = 0 Then
					blnWriteCheck = False
					intMsgNo = 10077
				End If
			End If
			If blnWriteCheck = True Then
				If intSC = 0 Or intSC = 3 Then
					If intDW = 7 Then
						blnWriteCheck = False
						intMsgNo = 10078
					End If
				End If
			End If
		End If

		If blnWriteCheck = True Then Exit Function

		Dim strMessage As String
		Dim strTitle As String
		Dim strSound As String


		If gintSoundOnOff <> 0 Then
			strSound = gstrMediaPath & gstrAttention
			glngPlaySoundA = sndPlaySound(strSound, &H2S)
		End If

		strMessage = LoadResString(intMsgNo)
		If gstrPfileName <> "" Then
			strTitle = System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & " Progamming blnWriteCheck"
			gintResult = MsgBox(strMessage, MsgBoxStyle.Exclamation, strTitle)

		Else
			gintResult = MsgBox(strMessage, MsgBoxStyle.Exclamation, "blnWriteCheck")
		End If

	End Function

	'**************************************************************************
	'   Name:           blnClearChanPara
	'   Description:    To Channel parameter clear (Only display)
	'		
	'   Returns:        true (None Change Parameter)
	'                   false (Change Parameter)
	'**************************************************************************
	Public Function blnClearChanPara() As Boolean
		Dim intIMax As Short
		Dim intEMAddress As Short
		Dim intSAddress As Short
		Dim intSMAddress As Short
		Dim intEIndex As Short
		Dim intChIndex As Short
		Dim intOffsetAddress As Integer


		If gstrRadioSelect <> "0" Then
			blnClearChanPara = False
			Exit Function
		End If

		'** Channel Parameter Clear
		intIMax = 999
		intEMAddress = 384
		intSAddress = &H1200S

		intSMAddress = 0
		intEIndex = 499
		' Covers 500 channel records, each shown as two rows of gstrChanPara; only the listed
		' columns are cleared.
		For intChIndex = intSMAddress To intEIndex
			intOffsetAddress = intSAddress + intChIndex * 48
			gstrChanPara(intChIndex * 2, 0) = ""
			gstrChanPara(intChIndex * 2, 1) = ""
			gstrChanPara(intChIndex * 2, 2) = ""
			gstrChanPara(intChIndex * 2, 14) = "" 'Word 7
			gstrChanPara(intChIndex * 2, 3) = ""
			gstrChanPara(intChIndex * 2, 4) = ""
			gstrChanPara(intChIndex * 2, 5) = ""
			gstrChanPara(intChIndex * 2, 7) = ""
			gstrChanPara(intChIndex * 2, 10) = ""
			gstrChanPara(intChIndex * 2, 11) = ""
			gstrChanPara(intChIndex * 2, 12) = ""
			gstrChanPara(intChIndex * 2, 13) = ""
			gstrChanPara(intChIndex * 2, 9) = ""
			gstrChanPara(intChIndex * 2, 15) = "" 'Word 15
			gstrChanPara(intChIndex * 2, 16) = "" 'Word 16
			gstrChanPara(intChIndex * 2, 18) = "" 'Word 18
			gstrChanPara(intChIndex * 2, 19) = ""
			gstrChanPara(intChIndex * 2, 20) = ""
			gstrChanPara(intChIndex * 2, 21) = ""
			gstrChanPara(intChIndex * 2, 24) = ""

			gstrChanPara(intChIndex * 2 + 1, 0) = ""
			gstrChanPara(intChIndex * 2 + 1, 1) = "" 'Word 1
			gstrChanPara(intChIndex * 2 + 1, 2) = "" 'Word 2
			gstrChanPara(intChIndex * 2 + 1, 3) = ""
			gstrChanPara(intChIndex * 2 + 1, 6) = ""
			gstrChanPara(intChIndex * 2 + 1, 7) = ""
			gstrChanPara(intChIndex * 2 + 1, 10) = ""
			gstrChanPara(intChIndex * 2 + 1, 11) = ""
			gstrChanPara(intChIndex * 2 + 1, 13) = ""
			gstrChanPara(intChIndex * 2 + 1, 9) = ""
			gstrChanPara(intChIndex * 2 + 1, 15) = "" 'Word 15
			gstrChanPara(intChIndex * 2 + 1, 16) = ""
			gstrChanPara(intChIndex * 2 + 1, 26) = ""
		Next 'intChIndex
		blnClearChanPara = True
	End Function
	'**************************************************************************
	'   Name:           mnuExit_Click
	'   Description:    Exit Programming
	'		
	'   Returns:        None
	'**************************************************************************
	Private Sub mnuExit_Click()
		' Same behaviour as comExit_Click: during a transfer it only requests a stop.
		If comExit.Tag = "1" Then
			usrErrStatus = COMM_ERR_.ERR_USERSTOP
		Else
			usrErrStatus = usrPortClose()
			Me.Close()
		End If
	End Sub
	'**************************************************************************
	'   Name:           mnuHelp_Popup
	'   Description:    To open Help file
	'		
	'   Returns:        None
	'**************************************************************************
	Public Sub mnuHelp_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Popup
		mnuHelp_Click(eventSender, eventArgs)
	End Sub
	Public Sub mnuHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Click
		On Error GoTo ClickHelpErr
		' Any failure to open the help file is ignored.
		System.Windows.Forms.Help.ShowHelp(Me, "FR9000_HTMLHelp.chm", System.Windows.Forms.HelpNavigator.KeywordIndex, "Program Menu")
		Exit Sub

ClickHelpErr:
		Exit Sub
	End Sub

	Private Sub frmProgramming_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated

	End Sub
End Class
