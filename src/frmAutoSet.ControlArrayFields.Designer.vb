Option Strict Off
Option Explicit On
Partial Friend Class frmAutoSet
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public WithEvents labChanParaNo As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents labChanParaTxRx As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents labTitle As System.Windows.Forms.Label
	Public WithEvents mnuHelp As System.Windows.Forms.MenuItem
	Public WithEvents optALGID As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents optDigiAna As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents optIMBEEncryption As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents optINV As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents optLCEncryption As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents optLSDEncryption As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents optMode As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents optPMFM As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents optReference As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents optScan As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents optSH As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents optSR As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents optTxPower As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents optWideNarrow As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Friend WithEvents Panel2 As System.Windows.Forms.Panel
	Public WithEvents txtALGID As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents txtCTCSS As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents txtDCS As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents txtDigiAna As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents txtEndNo As System.Windows.Forms.TextBox
	Public WithEvents txtFrequency As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents txtIMBEEncryption As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents txtINV As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents txtKEYID As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents txtLCEncryption As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents txtEncryption As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents txtLSDEncryption As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
#End Region 
End Class
