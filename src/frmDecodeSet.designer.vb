Partial Class frmDecodeSet
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで必要です。"
    Public WithEvents cboDisplayNo As System.Windows.Forms.ComboBox
    Public WithEvents cboEmgReceiveDigit As System.Windows.Forms.ComboBox
    Friend WithEvents cboGroup As System.Windows.Forms.ComboBox
    Public WithEvents cboGroupDigit As System.Windows.Forms.ComboBox
    Public WithEvents cboGroupNo As System.Windows.Forms.ComboBox
    Public WithEvents cboMonitorOutMode As System.Windows.Forms.ComboBox
    Public WithEvents cboResetNo As System.Windows.Forms.ComboBox
    Public WithEvents CmdAction As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents CommonDialog1 As AxMSComDlg.AxCommonDialog
    Public WithEvents fraAction As System.Windows.Forms.GroupBox
    Public WithEvents fraDecodeMenu As System.Windows.Forms.GroupBox
    Public WithEvents fraDecodeSetting As System.Windows.Forms.GroupBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents labKillStatus As System.Windows.Forms.Label
    Public WithEvents lblDecodeSetting As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Friend WithEvents lblGroup As System.Windows.Forms.Label
    Public WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Public WithEvents optDecodeMenu As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents txtAnswerNo As System.Windows.Forms.TextBox
    Public WithEvents txtAutoResetTime As System.Windows.Forms.TextBox
    Public WithEvents txtDecodeNo As System.Windows.Forms.TextBox
    Public WithEvents txtEndForcus As System.Windows.Forms.TextBox
    Public WithEvents txtFixDsplayDigit As System.Windows.Forms.TextBox
    Public WithEvents txtKillNo As System.Windows.Forms.TextBox
    Friend WithEvents updAniReceive As System.Windows.Forms.DomainUpDown
    Friend WithEvents updCallReceive As System.Windows.Forms.DomainUpDown
    Public WithEvents updChangeSelect As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Friend WithEvents updGroupMode As System.Windows.Forms.DomainUpDown
    Friend WithEvents updLimitedDecode As System.Windows.Forms.DomainUpDown
#End Region
End Class
