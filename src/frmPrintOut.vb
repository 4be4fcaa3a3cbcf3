' A print dialog form that sends setting data either to a printer through PrintDocument1 or to a
' text file chosen in a save dialog, depending on the text-output check box. The print buttons
' call PrintChannelData or PrintAllData. In printer mode these store the selection type, the model
' index and the file name in fields and start PrintDocument1, whose PrintPage handler reads those
' fields and hands the page graphics to one of the print classes. In text mode they call the print
' classes directly with no page context. While a job runs, the buttons are disabled and a timer
' blinks a message label.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility.VB6

Friend Class frmPrintOut   	
    Inherits System.Windows.Forms.Form

	'Private Print configuration class
	Private oPrint59KS As New clsPrint59KS
	''' <summary>
	''' One print class per model; which one is used depends on gstrRadioSelect and on whether the
	''' output goes to a printer or to a text file.
	''' </summary>
	Private oPrint6KEN As New clsPrint6KEN
	Private oPrint51BS As New clsPrint51BS
    Private oPrint71BS As New clsPrint71BS

	'確認情報データ格納変数
	Private mstrTargetFilePath As String
	''' <summary>
	''' The folder part of the last saved text file, written to the registry so the next save dialog
	''' can open there.
	''' </summary>
	Private mstrExtend As String
	'Save file Filter format
	Private mstrFilter As String
	Private mstrFileTitle As String
    ''' <summary>
    ''' The file name handed from PrintChannelData or PrintAllData to PrintPage, which runs later
    ''' inside PrintDocument1.Print().
    ''' </summary>
    Private mstrFileName As String

	'印刷選択タイプデータ格納変数メンバー
	Private mbytAssort(1) As Byte

	''' <summary>
	''' Blink state for tmrLight: 0 hides the message on the next tick and 1 shows it.
	''' </summary>
	Private mintTag As Integer
	
	'Flag for initialization
	Private mblnInitializing As Boolean

	''' <summary>
	''' Mono's libgdiplus places and measures text on a printer page in points whatever the page
	''' unit, and draws fonts 96/72 too large there. The print classes multiply text positions by
	''' PrintTextUnit (millimetres to points), divide measured widths by it, and take their fonts
	''' PrintFontScale the size. Both are 1 where text follows the page unit.
	''' </summary>
	Friend Shared ReadOnly PrintTextUnit As Single = If(Type.GetType("Mono.Runtime") Is Nothing, 1.0F, 72.0F / 25.4F)
	''' <summary>
	''' Worked numbers under Mono: a 10 mm position becomes about 28.35 points (10 × 72 / 25.4), and
	''' a 12-point font is requested at 9 points (12 × 72 / 96).
	''' </summary>
	Friend Shared ReadOnly PrintFontScale As Single = If(Type.GetType("Mono.Runtime") Is Nothing, 1.0F, 72.0F / 96.0F)

    Public Sub New()

        MyBase.New()
        ' Registers the default instance: the instance built by DefInstance, or the first one
        ' created when this form is the program's start-up type.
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
        ' Keeps chkOutText_CheckStateChanged from acting while the designer sets up controls. The
        ' check state set from the registry further down runs after the flag is cleared, so that
        ' handler fires and sets comPrinter's state.
        mblnInitializing = True
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        mblnInitializing = False
        gfrmPrintOut = Me
        '
        'Adjust start-up postion.
        Me.Top = Microsoft.VisualBasic.Compatibility.VB6.TwipsToPixelsY(Microsoft.VisualBasic.Compatibility.VB6.PixelsToTwipsY(gfrmMainMenu.Top) + 1500)
        Me.Left = Microsoft.VisualBasic.Compatibility.VB6.TwipsToPixelsX(Microsoft.VisualBasic.Compatibility.VB6.PixelsToTwipsX(gfrmMainMenu.Left) + 1700)
        Me.ShowInTaskbar = False

        '
        Me.Text = "FR9000 Programmer" & "-" & Me.Text

        'Set of control
        Me.BackColor = System.Drawing.ColorTranslator.FromOle(Val(gstrColorCode))
        Me.Frame1.BackColor = System.Drawing.ColorTranslator.FromOle(Val(gstrColorCode))
        Me.chkOutText.BackColor = System.Drawing.ColorTranslator.FromOle(Val(gstrColorCode))

        '****** for multilingualization
        comPrintStart(1).Text = LoadResString(1108)
        comTitleName.Text = LoadResString(1102)
        comPrinter.Text = LoadResString(1103)
        comExit.Text = LoadResString(1104)
        labTitle.Text = LoadResString(1105)
        lblMessage.Text = LoadResString(1106)
        '****** for multilingualization

        txtPrintTitleName.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        ' The title box stays grey and disabled until comTitleName is clicked.
        txtPrintTitleName.Enabled = False
        labPrintTitle.Enabled = False

        'Display for print top tile name.
        txtPrintTitleName.Text = gstrPrintTitleName

        'The initial value of the Radio printing data output classification of printing program
        chkOutText.CheckState = CShort(GetSetting("FR9000 Programmer", "PRINTER", "OutPutText", "0"))

        ' Index 1 is the default group; in text mode it is passed as a byte to the all-data print
        ' for model "0".
        cboGroup.SelectedIndex = 1
    End Sub

    Public Shared Property DefInstance() As frmPrintOut
        Get
            ' Builds a new instance when none exists or the previous one was closed and disposed,
            ' so callers never get a disposed form.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmPrintOut()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmPrintOut)
            m_vb6FormDefInstance = Value
        End Set
    End Property
    Private Shared m_vb6FormDefInstance As frmPrintOut
    Private Shared m_InitializingDefInstance As Boolean

	
	Private Sub frmPrintOut_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load		
	End Sub

    Private Sub chkOutText_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkOutText.CheckStateChanged
        'Check whether initialized
        If mblnInitializing Then Exit Sub
        ' In text-output mode the printer-choice button is disabled, because that button always
        ' prints to paper.
        If chkOutText.CheckState Then
            comPrinter.Enabled = False
        Else
            comPrinter.Enabled = True
        End If

        ' Stores the check state (0 or 1) so the constructor can restore it next time.
        SaveSetting("FR9000 Programmer", "PRINTER", "OutPutText", CStr(chkOutText.CheckState))
    End Sub

    Private Sub comPrintStart_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles comPrintStart.Click
        ' comPrintStart is a control array; the index of the clicked button selects the print
        ' type.
        Dim Index As Short = comPrintStart.GetIndex(eventSender)
        Dim strFileName As String

        ' Controls are disabled and the message blinks every 300 ms until the job ends, which
        ' keeps a second job from starting midway.
        Call subFalseControl()

        '
        tmrLight.Interval = 300
        tmrLight.Enabled = True
        strFileName = ""
        mstrFileTitle = ""
        Select Case Index
            Case 0  'Channel Data print
                If chkOutText.CheckState Then   '文書出力の場合
                    strFileName = strGetFileName()  'テキストファイルの有無をチェック
                    ' An empty name means the save dialog was cancelled or failed, so the controls
                    ' are restored and nothing is printed.
                    If strFileName = "" Then
                        tmrLight.Enabled = False
                        Call subEnableControl()
                        Exit Sub
                    End If
                End If
                PrintChannelData(strFileName)
            Case 1  'Data Print
                If chkOutText.CheckState Then   '文書出力の場合
                    strFileName = strGetFileName()  'テキストファイルの有無をチェック
                    If strFileName = "" Then
                        tmrLight.Enabled = False
                        Call subEnableControl()
                        Exit Sub
                    End If
                End If
                PrintAllData(strFileName)
        End Select
        tmrLight.Enabled = False
        If chkOutText.CheckState Then   '文書出力の場合
            '対象ファイルパスの取得
            mstrTargetFilePath = Mid(strFileName, 1, InStr(strFileName, mstrFileTitle) - 1)
            SaveSetting("FR9000 Programmer", "PRINTER", "Drive", Mid(mstrTargetFilePath, 1, 1))
            SaveSetting("FR9000 Programmer", "PRINTER", "Directory", mstrTargetFilePath)
        End If
        Call subEnableControl()
    End Sub

    Private Sub frmPrintOut_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
    End Sub

    Private Sub txtPrintTitleName_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrintTitleName.Enter
        If Len(txtPrintTitleName.Text) > 0 Then
            txtPrintTitleName.SelectionStart = 0
            txtPrintTitleName.SelectionLength = Len(txtPrintTitleName.Text)
        End If
    End Sub

    Private Sub txtPrintTitleName_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtPrintTitleName.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        ' Modifier keys sit above bit 16 of KeyData, so dividing by &H10000 gives 1 for Shift, 2
        ' for Ctrl and 4 for Alt.
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        ' Enter (key code 13) locks the title box again. The global title is updated on every key
        ' press, not only on Enter.
        If KeyCode = 13 Then
            txtPrintTitleName.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
            txtPrintTitleName.Enabled = False
            labPrintTitle.Enabled = False
        End If
        'プリントタイトルネーム文字列を更新
        gstrPrintTitleName = txtPrintTitleName.Text
    End Sub

    Private Sub txtPrintTitleName_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPrintTitleName.Leave
        txtPrintTitleName.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
        txtPrintTitleName.Enabled = False
        labPrintTitle.Enabled = False
        'プリントタイトルネーム文字列を更新
        gstrPrintTitleName = txtPrintTitleName.Text
    End Sub

    ''' <summary>
    ''' Unlocks the title box for editing. Leaving it or pressing Enter locks it again, and both
    ''' copy the text to gstrPrintTitleName.
    ''' </summary>
    Private Sub comTitleName_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles comTitleName.Click
        txtPrintTitleName.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
        txtPrintTitleName.Enabled = True
        labPrintTitle.Enabled = True
        txtPrintTitleName.Focus()
    End Sub

    Private Sub ComPrinter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles comPrinter.Click
        Dim strFileName As String

        'コマンドダイアログのプロパティ設定
        With codPrinterSetting
            ' With CancelError set, cancelling the dialog raises an error that jumps to ErrorHdl,
            ' so printing starts only after the user confirms a printer.
            .CancelError = True
            .Flags = &H140004
            On Error GoTo ErrorHdl
            .ShowPrinter()
        End With
        '
        strFileName = ""
        ' The printer chosen in the dialog prints the job.
        PrintDocument1.PrinterSettings = codPrinterSetting.PrinterSettings
        ' An empty file name tells the print classes that the output goes to paper.
        Call PrintAllData(strFileName)
        Exit Sub
        '
ErrorHdl:
    End Sub

    Private Sub comExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles comExit.Click
        Me.Close()
    End Sub

    Private Sub subFalseControl()
        lblMessage.Visible = True
        '
        comPrintStart(1).Enabled = False
        comTitleName.Enabled = False
        comPrinter.Enabled = False
        comExit.Enabled = False
    End Sub
	
    Private Sub subEnableControl()
        comPrintStart(1).Enabled = True
        comTitleName.Enabled = True
        ' comPrinter is re-enabled only when text output is off, matching
        ' chkOutText_CheckStateChanged.
        If chkOutText.CheckState = 0 Then
            comPrinter.Enabled = True
        End If
        comExit.Enabled = True
        lblMessage.Visible = False
    End Sub

    Private Sub tmrLight_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrLight.Tick
        ' Option Strict Off lets the integer mintTag be compared with the string cases "0" and
        ' "1".
        Select Case mintTag
            Case "0"
                mintTag = 1
                lblMessage.Visible = False
            Case "1"
                mintTag = 0
                lblMessage.Visible = True
        End Select
    End Sub

    Private Sub PrintChannelData(ByVal strFileName As String)
        ' Stays Nothing in text mode, where the print classes write to the file and draw no page.
        Dim PrintContext As Printing.PrintPageEventArgs = Nothing

        '
        On Error GoTo ErrorHdl

        '選択タイプをセット
        mbytAssort(0) = 0 'チャンネルデータ印刷

        '出力文書でないときprintdocumentを呼び出す。
        If chkOutText.CheckState = False Then
            'ラジオインデックスより機種を設定
            Select Case gstrRadioSelect
                Case "0" 'FR9500T
                    mbytAssort(1) = 0   '機種をセット
                Case "1" 'FR9500
                    mbytAssort(1) = 1   '機種をセット
                Case "2" 'FR5100B
                    mbytAssort(1) = 2   '機種をセット
            End Select
            '
            mstrFileName = strFileName
            ' The selection type, model and file name must be stored before Print(), because
            ' PrintPage reads them from these fields while Print() runs.
            PrintDocument1.Print()
        Else
            'ラジオインデックスより機種を設定
            Select Case gstrRadioSelect
                Case "0" 'FR9500T
                    gblnResult = oPrint59KS.blnPrintChannelData(strFileName, chkOutText.CheckState, PrintContext)
                Case "1" 'FR9500
                    gblnResult = oPrint6KEN.blnPrintChannelData(strFileName, chkOutText.CheckState, PrintContext)
                Case "2" 'FR5100B
                    gblnResult = oPrint51BS.blnPrintChannelData(strFileName, chkOutText.CheckState, PrintContext)
            End Select
        End If
        Exit Sub
' Any error in choosing or running the job is shown with its source and a resource text, then
' cleared so the caller carries on.
ErrorHdl:
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, Err.Source & " " & LoadResString(10076))
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Sets selection type 1. For a printer it picks the model and the paper orientation; for a
    ''' text file it calls the model's print class directly.
    ''' </summary>
    Private Sub PrintAllData(ByVal strFileName As String)
        Dim PrintContext As Printing.PrintPageEventArgs = Nothing


        On Error GoTo ErrorHdl
        '選択タイプをセット
        mbytAssort(0) = 1 '全項目印刷

        '出力文書でないときPrintdocumentを呼び出す。
        If chkOutText.CheckState = 0 Then
            'ラジオインデックスより機種を設定
            Select Case gstrRadioSelect
                Case "0" 'FR9500T
                    mbytAssort(1) = 0   '機種をセット
                Case "1" 'FR9500
                    mbytAssort(1) = 1   '機種をセット
                Case "2" 'FR5100B
                    mbytAssort(1) = 2   '機種をセット
            End Select
            '
            mstrFileName = strFileName
            'Windows 2000 or Windowsxpの時にｺﾝﾄﾛｰﾙの用紙方向を無視し、印刷のための設定
            If Type.GetType("Mono.Runtime") Is Nothing Then
                PrintDocument1.DefaultPageSettings.Landscape = True
            Else
                ' Mono draws a landscape page on a turned sheet and also asks CUPS for landscape,
                ' which turns every page after the first once more. The paper turned round, with no
                ' landscape flag, prints every page upright; its bounds give the classes the width.
                With PrintDocument1.DefaultPageSettings.PaperSize
                    ' Swaps width and height only for a portrait-shaped size. For example, 827 ×
                    ' 1169 becomes 1169 × 827, and a size that is already wide is left unchanged.
                    If .Width < .Height Then PrintDocument1.DefaultPageSettings.PaperSize = New Drawing.Printing.PaperSize(.PaperName, .Height, .Width)
                End With
            End If
            ' StandardPrintController prints without the page-progress window.
            PrintDocument1.PrintController = New System.Drawing.Printing.StandardPrintController()
            PrintDocument1.Print()
        Else
            'Set Radio category
            Select Case gstrRadioSelect
                Case "0" 'FR9500T
                    ' For model "0" the group index from cboGroup goes to the all-data print as a
                    ' byte.
                    gblnResult = oPrint71BS.blnPrintAllData(strFileName, chkOutText.CheckState, CByte(cboGroup.SelectedIndex), PrintContext)
                Case "1" 'FR9500
                    gblnResult = oPrint6KEN.blnPrintAllData(strFileName, chkOutText.CheckState, PrintContext)
                Case "2" 'FR5100B
                    gblnResult = oPrint51BS.blnPrintAllData(strFileName, chkOutText.CheckState, PrintContext)
            End Select
        End If
        Exit Sub
ErrorHdl:
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, Err.Source & " " & LoadResString(10076))
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Returns the path chosen in the save dialog and also sets mstrFileTitle, which
    ''' comPrintStart_Click uses to split off the folder. Returns "" on cancel, because the error
    ''' handler leaves the initial value in place.
    ''' </summary>
    Private Function strGetFileName() As String
        Dim PrintFilter As String
        Dim mstrExten As String

        On Error GoTo ErrorHandler

        strGetFileName = ""
        mstrFileTitle = ""
        'Set File filter
        PrintFilter = "Text(*.txt)|*.txt"
        mstrExten = ".txt"

        With codPrinterSetting
            .CancelError = True
            .Flags = &H1006 '&H1006=&H0004+&H1000+&H0002
            'Flag       説明
            'cdlOFNHideReadOnly  「読み取り専用ファイルを開く」チェックボック 
            '                   スを表示しない
            'cdlOFNFileMustExist   使用可能な名前のみ入力可
            .Filter = PrintFilter
            ' Opens in the folder saved after the last text output, or in a fixed install folder
            ' the first time.
            .InitDir = GetSetting("FR9000 Programmer", "PRINTER", "Directory", "C:\Program Files\Dalbeza America Systems\FR9000 Programmer V1.0")
            .DialogTitle = Reflection.Assembly.GetExecutingAssembly.GetName().Name & "-File Save"
            .FileName = ""


            .ShowSave()

            strGetFileName = .FileName
            mstrFileTitle = .FileTitle
        End With

        Exit Function

