Partial Class frmEncodeSet
    Inherits System.Windows.Forms.Form

    Public WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Public WithEvents optEncodeMenu As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents txtAniEncodeNo As System.Windows.Forms.TextBox
    Public WithEvents txtAniIntervalTime As System.Windows.Forms.TextBox
    Public WithEvents txtEmergencyChannel As System.Windows.Forms.TextBox
    Public WithEvents txtEmergencyKeyTime As System.Windows.Forms.TextBox
    Public WithEvents txtEmergencyNo As System.Windows.Forms.TextBox
    Public WithEvents txtEncodeNo As System.Windows.Forms.TextBox
    Public WithEvents txtEndForcus As System.Windows.Forms.TextBox
    Public WithEvents txtREncodeNo As System.Windows.Forms.TextBox
    Public WithEvents txtTranferNo As System.Windows.Forms.TextBox
    Public WithEvents txtTransferChannel As System.Windows.Forms.TextBox
    Friend WithEvents updAttachDecodeNo As System.Windows.Forms.DomainUpDown
    Friend WithEvents updAutoANIencode As System.Windows.Forms.DomainUpDown
    Friend WithEvents updCallRepeaterNo As System.Windows.Forms.DomainUpDown
    Public WithEvents updChangeSelect As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Friend WithEvents updDtmfEncode As System.Windows.Forms.DomainUpDown
    Friend WithEvents updEmergencySpeaker As System.Windows.Forms.DomainUpDown
    Friend WithEvents updLcdClearbyPtt As System.Windows.Forms.DomainUpDown
End Class
