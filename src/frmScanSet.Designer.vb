Option Strict Off
Option Explicit On

Partial Class frmScanSet
	Inherits System.Windows.Forms.Form
	Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents lblScanSet As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents updChangeSelect As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents mnuHelp As System.Windows.Forms.MenuItem
	Friend WithEvents updScanDecodeQuit As System.Windows.Forms.DomainUpDown
	Friend WithEvents updRemoteScanControl As System.Windows.Forms.DomainUpDown
	Friend WithEvents updRemoteScanChannel As System.Windows.Forms.DomainUpDown
	Friend WithEvents updPriorityChannelChange As System.Windows.Forms.DomainUpDown
	Friend WithEvents updAutoAllChannelScan As System.Windows.Forms.DomainUpDown
	Friend WithEvents cboGroup As System.Windows.Forms.ComboBox
	Friend WithEvents lblGroup As System.Windows.Forms.Label
End Class
