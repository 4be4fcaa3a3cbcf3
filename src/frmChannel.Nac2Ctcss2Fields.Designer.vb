Partial Class frmChannel
    Inherits System.Windows.Forms.Form
    Friend WithEvents _txtNAC2_5 As System.Windows.Forms.TextBox
    Friend WithEvents _txtNAC2_6 As System.Windows.Forms.TextBox
    Friend WithEvents _txtNAC2_7 As System.Windows.Forms.TextBox
    Friend WithEvents _txtNAC2_8 As System.Windows.Forms.TextBox
    Friend WithEvents _txtNAC2_9 As System.Windows.Forms.TextBox
    Friend WithEvents _txtNAC2_10 As System.Windows.Forms.TextBox
    Friend WithEvents _txtNAC2_11 As System.Windows.Forms.TextBox
    Friend WithEvents _txtNAC2_12 As System.Windows.Forms.TextBox
    Friend WithEvents _txtNAC2_13 As System.Windows.Forms.TextBox
    Friend WithEvents _txtNAC2_14 As System.Windows.Forms.TextBox
    Friend WithEvents _txtNAC2_15 As System.Windows.Forms.TextBox

    Public WithEvents _txtCTCSS2_0 As System.Windows.Forms.TextBox
    Public WithEvents _txtCTCSS2_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtCTCSS2_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtCTCSS2_3 As System.Windows.Forms.TextBox
    Public WithEvents _txtCTCSS2_4 As System.Windows.Forms.TextBox
    Public WithEvents _txtCTCSS2_5 As System.Windows.Forms.TextBox
    Public WithEvents _txtCTCSS2_6 As System.Windows.Forms.TextBox
    Public WithEvents _txtCTCSS2_7 As System.Windows.Forms.TextBox
    Public WithEvents _txtCTCSS2_8 As System.Windows.Forms.TextBox
    Public WithEvents _txtCTCSS2_9 As System.Windows.Forms.TextBox
    Public WithEvents _txtCTCSS2_10 As System.Windows.Forms.TextBox
    Public WithEvents _txtCTCSS2_11 As System.Windows.Forms.TextBox
    Public WithEvents _txtCTCSS2_12 As System.Windows.Forms.TextBox
    Public WithEvents _txtCTCSS2_13 As System.Windows.Forms.TextBox
    Public WithEvents _txtCTCSS2_14 As System.Windows.Forms.TextBox
    Public WithEvents _txtCTCSS2_15 As System.Windows.Forms.TextBox
    Public WithEvents _labChanParaEdit_23 As System.Windows.Forms.Label
    Public WithEvents _labChanParaEdit_22 As System.Windows.Forms.Label
    Public WithEvents _labChanParaEdit_21 As System.Windows.Forms.Label
    Public WithEvents _labChanParaEdit_26 As System.Windows.Forms.Label
    Public WithEvents lblClone As System.Windows.Forms.Label
End Class