ErrorHandler:
    End Function

    Private Sub mnuExit_Click()
        '
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opening the Help menu shows the help index at once, in the same way as clicking it.
    ''' </summary>
    Public Sub mnuHelp_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Popup
        Call mnuHelp_Click(eventSender, eventArgs)
    End Sub

    Public Sub mnuHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Click
        ' Any error from ShowHelp is ignored.
        On Error GoTo ErrHandler
        'You clicked Help Index from within the application
        System.Windows.Forms.Help.ShowHelp(Me, "FR9000_HTMLHelp.chm", System.Windows.Forms.HelpNavigator.KeywordIndex, "Print Out Menu")

        Exit Sub
ErrHandler:
    End Sub


    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Millimetres are the unit the print classes lay out in. Under Mono their text positions
        ' are scaled by PrintTextUnit.
        e.Graphics.PageUnit = Drawing.GraphicsUnit.Millimeter

        ' Each Print() call produces a single page, unless a print class sets HasMorePages through
        ' e.
        e.HasMorePages = False

        '印刷が選択タイプ、機種で使い分ける
        Select Case mbytAssort(0)
            Case "1"    'データ印刷
                Select Case mbytAssort(1)
                    Case "0" 'FR9500T
                        gblnResult = oPrint71BS.blnPrintAllData(mstrFileName, chkOutText.CheckState, CByte(cboGroup.SelectedIndex), e)
                    Case "1" 'FR9500
                        gblnResult = oPrint6KEN.blnPrintAllData(mstrFileName, chkOutText.CheckState, e)
                    Case "2" 'FR5100B
                        gblnResult = oPrint51BS.blnPrintAllData(mstrFileName, chkOutText.CheckState, e)
                End Select
        End Select
    End Sub

    Private Sub codPrinterSetting_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles codPrinterSetting.Enter

    End Sub

    Private Sub comPrintStart_ContextMenuChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comPrintStart.ContextMenuChanged

    End Sub
End Class
