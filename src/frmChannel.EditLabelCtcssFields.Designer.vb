Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.Drawing.Color
Imports System.Drawing.Printing
Imports System.ComponentModel.ListSortDirection
Imports System.IO.Ports
Partial Friend Class frmChannel
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Each TextBoxArray groups one field's text boxes under a single object, so one handler serves
	''' every box and tells them apart by index. Because the field is WithEvents, assigning a new
	''' array here moves any Handles bindings to it.
	''' </summary>
	Public WithEvents txtReference As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents txtSH As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents txtSR As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents txtScan As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents txtTxPower As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents txtWideNarrow As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents vscChanPara As System.Windows.Forms.VScrollBar
    ''' <summary>
    ''' Each label, like each box below, is its own field, and the number after the last underscore
    ''' is its position in its set. Code that names a control directly breaks if that suffix is
    ''' renumbered.
    ''' </summary>
    Public WithEvents _labChanParaEdit_0 As System.Windows.Forms.Label
    Public WithEvents _labChanParaEdit_1 As System.Windows.Forms.Label
    Public WithEvents _labChanParaEdit_2 As System.Windows.Forms.Label
    Public WithEvents _labChanParaEdit_3 As System.Windows.Forms.Label
    Public WithEvents _labChanParaEdit_4 As System.Windows.Forms.Label
    Public WithEvents _labChanParaEdit_5 As System.Windows.Forms.Label
    Public WithEvents _labChanParaEdit_6 As System.Windows.Forms.Label
    Public WithEvents _labChanParaEdit_7 As System.Windows.Forms.Label
    Public WithEvents _labChanParaEdit_8 As System.Windows.Forms.Label
    Public WithEvents _labChanParaEdit_9 As System.Windows.Forms.Label
    Public WithEvents _labChanParaEdit_10 As System.Windows.Forms.Label
    Public WithEvents _labChanParaEdit_11 As System.Windows.Forms.Label
    Public WithEvents _labChanParaEdit_12 As System.Windows.Forms.Label
    Public WithEvents _labChanParaEdit_13 As System.Windows.Forms.Label
    Public WithEvents _labChanParaEdit_14 As System.Windows.Forms.Label
    Public WithEvents _labChanParaEdit_15 As System.Windows.Forms.Label
    Public WithEvents _labChanParaEdit_16 As System.Windows.Forms.Label
    Public WithEvents _labChanParaEdit_17 As System.Windows.Forms.Label
    Public WithEvents _labChanParaEdit_18 As System.Windows.Forms.Label
    Public WithEvents _labChanParaEdit_19 As System.Windows.Forms.Label
    Public WithEvents _labChanParaEdit_20 As System.Windows.Forms.Label
    ''' <summary>
    ''' The CTCSS boxes run from 0 to 15, matching the ALGID set one for one.
    ''' </summary>
    Public WithEvents _txtCTCSS_0 As System.Windows.Forms.TextBox
    Public WithEvents _txtCTCSS_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtCTCSS_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtCTCSS_3 As System.Windows.Forms.TextBox
    Public WithEvents _txtCTCSS_4 As System.Windows.Forms.TextBox
    Public WithEvents _txtCTCSS_5 As System.Windows.Forms.TextBox
    Public WithEvents _txtCTCSS_6 As System.Windows.Forms.TextBox
    Public WithEvents _txtCTCSS_7 As System.Windows.Forms.TextBox
    Public WithEvents _txtCTCSS_8 As System.Windows.Forms.TextBox
    Public WithEvents _txtCTCSS_9 As System.Windows.Forms.TextBox
    Public WithEvents _txtCTCSS_10 As System.Windows.Forms.TextBox
    Public WithEvents _txtCTCSS_11 As System.Windows.Forms.TextBox
    Public WithEvents _txtCTCSS_12 As System.Windows.Forms.TextBox
    Public WithEvents _txtCTCSS_13 As System.Windows.Forms.TextBox
    Public WithEvents _txtCTCSS_14 As System.Windows.Forms.TextBox
    Public WithEvents _txtCTCSS_15 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Only DCS boxes 0 to 4 are declared, so any loop over the DCS set must stop at 4, not at 15
    ''' as for CTCSS and ALGID.
    ''' </summary>
    Public WithEvents _txtDCS_0 As System.Windows.Forms.TextBox
    Public WithEvents _txtDCS_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtDCS_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtDCS_3 As System.Windows.Forms.TextBox
    Public WithEvents _txtDCS_4 As System.Windows.Forms.TextBox
End Class
