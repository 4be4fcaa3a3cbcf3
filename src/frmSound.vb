' Lets the user choose a WAV file for each of four sound categories, preview it and keep the
' choice. On load, every .WAV file in gstrMediaPath is listed in all four combo boxes, and each
' box shows its current global selection. The test buttons play the selected file, and the set
' button copies the combo texts into the shared globals and saves them in the SOUND settings
' section. DefInstance keeps one shared default form.
Option Strict Off
Option Explicit On
Friend Class frmSound
    Inherits System.Windows.Forms.Form

    Private Shared m_vb6FormDefInstance As frmSound
    Private Shared m_InitializingDefInstance As Boolean

    Public Sub New()
        MyBase.New()
        ' A new form becomes the default instance only when DefInstance is building it or when it
        ' is the startup form. Other instances leave the default unchanged.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
    End Sub

    Public Shared Property DefInstance() As frmSound
        Get
            ' A closed form is disposed, so the next access builds a fresh one. The flag tells the
            ' constructor to adopt that new form as the default.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmSound()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmSound)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Private Sub frmSound_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim strWaveFile As String

        ' Errors are skipped, so a missing media folder leaves the lists empty instead of failing
        ' the load.
        On Error Resume Next

        ' Dir with a pattern returns the first match. Each later Dir() call returns the next
        ' match, and an empty string ends the loop. For example, A.WAV and B.WAV are both added,
        ' and then "" stops the loop.
        strWaveFile = Dir(gstrMediaPath & "*.WAV")

        While (strWaveFile <> "")
            Me.ComInquiry.Items.Add(strWaveFile)
            Me.ComAttention.Items.Add(strWaveFile)
            Me.ComInfomation.Items.Add(strWaveFile)
            Me.ComWorning.Items.Add(strWaveFile)
            strWaveFile = Dir()
        End While
        ' The text is set after the lists are filled, so a saved name still shows even if that
        ' file is not in the folder.
        ComInquiry.Text = gstrInquiry
        ComAttention.Text = gstrAttention
        ComInfomation.Text = gstrInformation
        ComWorning.Text = gstrWorning


    End Sub

    Private Sub ComSoundExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ComSoundExit.Click
        Me.Close()
    End Sub

    Private Sub ComInqTest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ComInqTest.Click
        ' The index picks which of the four combo boxes to play. Any other index plays nothing.
        Dim Index As Short = ComInqTest.GetIndex(eventSender)
        Dim szTmp As String

        Select Case Index

            Case 0
                '問い合わせ
                szTmp = gstrMediaPath & ComInquiry.Text
                glngPlaySoundA = modPublic.sndPlaySound(szTmp, &H2)
            Case 1
                '警告
                szTmp = gstrMediaPath & ComAttention.Text
                glngPlaySoundA = modPublic.sndPlaySound(szTmp, &H2)
            Case 2
                '情報源
                szTmp = gstrMediaPath & ComInfomation.Text
                glngPlaySoundA = modPublic.sndPlaySound(szTmp, &H2)
            Case 3
                '警戒
                szTmp = gstrMediaPath & ComWorning.Text
                glngPlaySoundA = modPublic.sndPlaySound(szTmp, &H2)
        End Select
    End Sub

    ''' <summary>
    ''' The globals are updated first, so the rest of the program uses the new names. SoundOnOff is
    ''' always saved as "0" here.
    ''' </summary>
    Private Sub ComSoundSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ComSoundSet.Click

        gstrInquiry = ComInquiry.Text : gstrAttention = ComAttention.Text
        gstrInformation = ComInfomation.Text : gstrWorning = ComWorning.Text

        gstrSoundonoff = "0"
        SaveSetting("FR9000 Programmer", "SOUND", "SoundOnOff", gstrSoundonoff)
        SaveSetting("FR9000 Programmer", "SOUND", "Inquiry", gstrInquiry)
        SaveSetting("FR9000 Programmer", "SOUND", "Attention", gstrAttention)
        SaveSetting("FR9000 Programmer", "SOUND", "Information", gstrInformation)
        SaveSetting("FR9000 Programmer", "SOUND", "Worning", gstrWorning)

    End Sub
End Class
