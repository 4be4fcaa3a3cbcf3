Option Strict Off
Option Explicit On
Imports FR9000
Imports System.Text.RegularExpressions

''' <summary>
''' The channel editor (main menu button 0) and its Auto Set dialog (F3) for the three radio
''' families. Families 1 and 2 are reached through the stored radio selection a /R start leaves.
''' With the default images and configuration, all three models show an IF of +48.5 MHz and take
''' 150-174 MHz.
''' </summary>
<Collection("UI")>
Public Class ChannelTests
    Implements IDisposable

    ''' <summary>The editors and Auto Set dialogs a test opened.</summary>
    Private Shared ReadOnly mShown As New List(Of Form)

    ''' <summary>
    ''' Closes the dialogs a test left open, innermost first, so that no modal loop outlives it
    ''' (disposing a modal form does not end its loop under Mono). The program never disposes these
    ''' dialogs, nor Mono the message boxes they own; owners and owned forms are let go here, on the
    ''' UI thread, because a finalizer that lets them go fails under Mono.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Run(Sub()
                   For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(o) o.Modal).Reverse().ToList()
                       f.Close()
                   Next
               End Sub)
        Ui.Run(Sub()
                   For Each f As Form In mShown
                       For Each owned As Form In f.OwnedForms
                           owned.Owner = Nothing
                       Next
                       f.Owner = Nothing
                   Next
               End Sub)
        mShown.Clear()
        Ui.CloseAll()
    End Sub

    ''' <summary>Start screen, Next, Main Menu, then button 0: the family's channel editor.</summary>
    Private Shared Function Editor(ByVal family As Integer) As frmChannel
        Program.MainMenu(family)
        Dim ch As frmChannel = Reopen()
        Assert.StartsWith("IF : [ + 48.5", Ui.Get(Function() ch.Labinfo(1).Text))
        Return ch
    End Function

    ''' <summary>Main menu button 0 again; the editor is shown modally.</summary>
    Private Shared Function Reopen() As frmChannel
        Dim menu As frmMainMenu = Ui.Open(Of frmMainMenu)()
        Ui.PostClick(menu.cmdMainMenu(0))
        Ui.WaitFor(Function() Ui.Open(Of frmChannel)() IsNot Nothing, "the channel editor")
        mShown.Add(Ui.Open(Of frmChannel)())
        Return CType(mShown.Last(), frmChannel)
    End Function

    ''' <summary>The Exit button, which writes the channels into the memory map.</summary>
    Private Shared Function ExitEditor(ByVal ch As frmChannel) As Byte()
        Ui.Run(Sub() ch.CmdAction(0).PerformClick())
        Ui.WaitFor(Function() Ui.Open(Of frmChannel)() Is Nothing, "the editor to close")
        Return Ui.Get(Function() CType(gbytMemoryMap.Clone(), Byte()))
    End Function

    ''' <summary>F3 (the Auto Set menu item), which shows Auto Set modally.</summary>
    Private Shared Function AutoSet(ByVal ch As frmChannel) As frmAutoSet
        ch.BeginInvoke(New MethodInvoker(Sub() ch.mnuAutoSet.PerformClick()))
        Ui.WaitFor(Function() Ui.Open(Of frmAutoSet)() IsNot Nothing, "Auto Set")
        mShown.Add(Ui.Open(Of frmAutoSet)())
        Return CType(mShown.Last(), frmAutoSet)
    End Function

    ''' <summary>A key pressed and released in the control, as the user presses it.</summary>
    Private Shared Sub Press(ByVal target As Control, ByVal key As Keys)
        Ui.Run(Sub()
                   target.Focus()
                   For Each method As String In {"OnKeyDown", "OnKeyUp"}
                       GetType(Control).GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, New Object() {New KeyEventArgs(key)})
                   Next
               End Sub)
    End Sub

    ''' <summary>Channel number, frequency, CTCSS and DCS of a visible row.</summary>
    Private Shared Function Row(ByVal ch As frmChannel, ByVal i As Short) As String()
        Return Ui.Get(Function() New String() {ch.labChanParaNo(i).Text, ch.txtFrequency(i).Text, ch.txtCTCSS(i).Text, ch.txtDCS(i).Text})
    End Function

    Private Shared Function Bytes(ByVal map As Byte(), ByVal address As Integer, ByVal count As Integer) As Byte()
        Return map.Skip(address).Take(count).ToArray()
    End Function

    Private Shared Function Res(ByVal id As Integer) As String
        Return Microsoft.VisualBasic.Compatibility.VB6.LoadResString(id)
    End Function

    ' J7. Channel 1 gets 150.5 MHz and CTCSS 88.5, channel 2 151 MHz and DCS 023, channel 3 is
    ' entered and deleted again with Freq.Del (Ctrl+D). RX counters: (150.5 + 48.5) MHz = 15920 x
    ' 12.5 kHz = 248 x 64 + 48 and (151 + 48.5) MHz = 15960 x 12.5 kHz = 249 x 64 + 24; family 2
    ' takes the 10 kHz step, 19900 = 310 x 64 + 60 and 19950 = 311 x 64 + 46. Family 0 keeps them
    ' plainly in its 48-byte records (bit 2 of byte 0 marks DCS, byte 3 holds the tone's inner code
    ' or the DCS number + 1); families 1 and 2 keep them bit-reversed over 11 and 7 bits in 4-byte
    ' records (bit 7 of byte 2 marks DCS, byte 3 holds the table index).
    <Theory>
    <InlineData(0)>
    <InlineData(1)>
    <InlineData(2)>
    Public Sub EnteredChannelsReachTheMapAndShowAgain(ByVal family As Integer)
        Dim ch As frmChannel = Editor(family)
        Program.Type(ch.txtFrequency(0), "150.5", ch.txtCTCSS(0))
        Program.Type(ch.txtCTCSS(0), "88.5", ch.txtFrequency(2))
        Program.Type(ch.txtFrequency(2), "151", ch.txtDCS(2))
        Program.Type(ch.txtDCS(2), "023", ch.txtFrequency(4))
        Program.Type(ch.txtFrequency(4), "152", ch.txtFrequency(0))
        Assert.Equal(New String() {"3", "152.00000", "", ""}, Row(ch, 4))
        Ui.Run(Sub() ch.txtFrequency(4).Focus())
        Ui.Run(Sub() ch.mnuFreqDel.PerformClick())
        Assert.Equal(New String() {"3", "", "", ""}, Row(ch, 4))

        Dim map As Byte() = ExitEditor(ch)
        Select Case family
            Case 0
                Assert.Equal(New Byte() {&H1, 248, 48, 208, &HD}, Bytes(map, 4608, 5))
                Assert.Equal(New Byte() {&H5, 249, 24, 1, &HD}, Bytes(map, 4656, 5))
                Assert.Equal(New Byte() {0, 0}, Bytes(map, 4704, 2))
            Case 1
                Assert.Equal(New Byte() {&HC6, &H87, 6, 14}, Bytes(map, 0, 4))
                Assert.Equal(New Byte() {&HC6, &HA7, &H8C, 0}, Bytes(map, 8, 4))
                Assert.Equal(New Byte() {&HFF, &H3F, &H7F, 0}, Bytes(map, 16, 4))
            Case 2
                Assert.Equal(New Byte() {&H21, &H1B, &H1E, 14}, Bytes(map, 0, 4))
                Assert.Equal(New Byte() {&H21, &H3B, &HBA, 0}, Bytes(map, 8, 4))
                Assert.Equal(New Byte() {&HF9, &H3F, &H7F, 0}, Bytes(map, 16, 4))
                Assert.Equal(New Byte() {3, 3}, Bytes(map, 2048, 2).Select(Function(b) CByte(b And &HF)).ToArray())
        End Select

        ch = Reopen()
        Assert.Equal(New String() {"1", "150.50000", "88.5", ""}, Row(ch, 0))
        Assert.Equal(New String() {"2", "151.00000", "", "023"}, Row(ch, 2))
        Assert.Equal(New String() {"3", "", "", ""}, Row(ch, 4))
        Assert.Empty(Ui.Messages)
    End Sub

    ' A frequency the radio cannot make, or one with two decimal points, is refused with its
    ' message, whether the box is left or Enter is pressed, and the box gets its earlier value back.
    <Fact>
    Public Sub FrequenciesThatCannotBeCalculatedAreRefused()
        Dim ch As frmChannel = Editor(0)
        Program.Type(ch.txtFrequency(0), "999", ch.txtFrequency(2))
        Assert.Equal(New String() {Res(10031)}, Ui.Messages.ToArray())
        Assert.Equal("", Ui.Get(Function() ch.txtFrequency(0).Text))

        Program.Type(ch.txtFrequency(2), "150.5", ch.txtFrequency(4))
        Program.Type(ch.txtFrequency(2), "150.2.5", ch.txtFrequency(4))
        Assert.Equal(Res(10032) & vbCr & Res(10070), Ui.Messages.Last())
        Assert.Equal("150.50000", Ui.Get(Function() ch.txtFrequency(2).Text))

        Ui.Messages.Clear()
        Program.Type(ch.txtFrequency(4), "151.0031", ch.txtFrequency(4))
        Press(ch.txtFrequency(4), Keys.Return)
        Assert.Equal(New String() {Res(10031)}, Ui.Messages.ToArray())
        Assert.Equal("", Ui.Get(Function() ch.txtFrequency(4).Text))

        Dim map As Byte() = ExitEditor(ch)
        Assert.Equal(New Byte() {0, 0, 0, 0}, Bytes(map, 4608, 4))
        Assert.Equal(New Byte() {&H1, 248}, Bytes(map, 4656, 2))
        Assert.Equal(New Byte() {0, 0}, Bytes(map, 4704, 2))
    End Sub

    ' The rows dragged down by one (the scroll bar's arrows and pages move two and four rows) put
    ' channel 1's TX row at the top; a frequency typed there is kept as the TX half of the record
    ' (bytes 8 on): 151 MHz = 12080 x 12.5 kHz = 188 x 64 + 48.
    <Fact>
    Public Sub FrequencyTypedIntoATopTxRowIsKept()
        Dim ch As frmChannel = Editor(0)
        Ui.Run(Sub()
                   ch.vscChanPara.Value = 1
                   GetType(ScrollBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ch.vscChanPara, New Object() {New ScrollEventArgs(ScrollEventType.EndScroll, 1)})
               End Sub)
        Assert.Equal("TX", Ui.Get(Function() ch.labChanParaTxRx(0).Text))
        Program.Type(ch.txtFrequency(0), "151", ch.txtFrequency(2))
        Assert.Empty(Ui.Messages)

        Dim map As Byte() = ExitEditor(ch)
        Assert.Equal(New Byte() {0, 0}, Bytes(map, 4608, 2))
        Assert.Equal(New Byte() {&H1, 188, 48}, Bytes(map, 4616, 3))
    End Sub

    ' J8. Auto Set fills channels 5 to 7 from an RX start of 153 MHz with CTCSS 100.0 and a TX start
    ' of 155 MHz with DCS 754, 50 kHz apart. 100.0 is CTCSS index 14 (inner code 212) of family 0
    ' and 18 of families 1 and 2; 754 is the last DCS code, stored as 83 by family 0 and as index
    ' 103 by families 1 and 2.
    <Theory>
    <InlineData(0)>
    <InlineData(1)>
    <InlineData(2)>
    Public Sub AutoSetFillsARangeOfChannels(ByVal family As Integer)
        Dim ch As frmChannel = Editor(family)
        Dim auto As frmAutoSet = AutoSet(ch)
        Program.Type(auto.txtFrequency(0), "153", auto.txtCTCSS(0))
        Program.Type(auto.txtCTCSS(0), "100", auto.txtFrequency(1))
        Program.Type(auto.txtFrequency(1), "155", auto.txtDCS(1))
        Program.Type(auto.txtDCS(1), "754", auto.txtValue)
        Program.Type(auto.txtValue, "0.05", auto.txtStartNo)
        Program.Type(auto.txtStartNo, "5", auto.txtEndNo)
        Program.Type(auto.txtEndNo, "7", auto.txtValue)
        Ui.Run(Sub() auto.CmdAction(1).PerformClick())
        Ui.WaitFor(Function() Ui.Open(Of frmAutoSet)() Is Nothing, "Auto Set to close")

        Dim map As Byte() = ExitEditor(ch)
        For n As Integer = 0 To 2
            If family = 0 Then
                Dim record As Integer = 4608 + (4 + n) * 48
                Assert.Equal(New Byte() {0, 212}, New Byte() {CByte(map(record) And 4), map(record + 3)})
                Assert.Equal(New Byte() {4, 83}, New Byte() {CByte(map(record + 8) And 4), map(record + 11)})
            Else
                Dim record As Integer = (8 + 2 * n) * 4
                Assert.Equal(New Byte() {0, 18}, New Byte() {CByte(map(record + 2) And &H80), map(record + 3)})
                Assert.Equal(New Byte() {&H80, 103}, New Byte() {CByte(map(record + 6) And &H80), map(record + 7)})
            End If
        Next
        If family = 0 Then
            Assert.Equal(New Byte() {0, 0, 0, 0}, New Byte() {map(4944), map(4945), map(4952), map(4953)})
        Else
            Assert.Equal(New Byte() {&H3F, &H7F, &H3F, &H7F}, Bytes(map, 56, 8).Where(Function(b, i) i Mod 4 = 1 OrElse i Mod 4 = 2).ToArray())
        End If

        ch = Reopen()
        Press(ch.txtFrequency(0), Keys.F11)
        Program.Type(ch.txtInputChannel, "5", ch.txtInputChannel)
        Press(ch.txtInputChannel, Keys.Return)
        Assert.Equal(New String() {"5", "153.00000", "100.0", ""}, Row(ch, 0))
        Assert.Equal(New String() {"", "155.00000", "", "754"}, Row(ch, 1))
        Assert.Equal(New String() {"7", "153.10000", "100.0", ""}, Row(ch, 4))
        Assert.Equal(New String() {"", "155.10000", "", "754"}, Row(ch, 5))
        Assert.Equal(New String() {"8", "", "", ""}, Row(ch, 6))
        Assert.Empty(Ui.Messages)
    End Sub

    ' Auto Set refuses a range without a step (and stays open); its Exit leaves the channels as
    ' they were.
    <Fact>
    Public Sub AutoSetWithoutAStepIsRefused()
        Dim ch As frmChannel = Editor(0)
        Dim auto As frmAutoSet = AutoSet(ch)
        Program.Type(auto.txtFrequency(0), "153", auto.txtStartNo)
        Program.Type(auto.txtStartNo, "1", auto.txtEndNo)
        Program.Type(auto.txtEndNo, "3", auto.txtStartNo)
        Ui.Run(Sub() auto.CmdAction(1).PerformClick())
        Assert.Equal(New String() {Res(10066)}, Ui.Messages.ToArray())
        Assert.NotNull(Ui.Open(Of frmAutoSet)())
        Ui.Run(Sub() auto.CmdAction(0).PerformClick())
        Ui.WaitFor(Function() Ui.Open(Of frmAutoSet)() Is Nothing, "Auto Set to close")
        Assert.Equal(New String() {"1", "", "", ""}, Row(ch, 0))
    End Sub

    ' The channel box (F11) moves the rows to the channel typed when it is left, as on Enter; the
    ' row edited afterwards is the channel shown.
    <Fact>
    Public Sub ChannelBoxMovesTheRowsWhenLeft()
        Dim ch As frmChannel = Editor(0)
        Press(ch.txtFrequency(0), Keys.F11)
        Program.Type(ch.txtInputChannel, "50", ch.txtFrequency(0))
        Assert.Equal("50", Ui.Get(Function() ch.labChanParaNo(0).Text))
        Program.Type(ch.txtFrequency(0), "150.5", ch.txtFrequency(2))

        Dim map As Byte() = ExitEditor(ch)
        Assert.Equal(New Byte() {&H1, 248}, Bytes(map, 4608 + 49 * 48, 2))
        Assert.Equal(New Byte() {0, 0}, Bytes(map, 4608, 2))
    End Sub

    ' File Delete (File Utility button 2) opens in the folder of the last Write, which the setting
    ' keeps with a closing separator; ".." in its folder list (a double click) opens the parent.
    <Fact>
    Public Sub FileDeleteGoesUpFromTheLastWrittenFolder()
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "ChannelTests-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Try
            Dim config As frmConfiguration = Program.Configuration()
            Ui.Run(Sub() config.CmdAction(0).PerformClick())
            Ui.WaitFor(Function() Ui.Open(Of frmMainMenu)() IsNot Nothing, "the main menu")
            Dim menu As frmMainMenu = Ui.Open(Of frmMainMenu)()
            Ui.PostClick(menu.cmdMainMenu(8))
            Ui.WaitFor(Function() Ui.Open(Of frmFileUtility)() IsNot Nothing, "the File Utility")
            Dim utility As frmFileUtility = Ui.Open(Of frmFileUtility)()
            Ui.Answer(IO.Path.Combine(folder, "a.7KB"))
            Ui.Run(Sub() utility.comReadWrite(1).PerformClick())
            Ui.PostClick(utility.comReadWrite(2))
            Ui.WaitFor(Function() Ui.Open(Of frmFileDelet)() IsNot Nothing, "File Delete")
            Dim delete As frmFileDelet = Ui.Open(Of frmFileDelet)()
            Assert.Equal({"a.7KB"}, Ui.Get(Function() delete.filSetUpFile.Items.Cast(Of String)().ToArray()))
            Ui.Run(Sub()
                       delete.Dir1.SelectedIndex = 0
                       GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(delete.Dir1, New Object() {EventArgs.Empty})
                   End Sub)
            Assert.Equal(IO.Path.GetDirectoryName(folder), Ui.Get(Function() delete.LabChangePath.Text))
        Finally
            IO.Directory.Delete(folder, True)
        End Try
    End Sub

    ' The tone tables the editor and Auto Set read (FileGet of a string array) hold the codes of
    ' the editor's pop-up lists (F2) in their order: CTCSS after an empty entry 0 (71BS ends with
    ' CLONE), DCS from entry 0 (71BS has a spare last entry).
    <Fact>
    Public Sub ToneTablesHoldThePopUpLists()
        Dim ch As frmChannel = Editor(0)
        Dim tables As String() = {"71BS", "6KEN", "51BS"}
        For family As Short = 0 To 2
            Dim index As Short = family
            Dim ctc As List(Of String) = PopUpList(Ui.Get(Function() ch.fraCTC(index)), "\(\s*(L?\d+\.\d)\)")
            Dim dcs As List(Of String) = PopUpList(Ui.Get(Function() ch.fraDCS(index)), "(\d{3})")
            Dim ctcTable As String() = Table("CTC" & tables(family) & "FixedData.dat", If(family = 0, 52, 55))
            Dim dcsTable As String() = Table("DCS" & tables(family) & "FixedData.dat", If(family = 0, 83, 104))
            Assert.Equal(If(family = 0, 51, 55), ctc.Count)
            Assert.Equal(If(family = 0, 83, 104), dcs.Count)
            Assert.Equal(New String() {Nothing}.Concat(ctc).Concat(If(family = 0, New String() {"CLONE"}, New String() {})), ctcTable)
            Assert.Equal(dcs.Concat(If(family = 0, New String() {Nothing}, New String() {})), dcsTable.Take(If(family = 0, 84, 104)))
        Next
    End Sub

    ''' <summary>The codes of a pop-up list, read down each column in turn.</summary>
    Private Shared Function PopUpList(ByVal frame As GroupBox, ByVal pattern As String) As List(Of String)
        Dim rows As List(Of List(Of String)) = Ui.Get(Function() frame.Controls.OfType(Of Label)().
            Where(Function(l) Regex.IsMatch(l.Text, pattern)).OrderBy(Function(l) l.Top).
            Select(Function(l) Regex.Matches(l.Text, pattern).Cast(Of Match)().Select(Function(m) m.Groups(1).Value).ToList()).ToList())
        Dim codes As New List(Of String)
        For column As Integer = 0 To rows.Max(Function(r) r.Count) - 1
            For Each r As List(Of String) In rows
                If column < r.Count Then codes.Add(r(column))
            Next
        Next
        Return codes
    End Function

    ''' <summary>A tone table read as the editor reads it: entries 0 to last.</summary>
    Private Shared Function Table(ByVal name As String, ByVal last As Integer) As String()
        Dim entries(last) As String
        Assert.True(Ui.Get(Function() oFileControl.blnGetStringData("", name, entries, last)))
        Return entries
    End Function
End Class
