' Stand-in for the radio on the serial cable: a plain stand-in for the device, not for any library.
' There is no radio here, so the MSComm stand-in (MSComm.vb) hands it every byte the program
' writes to the port STANDIN\RadioPort names and queues its answers for Input. It answers the
' program's own protocol (frmProgramming) for the three families, told apart by the first byte:
'   KG509 (71BS memory): frames "tag L ... BCC" of L + 2 bytes. 73 01 8C reads: the answer
'     73 0E 00 Nh Nl f0-f9 BCC gives the data size N and the firmware version; at the next
'     PortOpen the data frames 74 L aH aL data BCC (64 bytes each) follow, one per acknowledgement
'     74 02 S BCC (S 63h sends the frame again), and the end frame 74 05 FF FF Ch Cl BCC, where
'     C makes the 16-bit sum of the data 0. 71 03 aH aL BCC writes N = a + 1 bytes: data frames,
'     then the end frame, whose checksum the radio checks before it keeps the data.
'   KG208/209 (6KEN memory, 2048 bytes): 4C reads, E6/E7 write; the command byte is echoed.
'     Read: frames k lo hi (k = word And FFh), each echoed by the PC. Write: frames k lo hi BCC.
'   KG506/510 (51BS memory, 2560 bytes): 5C reads, 5A writes; the command byte is echoed. Read:
'     frames kL kH lo hi, each echoed, then FF FF 00 00. Write: frames kL kH lo hi BCC, ended by
'     a frame FF FF .. .. BCC.
' Every written frame is acknowledged with "first byte, 02, status, BCC": status 0 when taken,
' 63h when its BCC is bad (the frame is refused), 03 when the KG509 end checksum is wrong (nothing
' is kept). An answer is queued whole as soon as the frame it answers is in, so it comes in one
' burst well within the program's waits. A session left for longer than the program's own 3 s
' wait is dropped.
' Settings (GetSetting "FR9000 Programmer", section STANDIN):
'   RadioPort    the port the radio is connected to (default 1; read by MSComm.vb)
'   KG509Image   the file holding the KG509 memory: its length (at most 28608) is the data size the
'                radio reports, and a write leaves exactly the N bytes written
'   KG208Image   the file holding the KG208/209 memory (2048 bytes)
'   KG506Image   the file holding the KG506/510 memory (2560 bytes)
'                (defaults RadioKG509.bin, RadioKG208.bin, RadioKG506.bin beside the program;
'                a missing file is a blank radio: no KG509 data, or all bytes 0)
'   Firmware     the ten characters of firmware version the KG509 reports (default "71MD 1.00 ")
Option Strict Off
Option Explicit On

