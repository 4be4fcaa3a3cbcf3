' Code-behind for a settings form. The constructor builds the controls, places the window at a
' fixed offset from the main menu form and applies the shared colour to the form and its action
' frame. It then attaches range hints to the input fields, calls ReadMemoryMap, and selects the
' first channel group. mblnInitializing is True only while InitializeComponent runs and while the
' group index is set, which are the two steps here that can fire control events.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Public Class frmP25Set
	Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
	' フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		' disposing is True only on an explicit Dispose call, so the components container is
		' released then and not on the finalizer path.
		If disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' The base form is disposed whether or not disposing is True.
		MyBase.Dispose(disposing)
	End Sub

	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
    Public WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Public WithEvents fraAction As System.Windows.Forms.GroupBox
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Public WithEvents CommonDialog1 As AxMSComDlg.AxCommonDialog
    Public WithEvents _CmdAction_1 As System.Windows.Forms.Button
    Public WithEvents CmdAction As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents fraSBCItem As System.Windows.Forms.GroupBox
    Friend WithEvents fraEmergencyItem As System.Windows.Forms.GroupBox
    Friend WithEvents chkEmergencyAlarm_Send As System.Windows.Forms.CheckBox
    Friend WithEvents chkEmergencyAlarm_Receive As System.Windows.Forms.CheckBox
    Friend WithEvents chkSBCFunction As System.Windows.Forms.CheckBox
    Friend WithEvents chkCallAlert_Send As System.Windows.Forms.CheckBox
    Friend WithEvents chkRadioCheck_Send As System.Windows.Forms.CheckBox
    Friend WithEvents chkRadioUninhibit_Send As System.Windows.Forms.CheckBox
    Friend WithEvents chkRadioInhibit_Send As System.Windows.Forms.CheckBox
    Friend WithEvents chkStatusUpdate_Send As System.Windows.Forms.CheckBox
    Friend WithEvents chkStatusRequest_Send As System.Windows.Forms.CheckBox
    Friend WithEvents chkShortMessage_Send As System.Windows.Forms.CheckBox
    Friend WithEvents chkRadioMonitor_Send As System.Windows.Forms.CheckBox
    Friend WithEvents chkTelephoneDialing_Send As System.Windows.Forms.CheckBox
    Friend WithEvents chkCallAlert_Receive As System.Windows.Forms.CheckBox
    Friend WithEvents chkRadioCheck_Receive As System.Windows.Forms.CheckBox
    Friend WithEvents chkRadioInhibit_Receive As System.Windows.Forms.CheckBox
    Friend WithEvents chkRadioUninhibit_Receive As System.Windows.Forms.CheckBox
    Friend WithEvents chkStatusUpdate_Receive As System.Windows.Forms.CheckBox
    Friend WithEvents chkShortMessage_Receive As System.Windows.Forms.CheckBox
    Friend WithEvents chkRadioMonitor_Receive As System.Windows.Forms.CheckBox
#End Region 

    Private Const mGROUP_DATA As Integer = 384

    Private mstrMFID As String
    Private mstrUnitID As String
    Private mstrEmergencyGroup As String

    Private mintGroupSelect As Integer

    Private mblnActionFlg As Boolean
    Private mblnInitializing As Boolean
    Private mblnCancelActivate As Boolean

    'RM-71BSにmP25SETを合わせる
    Private mtypP25SetRM71BS(9) As mP25SET_

    Public Sub New()
        MyBase.New()
        mblnInitializing = True
        InitializeComponent()
        mblnInitializing = False

        ' The main menu's position is converted to twips, offset by 250 twips down and 550 twips
        ' right, then converted back to pixels. At 15 twips per pixel, a Top of 100 px becomes
        ' 1500 + 250 = 1750 twips, which is 116.67 px and rounds to 117.
        Me.Top = CInt(VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(gfrmMainMenu.Top) + 250))
        Me.Left = CInt(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(gfrmMainMenu.Left) + 550))
        ShowInTaskbar = False
        Text = "FR9000 Programmer-" & Text
        ' Val reads only the leading number of gstrColorCode. FromOle takes that integer as an OLE
        ' colour, whose low byte is red.
        BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))
        fraAction.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(Val(gstrColorCode)))

        ' These ranges are only hint text. Nothing in this constructor checks the values.
        ToolTip1.SetToolTip(txtMFID, "Valid Data : 0 - 255")
        ToolTip1.SetToolTip(txtUnitID, "Valid Data : 1 - 16777215")
        ToolTip1.SetToolTip(txtRadioInhibitPassword, "Valid Data : 0000 - 9999")
        ToolTip1.SetToolTip(cboGroup, "Select channel group to edit P25 settings")
        ToolTip1.SetToolTip(txtEmergencyGroup, "Valid Data : 0 - 65535")
        ToolTip1.SetToolTip(txtEmergencyChannel, "Set channel to transmit emergency on")
        ToolTip1.SetToolTip(txtEmergencyKeyTime, "Valid Data : 2.0 - 9.9 sec")
        ToolTip1.SetToolTip(txtEmergencyIntervalTime, "Valid Data : 1 - 99 sec")

        ' This call runs after the tooltips are set and before the first group is selected.
        Call ReadMemoryMap()

        mintGroupSelect = 0
        ' Setting SelectedIndex raises SelectedIndexChanged, so the flag is raised around the
        ' assignment and lowered straight after it.
        mblnInitializing = True
        cboGroup.SelectedIndex = mintGroupSelect
        mblnInitializing = False

        ' The flag starts cleared each time a new instance is built.
        mblnCancelActivate = False
    End Sub

End Class
