' Stand-in for the Support module and FixedLengthString of Microsoft.VisualBasic.Compatibility.VB6,
' which is not to be had here: only the members the program calls. Where Microsoft.VisualBasic does
' the same work, the call is handed on to it.
Option Strict Off
Option Explicit On
Imports System.Text

Namespace Global.Microsoft.VisualBasic.Compatibility.VB6

    Public Module Support
        ' Twips are 1/1440 inch; at the 96 DPI that Windows Forms lays out in, a pixel is 15 twips.
        Private Const TWIPS_PER_PIXEL As Double = 15
        Private ReadOnly mItemData As New Dictionary(Of Object, Dictionary(Of Integer, Integer))

        ' The folder the program runs from, without a trailing separator.
        Public Function GetPath() As String
            Return System.IO.Path.GetDirectoryName(GetType(Support).Assembly.Location)
        End Function

        Public Function TwipsToPixelsX(ByVal X As Double) As Double
            Return X / TWIPS_PER_PIXEL
        End Function

        Public Function TwipsToPixelsY(ByVal Y As Double) As Double
            Return Y / TWIPS_PER_PIXEL
        End Function

        Public Function PixelsToTwipsX(ByVal X As Double) As Double
            Return X * TWIPS_PER_PIXEL
        End Function

        Public Function PixelsToTwipsY(ByVal Y As Double) As Double
            Return Y * TWIPS_PER_PIXEL
        End Function

        ' VB6 Imp: false only where the first bit is set and the second is not.
        Public Function Imp(ByVal Expression1 As Object, ByVal Expression2 As Object) As Object
            Return (Not CLng(Expression1)) Or CLng(Expression2)
        End Function

        Public Function CopyArray(ByVal Src As Array) As Array
            If Src Is Nothing Then Return Nothing
            Return DirectCast(Src.Clone(), Array)
        End Function

        ' The text of item Index of a list, combo or up-down control.
        Public Function GetItemString(ByVal LB As Object, ByVal Index As Integer) As String
            If TypeOf LB Is ListControl Then Return DirectCast(LB, ListControl).GetItemText(LB.Items(Index))
            Return CStr(LB.Items(Index))
        End Function

        ' Sets the text of item Index; the index one past the last item adds an item.
        Public Sub SetItemString(ByVal LB As Object, ByVal Index As Integer, ByVal Item As String)
            If Index = LB.Items.Count Then
                LB.Items.Add(Item)
            Else
                LB.Items(Index) = Item
            End If
        End Sub

        ' VB6 ItemData: a number kept beside each item of a list or combo box.
        Public Function GetItemData(ByVal LB As Object, ByVal Index As Integer) As Integer
            Dim values As Dictionary(Of Integer, Integer) = Nothing
            If Index < 0 OrElse Index >= LB.Items.Count Then Throw New ArgumentOutOfRangeException("Index")
            If mItemData.TryGetValue(LB, values) AndAlso values.ContainsKey(Index) Then Return values(Index)
            Return 0
        End Function

        Public Sub SetItemData(ByVal LB As Object, ByVal Index As Integer, ByVal ItemData As Integer)
            If Index < 0 OrElse Index >= LB.Items.Count Then Throw New ArgumentOutOfRangeException("Index")
            If Not mItemData.ContainsKey(LB) Then mItemData(LB) = New Dictionary(Of Integer, Integer)
            mItemData(LB)(Index) = ItemData
        End Sub

        ' VB6 Format. Dates and times take the VB6 tokens (m month, n minute, h 24-hour), strings
        ' the @ placeholders (! fills from the left), and numbers, or strings that hold numbers,
        ' the numeric patterns, which Microsoft.VisualBasic formats.
        Public Function Format(ByVal Expression As Object, Optional ByVal Style As String = "") As String
            If Expression Is Nothing OrElse IsDBNull(Expression) Then Return ""
            If Style.Contains("@") Then Return FormatString(CStr(Expression), Style)
            If TypeOf Expression Is Date Then
                Dim pattern As New StringBuilder
                For Each c As Char In Style
                    Select Case c
                        Case "m"c : pattern.Append("M"c)
                        Case "n"c : pattern.Append("m"c)
                        Case "h"c : pattern.Append("H"c)
                        Case Else : pattern.Append(c)
                    End Select
                Next
                Return CDate(Expression).ToString(pattern.ToString(), Globalization.CultureInfo.InvariantCulture)
            End If
            If TypeOf Expression Is String Then
                If Not IsNumeric(Expression) Then Return CStr(Expression)
                Expression = CDbl(Expression)
            End If
            Return Strings.Format(Expression, Style)
        End Function

        Private Function FormatString(ByVal Text As String, ByVal Style As String) As String
            Dim fromLeft As Boolean = Style.StartsWith("!")
            If fromLeft Then Style = Style.Substring(1)
            Dim places As Integer = Style.Length - Style.Replace("@", "").Length
            If Text.Length >= places Then Return Text
            If fromLeft Then Return Text.PadRight(places)
            Return Text.PadLeft(places)
        End Function
    End Module

    ' LoadResString stands apart from Support so that a project Import of it does not also bring in
    ' Support.Format beside Strings.Format.
    Public Module ResourceSupport
        ' The program's string resource number ID, kept as "str<ID>" in FR9000.ProjectResources.
        Public Function LoadResString(ByVal ID As Integer) As String
            Return Global.FR9000.ProjectResources.ResourceManager.GetString("str" & ID)
        End Function
    End Module

    ' A string that always holds MaxChars characters: shorter values are padded with spaces and
    ' longer ones cut.
    Public Class FixedLengthString
        Private ReadOnly mLength As Integer
        Private mValue As String

        Public Sub New(ByVal MaxChars As Integer)
            mLength = MaxChars
            mValue = New String(ChrW(0), MaxChars)
        End Sub

        Public Property Value() As String
            Get
                Return mValue
            End Get
            Set(ByVal Text As String)
                If Text Is Nothing Then Text = ""
                If Text.Length > mLength Then Text = Text.Substring(0, mLength)
                mValue = Text.PadRight(mLength)
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return mValue
        End Function
    End Class

End Namespace
