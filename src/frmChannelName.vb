' A form whose constructor sets up a channel-name editing screen from global settings. It
' positions the form relative to the main menu and applies the shared colour code. It then limits
' the page selector and picks one of three allowed-character strings into strChrVal according to
' gstrRadioSelect. Finally it sets the letter casing of the fifty channel text boxes.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmChannelName
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナ で生成されたコード "
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents CommonDialog1 As AxMSComDlg.AxCommonDialog
	Public WithEvents cboPageNo As System.Windows.Forms.ComboBox
	Public WithEvents txtEndForcus As System.Windows.Forms.TextBox
	Public MainMenu1 As System.Windows.Forms.MainMenu
	Private Shared m_vb6FormDefInstance As frmChannelName
	Private Shared m_InitializingDefInstance As Boolean
#End Region

	''' <summary>
	''' Exactly one of these three strings is copied into strChrVal by the constructor; the KG209
	''' set is shorter, lacking characters such as "." and "=" but adding "/".
	''' </summary>
	Const mChrValues_KG510 As String = " 0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz.-+*=?<>,[]()#\_:;%$!"
	'change 1998-1-16 KS4ではASCII表現で"'"(非表示の+'の意?)が表示されない。"*"表示に
	'start change 1999-5-8 (No.22)
	Const mChrValues_59KS As String = " 0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz.-+*=?<>,[]()#\_:;%$!"
	'end  change 1999-5-8 (No.22)

	Const mChrValues_KG209 As String = " 0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz-+*/#_"
	Dim strChrVal As String
	Dim mintPageSele As Short
	Dim mintMaxPage As Short
	Dim mintShift As Short
	Dim mblnInitializing As Boolean
	Dim mblnCancelActivate As Boolean

	Public Sub New()
		MyBase.New()
		Dim i As Integer
		' Only the first qualifying instance becomes the shared default; any exception from the
		' entry-point check, such as a missing EntryPoint, is swallowed.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		' True only while InitializeComponent runs.
		mblnInitializing = True
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		mblnInitializing = False

		' Offsets are added in twips, so the form opens 700 twips below and 500 twips right of the
		' main menu.
		Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(modPublic.gfrmMainMenu.Top) + 700)
		Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(modPublic.gfrmMainMenu.Left) + 500)
		ShowInTaskbar = False
		' Val parses the colour code string as a number, which FromOle reads as an OLE colour.
		BackColor = System.Drawing.ColorTranslator.FromOle(Val(gstrColorCode))

		fraChannelName.BackColor = System.Drawing.ColorTranslator.FromOle(Val(gstrColorCode))
		fraAction.BackColor = System.Drawing.ColorTranslator.FromOle(Val(gstrColorCode))

		' Value 0 allows five pages; any other value allows one, and combo items are removed from
		' index 5 down to 2 so each removal leaves the next index unshifted.
		If gstrRadioSelect = 0 Then
			mintMaxPage = 5
		Else
			mintMaxPage = 1
			With cboPageNo
				.Items.RemoveAt(5)
				.Items.RemoveAt(4)
				.Items.RemoveAt(3)
				.Items.RemoveAt(2)
			End With
		End If
		mintPageSele = 0

		' Value 2 keeps typed case; 0 and every other value force upper case on the boxes, indexes
		' 0 to 49.
		If gstrRadioSelect = 2 Then
			strChrVal = mChrValues_59KS
			For i = 0 To 49
				txtChannelMenu(i).CharacterCasing = CharacterCasing.Normal 'change 1998-1-16
			Next i
		Else
			If gstrRadioSelect = 0 Then
				strChrVal = mChrValues_KG510
				For i = 0 To 49
					txtChannelMenu(i).CharacterCasing = CharacterCasing.Upper
				Next i
			Else
				strChrVal = mChrValues_KG209
				For i = 0 To 49
					txtChannelMenu(i).CharacterCasing = CharacterCasing.Upper
				Next i
			End If
		End If

		mblnCancelActivate = False
	End Sub

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
End Class
