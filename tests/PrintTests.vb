Option Strict Off
Option Explicit On
Imports FR9000
Imports System.Text.RegularExpressions

''' <summary>
''' Print Out (main menu button 10): every setting of the image as a report, to a text file (Text
''' Output ticked, the file chosen in the save dialog) or to the printer. Families 1 and 2 are
''' reached through the stored radio selection a /R start leaves. The printer test needs CUPS with
''' the cups-pdf queue as the default printer (its PDFs land in the account's ~/PDF) and pdftotext.
''' </summary>
<Collection("UI")>
Public Class PrintTests
    Implements IDisposable

    ''' <summary>A folder of its own for the reports, removed afterwards.</summary>
    Private ReadOnly mFolder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "PrintTests" & Guid.NewGuid().ToString("N"))).FullName

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.CloseAll()
        IO.Directory.Delete(mFolder, True)
    End Sub

    ''' <summary>A main menu button; its dialog is shown modally.</summary>
    Private Shared Function Open(Of T As Form)(ByVal menu As frmMainMenu, ByVal button As Short) As T
        Ui.PostClick(menu.cmdMainMenu(button))
        Ui.WaitFor(Function() Ui.Open(Of T)() IsNot Nothing, GetType(T).Name)
        Return Ui.Open(Of T)()
    End Function

    ''' <summary>
    ''' Channel 1 gets 151.25 MHz in the channel editor, and the (first) group's encode and decode
    ''' menus become 5Tone Encode and 5Tone Decode, each written into the map as its dialog closes.
    ''' </summary>
    Private Shared Sub ChangeChannelAndSetting(ByVal menu As frmMainMenu)
        Dim ch As frmChannel = Open(Of frmChannel)(menu, 0)
        Program.Type(ch.txtFrequency(0), "151.25", ch.txtCTCSS(0))
        Ui.Run(Sub() ch.CmdAction(0).PerformClick())
        Ui.WaitFor(Function() Ui.Open(Of frmChannel)() Is Nothing, "the channel editor to close")

        Dim enc As frmEncodeSet = Open(Of frmEncodeSet)(menu, 2)
        Ui.Run(Sub() enc.optEncodeMenu(0).PerformClick())
        Ui.Run(Sub() enc.CmdAction(1).PerformClick())
        Ui.WaitFor(Function() Ui.Open(Of frmEncodeSet)() Is Nothing, "the encode settings to close")

        Dim dec As frmDecodeSet = Open(Of frmDecodeSet)(menu, 6)
        Ui.Run(Sub() dec.optDecodeMenu(0).PerformClick())
        Ui.Run(Sub() dec.CmdAction(1).PerformClick())
        Ui.WaitFor(Function() Ui.Open(Of frmDecodeSet)() Is Nothing, "the decode settings to close")
    End Sub

    ''' <summary>Text Output ticked, Data Print, the file chosen in the save dialog; its text.</summary>
    Private Function TextReport(ByVal print As frmPrintOut, ByVal name As String) As String
        Dim path As String = IO.Path.Combine(mFolder, name)
        Ui.Run(Sub() print.chkOutText.Checked = True)
        Ui.Answer(path)
        Ui.Run(Sub() print.comPrintStart(1).PerformClick())
        Assert.True(IO.File.Exists(path), "no report; messages: " & String.Join(" | ", Ui.Messages))
        Return IO.File.ReadAllText(path)
    End Function

    Private Shared Function Res(ByVal id As Integer) As String
        Return Microsoft.VisualBasic.Compatibility.VB6.LoadResString(id)
    End Function

    ' J23. Each family's report opens with its radio's name and holds the changed channel and the
    ' encode items the changed encode menu brings; the settings forms the print builds show no box.
    <Theory>
    <InlineData(0, 190)>
    <InlineData(1, 252)>
    <InlineData(2, 292)>
    Public Sub TextOutputHoldsTheChangedChannelAndSetting(ByVal family As Integer, ByVal radioName As Integer)
        Dim menu As frmMainMenu = Program.MainMenu(family)
        ChangeChannelAndSetting(menu)
        Dim print As frmPrintOut = Open(Of frmPrintOut)(menu, 10)

        Dim report As String = TextReport(print, "report.txt")

        Assert.Contains(Res(radioName), report)
        Assert.Matches("RX +151\.25000 ?MHz", report)
        Assert.Contains("Encode=" & Res(500), report)
        Assert.Matches("\n +1 " & Res(520) & " +\[", report)
        Assert.Empty(Ui.Messages)
    End Sub

    ' KG208/209 and KG506/510: each tone column of the channel list prints the channel editor's
    ' value of that column, so a DCS code stands under DCS.
    <Theory>
    <InlineData(1)>
    <InlineData(2)>
    Public Sub ChannelListPrintsDcsUnderDcs(ByVal family As Integer)
        Dim menu As frmMainMenu = Program.MainMenu(family)
        Dim ch As frmChannel = Open(Of frmChannel)(menu, 0)
        Program.Type(ch.txtFrequency(0), "151.25", ch.txtDCS(0))
        Program.Type(ch.txtDCS(0), "023", ch.txtFrequency(2))
        Ui.Run(Sub() ch.CmdAction(0).PerformClick())
        Ui.WaitFor(Function() Ui.Open(Of frmChannel)() Is Nothing, "the channel editor to close")
        Dim print As frmPrintOut = Open(Of frmPrintOut)(menu, 10)

        Dim lines As String() = TextReport(print, "report.txt").Split(CChar(vbLf))

        Dim header As String = lines.First(Function(l) l.Contains("C.H/No"))
        Dim row As String = lines.First(Function(l) l.Contains("151.25000MHz"))
        Assert.Equal(header.IndexOf("DCS"), row.IndexOf("023"))
        Assert.Empty(Ui.Messages)
    End Sub

    ' KG509: group 3 prints that group alone; All prints the ten groups in turn, the channel of
    ' group 1 among them. Both from one Print Out, so the second report starts afresh.
    <Fact>
    Public Sub GroupChoicePrintsOneGroupOrAll()
        Dim menu As frmMainMenu = Program.MainMenu(0)
        ChangeChannelAndSetting(menu)
        Dim print As frmPrintOut = Open(Of frmPrintOut)(menu, 10)

        Ui.Run(Sub() print.cboGroup.SelectedIndex = 3)
        Dim one As String = TextReport(print, "group3.txt")
        Ui.Run(Sub() print.cboGroup.SelectedIndex = 0)
        Dim all As String = TextReport(print, "all.txt")

        Assert.Equal({"3"}, Regex.Matches(one, "<< Group (\d+) >>").Cast(Of Match)().Select(Function(m) m.Groups(1).Value))
        Assert.DoesNotContain("151.25000", one)
        Assert.Equal(Enumerable.Range(1, 10).Select(Function(g) CStr(g)), Regex.Matches(all, "<< Group (\d+) >>").Cast(Of Match)().Select(Function(m) m.Groups(1).Value))
        Assert.Matches("<< Group 1 >>[^<]*< Group 1 Channel  Menu >[^<]*RX +151\.25000", all)
        Assert.Empty(Ui.Messages)
    End Sub

    ' KG509, 5Tone Decode: the report's Display Digit is the group's byte 585 (here 5 Digits), the
    ' ANI Display Digit its byte 586 (here 3 Digits), as the decode settings keep them.
    <Fact>
    Public Sub DecodePrintsDisplayDigitAndAniDisplayDigit()
        Dim menu As frmMainMenu = Program.MainMenu(0)
        ChangeChannelAndSetting(menu)
        Ui.Run(Sub()
                   gbytMemoryMap(585) = 5
                   gbytMemoryMap(586) = 1
               End Sub)
        Dim print As frmPrintOut = Open(Of frmPrintOut)(menu, 10)

        Dim report As String = TextReport(print, "report.txt")

        Assert.Matches("\d " & Res(921) & " +\[5 Digits\]", report)
        Assert.Matches("\d " & Res(926) & " +\[3 Digits\]", report)
        Assert.Empty(Ui.Messages)
    End Sub

    ' Cancel in the save dialog: no file, no job, no message, and the buttons come back.
    <Fact>
    Public Sub CancelInTheSaveDialogPrintsNothing()
        Dim print As frmPrintOut = Open(Of frmPrintOut)(Program.MainMenu(0), 10)
        Ui.Run(Sub() print.chkOutText.Checked = True)

        Ui.Answer("Cancel")
        Ui.Run(Sub() print.comPrintStart(1).PerformClick())

        Assert.Empty(IO.Directory.GetFileSystemEntries(mFolder))
        Assert.Empty(Ui.Messages)
        Assert.True(Ui.Get(Function() print.comPrintStart(1).Enabled AndAlso print.comExit.Enabled AndAlso Not print.comPrinter.Enabled))
    End Sub

    ' J22/J24. The title set with Set Print Title, all groups, Change Printer, OK in the printer
    ' dialog: the job goes through CUPS to the cups-pdf queue, whose PDF shows the report under the
    ' title on upright numbered pages, its columns apart, the changed channel in it, and every
    ' group's CWID list whole although group 1's was broken by a page end.
    <Fact>
    Public Sub ChangePrinterPrintsTheReportWithItsTitle()
        Dim menu As frmMainMenu = Program.MainMenu(0)
        ChangeChannelAndSetting(menu)
        Dim print As frmPrintOut = Open(Of frmPrintOut)(menu, 10)
        Ui.Run(Sub() print.chkOutText.Checked = False)
        Ui.Run(Sub() print.comTitleName.PerformClick())
        Program.Type(print.txtPrintTitleName, "Site North 7", print.cboGroup)
        Ui.Run(Sub() print.cboGroup.SelectedIndex = 0)
        ' cups-pdf writes to PDF in the home folder of the user's account, whatever HOME says.
        Dim account As String() = IO.File.ReadAllLines("/etc/passwd").Select(Function(l) l.Split(":"c)).First(Function(f) f(0) = Environment.UserName)
        Dim pdfFolder As String = IO.Path.Combine(account(5), "PDF")
        Dim before As String() = If(IO.Directory.Exists(pdfFolder), IO.Directory.GetFiles(pdfFolder, "*.pdf"), New String() {})

        Ui.Answer("OK")
        Ui.Run(Sub() print.comPrinter.PerformClick())

        Assert.Empty(Ui.Messages)
        Dim text As String = ""
        Dim deadline As Date = Now.AddSeconds(60)
        Do While text = "" AndAlso Now < deadline
            Threading.Thread.Sleep(500)
            If Not IO.Directory.Exists(pdfFolder) Then Continue Do
            For Each pdf As String In IO.Directory.GetFiles(pdfFolder, "*.pdf").Except(before)
                text = PdfText(pdf)
            Next
        Loop
        text = Regex.Replace(text, "[ \t]+", " ")
        Assert.Contains("<<< Site North 7 >>>", text)
        Assert.Contains(Res(190), text)
        Assert.Contains("CH NAME FREQUENCY W/N MODE SCAN PWR", text)
        Assert.Matches("RX 151\.25000 ?MHz", text)
        Assert.Equal(10, Regex.Matches(text, "< Group \d+ CWID Menu >\s+1 CWID Channel").Count)
        Assert.Matches("Page 1(?s:.*)\f(?s:.*)Page 2\s", text)
    End Sub

    ''' <summary>The text of the PDF's pages (a form feed ends each), or "" while it is unfinished.</summary>
    Private Shared Function PdfText(ByVal pdf As String) As String
        Using p As Diagnostics.Process = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
            Dim text As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return If(p.ExitCode = 0, text, "")
        End Using
    End Function
End Class
