Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmEncodeSet
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' These fields are declared WithEvents, so renaming one breaks any Handles clause that names
	''' it.
	''' </summary>
	Public WithEvents _lblEncodeSetting_10 As System.Windows.Forms.Label
	Public WithEvents _lblEncodeSetting_11 As System.Windows.Forms.Label
	Public WithEvents _lblEncodeSetting_12 As System.Windows.Forms.Label
	Public WithEvents _lblEncodeSetting_13 As System.Windows.Forms.Label
	Public WithEvents _lblEncodeSetting_14 As System.Windows.Forms.Label
	Public WithEvents _lblEncodeSetting_15 As System.Windows.Forms.Label
	Public WithEvents _lblEncodeSetting_16 As System.Windows.Forms.Label
	Public WithEvents _lblEncodeSetting_17 As System.Windows.Forms.Label
	Public WithEvents _lblEncodeSetting_18 As System.Windows.Forms.Label
	Public WithEvents _lblEncodeSetting_19 As System.Windows.Forms.Label
	Public WithEvents _lblEncodeSetting_20 As System.Windows.Forms.Label
	Public WithEvents _lblEncodeSetting_21 As System.Windows.Forms.Label
	Public WithEvents _lblEncodeSetting_22 As System.Windows.Forms.Label
	Public WithEvents _lblEncodeSetting_23 As System.Windows.Forms.Label
	Public WithEvents _lblEncodeSetting_24 As System.Windows.Forms.Label
	Public WithEvents _lblEncodeSetting_25 As System.Windows.Forms.Label
	Public WithEvents _lblEncodeSetting_26 As System.Windows.Forms.Label
	Public WithEvents _lblEncodeSetting_27 As System.Windows.Forms.Label
	Public WithEvents _lblEncodeSetting_28 As System.Windows.Forms.Label
	Public WithEvents _lblEncodeSetting_29 As System.Windows.Forms.Label
    ''' <summary>
    ''' The radio button fields follow the same rule: renaming one breaks any Handles clause that
    ''' names it.
    ''' </summary>
    Public WithEvents _optEncodeMenu_0 As System.Windows.Forms.RadioButton
    Public WithEvents _optEncodeMenu_2 As System.Windows.Forms.RadioButton
    Public WithEvents _optEncodeMenu_4 As System.Windows.Forms.RadioButton
    Public WithEvents _optEncodeMenu_6 As System.Windows.Forms.RadioButton
    Public WithEvents _optEncodeMenu_7 As System.Windows.Forms.RadioButton
	Public WithEvents cbo5ToneSet As System.Windows.Forms.ComboBox
	Public WithEvents cboAniEncodeMode As System.Windows.Forms.ComboBox
	Public WithEvents cboApauseTime As System.Windows.Forms.ComboBox
	Public WithEvents cboBpauseTime As System.Windows.Forms.ComboBox
	Public WithEvents cboCallingTime As System.Windows.Forms.ComboBox
	Public WithEvents cboEmergencyAlarm As System.Windows.Forms.ComboBox
	Public WithEvents cboEmergencyMode As System.Windows.Forms.ComboBox
	Public WithEvents cboEmergencyTime As System.Windows.Forms.ComboBox
	Public WithEvents cboEncodeDigit As System.Windows.Forms.ComboBox
	Public WithEvents cboFrstToneTime As System.Windows.Forms.ComboBox
	Public WithEvents cboRepeatToneNo As System.Windows.Forms.ComboBox
	Public WithEvents cboRFirstToneTime As System.Windows.Forms.ComboBox
	Public WithEvents cboSingleToneEncodeTime As System.Windows.Forms.ComboBox
	Public WithEvents cboTonePeriod As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' This is an ActiveX wrapper, so the Common Dialog control must be registered on the machine
    ''' or creating this form fails.
    ''' </summary>
    Public WithEvents CommonDialog1 As AxMSComDlg.AxCommonDialog
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
End Class
