Option Strict Off
Option Explicit On
Partial Class frmP25Set
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    Friend WithEvents lblMFID As System.Windows.Forms.Label
    Friend WithEvents txtUnitID As System.Windows.Forms.TextBox
    Friend WithEvents cboGroup As System.Windows.Forms.ComboBox
    Friend WithEvents txtMFID As System.Windows.Forms.TextBox
    Friend WithEvents lblUnitID As System.Windows.Forms.Label
    Friend WithEvents lblGroup As System.Windows.Forms.Label
    Friend WithEvents txtEmergencyGroup As System.Windows.Forms.TextBox
    Friend WithEvents txtEmergencyChannel As System.Windows.Forms.TextBox
    Friend WithEvents cboEmergencyTime As System.Windows.Forms.ComboBox
    Friend WithEvents txtEmergencyKeyTime As System.Windows.Forms.TextBox
    Friend WithEvents txtEmergencyIntervalTime As System.Windows.Forms.TextBox
    Friend WithEvents updEmergencySpeaker As System.Windows.Forms.DomainUpDown
    Friend WithEvents txtRadioInhibitPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblRadioInhibitPassword As System.Windows.Forms.Label
    Friend WithEvents _lblSBCItem_0 As System.Windows.Forms.Label
    Friend WithEvents _lblSBCItem_5 As System.Windows.Forms.Label
    Friend WithEvents _lblSBCItem_4 As System.Windows.Forms.Label
    Friend WithEvents _lblSBCItem_3 As System.Windows.Forms.Label
    Friend WithEvents _lblSBCItem_2 As System.Windows.Forms.Label
    Friend WithEvents _lblSBCItem_1 As System.Windows.Forms.Label
    Friend WithEvents _lblSBCItem_9 As System.Windows.Forms.Label
    Friend WithEvents _lblSBCItem_8 As System.Windows.Forms.Label
    Friend WithEvents _lblSBCItem_7 As System.Windows.Forms.Label
    Friend WithEvents _lblSBCItem_6 As System.Windows.Forms.Label
    Friend WithEvents _lblSBCItem_10 As System.Windows.Forms.Label
    Friend WithEvents _lblSBCItem_11 As System.Windows.Forms.Label
    Friend WithEvents _lblEmergencyItem_5 As System.Windows.Forms.Label
    Friend WithEvents _lblEmergencyItem_4 As System.Windows.Forms.Label
    Friend WithEvents _lblEmergencyItem_3 As System.Windows.Forms.Label
    Friend WithEvents _lblEmergencyItem_2 As System.Windows.Forms.Label
    Friend WithEvents _lblEmergencyItem_1 As System.Windows.Forms.Label
    Friend WithEvents _lblEmergencyItem_0 As System.Windows.Forms.Label
    Friend WithEvents _lblEmergencyItem_8 As System.Windows.Forms.Label
    Friend WithEvents _lblEmergencyItem_7 As System.Windows.Forms.Label
    Friend WithEvents _lblEmergencyItem_6 As System.Windows.Forms.Label
    Friend WithEvents chkStatusRequest_Receive As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
#End Region
End Class
