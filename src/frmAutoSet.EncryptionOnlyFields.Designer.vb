Partial Class frmAutoSet
    Inherits System.Windows.Forms.Form

    Public WithEvents _optEncryption_1 As System.Windows.Forms.RadioButton
    Public WithEvents optEncryption As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents _Label1_26 As System.Windows.Forms.Label
    Public WithEvents _Label1_27 As System.Windows.Forms.Label
    Public WithEvents _optALGID_2 As System.Windows.Forms.RadioButton
    Public WithEvents _lblALGID_2 As System.Windows.Forms.Label
    Public WithEvents _optDigiAna_2 As System.Windows.Forms.RadioButton
    Public WithEvents _lblDigiAna_2 As System.Windows.Forms.Label
    Public WithEvents _Label1_28 As System.Windows.Forms.Label
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents _txtEncryptionOnly_1 As System.Windows.Forms.TextBox
    Friend WithEvents _txtEncryptionOnly_0 As System.Windows.Forms.TextBox
    Public WithEvents _labChanParaEdit_26 As System.Windows.Forms.Label
    Public WithEvents fraEncryptionOnly As System.Windows.Forms.GroupBox
    Public WithEvents _optEncryptionOnly_2 As System.Windows.Forms.RadioButton
    Public WithEvents _lblEncryptionOnly_2 As System.Windows.Forms.Label
    Public WithEvents _optEncryptionOnly_0 As System.Windows.Forms.RadioButton
    Public WithEvents _optEncryptionOnly_1 As System.Windows.Forms.RadioButton
    Public WithEvents _lblEncryptionOnly_0 As System.Windows.Forms.Label
    Public WithEvents _lblEncryptionOnly_1 As System.Windows.Forms.Label
    Friend WithEvents txtEncryptionOnly As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents optEncryptionOnly As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents _labChanParaEdit_22 As System.Windows.Forms.Label
    Friend WithEvents _txtNAC2_0 As System.Windows.Forms.TextBox
    Friend WithEvents _txtNAC2_1 As System.Windows.Forms.TextBox
    Public WithEvents txtNAC2 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents _txtCTCSS2_0 As System.Windows.Forms.TextBox
    Public WithEvents _txtCTCSS2_1 As System.Windows.Forms.TextBox
    Public WithEvents _labChanParaEdit_21 As System.Windows.Forms.Label
    Public WithEvents txtCTCSS2 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
End Class
