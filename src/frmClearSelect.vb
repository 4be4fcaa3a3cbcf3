' Dialog that resets the shared memory image gbytMemoryMap for the radio model chosen in
' gstrRadioSelect. The channel clear button overwrites each channel record with a fixed fill
' pattern. The all-data button passes gbytMemoryMap, gbytReadMemoryMap and glngMaxLen to
' oFileControl.blnGetBinaryData along with gstrIniFileName, and stops with a warning if that
' returns False. After either action succeeds, both handlers zero gintChannelNo, clear the
' selected model's write flag and report through a resource string. The form is reached through a
' lazily created shared default instance and opens offset from gfrmConfiguration.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class frmClearSelect
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Each value is the last record index of an inclusive 0-based loop, so the record count is one
    ''' more. For example, MAP_6KEN_S = &amp;HC7 = 199 gives 200 records, MAP_6KEN_L = 199*2+1 = 399
    ''' gives 400, and MAP_51BS = &amp;HC5 = 197 gives 198.
    ''' </summary>
    Private Enum SIZE_
        MAP_59KS = (&H1FD)
        MAP_6KEN_S = (&HC7)
        MAP_6KEN_L = (MAP_6KEN_S * 2 + 1)
        MAP_51BS = (&HC5)
        MAP_71BS = (&H3E7)
    End Enum

    Private Shared m_vb6FormDefInstance As frmClearSelect
    Private Shared m_InitializingDefInstance As Boolean

    Public Shared Property DefInstance() As frmClearSelect
        Get
            ' A form that has been closed is disposed, so a fresh one is built instead of
            ' returning the dead instance.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                ' The flag tells the constructor to register itself as the default instance while
                ' this getter is creating it.
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmClearSelect()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmClearSelect)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Private Sub frmClearSelect_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load


    End Sub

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
        ' The offsets are given in twips, so the parent position is converted to twips, shifted
        ' 1500 down and 2100 right, then converted back to pixels. A negative result is clamped to
        ' the screen edge.
        Me.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(gfrmConfiguration.Top) + 1500)
        If VB6.PixelsToTwipsY(Me.Top) < 0 Then Me.Top = 0
        Me.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(gfrmConfiguration.Left) + 2100)
        If VB6.PixelsToTwipsX(Me.Left) < 0 Then Me.Left = 0
        Me.ShowInTaskbar = False
        Me.Height = 176
        Me.Text = "FR9000 Programmer-" & Me.Text
        ' Val parses gstrColorCode as a number, which is then read as an OLE colour value.
        Me.BackColor = System.Drawing.ColorTranslator.FromOle(Val(gstrColorCode))
    End Sub
    Private Sub cmdChannelClear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdChannelClear.Click
        Dim lngLoopCount1 As Short
        Dim i As Short
        Dim lngMemoryNo As Integer
        Dim strMessage As String
        Dim j As Short
        ' gstrRadioSelect is a string. Select Case matches it numerically, while the loop below
        ' compares it with "0" and "2" as text. Any other value leaves lngLoopCount1 and j at 0,
        ' so one record is still written at offset 0.
        Select Case gstrRadioSelect
            Case 0 '7000UA
                lngLoopCount1 = 499
            Case 1 '6000XS
                ' Bit &H2 of the byte at &H321 selects the 200-record map; otherwise the
                ' 400-record map is used.
                If (gbytMemoryMap(&H321) And &H2) = &H2 Then
                    lngLoopCount1 = SIZE_.MAP_6KEN_S
                    j = 100
                Else
                    lngLoopCount1 = SIZE_.MAP_6KEN_L
                    j = 200
                End If
            Case 2 '5000BS
                lngLoopCount1 = SIZE_.MAP_51BS
                j = 200
        End Select

        ' Case 0 writes 500 records of 48 bytes starting at &H1200. The last one, i = 499, starts
        ' at 4608 + 23952 = 28560.
        For i = 0 To lngLoopCount1
            If gstrRadioSelect = "0" Then 'Case 0
                lngMemoryNo = &H1200
                lngMemoryNo = lngMemoryNo + i * 48
            Else
                ' Other models use 4-byte records: the first j sit at i*4, and the rest continue
                ' from offset 1024. With j = 200 and i = 250 the offset is 1024 + 50*4 = 1224. For
                ' 5000BS, i never reaches 200, so all offsets stay within 0 to 788.
                If i < j Then
                    lngMemoryNo = i * 4
                Else
                    lngMemoryNo = 4 * 256 + (i - j) * 4
                End If
            End If
            If gstrRadioSelect = "2" Then 'Case 2
                gbytMemoryMap(lngMemoryNo + 0) = &HF9
                gbytMemoryMap(lngMemoryNo + 1) = &H3F
                gbytMemoryMap(lngMemoryNo + 2) = &H7F
                gbytMemoryMap(lngMemoryNo + 3) = &H0

            ElseIf gstrRadioSelect = "0" Then 'Case 0
                gbytMemoryMap(lngMemoryNo + 0) = &H0
                gbytMemoryMap(lngMemoryNo + 1) = &H0
                gbytMemoryMap(lngMemoryNo + 2) = &H0
                gbytMemoryMap(lngMemoryNo + 3) = &H0
                gbytMemoryMap(lngMemoryNo + 4) = &H0
                gbytMemoryMap(lngMemoryNo + 5) = &H0
                gbytMemoryMap(lngMemoryNo + 6) = &H0
                gbytMemoryMap(lngMemoryNo + 7) = &H0
                gbytMemoryMap(lngMemoryNo + 8) = &H0
                gbytMemoryMap(lngMemoryNo + 9) = &H0
                gbytMemoryMap(lngMemoryNo + 10) = &H0
                gbytMemoryMap(lngMemoryNo + 11) = &H0
                gbytMemoryMap(lngMemoryNo + 12) = &H0
                gbytMemoryMap(lngMemoryNo + 13) = &H0
                gbytMemoryMap(lngMemoryNo + 14) = &H0
                gbytMemoryMap(lngMemoryNo + 15) = &H0
                gbytMemoryMap(lngMemoryNo + 16) = &H0
                gbytMemoryMap(lngMemoryNo + 17) = &H0
                gbytMemoryMap(lngMemoryNo + 18) = &H0
                gbytMemoryMap(lngMemoryNo + 19) = &H0
                gbytMemoryMap(lngMemoryNo + 20) = &H0
                gbytMemoryMap(lngMemoryNo + 21) = &H0
                gbytMemoryMap(lngMemoryNo + 22) = &H0
                gbytMemoryMap(lngMemoryNo + 23) = &H0
                gbytMemoryMap(lngMemoryNo + 24) = &H0
                gbytMemoryMap(lngMemoryNo + 25) = &H0
                gbytMemoryMap(lngMemoryNo + 26) = &H0
                gbytMemoryMap(lngMemoryNo + 27) = &H0
                gbytMemoryMap(lngMemoryNo + 28) = &H0
                gbytMemoryMap(lngMemoryNo + 29) = &H0
                gbytMemoryMap(lngMemoryNo + 30) = &H0
                gbytMemoryMap(lngMemoryNo + 31) = &H0
                gbytMemoryMap(lngMemoryNo + 32) = &H0
                gbytMemoryMap(lngMemoryNo + 33) = &H0
                gbytMemoryMap(lngMemoryNo + 34) = &H0
                gbytMemoryMap(lngMemoryNo + 35) = &H0
                gbytMemoryMap(lngMemoryNo + 36) = &H0
                gbytMemoryMap(lngMemoryNo + 37) = &H0
                gbytMemoryMap(lngMemoryNo + 38) = &H0
                gbytMemoryMap(lngMemoryNo + 39) = &H0
                gbytMemoryMap(lngMemoryNo + 40) = &H0
                gbytMemoryMap(lngMemoryNo + 41) = &H0
                gbytMemoryMap(lngMemoryNo + 42) = &H0
                gbytMemoryMap(lngMemoryNo + 43) = &H0
                gbytMemoryMap(lngMemoryNo + 44) = &H0
                gbytMemoryMap(lngMemoryNo + 45) = &H0
                gbytMemoryMap(lngMemoryNo + 46) = &H0
                gbytMemoryMap(lngMemoryNo + 47) = &H0

            Else
                gbytMemoryMap(lngMemoryNo + 0) = &HFF
                gbytMemoryMap(lngMemoryNo + 1) = &H3F
                gbytMemoryMap(lngMemoryNo + 2) = &H7F
                gbytMemoryMap(lngMemoryNo + 3) = &H0
            End If
        Next i

        ' The channel counter and the model write flag are reset only after the whole map has been
        ' rewritten.
        gintChannelNo = 0
        If gstrRadioSelect = "2" Then
            gbln51BSWriteFlg = False
        ElseIf gstrRadioSelect = "0" Then 'Add 2013/11/20
            gbln71BSWriteFlg = False
        End If
        If gintSoundOnOff Then
            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
        End If
        strMessage = VB6.LoadResString(10063) 'Data was cleared.
        gintResult = MsgBox(strMessage, MsgBoxStyle.Information, "cmdChannelClear_Click")
    End Sub
    Private Sub cmdAllDataClear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAllDataClear.Click
        Dim strMessage As String
        ' When this returns False, the handler leaves before gintChannelNo and the write flags are
        ' touched.
        If oFileControl.blnGetBinaryData("", gstrIniFileName, gbytMemoryMap, gbytReadMemoryMap, glngMaxLen) = False Then
            If gintSoundOnOff Then
                glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrAttention, 2)
            End If
            strMessage = VB6.LoadResString(10062) '"Configuration file '" & strProjectFile & "' was not found."
            gintResult = MsgBox(strMessage, MsgBoxStyle.Exclamation, "cmdAllDataClear_Click")
            Exit Sub
        End If
        gintChannelNo = 0
        If gstrRadioSelect = "2" Then
            gbln51BSWriteFlg = False
        ElseIf gstrRadioSelect = "0" Then 'Add 2013/11/20
            gbln71BSWriteFlg = False
        End If
        If gintSoundOnOff <> 0 Then
            glngPlaySoundA = sndPlaySound(gstrMediaPath & gstrInformation, 2)
        End If
        strMessage = VB6.LoadResString(10063)
        gintResult = MsgBox(strMessage, MsgBoxStyle.Information, "cmdAllDataClear_Click")
    End Sub

    Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

End Class
