' Sets up the decode settings dialog. The constructor records a shared default instance, builds
' the designer controls, places the window relative to the main menu form, colours it from a
' global OLE colour code and loads captions from string resources. It then fills the combo boxes
' and symbol tables according to modPublic.gstrRadioSelect, calls ReadMemoryMap and selects group
' 0. mblnInitializing is True only while InitializeComponent runs and while the group combo box is
' set, and mblnActionFlg stays True until the constructor ends. The module-level fields below hold
' the working state that the rest of the class shares.
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class frmDecodeSet
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナ生成コード "
	'Windows フォーム デザイナーで必要です。
	Private components As System.ComponentModel.IContainer
	Public MainMenu1 As System.Windows.Forms.MainMenu
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents _CmdAction_1 As System.Windows.Forms.Button
	Public WithEvents _lblDecodeSetting_0 As System.Windows.Forms.Label
	Public WithEvents _lblDecodeSetting_1 As System.Windows.Forms.Label
	Public WithEvents _lblDecodeSetting_10 As System.Windows.Forms.Label
	Public WithEvents _lblDecodeSetting_11 As System.Windows.Forms.Label
	Public WithEvents _lblDecodeSetting_12 As System.Windows.Forms.Label
	Public WithEvents _lblDecodeSetting_13 As System.Windows.Forms.Label
	Public WithEvents _lblDecodeSetting_14 As System.Windows.Forms.Label
	Public WithEvents _lblDecodeSetting_15 As System.Windows.Forms.Label
	Public WithEvents _lblDecodeSetting_16 As System.Windows.Forms.Label
	Public WithEvents _lblDecodeSetting_17 As System.Windows.Forms.Label
	Public WithEvents _lblDecodeSetting_18 As System.Windows.Forms.Label
	Public WithEvents _lblDecodeSetting_19 As System.Windows.Forms.Label
	Public WithEvents _lblDecodeSetting_2 As System.Windows.Forms.Label
	Public WithEvents _lblDecodeSetting_20 As System.Windows.Forms.Label
	Public WithEvents _lblDecodeSetting_3 As System.Windows.Forms.Label
	Public WithEvents _lblDecodeSetting_4 As System.Windows.Forms.Label
	Public WithEvents _lblDecodeSetting_5 As System.Windows.Forms.Label
	Public WithEvents _lblDecodeSetting_6 As System.Windows.Forms.Label
	Public WithEvents _lblDecodeSetting_7 As System.Windows.Forms.Label
	Public WithEvents _lblDecodeSetting_8 As System.Windows.Forms.Label
	Public WithEvents _lblDecodeSetting_9 As System.Windows.Forms.Label
	Public WithEvents _optDecodeMenu_0 As System.Windows.Forms.RadioButton
	Public WithEvents _optDecodeMenu_3 As System.Windows.Forms.RadioButton
	Public WithEvents _optDecodeMenu_4 As System.Windows.Forms.RadioButton
	Public WithEvents _optDecodeMenu_7 As System.Windows.Forms.RadioButton
	Public WithEvents cboAniDisplayDigit As System.Windows.Forms.ComboBox
	Public WithEvents cboAnswerTime As System.Windows.Forms.ComboBox
	Public WithEvents cboAutoResetMode As System.Windows.Forms.ComboBox
	Public WithEvents cboBeepTime As System.Windows.Forms.ComboBox
	Public WithEvents cboDisplayDigit As System.Windows.Forms.ComboBox

	''' <summary>
	''' Shared by all instances: set to the first instance built while m_InitializingDefInstance is
	''' True, or to one whose type declares the assembly entry point.
	''' </summary>
	Private Shared m_vb6FormDefInstance As frmDecodeSet
	Private Shared m_InitializingDefInstance As Boolean

	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' EntryPoint is Nothing for an assembly without an entry point, so DeclaringType
				' throws; the empty Catch then leaves the default instance unset.
				Try
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		' Setting control properties in InitializeComponent can fire WithEvents handlers, so the
		' flag is held True around it.
		mblnInitializing = True
		Me.InitializeComponent()
		mblnInitializing = False
		mblnActionFlg = True
		'
		Me.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(modPublic.gfrmMainMenu.Top) + 800)
		Me.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(modPublic.gfrmMainMenu.Left) + 350)
		'
		Me.ShowInTaskbar = False

		'*** 固定メッセージの色とファント変更（この関数をFORM_LOADとPICTUREのGOTFOCUSに記入しておく）
		Me.Text = "FR9000 Programmer" & "-" & Me.Text
		'--- パラメーター設定フォームの色
		Me.BackColor = System.Drawing.ColorTranslator.FromOle(Val(gstrColorCode))
		'--- パラメーター設定フレームの色とフォント
		Me.fraDecodeSetting.BackColor = System.Drawing.ColorTranslator.FromOle(Val(gstrColorCode))
		'--- アクション設定フレームの色とフォント
		Me.fraAction.BackColor = System.Drawing.ColorTranslator.FromOle(Val(gstrColorCode))
		'--- デコード設定フレームの色とフォント
		Me.fraDecodeMenu.BackColor = System.Drawing.ColorTranslator.FromOle(Val(gstrColorCode))
		'--- デコード設定 OPTIONBTの色とフォント
		Me.optDecodeMenu(0).BackColor = System.Drawing.ColorTranslator.FromOle(Val(gstrColorCode))

		' Val reads only the leading number of gstrColorCode; with none it returns 0, which
		' FromOle turns into black.
		Me.optDecodeMenu(3).BackColor = System.Drawing.ColorTranslator.FromOle(Val(gstrColorCode))

		Me.optDecodeMenu(4).BackColor = System.Drawing.ColorTranslator.FromOle(Val(gstrColorCode))
		Me.optDecodeMenu(7).BackColor = System.Drawing.ColorTranslator.FromOle(Val(gstrColorCode))

		'*** 全てのLABELコントロールに対してメッセージとフォント設定
		Me.optDecodeMenu(0).Text = LoadResString(900)
		' Resource ids 900 to 903 go to option buttons 0, 3, 4 and 7, in that order.
		Me.optDecodeMenu(3).Text = LoadResString(901)
		Me.optDecodeMenu(4).Text = LoadResString(902)
		Me.optDecodeMenu(7).Text = LoadResString(903)

		'    Option Base 0にしてあるので添字は0から始まっている。
		Dim iii As Short
		' Labels 0 to 20 take ids 910 to 930; for example, iii = 10 loads id 920.
		For iii = 0 To 20
			Me.lblDecodeSetting(iii).Text = LoadResString(910 + iii)

		Next iii
		Me.CmdAction(1).Text = LoadResString(980)

		cboAutoResetMode.Items.Clear()
		cboAutoResetMode.Items.Add("Total")
		cboAutoResetMode.Items.Add("Receive")
		' Both branches add the same two entries, so any numeric gstrRadioSelect gives four modes;
		' CDbl throws if the string is not numeric.
		If CDbl(modPublic.gstrRadioSelect) <> 0 Then
			cboAutoResetMode.Items.Add("Busy override")
			cboAutoResetMode.Items.Add("CTCSS override")
		ElseIf CDbl(modPublic.gstrRadioSelect) = 0 Then '2003.07.09
			cboAutoResetMode.Items.Add("Busy override")
			cboAutoResetMode.Items.Add("CTCSS override")
		End If


		' The string is compared numerically with each Case; values other than 0, 1 and 2 leave
		' option 4 enabled, and 0 leaves the ANI digit list untouched here.
		Select Case modPublic.gstrRadioSelect
			Case 0

				optDecodeMenu(4).Enabled = False
			Case 1
				optDecodeMenu(4).Enabled = False
				cboAniDisplayDigit.Items.Clear()
				' Index 0 means any length from 3 to 5, so index n for n ≥ 1 is n + 2 digits;
				' index 3 is 5 digits.
				cboAniDisplayDigit.Items.Add("Any(3-5)")
				cboAniDisplayDigit.Items.Add("3 Digits")
				cboAniDisplayDigit.Items.Add("4 Digits")
				cboAniDisplayDigit.Items.Add("5 Digits")

			Case 2
				optDecodeMenu(4).Enabled = False
				cboAniDisplayDigit.Items.Clear()
				' Same pattern over a wider range: index 6 is 8 digits.
				cboAniDisplayDigit.Items.Add("Any(3-8)")
				cboAniDisplayDigit.Items.Add("3 Digits")
				cboAniDisplayDigit.Items.Add("4 Digits")
				cboAniDisplayDigit.Items.Add("5 Digits")
				cboAniDisplayDigit.Items.Add("6 Digits")
				cboAniDisplayDigit.Items.Add("7 Digits")
				cboAniDisplayDigit.Items.Add("8 Digits")
		End Select

		If CDbl(modPublic.gstrRadioSelect) = 0 Then '2003.07.08
			' For selection 0 the four number boxes are emptied before ReadMemoryMap runs.
			txtDecodeNo.Text = ""
			txtAnswerNo.Text = ""
			txtFixDsplayDigit.Text = ""
			txtKillNo.Text = ""
		End If

		If CDbl(modPublic.gstrRadioSelect) = 0 Then
			' The symbol order depends on the selection; in the other branch 0 follows 9, and the
			' DTMF letters sit in different places.
			mstr5ToneTable = "0123456789ABCDEF"
			mstrDTMFTable = "0123456789ABCD*#" '2003.07.08
		Else
			mstr5ToneTable = "1234567890ABCDEF"
			mstrDTMFTable = "123456789D0*#ABC" '2003.07.08
		End If

		' Runs only after the lists and symbol tables above are set.
		ReadMemoryMap()


		'グループ設定を元に戻す
		mintGroupSelect = 0

		mblnInitializing = True
		' Setting SelectedIndex raises SelectedIndexChanged, so the flag is raised again just for
		' this assignment.
		cboGroup.SelectedIndex = mintGroupSelect
		mblnInitializing = False
		mblnCancelActivate = False
		mblnActionFlg = False
	End Sub
	'Form は Dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' The components container is released only on a Disposing call; the base form is disposed
		' either way.
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
#End Region


	Dim mstrFixData As String
	Dim mstrTargetData As String
	Dim mstrValidData As String
	Dim mstrValidTable As String
	''' <summary>
	''' Chosen in the constructor from gstrRadioSelect and kept for the life of the form.
	''' </summary>
	Dim mstr5ToneTable As String
	Dim mstrDTMFTable As String
	Dim mintSelStart As Short
	Dim mintGroupModeIndex As Integer 'グループモード設定
	Dim mintLimitedDecodeIndex As Integer 'リミテッドデコード設定
	Dim mintAniReceiveIndex As Integer 'ANI受信桁設定
	Dim mintCallReceiveIndex As Integer 'CALL受信設定
	Dim mintGroupSelect As Integer 'グループ選択
	Dim mblnActionFlg As Boolean 'アクティベイトで読み込み処理実行
	Dim mblnEventSkip As Boolean
	Dim mblnInitializing As Boolean 'フォームロード処理中フラグ
	Dim mblnInvalidData As Boolean
	Dim mblnCancelActivate As Boolean

	Dim mtypDecodeSet As DECODESET_

	''' <summary>
	''' Declared with upper bound 9, so it holds ten DECODESET_ records, indices 0 to 9, beside the
	''' single mtypDecodeSet.
	''' </summary>
	Private mtypDecodeSetRM71BS(9) As DECODESET_
End Class
