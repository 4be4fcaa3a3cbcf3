Partial Class frmMiscellaneous
	Inherits System.Windows.Forms.Form

	Friend WithEvents updPTTOFFBeep As System.Windows.Forms.DomainUpDown
	Friend WithEvents updCTSSMute As System.Windows.Forms.DomainUpDown
	Friend WithEvents updDecodeoutalways As System.Windows.Forms.DomainUpDown
	Friend WithEvents updPoweronResume As System.Windows.Forms.DomainUpDown
	Friend WithEvents updToneSystemChange As System.Windows.Forms.DomainUpDown
	Friend WithEvents updInformationDisplay As System.Windows.Forms.DomainUpDown
	Friend WithEvents updAutoVoiceMute As System.Windows.Forms.DomainUpDown
	Friend WithEvents updLowBatteryAlarm As System.Windows.Forms.DomainUpDown
	Friend WithEvents updTXPowerChange As System.Windows.Forms.DomainUpDown
	Friend WithEvents lblGroup As System.Windows.Forms.Label
    Friend WithEvents cboGroup As System.Windows.Forms.ComboBox
	Friend WithEvents chkSquelchSetFix As System.Windows.Forms.CheckBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents txtAutoTXResetTimeDig As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
	Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
	Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
	Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
	Public WithEvents txtHangTime As System.Windows.Forms.TextBox
	Public WithEvents _lblMiscellaneous_34 As System.Windows.Forms.Label
	Public WithEvents _lblMiscellaneous_35 As System.Windows.Forms.Label
	Public WithEvents cboHangTimeMode As System.Windows.Forms.ComboBox
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
End Class
