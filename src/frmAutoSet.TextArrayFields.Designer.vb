Partial Class frmAutoSet
 Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
 Public WithEvents txtMode As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
 Public WithEvents txtNAC As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
 Public WithEvents txtName As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
 Public WithEvents txtPMFM As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
 Public WithEvents txtPrescaler As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
 Public WithEvents txtReference As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
 Public WithEvents txtScan As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
 Public WithEvents txtSH As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
 Public WithEvents txtSR As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
 Public WithEvents txtStartNo As System.Windows.Forms.TextBox
 Public WithEvents txtTGID As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
 Public WithEvents txtTGIDName As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
 Public WithEvents txtTxPower As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
 Public WithEvents txtValue As System.Windows.Forms.TextBox
 Public WithEvents txtWideNarrow As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
 Friend WithEvents updSign As System.Windows.Forms.DomainUpDown
 Friend WithEvents _txtEncryption_0 As System.Windows.Forms.TextBox
 Friend WithEvents _txtEncryption_1 As System.Windows.Forms.TextBox
 Friend WithEvents _txtThrough_0 As System.Windows.Forms.TextBox
 Friend WithEvents _txtThrough_1 As System.Windows.Forms.TextBox
 Friend WithEvents txtThrough As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
 Public WithEvents _labChanParaEdit_25 As System.Windows.Forms.Label
 Public WithEvents _labChanParaEdit_24 As System.Windows.Forms.Label
 Friend WithEvents _Label1_24 As System.Windows.Forms.Label
 Friend WithEvents _Label1_25 As System.Windows.Forms.Label
 Friend WithEvents fraThrough As System.Windows.Forms.GroupBox
 Public WithEvents _optThrough_1 As System.Windows.Forms.RadioButton
 Public WithEvents _optThrough_0 As System.Windows.Forms.RadioButton
 Public WithEvents optThrough As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
 Friend WithEvents Label4 As System.Windows.Forms.Label
 Friend WithEvents Label5 As System.Windows.Forms.Label
 Public WithEvents fraEncryption As System.Windows.Forms.GroupBox
 Public WithEvents _optEncryption_0 As System.Windows.Forms.RadioButton
#End Region 
End Class
