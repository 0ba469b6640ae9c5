Imports System.Collections.Concurrent
Imports NorthernApex.RFID.ThingMagic

''' <summary>
''' Runs an M5eControl on the stand-in reader, whose field is a tag file in a scratch folder named
''' "sim:&lt;file&gt;", and collects what the control reports from its worker thread.
''' </summary>
Friend NotInheritable Class ReaderRig
    Implements IDisposable

    ''' <summary>
    ''' A GUID makes each rig's folder unique, so rigs never share a tag file; Dispose deletes the
    ''' folder.
    ''' </summary>
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "m5e-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly TagFile As String = Path.Combine(Folder, "tags.txt")
    Public ReadOnly Control As New M5eControl()
    ''' <summary>
    ''' The handlers add to these collections from the control's worker thread, and the tests take
    ''' from them with a timeout.
    ''' </summary>
    Public ReadOnly Connections As New BlockingCollection(Of Boolean)
    Public ReadOnly Infos As New BlockingCollection(Of ReaderInformation)
    Public ReadOnly States As New BlockingCollection(Of M5eControl.CtrlState)
    Public ReadOnly Reads As New BlockingCollection(Of String)
    Public ReadOnly Timeouts As New BlockingCollection(Of Boolean)
    Public ReadOnly Writes As New BlockingCollection(Of Tuple(Of Boolean, UShort(), String))
    Public ReadOnly Kills As New BlockingCollection(Of Tuple(Of Boolean, UShort(), String))

    Public Sub New(ParamArray Tags() As String)
        Directory.CreateDirectory(Folder)
        SetField(Tags)
        ' The handlers are attached before any Start, so no report made early in start-up is
        ' missed.
        AddHandler Control.ConnectionStatusChanged, Sub(c) Connections.Add(c)
        AddHandler Control.ReaderInformationChange, Sub(s, info) Infos.Add(info)
        AddHandler Control.StatusChange, Sub(s, state) States.Add(state)
        ' The EPCs are sorted and comma-joined, so the order the reader reports tags in does not
        ' matter: TAG_B and TAG_A together give
        ' "300833B2DDD9014000000001,AC0301201234030400000065".
        AddHandler Control.RFIDTagsRead, Sub(s, list) Reads.Add(String.Join(",", list.Select(Function(t) t.Epc).OrderBy(Function(e) e)))
        AddHandler Control.RFIDProcessTimeout, Sub(s) Timeouts.Add(True)
        AddHandler Control.WriteDataResponse, Sub(s, ok, data, msg) Writes.Add(Tuple.Create(ok, data, msg))
        ' KillTagResponse passes data before the success flag, unlike WriteDataResponse; both are
        ' stored as (success, data, message).
        AddHandler Control.KillTagResponse, Sub(s, data, ok, msg) Kills.Add(Tuple.Create(ok, data, msg))
    End Sub

    ''' <summary>Puts exactly these tags (EPC lines) in the reader's field.</summary>
    Public Sub SetField(ParamArray Tags() As String)
        ' Overwrites the file, so the field holds only these tags afterwards.
        File.WriteAllLines(TagFile, Tags)
    End Sub

    Public Function Field() As String()
        ' Blank lines are left out.
        Return File.ReadAllLines(TagFile).Where(Function(l) l.Trim().Length > 0).ToArray()
    End Function

    ''' <summary>
    ''' Uses the "sim:" name of the tag file as the serial number or as the COM port, starts the
    ''' control and waits for its first reader-information report.
    ''' </summary>
    Public Sub Connect(Optional BySerialNumber As Boolean = False)
        If BySerialNumber Then Control.SerialNumber = "sim:" & TagFile Else Control.ComPort = "sim:" & TagFile
        Control.Start()
        Take(Infos)
    End Sub

    ''' <summary>
    ''' Fails the test if nothing arrives within 5000 ms.
    ''' </summary>
    Public Shared Function Take(Of T)(Items As BlockingCollection(Of T)) As T
        Dim item As T
        Assert.True(Items.TryTake(item, 5000), "nothing reported within 5 s")
        Return item
    End Function

    ''' <summary>Waits for a tag read that reports exactly Expected (EPCs sorted, comma-joined).</summary>
    Public Sub WaitForRead(Expected As String)
        ' A read queued before SetField may still show the old field, so reads are drained until
        ' one matches. After 5 s the assertion shows the last read seen, or Nothing if there was
        ' none.
        Dim deadline = DateTime.Now.AddSeconds(5)
        Dim seen As String = Nothing
        While DateTime.Now < deadline
            If Reads.TryTake(seen, 500) AndAlso seen = Expected Then Return
        End While
        Assert.Equal(Expected, seen)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Shuts the control down, waiting up to 3000 ms, before the folder and its tag file are
        ' deleted.
        Control.Shutdown(3000)
        Directory.Delete(Folder, True)
    End Sub
End Class

Public Class M5eControlReadingTests
    Private Const TAG_A As String = "300833B2DDD9014000000001"
    Private Const TAG_B As String = "AC0301201234030400000065"

    <Fact>
    Public Sub ConnectsToTheReaderNamedByItsPortAndReportsIt()
        ' A reader named by port reports information that contains the tag file path, then a
        ' connection, then Idle. After Shutdown the last connection report is False, and the
        ' states run Initializing, Idle, Stopped.
        Using rig As New ReaderRig(TAG_A)
            rig.Control.ComPort = "sim:" & rig.TagFile
            rig.Control.Start()
            Dim info = ReaderRig.Take(rig.Infos)
            Assert.Contains(rig.TagFile, info.ToString())
            Assert.True(ReaderRig.Take(rig.Connections))
            Assert.True(rig.Control.IsConnected)
            Assert.True(System.Threading.SpinWait.SpinUntil(Function() rig.Control.IsIdle, 2000))
            Assert.True(rig.Control.Shutdown(3000))
            Assert.False(rig.Connections.Last())
            Assert.Equal({M5eControl.CtrlState.Initializing, M5eControl.CtrlState.Idle, M5eControl.CtrlState.Stopped}, rig.States.ToArray())
        End Using
        ' With neither a port nor a serial number the reader is reported faulted.
        Using rig As New ReaderRig()
            ' The rig sets no port or serial number, so the control goes from Initializing
            ' straight to Faulted.
            rig.Control.Start()
            Assert.Equal(M5eControl.CtrlState.Initializing, ReaderRig.Take(rig.States))
            Assert.Equal(M5eControl.CtrlState.Faulted, ReaderRig.Take(rig.States))
        End Using
    End Sub

    <Fact>
    Public Sub ContinuousReadingFollowsTheFieldUntilStopped()
        ' With a 10 s process timeout, continuous reading follows each change of the field. It is
        ' stopped before that timeout, so no timeout is reported and the control is idle.
        Using rig As New ReaderRig(TAG_A)
            rig.Connect()
            rig.Control.StartReadTag(10000)
            rig.WaitForRead(TAG_A)
            rig.SetField(TAG_A, TAG_B)
            rig.WaitForRead(TAG_A & "," & TAG_B)
            rig.SetField(TAG_B)
            rig.WaitForRead(TAG_B)
            Assert.True(rig.Control.StopReadTagWithWait())
            Assert.True(rig.Control.IsIdle)
            Assert.Equal(0, rig.Timeouts.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ReadingStopsWhenTheProcessTimeoutRunsOut()
        Using rig As New ReaderRig(TAG_A)
            rig.Connect()
            ' A 300 ms process timeout ends reading by itself: RFIDProcessTimeout is raised and
            ' the control returns to Idle.
            rig.Control.StartReadTag(300)
            Assert.True(ReaderRig.Take(rig.Timeouts))
            Assert.True(rig.Control.IsIdle)
        End Using
    End Sub

    <Fact>
    Public Sub SingleReadReportsTheTagsInTheField()
        ' The "#" line is ignored and the " ant=2" suffix is not part of the reported EPC, so the
        ' single read reports exactly TAG_A and TAG_B.
        Using rig As New ReaderRig(TAG_B, "# a comment line", TAG_A & " ant=2")
            rig.Connect()
            rig.Control.ReadTag(100)
            Assert.Equal(TAG_A & "," & TAG_B, ReaderRig.Take(rig.Reads))
        End Using
    End Sub
End Class

Public Class M5eControlWriteTests
    <Fact>
    Public Sub WritesAndRewritesTheOneTagInTheField()
        Using rig As New ReaderRig("300833B2DDD9014000000001", "300833B2DDD9014000000002")
            rig.Connect(BySerialNumber:=True)
            ' A stop while not reading is acknowledged within the caller's wait.
            Assert.True(rig.Control.StopWriteTagWithWait())
            ' Each word is shown as four hex digits in the field: AC03 0120 1234 0304 0000 0065
            ' becomes "AC0301201234030400000065".
            Dim written As UShort() = {&HAC03, &H120, &H1234, &H304, &H0, &H65}

            rig.Control.StartWriteTag(3000, written)
            ' With two tags in the field the write is refused with a message containing
            ' "TagopAntenna", and neither tag is changed.
            Dim refused = ReaderRig.Take(rig.Writes)
            Assert.False(refused.Item1)
            Assert.Contains("TagopAntenna", refused.Item3)
            Assert.Equal(2, rig.Field().Length)

            rig.SetField("300833B2DDD9014000000001")
            rig.Control.StartWriteTag(3000, written)
            Dim done = ReaderRig.Take(rig.Writes)
            Assert.True(done.Item1, done.Item3)
            Assert.Equal(written, done.Item2)
            Assert.Equal({"AC0301201234030400000065"}, rig.Field())

            ' A rewrite takes words 0 to 2 from the caller and keeps the tag's words 3 to 5.
            rig.Control.StartReWriteTag(3000, New UShort() {&HAC05, &H230, &H5678, 0, 0, 0})
            done = ReaderRig.Take(rig.Writes)
            Assert.True(done.Item1, done.Item3)
            ' AC05, 0230 and 5678 from the caller plus the tag's 0304, 0000 and 0065 give
            ' "AC0502305678030400000065".
            Assert.Equal(New UShort() {&HAC05, &H230, &H5678, &H304, &H0, &H65}, done.Item2)
            Assert.Equal({"AC0502305678030400000065"}, rig.Field())
        End Using
    End Sub
End Class

Public Class M5eControlKillTests
    <Fact>
    Public Sub KillsOnlyTheTagNamed()
        Const TAG As String = "E2000017221101441890ABCD"
        Using rig As New ReaderRig(TAG)
            rig.Connect()
            Assert.True(rig.Control.StopKillTagWithWait())

            ' An EPC that matches no tag is refused with "Tag not found", and the field is
            ' unchanged.
            rig.Control.StartKillTag(3000, "E200001722110144189000FF")
            Dim refused = ReaderRig.Take(rig.Kills)
            Assert.False(refused.Item1)
            Assert.Equal("Tag not found", refused.Item3)
            Assert.Equal({TAG}, rig.Field())

            ' The lowercase EPC still matches, so the match ignores case. The reported data is the
            ' EPC split into 16-bit words (E200, 0017, 2211, 0144, 1890, ABCD), and the tag is
            ' removed from the field.
            rig.Control.StartKillTag(3000, TAG.ToLowerInvariant())
            Dim killed = ReaderRig.Take(rig.Kills)
            Assert.True(killed.Item1, killed.Item3)
            Assert.Equal(New UShort() {&HE200, &H17, &H2211, &H144, &H1890, &HABCD}, killed.Item2)
            Assert.Empty(rig.Field())
        End Using
    End Sub
End Class

Public Class M5eControlSettingsTests
    <Fact>
    Public Sub DetectReaderFindsOnlyAReaderThatIsThere()
        Dim tagFile = Path.GetTempFileName()
        Try
            ' True for an existing tag file; false for a missing one and for "COM7" here.
            Assert.True(M5eControl.DetectReader("sim:" & tagFile))
            Assert.False(M5eControl.DetectReader("sim:" & tagFile & ".missing"))
            Assert.False(M5eControl.DetectReader("COM7"))
        Finally
            File.Delete(tagFile)
        End Try
    End Sub

    <Fact>
    Public Sub TxPowerIsClampedToTheReadersRange()
        Dim control As New M5eControl()
        ' 30 is clamped down to MaxTxPower_dBm and 5 up to MinTxPower_dBm, while 20.5 is kept.
        ' TxPowerIsValid accepts 10 and 27 and rejects 9.9 and 27.1, so both bounds are inclusive.
        control.TxPower = 30
        Assert.Equal(M5eControl.MaxTxPower_dBm, control.TxPower)
        control.TxPower = 5
        Assert.Equal(M5eControl.MinTxPower_dBm, control.TxPower)
        control.TxPower = 20.5
        Assert.Equal(20.5, control.TxPower)
        Assert.True(M5eControl.TxPowerIsValid(10) AndAlso M5eControl.TxPowerIsValid(27))
        Assert.False(M5eControl.TxPowerIsValid(9.9) OrElse M5eControl.TxPowerIsValid(27.1))
    End Sub
End Class
