Partial Class frmChannel
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    Public WithEvents labChanParaMHz As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents labChanParaNo As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents labChanParaTxRx As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lblCTC As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lblDCS As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents LabChannelRange As System.Windows.Forms.Label
    Public WithEvents LabFuncMenu As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Labinfo As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents LabHelpMenu As System.Windows.Forms.Label
    Public WithEvents labTitle As System.Windows.Forms.Label
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents mnuAutoSet As System.Windows.Forms.MenuItem
    Public WithEvents mnuEditHelp As System.Windows.Forms.MenuItem
    Public WithEvents mnuFreqDel As System.Windows.Forms.MenuItem
    Public WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Public WithEvents optINV As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents optMode As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents optPMFM As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents optReference As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents optSH As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents optSR As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents optScan As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents optTxPower As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents optWideNarrow As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents picShadow As System.Windows.Forms.PictureBox
    Public WithEvents txtCTCSS As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents txtCTCSS2 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents txtDCS As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents txtEndForcus As System.Windows.Forms.TextBox
    Public WithEvents txtFrequency As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents txtInputChannel As System.Windows.Forms.TextBox
    Public WithEvents txtINV As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents txtMode As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents txtPMFM As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents txtPrescaler As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
#End Region
End Class
