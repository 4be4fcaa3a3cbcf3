Option Strict Off
Option Explicit On
Partial Friend Class frmChannel
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Radio buttons are mutually exclusive only with others in the same parent container, so the
    ''' parent each button sits in, not its field name, decides which choices exclude each other.
    ''' </summary>
    Public WithEvents _optReference_2 As System.Windows.Forms.RadioButton
    Public WithEvents _optReference_3 As System.Windows.Forms.RadioButton
    Public WithEvents _optReference_4 As System.Windows.Forms.RadioButton
    Public WithEvents _optReference_5 As System.Windows.Forms.RadioButton
    Public WithEvents _optScan_0 As System.Windows.Forms.RadioButton
    Public WithEvents _optScan_1 As System.Windows.Forms.RadioButton
    Public WithEvents _optSH_0 As System.Windows.Forms.RadioButton
    Public WithEvents _optSH_1 As System.Windows.Forms.RadioButton
    Public WithEvents _optSR_0 As System.Windows.Forms.RadioButton
    Public WithEvents _optSR_1 As System.Windows.Forms.RadioButton
    Public WithEvents _optTxPower_0 As System.Windows.Forms.RadioButton
    Public WithEvents _optTxPower_1 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' This set has three choices, unlike the two-way sets above, so code that reads the selection
    ''' cannot treat it as a simple on/off flag.
    ''' </summary>
    Public WithEvents _optWideNarrow_0 As System.Windows.Forms.RadioButton
    Public WithEvents _optWideNarrow_1 As System.Windows.Forms.RadioButton
    Public WithEvents _optWideNarrow_2 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Four modes make this the largest choice set on the form.
    ''' </summary>
    Public WithEvents _optMode_0 As System.Windows.Forms.RadioButton
    Public WithEvents _optMode_1 As System.Windows.Forms.RadioButton
    Public WithEvents _optMode_2 As System.Windows.Forms.RadioButton
    Public WithEvents _optMode_3 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The frequency, prescaler and reference boxes each run from 0 to 15, so the three sets line
    ''' up by their numeric suffix.
    ''' </summary>
    Public WithEvents _txtFrequency_0 As System.Windows.Forms.TextBox
    Public WithEvents _txtFrequency_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtFrequency_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtFrequency_3 As System.Windows.Forms.TextBox
    Public WithEvents _txtFrequency_4 As System.Windows.Forms.TextBox
    Public WithEvents _txtFrequency_5 As System.Windows.Forms.TextBox
    Public WithEvents _txtFrequency_6 As System.Windows.Forms.TextBox
    Public WithEvents _txtFrequency_7 As System.Windows.Forms.TextBox
    Public WithEvents _txtFrequency_8 As System.Windows.Forms.TextBox
    Public WithEvents _txtFrequency_9 As System.Windows.Forms.TextBox
    Public WithEvents _txtFrequency_10 As System.Windows.Forms.TextBox
    Public WithEvents _txtFrequency_11 As System.Windows.Forms.TextBox
    Public WithEvents _txtFrequency_12 As System.Windows.Forms.TextBox
    Public WithEvents _txtFrequency_13 As System.Windows.Forms.TextBox
    Public WithEvents _txtFrequency_14 As System.Windows.Forms.TextBox
    Public WithEvents _txtFrequency_15 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Keep this count equal to the frequency set, because the sets line up by suffix.
    ''' </summary>
    Public WithEvents _txtPrescaler_0 As System.Windows.Forms.TextBox
    Public WithEvents _txtPrescaler_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtPrescaler_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtPrescaler_3 As System.Windows.Forms.TextBox
    Public WithEvents _txtPrescaler_4 As System.Windows.Forms.TextBox
    Public WithEvents _txtPrescaler_5 As System.Windows.Forms.TextBox
    Public WithEvents _txtPrescaler_6 As System.Windows.Forms.TextBox
    Public WithEvents _txtPrescaler_7 As System.Windows.Forms.TextBox
    Public WithEvents _txtPrescaler_8 As System.Windows.Forms.TextBox
    Public WithEvents _txtPrescaler_9 As System.Windows.Forms.TextBox
    Public WithEvents _txtPrescaler_10 As System.Windows.Forms.TextBox
    Public WithEvents _txtPrescaler_11 As System.Windows.Forms.TextBox
    Public WithEvents _txtPrescaler_12 As System.Windows.Forms.TextBox
    Public WithEvents _txtPrescaler_13 As System.Windows.Forms.TextBox
    Public WithEvents _txtPrescaler_14 As System.Windows.Forms.TextBox
    Public WithEvents _txtPrescaler_15 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Keep this count equal to the frequency and prescaler sets.
    ''' </summary>
    Public WithEvents _txtReference_0 As System.Windows.Forms.TextBox
    Public WithEvents _txtReference_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtReference_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtReference_3 As System.Windows.Forms.TextBox
    Public WithEvents _txtReference_4 As System.Windows.Forms.TextBox
    Public WithEvents _txtReference_5 As System.Windows.Forms.TextBox
    Public WithEvents _txtReference_6 As System.Windows.Forms.TextBox
    Public WithEvents _txtReference_7 As System.Windows.Forms.TextBox
    Public WithEvents _txtReference_8 As System.Windows.Forms.TextBox
    Public WithEvents _txtReference_9 As System.Windows.Forms.TextBox
    Public WithEvents _txtReference_10 As System.Windows.Forms.TextBox
    Public WithEvents _txtReference_11 As System.Windows.Forms.TextBox
    Public WithEvents _txtReference_12 As System.Windows.Forms.TextBox
    Public WithEvents _txtReference_13 As System.Windows.Forms.TextBox
    Public WithEvents _txtReference_14 As System.Windows.Forms.TextBox
    Public WithEvents _txtReference_15 As System.Windows.Forms.TextBox
    Public WithEvents AutoSet As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new instance moves any Handles-clause
    ''' handlers to the new object. Renaming a field breaks every Handles clause that names it.
    ''' </summary>
    Public WithEvents CmdAction As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    ''' <summary>
    ''' This is an ActiveX control hosted through AxHost, so the form cannot be created on a machine
    ''' where that COM control is not registered.
    ''' </summary>
    Public WithEvents CommonDialog1 As AxMSComDlg.AxCommonDialog
    Public WithEvents EditHelp As System.Windows.Forms.MenuItem
    Public WithEvents fraAction As System.Windows.Forms.GroupBox
    Public WithEvents fraCTC As Microsoft.VisualBasic.Compatibility.VB6.GroupBoxArray
    Public WithEvents fraDCS As Microsoft.VisualBasic.Compatibility.VB6.GroupBoxArray
    Public WithEvents fraHelp As System.Windows.Forms.GroupBox
    Public WithEvents fraINV As System.Windows.Forms.GroupBox
    Public WithEvents fraMode As System.Windows.Forms.GroupBox
    Public WithEvents fraPMFM As System.Windows.Forms.GroupBox
    Public WithEvents fraReference As System.Windows.Forms.GroupBox
    Public WithEvents fraScan As System.Windows.Forms.GroupBox
    Public WithEvents fraSH As System.Windows.Forms.GroupBox
    Public WithEvents fraSR As System.Windows.Forms.GroupBox
    Public WithEvents fraTxPower As System.Windows.Forms.GroupBox
    Public WithEvents fraWNSelect As System.Windows.Forms.GroupBox
    Public WithEvents FreqDel As System.Windows.Forms.MenuItem
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents Image3 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' These fields are Public, so other code can read or change them directly, and renaming one
    ''' breaks those callers as well.
    ''' </summary>
    Public WithEvents labChanParaEdit As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents labChanParaKHz As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
End Class
