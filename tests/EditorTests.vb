Option Strict Off
Option Explicit On
Imports FR9000

''' <summary>
''' The settings editors of the main menu (Miscellaneous, Encode, Scan, Memory Encode, Decode, P25,
''' CWID, Channel Steering), opened from their buttons as a user opens them.
''' </summary>
<Collection("UI")>
Public Class EditorTests
    Implements IDisposable

    ''' <summary>
    ''' Byte distance between the first and second group's copies of a setting: each check on the
    ''' second group's value adds GROUP to the first group's address, so the hang time at 800 has
    ''' its second-group copy at 1184.
    ''' </summary>
    Private Const GROUP As Integer = 384

    ''' <summary>Editors opened by the test; a closed dialog stays undisposed until disposed here.</summary>
    Private ReadOnly mEditors As New List(Of Form)

    ''' <summary>The start screen remembers the last family; later tests expect KG509.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Windows are closed before the collected editors are disposed, and both steps go through
        ' Ui so that the form calls are made by Ui rather than by the test thread.
        Ui.CloseAll()
        Ui.Run(Sub() mEditors.ForEach(Sub(editor) editor.Dispose()))
        ' Resets the stored family to KG509 even if the test fails, because later tests expect
        ' KG509.
        SaveSetting("FR9000 Programmer", "STARTUP", "RadioSelect", "0")
    End Sub

    ''' <summary>
    ''' The main menu of a family (0 KG509, 1 KG208, 2 KG506). The start screen opens on the family
    ''' stored by the last start, which is how a start with /RKG208 or /RKG506 leaves it; dsp sets
    ''' DSP Use on the configuration screen.
    ''' </summary>
    Private Shared Function MainMenu(ByVal family As Integer, Optional ByVal dsp As Boolean = False) As frmMainMenu
        ' Program.Configuration gets the family index (0, 1 or 2) and returns the configuration
        ' screen the main menu is opened from.
        Dim config As frmConfiguration = Program.Configuration(family)
        If dsp Then
            Ui.Run(Sub()
                       ' The DSP Use box gets focus before its index changes and gives it up to
                       ' the PIN box afterwards, so the change is made and then left in the same
                       ' order a user would use.
                       config.updDSPUse.Focus()
                       config.updDSPUse.SelectedIndex = 1
                       config.txtPIN.Focus()
                   End Sub)
        End If
        ' The first action button of the configuration screen opens the main menu, which the next
        ' line waits for before it is fetched.
        Ui.Run(Sub() config.CmdAction(0).PerformClick())
        Ui.WaitFor(Function() Ui.Open(Of frmMainMenu)() IsNot Nothing, "the main menu")
        Return Ui.Open(Of frmMainMenu)()
    End Function

    ''' <summary>
    ''' Opens an editor from its main-menu button. The window manager then activates it (Xvfb has
    ''' none, so its Activated event is raised here).
    ''' </summary>
    Private Function OpenEditor(Of T As Form)(ByVal menu As frmMainMenu, ByVal button As Integer) As T
        ' The click is posted rather than run, and the test then polls until the editor of type T
        ' is open.
        Ui.PostClick(menu.cmdMainMenu(button))
        Ui.WaitFor(Function() Ui.Open(Of T)() IsNot Nothing, GetType(T).Name)
        Dim editor As T = Ui.Open(Of T)()
        ' Kept so that Dispose can release the editor after it closes.
        mEditors.Add(editor)
        ' Calls the protected Form.OnActivated through reflection with empty event args, because
        ' no window manager runs under Xvfb to raise the event.
        Ui.Run(Sub() GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(editor, New Object() {EventArgs.Empty}))
        Return editor
    End Function

    ''' <summary>Clicks the editor's Exit button and waits until the main menu has it back.</summary>
    Private Sub CloseEditor(ByVal editor As Form, ByVal exitButton As Button)
        Ui.PostClick(exitButton)
        ' Every check of the memory map comes after this call, so it returns only once no posted
        ' click is left pending.
        Ui.WaitFor(Function() Ui.PendingClicks = 0, "the editor to close")
    End Sub

    Private Shared Function Map(ByVal address As Integer) As Integer
        ' Reads one byte of gbytMemoryMap through Ui.Get and returns it as an Integer, so the
        ' tests can compare it with plain numbers.
        Return Ui.Get(Function() CInt(gbytMemoryMap(address)))
    End Function

    Private Shared Function Text(ByVal id As Integer) As String
        ' Loads the resource string with the given id, so each test checks a message by its
        ' resource id instead of its wording.
        Return Microsoft.VisualBasic.Compatibility.VB6.ResourceSupport.LoadResString(id)
    End Function

    ''' <summary>Channel n of a KG509 image as the channel editor leaves it once programmed.</summary>
    Private Shared Sub Programmed(ByVal channel As Integer)
        ' Each channel record of the image is 48 bytes long and starts at &H1200. Channel 60, for
        ' example, starts at &H1200 + 59 * 48 = 7440. Only offsets 0, 1, 8 and 9 are set to &H45.
        Ui.Run(Sub()
                   Dim record As Integer = &H1200 + (channel - 1) * 48
                   For Each offset As Integer In {0, 1, 8, 9}
                       gbytMemoryMap(record + offset) = &H45
                   Next
               End Sub)
    End Sub

    ' ----- Miscellaneous (J9) -----

    <Fact>
    Public Sub MiscellaneousKeepsEachGroupAndWritesItOnClose()
        Dim menu As frmMainMenu = MainMenu(0)
        Dim misc As frmMiscellaneous = OpenEditor(Of frmMiscellaneous)(menu, 1)
        ' On a fresh KG509 image the hang time opens as "0.0". The first group is shown, and the
        ' button at index 1 of the main menu opens this editor.
        Assert.Equal("0.0", Ui.Get(Function() misc.txtHangTime.Text))
        Program.Type(misc.txtHangTime, "2.5", misc.txtTTLTime)
        Ui.Run(Sub() misc.cboTXInhibit.SelectedIndex = 3)

        Ui.Run(Sub() misc.cboGroup.SelectedIndex = 1)
        Assert.Equal("0.0", Ui.Get(Function() misc.txtHangTime.Text))
        Assert.Equal(0, Ui.Get(Function() misc.cboTXInhibit.SelectedIndex))
        Program.Type(misc.txtTTLTime, "7", misc.txtHangTime)
        Ui.Run(Sub() misc.cboGroup.SelectedIndex = 0)
        Assert.Equal("2.5", Ui.Get(Function() misc.txtHangTime.Text))
        Assert.Equal(3, Ui.Get(Function() misc.cboTXInhibit.SelectedIndex))
        CloseEditor(misc, misc.CmdAction(1))

        ' A hang time of "2.5" is stored in tenths as 25 at 800, and TX Inhibit index 3 is stored
        ' at 540. The TTL of 7 typed in the second group lands at 529 + GROUP = 913, and that
        ' group's hang time at 1184 stays 0.
        Assert.Equal(25, Map(800))
        Assert.Equal(3, Map(540))
        Assert.Equal(7, Map(529 + GROUP))
        Assert.Equal(0, Map(800 + GROUP))
        misc = OpenEditor(Of frmMiscellaneous)(menu, 1)
        Assert.Equal("2.5", Ui.Get(Function() misc.txtHangTime.Text))
        ' The hang-time mode box is enabled on reopening once a hang time other than zero has been
        ' stored.
        Assert.True(Ui.Get(Function() misc.cboHangTimeMode.Enabled))
        CloseEditor(misc, misc.CmdAction(1))
        Assert.Empty(Ui.Messages)
    End Sub
    <Fact>
    Public Sub MiscellaneousRefusesAHangTimeOverNinePointNineAndKeepsTheFocus()
        Dim misc As frmMiscellaneous = OpenEditor(Of frmMiscellaneous)(MainMenu(0), 1)
        ' 12 is over the 9.9 limit, so leaving the box raises message 10032, restores "0.0" and
        ' keeps focus in the hang-time box.
        Program.Type(misc.txtHangTime, "12", misc.txtTTLTime)

        Assert.Equal({Text(10032)}, Ui.Messages)
        Assert.Equal("0.0", Ui.Get(Function() misc.txtHangTime.Text))
        Assert.Same(misc.txtHangTime, Ui.Get(Function() misc.ActiveControl))
        CloseEditor(misc, misc.CmdAction(1))
        ' The refused value never reaches the map: the hang-time byte at 800 is still 0 after
        ' Exit.
        Assert.Equal(0, Map(800))
    End Sub

    <Fact>
    Public Sub MiscellaneousTakesOnlyAProgrammedStartingChannelOfTheShownGroup()
        Dim menu As frmMainMenu = MainMenu(0)
        ' Channel 60 is made programmed before the editor opens, so that it can be accepted as a
        ' starting channel of the second group.
        Programmed(60)
        Dim misc As frmMiscellaneous = OpenEditor(Of frmMiscellaneous)(menu, 1)
        Ui.Run(Sub() misc.cboGroup.SelectedIndex = 1)
        Program.Type(misc.txtStartingChannel, "3", misc.txtTTLTime)
        ' In the second group, 3 is refused with 10043 and 61 with 10038, and each refusal empties
        ' the box.
        Program.Type(misc.txtStartingChannel, "61", misc.txtTTLTime)
        Assert.Equal({Text(10043), Text(10038)}, Ui.Messages)
        Assert.Equal("", Ui.Get(Function() misc.txtStartingChannel.Text))

        Program.Type(misc.txtStartingChannel, "60", misc.txtTTLTime)
        CloseEditor(misc, misc.CmdAction(1))
        ' The starting channel is stored as two bytes, high then low, at 634 + GROUP and 635 +
        ' GROUP, so 60 reads as 0 and 60. The message count is still the two refusals, so
        ' accepting 60 raised none.
        Assert.Equal({0, 60}, {Map(634 + GROUP), Map(635 + GROUP)})
        Assert.Equal(2, Ui.Messages.Count)
    End Sub

    <Fact>
    Public Sub MiscellaneousOnKG506WritesTheCtcssDeviation()
        Dim menu As frmMainMenu = MainMenu(2)
        Dim misc As frmMiscellaneous = OpenEditor(Of frmMiscellaneous)(menu, 1)
        Assert.Equal("0.0", Ui.Get(Function() misc.txtHangTime.Text))
        ' Focus enters the hang-time box and leaves it without an edit. The check below shows that
        ' focus then rests on the TTL box, so the untouched "0.0" raises no refusal.
        Ui.Run(Sub()
                   misc.txtHangTime.Focus()
                   misc.txtTTLTime.Focus()
               End Sub)
        Assert.Same(misc.txtTTLTime, Ui.Get(Function() misc.ActiveControl))
        Ui.Run(Sub() misc.CboCTCSSdeviation(0).SelectedIndex = 2)
        CloseEditor(misc, misc.CmdAction(1))

        ' The KG506 CTCSS deviation uses the top three bits of byte 867: index 2 is stored as 2 *
        ' 32 = 64, and the &HE0 mask ignores the lower five bits.
        Assert.Equal(2 * 32, Map(867) And &HE0)
        misc = OpenEditor(Of frmMiscellaneous)(menu, 1)
        Assert.Equal(2, Ui.Get(Function() misc.CboCTCSSdeviation(0).SelectedIndex))
        CloseEditor(misc, misc.CmdAction(1))
        Assert.Empty(Ui.Messages)
    End Sub

    ' ----- Encode (J10) -----

    <Fact>
    Public Sub EncodeKeepsEachGroupAndWritesItOnClose()
        Dim menu As frmMainMenu = MainMenu(0)
        ' Channel 3 must be programmed for the emergency channel entry of 3 to be accepted.
        Programmed(3)
        Dim enc As frmEncodeSet = OpenEditor(Of frmEncodeSet)(menu, 2)
        Ui.Run(Sub() enc.optEncodeMenu(0).PerformClick())
        Program.Type(enc.txtEncodeNo, "12345", enc.txtEmergencyChannel)
        Program.Type(enc.txtEmergencyChannel, "3", enc.txtEncodeNo)
        Ui.Run(Sub() enc.cbo5ToneSet.SelectedIndex = 2)

        Ui.Run(Sub() enc.cboGroup.SelectedIndex = 1)
        ' The second group has no encode menu set yet and shows option 7 with an empty encode
        ' number, while the first group's option 0 and number 12345 come back on returning to it.
        Assert.True(Ui.Get(Function() enc.optEncodeMenu(7).Checked))
        Assert.Equal("", Ui.Get(Function() enc.txtEncodeNo.Text))
        Ui.Run(Sub() enc.cboGroup.SelectedIndex = 0)
        Assert.True(Ui.Get(Function() enc.optEncodeMenu(0).Checked))
        Assert.Equal("12345", Ui.Get(Function() enc.txtEncodeNo.Text))
        CloseEditor(enc, enc.CmdAction(1))

        ' Encode option 0 is written as 1 at 560. Each digit of 12345 takes one byte from 640, and
        ' &HFF ends the number. The 5-tone set index 2 is stored at 562, and the emergency channel
        ' 3 as the two bytes 0 and 3 at 632.
        Assert.Equal(1, Map(560))
        Assert.Equal({1, 2, 3, 4, 5, &HFF}, Enumerable.Range(640, 6).Select(AddressOf Map).ToArray())
        Assert.Equal(2, Map(562))
        Assert.Equal({0, 3}, {Map(632), Map(633)})
        Assert.Equal(0, Map(560 + GROUP))
        enc = OpenEditor(Of frmEncodeSet)(menu, 2)
        Assert.Equal("3", Ui.Get(Function() enc.txtEmergencyChannel.Text))
        CloseEditor(enc, enc.CmdAction(1))
        Assert.Empty(Ui.Messages)
    End Sub

    ' KG506/510 keep no encode number (nor transfer number, LCD clear or emergency speaker): those
    ' fields are off, and the emergency number it keeps is written at 824.
    <Fact>
    Public Sub EncodeOnKG506GreysTheEncodeNumberAndWritesTheEmergencyNumber()
        Dim enc As frmEncodeSet = OpenEditor(Of frmEncodeSet)(MainMenu(2), 2)
        ' All four fields must be disabled on KG506, so the OrElse of their Enabled flags has to
        ' read False.
        Assert.False(Ui.Get(Function() enc.txtEncodeNo.Enabled OrElse enc.txtTranferNo.Enabled OrElse enc.updLcdClearbyPtt.Enabled OrElse enc.updEmergencySpeaker.Enabled))
        Program.Type(enc.txtEmergencyNo, "1234", enc.txtEmergencyChannel)
        CloseEditor(enc, enc.CmdAction(1))
        ' The emergency number is packed two digits to a byte, with the first digit in the low
        ' nibble: "1234" becomes &H21 at 824 and &H43 at 825.
        Assert.Equal({&H21, &H43}, {Map(824), Map(825)})
        Assert.Empty(Ui.Messages)
    End Sub

    <Fact>
    Public Sub EncodeRefusesAnEmergencyChannelOutsideTheGroupOrNotProgrammed()
        Dim enc As frmEncodeSet = OpenEditor(Of frmEncodeSet)(MainMenu(0), 2)
        ' On KG509 the first group refuses 51 with 10032. Channel 4 is in range but no record for
        ' it has been programmed, so it is refused with 10038.
        Program.Type(enc.txtEmergencyChannel, "51", enc.txtEncodeNo)
        Program.Type(enc.txtEmergencyChannel, "4", enc.txtEncodeNo)
        Assert.Equal({Text(10032), Text(10038)}, Ui.Messages)
        Assert.Equal("", Ui.Get(Function() enc.txtEmergencyChannel.Text))
        CloseEditor(enc, enc.CmdAction(1))
        ' Neither refused entry is written: the emergency channel bytes at 632 and 633 stay 0.
        Assert.Equal({0, 0}, {Map(632), Map(633)})
    End Sub

    ' ----- Memory Encode (J12), after the encode menu of a KG208 -----

    <Fact>
    Public Sub MemoryEncodeOpensOnlyForAFiveToneOrDtmfEncodeMenu()
        Dim menu As frmMainMenu = MainMenu(1)
        ' KG208 (family 1) opens Memory Encode from button 4 while its encode menu is still at its
        ' fresh value.
        Dim mem As frmMemoryEncode = OpenEditor(Of frmMemoryEncode)(menu, 4)
        Program.Type(mem.txtMemory(0), "12", mem.txtMemory(1))
        CloseEditor(mem, mem.CmdAction(1))
        ' The memory digits are packed like the KG506 emergency number: "12" is written as &H21 at
        ' 854.
        Assert.Equal(&H21, Map(854))

        Dim enc As frmEncodeSet = OpenEditor(Of frmEncodeSet)(menu, 2)
        Ui.Run(Sub() enc.optEncodeMenu(4).PerformClick())
        CloseEditor(enc, enc.CmdAction(1))
        ' The encode menu option sits in the low three bits of 810, so option 4 reads as 4 under
        ' the mask 7.
        Assert.Equal(4, Map(810) And 7)
        ' This click opens no editor, so the test waits for the click itself to finish rather than
        ' for a form. The refusal is message 10034, and no Memory Encode form is left open.
        Ui.PostClick(menu.cmdMainMenu(4))
        Ui.WaitFor(Function() Ui.PendingClicks = 0, "the refusal")
        Assert.Equal({Text(10034)}, Ui.Messages)
        Assert.Null(Ui.Open(Of frmMemoryEncode)())
    End Sub

    ' ----- Scan (J11) -----

    <Fact>
    Public Sub ScanKeepsEachGroupAndWritesItOnClose()
        Dim menu As frmMainMenu = MainMenu(0)
        ' Channels 1 and 3 are programmed so that both ends of the scan range are accepted.
        Programmed(1)
        Programmed(3)
        Dim scan As frmScanSet = OpenEditor(Of frmScanSet)(menu, 3)
        Program.Type(scan.txtAllScanPchLOW, "1", scan.txtAllScanPchHIGH)
        Program.Type(scan.txtAllScanPchHIGH, "3", scan.txtScanStartDelayTime)
        Ui.Run(Sub() scan.cboScanTime.SelectedIndex = 4)

        Ui.Run(Sub() scan.cboGroup.SelectedIndex = 1)
        Assert.Equal("", Ui.Get(Function() scan.txtAllScanPchLOW.Text))
        Ui.Run(Sub() scan.cboGroup.SelectedIndex = 0)
        Assert.Equal("3", Ui.Get(Function() scan.txtAllScanPchHIGH.Text))
        CloseEditor(scan, scan.CmdAction(1))

        ' The low and high ends of the range are each stored as two bytes, high then low, from
        ' 624, so 1 and 3 read as 0, 1, 0, 3. Scan time index 4 is written at 608, and the second
        ' group's copy at 992 stays 0.
        Assert.Equal({0, 1, 0, 3}, Enumerable.Range(624, 4).Select(AddressOf Map).ToArray())
        Assert.Equal(4, Map(608))
        Assert.Equal(0, Map(608 + GROUP))
        scan = OpenEditor(Of frmScanSet)(menu, 3)
        Assert.Equal("1", Ui.Get(Function() scan.txtAllScanPchLOW.Text))
        CloseEditor(scan, scan.CmdAction(1))
        Assert.Empty(Ui.Messages)
    End Sub

    <Fact>
    Public Sub ScanRefusesEqualEndsAndAChannelOutsideTheGroup()
        Dim menu As frmMainMenu = MainMenu(0)
        Programmed(2)
        Dim scan As frmScanSet = OpenEditor(Of frmScanSet)(menu, 3)
        ' With both ends set to 2, the high end is refused with 10044. In the second group,
        ' channel 2 is outside the group and is refused with 10043.
        Program.Type(scan.txtAllScanPchLOW, "2", scan.txtAllScanPchHIGH)
        Program.Type(scan.txtAllScanPchHIGH, "2", scan.txtScanStartDelayTime)
        Ui.Run(Sub() scan.cboGroup.SelectedIndex = 1)
        Program.Type(scan.txtAllScanPchLOW, "2", scan.txtAllScanPchHIGH)
        Assert.Equal({Text(10044), Text(10043)}, Ui.Messages)
        CloseEditor(scan, scan.CmdAction(1))
        ' The refused high end leaves 626 and 627 at 0.
        Assert.Equal({0, 0}, {Map(626), Map(627)})
    End Sub

    <Fact>
    Public Sub ScanOnKG506OpensAndWritesTheScanTime()
        Dim menu As frmMainMenu = MainMenu(2)
        Dim scan As frmScanSet = OpenEditor(Of frmScanSet)(menu, 3)
        Ui.Run(Sub() scan.cboScanTime.SelectedIndex = 3)
        CloseEditor(scan, scan.CmdAction(1))
        ' On KG506 the scan time is the low nibble of &H353 (851), masked with &HF.
        Assert.Equal(3, Map(&H353) And &HF)
        Assert.Empty(Ui.Messages)
    End Sub

    ' ----- Decode (J13) -----

    <Fact>
    Public Sub DecodeKeepsEachGroupAndWritesItOnClose()
        Dim menu As frmMainMenu = MainMenu(0)
        Dim dec As frmDecodeSet = OpenEditor(Of frmDecodeSet)(menu, 6)
        ' Decode option 0 is chosen and decode number 123 typed in the first group before the
        ' second group is checked.
        Ui.Run(Sub() dec.optDecodeMenu(0).PerformClick())
        Program.Type(dec.txtDecodeNo, "123", dec.txtAutoResetTime)
        Program.Type(dec.txtAutoResetTime, "20", dec.txtDecodeNo)

        Ui.Run(Sub() dec.cboGroup.SelectedIndex = 1)
        Assert.Equal("", Ui.Get(Function() dec.txtDecodeNo.Text))
        ' 300 is refused in the second group with 10032, and the box falls back to "0".
        Program.Type(dec.txtAutoResetTime, "300", dec.txtDecodeNo)
        Assert.Contains(Text(10032), Ui.Messages)
        Assert.Equal("0", Ui.Get(Function() dec.txtAutoResetTime.Text))
        Ui.Run(Sub() dec.cboGroup.SelectedIndex = 0)
        Assert.Equal("123", Ui.Get(Function() dec.txtDecodeNo.Text))
        CloseEditor(dec, dec.CmdAction(1))

        ' Decode option 0 is stored as 1 at 561, and the digits of 123 take one byte each from
        ' 656, ended by &HFF. The auto-reset time 20 is stored at 582, and the second group's
        ' copies at 945 and 966 both stay 0.
        Assert.Equal(1, Map(561))
        Assert.Equal({1, 2, 3, &HFF}, Enumerable.Range(656, 4).Select(AddressOf Map).ToArray())
        Assert.Equal(20, Map(582))
        Assert.Equal({0, 0}, {Map(561 + GROUP), Map(582 + GROUP)})
        dec = OpenEditor(Of frmDecodeSet)(menu, 6)
        Assert.Equal("20", Ui.Get(Function() dec.txtAutoResetTime.Text))
        CloseEditor(dec, dec.CmdAction(1))
    End Sub

    ' ----- P25 (J14) -----

    <Fact>
    Public Sub P25KeepsEachGroupsUnitIdAndWritesItOnClose()
        ' The DSP Use choice made on the configuration screen lets P25 (button 11) open, and no
        ' message is raised when it opens.
        Dim menu As frmMainMenu = MainMenu(0, dsp:=True)
        Dim p25 As frmP25Set = OpenEditor(Of frmP25Set)(menu, 11)
        Assert.Empty(Ui.Messages)
        Program.Type(p25.txtUnitID, "70000", p25.cboGroup)
        Ui.Run(Sub() p25.cboGroup.SelectedIndex = 1)
        ' A unit ID of 0 is refused with 10032. Only the start of the first group's text is
        ' checked on returning to it.
        Program.Type(p25.txtUnitID, "0", p25.cboGroup)
        Assert.Contains(Text(10032), Ui.Messages)
        Ui.Run(Sub() p25.cboGroup.SelectedIndex = 0)
        Assert.StartsWith("70000", Ui.Get(Function() p25.txtUnitID.Text))
        CloseEditor(p25, p25.CmdAction(1))

        ' Unit IDs are three big-endian bytes: 70000 = &H011170, so 772 to 774 read 1, &H11, &H70.
        ' The refused 0 leaves the second group at 0, 0, 1.
        Assert.Equal({1, &H11, &H70}, {Map(772), Map(773), Map(774)})
        Assert.Equal({0, 0, 1}, {Map(772 + GROUP), Map(773 + GROUP), Map(774 + GROUP)})
    End Sub

    ' ----- CWID (J15) -----

    <Fact>
    Public Sub CwidKeepsEachGroupAndWritesItOnClose()
        Dim menu As frmMainMenu = MainMenu(0)
        ' Channel 5 is programmed so that it can be the CWID channel of the first group.
        Programmed(5)
        Dim cwid As frmCWID = OpenEditor(Of frmCWID)(menu, 12)
        Program.Type(cwid.txtCWIDChannel, "5", cwid.txtCWIDCode)
        Program.Type(cwid.txtCWIDCode, "AB1", cwid.txtHoldOffTimer)
        Ui.Run(Sub() cwid.cboCWIDInterval.SelectedIndex = 2)

        Ui.Run(Sub() cwid.cboGroup.SelectedIndex = 1)
        ' In the second group, channel 5 is outside the group and is refused with 10043.
        Program.Type(cwid.txtCWIDChannel, "5", cwid.txtCWIDCode)
        Assert.Equal({Text(10043)}, Ui.Messages)
        Ui.Run(Sub() cwid.cboGroup.SelectedIndex = 0)
        Assert.Equal("AB1", Ui.Get(Function() cwid.txtCWIDCode.Text))
        CloseEditor(cwid, cwid.CmdAction(1))

        ' The CWID channel is stored as 0 and 5 at 864. "AB1" is written as ASCII codes 65, 66 and
        ' 49 from 866, ended by &HFF, and interval index 2 at 880. The second group's channel
        ' bytes stay 0, and its code starts with &HFF.
        Assert.Equal({0, 5}, {Map(864), Map(865)})
        Assert.Equal({65, 66, 49, &HFF}, Enumerable.Range(866, 4).Select(AddressOf Map).ToArray())
        Assert.Equal(2, Map(880))
        Assert.Equal({0, 0, &HFF}, {Map(864 + GROUP), Map(865 + GROUP), Map(866 + GROUP)})
    End Sub

    <Fact>
    Public Sub CwidWithAnIntervalStaysOpenUntilItHasAChannel()
        Dim cwid As frmCWID = OpenEditor(Of frmCWID)(MainMenu(0), 12)
        Ui.Run(Sub() cwid.cboCWIDInterval.SelectedIndex = 1)
        ' Exit is clicked directly rather than posted, because the editor stays open with a CWID
        ' interval set and no CWID channel.
        Ui.Run(Sub() cwid.CmdAction(1).PerformClick())
        Assert.Single(Ui.Messages)
        Assert.StartsWith("CWID Channel is not filled!", Ui.Messages(0))
        Assert.True(Ui.Get(Function() cwid.Visible))
        ' With the interval back at index 0, the same Exit closes the editor, and 880 stays 0.
        Ui.Run(Sub() cwid.cboCWIDInterval.SelectedIndex = 0)
        CloseEditor(cwid, cwid.CmdAction(1))
        Assert.Equal(0, Map(880))
    End Sub

    <Fact>
    Public Sub CwidEndsATwelveCharacterCodeWithADoubleSpaceAfterItsLastCharacter()
        Dim menu As frmMainMenu = MainMenu(0)
        Dim cwid As frmCWID = OpenEditor(Of frmCWID)(menu, 12)
        Program.Type(cwid.txtCWIDCode, "AB  CDEFGHIJ", cwid.txtHoldOffTimer)
        CloseEditor(cwid, cwid.CmdAction(1))

        ' The double space is written as one space: the bytes from 866 read A, B, space, C, and J,
        ' the eleventh character, lands at 876, followed by &HFF at 877. The reopened editor shows
        ' the same eleven characters.
        Assert.Equal({65, 66, 32, 67}, Enumerable.Range(866, 4).Select(AddressOf Map).ToArray())
        Assert.Equal({74, &HFF}, {Map(876), Map(877)})
        cwid = OpenEditor(Of frmCWID)(menu, 12)
        Assert.Equal("AB CDEFGHIJ", Ui.Get(Function() cwid.txtCWIDCode.Text))
        CloseEditor(cwid, cwid.CmdAction(1))
        Assert.Empty(Ui.Messages)
    End Sub

    ' ----- Channel Steering (J16) -----

    <Fact>
    Public Sub ChannelSteeringWritesModeUnitIdAndPairsOnClose()
        Dim menu As frmMainMenu = MainMenu(0)
        Dim steer As frmChannelSteering = OpenEditor(Of frmChannelSteering)(menu, 13)
        ' Base station unit ID 500 = &H0001F4 is stored as 0, 1, &HF4 at &H1103 to &H1105, and
        ' steering mode 1 at &H1100.
        Program.Type(steer.txtBaseStationUnitID, "500", steer.cboChannelSteeringMode)
        Ui.Run(Sub() steer.cboChannelSteeringMode.SelectedIndex = 1)
        ' Each NAC and move-channel pair takes four bytes from &H1110 (4368). NAC 293 = &H0125
        ' gives 1 and 37, and move channel 5 gives 0 and 5.
        Program.Type(steer._txtNAC_0, "293", steer._txtMoveChannel_0)
        Program.Type(steer._txtMoveChannel_0, "5", steer._txtNAC_1)
        ' This editor's Exit is _CmdAction_0, while the other editors use CmdAction(1).
        CloseEditor(steer, steer._CmdAction_0)

        Assert.Equal(1, Map(&H1100))
        Assert.Equal({0, 1, &HF4}, {Map(&H1103), Map(&H1104), Map(&H1105)})
        Assert.Equal({1, 37, 0, 5}, Enumerable.Range(4368, 4).Select(AddressOf Map).ToArray())
        steer = OpenEditor(Of frmChannelSteering)(menu, 13)
        Assert.Equal("5", Ui.Get(Function() steer._txtMoveChannel_0.Text))
        CloseEditor(steer, steer._CmdAction_0)
        Assert.Empty(Ui.Messages)
    End Sub

    <Fact>
    Public Sub ChannelSteeringRefusesAModeWhoseUnitIdIsAGroupsP25Id()
        Dim steer As frmChannelSteering = OpenEditor(Of frmChannelSteering)(MainMenu(0), 13)
        Ui.Run(Sub()
                   ' Focus is on the mode box when the mode changes. The base station unit ID is
                   ' left as opened, so the change is refused with 10090 and the mode goes back to
                   ' index 0.
                   steer.cboChannelSteeringMode.Focus()
                   steer.cboChannelSteeringMode.SelectedIndex = 1
               End Sub)
        Assert.Equal({Text(10090)}, Ui.Messages)
        Assert.Equal(0, Ui.Get(Function() steer.cboChannelSteeringMode.SelectedIndex))
        CloseEditor(steer, steer._CmdAction_0)
        ' The refused mode is not written: &H1100 stays 0.
        Assert.Equal(0, Map(&H1100))
    End Sub

    <Fact>
    Public Sub ChannelSteeringRefusesToCloseWhenTheLastChannelIsClearedWithEnter()
        Dim steer As frmChannelSteering = OpenEditor(Of frmChannelSteering)(MainMenu(0), 13)
        Program.Type(steer.txtBaseStationUnitID, "500", steer.cboChannelSteeringMode)
        Ui.Run(Sub() steer.cboChannelSteeringMode.SelectedIndex = 1)
        Program.Type(steer._txtNAC_19, "293", steer._txtMoveChannel_19)
        Program.Type(steer._txtMoveChannel_19, "5", steer._txtNAC_19)
        ' Clearing the last move channel with Enter calls the protected Control.OnKeyUp through
        ' reflection with an Enter key event, right after the text is emptied.
        Ui.Run(Sub()
                   steer._txtMoveChannel_19.Focus()
                   steer._txtMoveChannel_19.Text = ""
                   GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(steer._txtMoveChannel_19, New Object() {New KeyEventArgs(Keys.Enter)})
               End Sub)
        ' Exit is clicked directly because the editor refuses to close with message 10094 while
        ' the last pair has a NAC but no move channel.
        Ui.Run(Sub() steer._CmdAction_0.PerformClick())
        Assert.Equal({Text(10094)}, Ui.Messages)
        Assert.True(Ui.Get(Function() steer.Visible))

        Program.Type(steer._txtMoveChannel_19, "7", steer._txtNAC_0)
        CloseEditor(steer, steer._CmdAction_0)
        ' Pair 20 starts at 4368 + 19 * 4 = 4444. Once its move channel is 7, the editor closes
        ' and writes 1, 37, 0, 7 there.
        Assert.Equal({1, 37, 0, 7}, Enumerable.Range(4444, 4).Select(AddressOf Map).ToArray())
    End Sub

    <Theory>
    <InlineData(1)>
    <InlineData(2)>
    Public Sub ChannelSteeringOnKG208AndKG506Closes(ByVal family As Integer)
        ' On KG208 and KG506, mode 1 with an emptied second NAC box closes without a message.
        Dim steer As frmChannelSteering = OpenEditor(Of frmChannelSteering)(MainMenu(family), 13)
        Ui.Run(Sub() steer.cboChannelSteeringMode.SelectedIndex = 1)
        Program.Type(steer._txtNAC_1, "", steer._txtNAC_0)
        CloseEditor(steer, steer._CmdAction_0)
        Assert.Empty(Ui.Messages)
    End Sub
End Class