Namespace Global.AxMSCommLib

    Friend NotInheritable Class RadioStandIn

        ' The one radio on the cable.
        Public Shared ReadOnly Radio As New RadioStandIn

        Private Const SIZE_71BS As Integer = 28608
        Private Const FRAME_71BS As Integer = 64

        Private Enum Mode
            Idle
            ReadStart71BS   ' read command answered; data follows at the next PortOpen
            Read71BS        ' a data or end frame sent, waiting for its acknowledgement
            Write71BS       ' receiving data frames and the end frame
            ReadWords       ' a word frame sent (families 1 and 2), waiting for its echo
            WriteWords      ' receiving word frames
        End Enum

        Private mMode As Mode = Mode.Idle
        Private mFamily As Integer
        Private ReadOnly mFrame As New List(Of Byte)
        Private mSent As Byte()
        Private mMemory As Byte()
        Private mSize As Integer
        Private mNext As Integer
        Private mLast As Date

        ' The PC has opened the port: a KG509 read starts sending its data now.
        Public Function PortOpened() As Byte()
            Expire()
            If mMode <> Mode.ReadStart71BS Then Return New Byte() {}
            mMode = Mode.Read71BS
            mNext = 0
            Return Send(Frame71BS())
        End Function

        ' One byte from the PC; returns the answer, if this byte completes something to answer.
        Public Function Receive(ByVal value As Byte) As Byte()
            Expire()
            If mMode = Mode.ReadStart71BS Then mMode = Mode.Idle
            mFrame.Add(value)
            If mFrame.Count < FrameLength() Then Return New Byte() {}
            Dim f As Byte() = mFrame.ToArray()
            mFrame.Clear()
            Select Case mMode
                Case Mode.Idle
                    Return Command(f)
                Case Mode.Read71BS
                    Return Acknowledged71BS(f)
                Case Mode.Write71BS
                    Return Written71BS(f)
                Case Mode.ReadWords
                    Return Echoed(f)
                Case Else
                    Return WrittenWord(f)
            End Select
        End Function

        ' Drops a session the PC has left for longer than its own 3 s wait.
        Private Sub Expire()
            If (Now - mLast).TotalMilliseconds > 3000 Then
                mMode = Mode.Idle
                mFrame.Clear()
            End If
            mLast = Now
        End Sub

        ' Bytes in the frame now being received.
        Private Function FrameLength() As Integer
            Select Case mMode
                Case Mode.Idle
                    If mFrame(0) <> &H73 AndAlso mFrame(0) <> &H71 Then Return 1
                    If mFrame.Count < 2 Then Return 2
                    Return mFrame(1) + 2
                Case Mode.Read71BS, Mode.Write71BS
                    If mFrame.Count < 2 Then Return 2
                    Return mFrame(1) + 2
                Case Mode.ReadWords
                    Return mSent.Length
                Case Else
                    Return If(mFamily = 1, 4, 5)
            End Select
        End Function

        Private Function Command(ByVal f As Byte()) As Byte()
            Select Case f(0)
                Case &H73
                    If Not BccGood(f) Then Return Ack(f(0), &H63)
                    Load(0)
                    mMode = Mode.ReadStart71BS
                    Dim answer(15) As Byte
                    answer(0) = &H73
                    answer(1) = &HE
                    answer(3) = CByte(mSize \ 256)
                    answer(4) = CByte(mSize Mod 256)
                    Dim firmware As String = Left(GetSetting("FR9000 Programmer", "STANDIN", "Firmware", "71MD 1.00 ") & Space(10), 10)
                    For i As Integer = 0 To 9
                        answer(5 + i) = CByte(Asc(firmware.Chars(i)))
                    Next
                    answer(15) = Bcc(answer, 15)
                    Return answer
                Case &H71
                    If Not BccGood(f) Then Return Ack(f(0), &H63)
                    Load(0)
                    mSize = Math.Min(f(2) * 256 + f(3) + 1, SIZE_71BS)
                    mMode = Mode.Write71BS
                    Return Ack(f(0), 0)
                Case &H4C, &H5C
                    Load(If(f(0) = &H4C, 1, 2))
                    mMode = Mode.ReadWords
                    mNext = 0
                    Return Join(f, Send(WordFrame()))
                Case &HE6, &HE7, &H5A
                    Load(If(f(0) = &H5A, 2, 1))
                    mMode = Mode.WriteWords
                    mNext = 0
                    Return f
            End Select
            Return New Byte() {}
        End Function

        ' The PC's acknowledgement of the frame last sent in a KG509 read.
        Private Function Acknowledged71BS(ByVal f As Byte()) As Byte()
            If Not BccGood(f) OrElse f(2) = &H63 Then Return Send(mSent)
            If f(2) <> 0 OrElse mSent(2) = &HFF Then
                mMode = Mode.Idle
                Return New Byte() {}
            End If
            mNext += mSent(1) - 3
            Return Send(Frame71BS())
        End Function

        ' The next KG509 data frame from mNext, or the end frame once all mSize bytes are out.
        Private Function Frame71BS() As Byte()
            Dim count As Integer = Math.Min(FRAME_71BS, mSize - mNext)
            If count <= 0 Then
                Dim sum As Integer = 0
                For i As Integer = 0 To mSize - 1
                    sum += mMemory(i)
                Next
                Dim check As Integer = (&H10000 - (sum And &HFFFF)) And &HFFFF
                Return WithBcc(New Byte() {&H74, 5, &HFF, &HFF, CByte(check \ 256), CByte(check Mod 256)})
            End If
            Dim f(count + 4) As Byte
            f(0) = &H74
            f(1) = CByte(count + 3)
            f(2) = CByte(mNext \ 256)
            f(3) = CByte(mNext Mod 256)
            Array.Copy(mMemory, mNext, f, 4, count)
            f(count + 4) = Bcc(f, count + 4)
            Return f
        End Function

        ' A KG509 data frame or the end frame of a write.
        Private Function Written71BS(ByVal f As Byte()) As Byte()
            If Not BccGood(f) Then Return Ack(f(0), &H63)
            Dim address As Integer = f(2) * 256 + f(3)
            If address = &HFFFF Then
                mMode = Mode.Idle
                Dim sum As Integer = f(4) * 256 + f(5)
                For i As Integer = 0 To mSize - 1
                    sum += mMemory(i)
                Next
                If (sum And &HFFFF) <> 0 Then Return Ack(f(0), 3)
                Dim image(mSize - 1) As Byte
                Array.Copy(mMemory, image, mSize)
                IO.File.WriteAllBytes(ImagePath(0), image)
                Return Ack(f(0), 0)
            End If
            For i As Integer = 4 To f(1)
                If address < SIZE_71BS Then mMemory(address) = f(i)
                address += 1
            Next
            Return Ack(f(0), 0)
        End Function

        ' The PC's echo of the word frame last sent in a family 1 or 2 read.
        Private Function Echoed(ByVal f As Byte()) As Byte()
            For i As Integer = 0 To f.Length - 1
                If f(i) <> mSent(i) Then
                    mMode = Mode.Idle
                    Return New Byte() {}
                End If
            Next
            mNext += 1
            If mNext < mMemory.Length \ 2 Then Return Send(WordFrame())
            mMode = Mode.Idle
            If mFamily = 2 Then Return New Byte() {&HFF, &HFF, 0, 0}
            Return New Byte() {}
        End Function

        ' Word mNext as a read frame: k lo hi (family 1, k the low byte of the word number) or
        ' kL kH lo hi (family 2).
        Private Function WordFrame() As Byte()
            Dim lo As Byte = mMemory(2 * mNext)
            Dim hi As Byte = mMemory(2 * mNext + 1)
            If mFamily = 1 Then Return New Byte() {CByte(mNext And &HFF), lo, hi}
            Return New Byte() {CByte(mNext And &HFF), CByte(mNext \ 256), lo, hi}
        End Function

        ' A word frame of a family 1 or 2 write; family 1 ends after the last word, family 2 with
        ' the frame addressed FF FF.
        Private Function WrittenWord(ByVal f As Byte()) As Byte()
            If Not BccGood(f) Then Return Ack(f(0), &H63)
            Dim data As Integer = f.Length - 3
            If mFamily = 2 AndAlso f(0) = &HFF AndAlso f(1) = &HFF Then
                mMode = Mode.Idle
                IO.File.WriteAllBytes(ImagePath(2), mMemory)
                Return Ack(f(0), 0)
            End If
            Dim word As Integer = If(mFamily = 1, mNext, f(0) + f(1) * 256)
            If word >= mMemory.Length \ 2 OrElse f(0) <> (word And &HFF) Then Return Ack(f(0), &H63)
            mMemory(2 * word) = f(data)
            mMemory(2 * word + 1) = f(data + 1)
            mNext = word + 1
            If mFamily = 1 AndAlso mNext = mMemory.Length \ 2 Then
                mMode = Mode.Idle
                IO.File.WriteAllBytes(ImagePath(1), mMemory)
            End If
            Return Ack(f(0), 0)
        End Function

        ' Reads the family's memory from its image file.
        Private Sub Load(ByVal family As Integer)
            mFamily = family
            Dim image As Byte() = New Byte() {}
            If IO.File.Exists(ImagePath(family)) Then image = IO.File.ReadAllBytes(ImagePath(family))
            If family = 0 Then
                ReDim mMemory(SIZE_71BS - 1)
                mSize = Math.Min(image.Length, SIZE_71BS)
            Else
                ReDim mMemory(If(family = 1, 2048, 2560) - 1)
            End If
            Array.Copy(image, mMemory, Math.Min(image.Length, mMemory.Length))
        End Sub

        Private Shared Function ImagePath(ByVal family As Integer) As String
            Dim model As String = New String() {"KG509", "KG208", "KG506"}(family)
            Dim folder As String = IO.Path.GetDirectoryName(GetType(RadioStandIn).Assembly.Location)
            Return GetSetting("FR9000 Programmer", "STANDIN", model & "Image", IO.Path.Combine(folder, "Radio" & model & ".bin"))
        End Function

        Private Function Send(ByVal f As Byte()) As Byte()
            mSent = f
            Return f
        End Function

        ' The acknowledgement "tag 02 status BCC".
        Private Shared Function Ack(ByVal tag As Byte, ByVal status As Byte) As Byte()
            Return WithBcc(New Byte() {tag, 2, status})
        End Function

        ' BCC: the byte that makes the sum of the first count bytes and itself 0 modulo 256.
        Private Shared Function Bcc(ByVal f As Byte(), ByVal count As Integer) As Byte
            Dim sum As Integer = 0
            For i As Integer = 0 To count - 1
                sum += f(i)
            Next
            Return CByte((256 - (sum And &HFF)) And &HFF)
        End Function

        Private Shared Function BccGood(ByVal f As Byte()) As Boolean
            Return Bcc(f, f.Length - 1) = f(f.Length - 1)
        End Function

        Private Shared Function WithBcc(ByVal f As Byte()) As Byte()
            Dim result(f.Length) As Byte
            f.CopyTo(result, 0)
            result(f.Length) = Bcc(f, f.Length)
            Return result
        End Function

        Private Shared Function Join(ByVal a As Byte(), ByVal b As Byte()) As Byte()
            Dim result(a.Length + b.Length - 1) As Byte
            a.CopyTo(result, 0)
            b.CopyTo(result, a.Length)
            Return result
        End Function
    End Class

End Namespace
