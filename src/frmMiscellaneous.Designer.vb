Option Strict Off
Option Explicit On

Imports AxMSCommLib
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class frmMiscellaneous
	Inherits System.Windows.Forms.Form
	
	
	Public WithEvents _cboKeyAssign_0 As System.Windows.Forms.ComboBox
	Public WithEvents txtVOXResetTime As System.Windows.Forms.TextBox
	Public WithEvents txtAutoTXResetTime As System.Windows.Forms.TextBox
	Public WithEvents _optSquelchSet_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optSquelchSet_0 As System.Windows.Forms.RadioButton
	Public WithEvents cboCHNameDelay As System.Windows.Forms.ComboBox
	Public WithEvents cboPowerSaveTime As System.Windows.Forms.ComboBox
	Public WithEvents cboTXInhibit As System.Windows.Forms.ComboBox
	Public WithEvents chkMuteKey As System.Windows.Forms.CheckBox
	Public WithEvents chkCallKey As System.Windows.Forms.CheckBox
	Public WithEvents chkPTTKey As System.Windows.Forms.CheckBox
	Public WithEvents fraKeyLockMode As System.Windows.Forms.GroupBox
	Public WithEvents txtStartingChannel As System.Windows.Forms.TextBox
	Public WithEvents cboSquelchSetFix As System.Windows.Forms.ComboBox
	Public WithEvents cboSquelchSetVer As System.Windows.Forms.ComboBox
	Public WithEvents cboPOWOFFTime As System.Windows.Forms.ComboBox
	Public WithEvents txtTTLTime As System.Windows.Forms.TextBox
	Public WithEvents _lblMiscellaneous_33 As System.Windows.Forms.Label
	Public WithEvents _lblMiscellaneous_32 As System.Windows.Forms.Label
	Public WithEvents _lblMiscellaneous_31 As System.Windows.Forms.Label
	Public WithEvents _lblMiscellaneous_30 As System.Windows.Forms.Label
	Public WithEvents _lblMiscellaneous_29 As System.Windows.Forms.Label
	Public WithEvents _lblMiscellaneous_28 As System.Windows.Forms.Label
	Public WithEvents _lblMiscellaneous_27 As System.Windows.Forms.Label
	Public WithEvents _lblMiscellaneous_26 As System.Windows.Forms.Label
	Public WithEvents _lblMiscellaneous_25 As System.Windows.Forms.Label
	Public WithEvents _lblMiscellaneous_24 As System.Windows.Forms.Label
	Public WithEvents _lblMiscellaneous_23 As System.Windows.Forms.Label
	Public WithEvents _lblMiscellaneous_22 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents _lblMiscellaneous_21 As System.Windows.Forms.Label
	Public WithEvents labTTLTime As System.Windows.Forms.Label
	Public WithEvents _lblMiscellaneous_16 As System.Windows.Forms.Label
	Public WithEvents _lblMiscellaneous_17 As System.Windows.Forms.Label
	Public WithEvents _lblMiscellaneous_18 As System.Windows.Forms.Label
	Public WithEvents _lblMiscellaneous_19 As System.Windows.Forms.Label
	Public WithEvents _lblMiscellaneous_20 As System.Windows.Forms.Label
	Public WithEvents _lblMiscellaneous_14 As System.Windows.Forms.Label
	Public WithEvents _lblMiscellaneous_13 As System.Windows.Forms.Label
	Public WithEvents _lblMiscellaneous_7 As System.Windows.Forms.Label
	Public WithEvents _lblMiscellaneous_8 As System.Windows.Forms.Label
	Public WithEvents _lblMiscellaneous_9 As System.Windows.Forms.Label
	Public WithEvents _lblMiscellaneous_10 As System.Windows.Forms.Label
	Public WithEvents _lblMiscellaneous_11 As System.Windows.Forms.Label
	Public WithEvents _lblMiscellaneous_12 As System.Windows.Forms.Label
	Public WithEvents _lblMiscellaneous_6 As System.Windows.Forms.Label
	Public WithEvents _lblMiscellaneous_5 As System.Windows.Forms.Label
	Public WithEvents _lblMiscellaneous_4 As System.Windows.Forms.Label
	Public WithEvents _lblMiscellaneous_3 As System.Windows.Forms.Label
	Public WithEvents _lblMiscellaneous_2 As System.Windows.Forms.Label
	Public WithEvents fraMiscellaneous As System.Windows.Forms.GroupBox
	Public WithEvents CboCTCSSdeviation As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
	Public WithEvents CmdAction As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents cboKeyAssign As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
	Public WithEvents lblMiscellaneous As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents optSquelchSet As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents updChangeSelect As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents mnuHelp As System.Windows.Forms.MenuItem
	Friend WithEvents updKeyONBeep As System.Windows.Forms.DomainUpDown
	Friend WithEvents updPTTONBeep As System.Windows.Forms.DomainUpDown
End Class
