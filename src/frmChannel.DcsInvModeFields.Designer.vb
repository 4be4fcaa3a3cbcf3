Option Strict Off
Option Explicit On
Partial Friend Class frmChannel
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' These fields sit in the designer-generated region, so the Windows Forms Designer rewrites
    ''' them whenever the form is saved there, and hand edits may be lost. Each is declared
    ''' WithEvents, so assigning a different TextBox to one moves every handler bound to it by a
    ''' Handles clause onto the new box, and assigning Nothing detaches those handlers.
    ''' </summary>
    Public WithEvents _txtDCS_5 As System.Windows.Forms.TextBox
    Public WithEvents _txtDCS_6 As System.Windows.Forms.TextBox
    Public WithEvents _txtDCS_7 As System.Windows.Forms.TextBox
    Public WithEvents _txtDCS_8 As System.Windows.Forms.TextBox
    Public WithEvents _txtDCS_9 As System.Windows.Forms.TextBox
    Public WithEvents _txtDCS_10 As System.Windows.Forms.TextBox
    Public WithEvents _txtDCS_11 As System.Windows.Forms.TextBox
    Public WithEvents _txtDCS_12 As System.Windows.Forms.TextBox
    Public WithEvents _txtDCS_13 As System.Windows.Forms.TextBox
    Public WithEvents _txtDCS_14 As System.Windows.Forms.TextBox
    Public WithEvents _txtDCS_15 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Renaming one of these fields breaks every Handles clause and designer statement that names
    ''' it. Keep the name, including its numeric suffix, when a box is moved or relaid on the form.
    ''' </summary>
    Public WithEvents _txtINV_0 As System.Windows.Forms.TextBox
    Public WithEvents _txtINV_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtINV_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtINV_3 As System.Windows.Forms.TextBox
    Public WithEvents _txtINV_4 As System.Windows.Forms.TextBox
    Public WithEvents _txtINV_5 As System.Windows.Forms.TextBox
    Public WithEvents _txtINV_6 As System.Windows.Forms.TextBox
    Public WithEvents _txtINV_7 As System.Windows.Forms.TextBox
    Public WithEvents _txtINV_8 As System.Windows.Forms.TextBox
    Public WithEvents _txtINV_9 As System.Windows.Forms.TextBox
    Public WithEvents _txtINV_10 As System.Windows.Forms.TextBox
    Public WithEvents _txtINV_11 As System.Windows.Forms.TextBox
    Public WithEvents _txtINV_12 As System.Windows.Forms.TextBox
    Public WithEvents _txtINV_13 As System.Windows.Forms.TextBox
    Public WithEvents _txtINV_14 As System.Windows.Forms.TextBox
    Public WithEvents _txtINV_15 As System.Windows.Forms.TextBox
    Public WithEvents _txtMode_0 As System.Windows.Forms.TextBox
    Public WithEvents _txtMode_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtMode_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtMode_3 As System.Windows.Forms.TextBox
    Public WithEvents _txtMode_4 As System.Windows.Forms.TextBox
    Public WithEvents _txtMode_5 As System.Windows.Forms.TextBox
    Public WithEvents _txtMode_6 As System.Windows.Forms.TextBox
    Public WithEvents _txtMode_7 As System.Windows.Forms.TextBox
    Public WithEvents _txtMode_8 As System.Windows.Forms.TextBox
    Public WithEvents _txtMode_9 As System.Windows.Forms.TextBox
    Public WithEvents _txtMode_10 As System.Windows.Forms.TextBox
    Public WithEvents _txtMode_11 As System.Windows.Forms.TextBox
    Public WithEvents _txtMode_12 As System.Windows.Forms.TextBox
    Public WithEvents _txtMode_13 As System.Windows.Forms.TextBox
    Public WithEvents _txtMode_14 As System.Windows.Forms.TextBox
    Public WithEvents _txtMode_15 As System.Windows.Forms.TextBox
#End Region
End Class
