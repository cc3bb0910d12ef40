Imports System.Text.RegularExpressions

''' <summary>
''' The jobs of 005: connect, initialise, release, clear and write the ticked counters, and the
''' cyclic acquisition on the synchro timer, through its form against the module's stand-in.
''' </summary>
Public Class CyclicAcquisitionTests

    ''' <summary>
    ''' No assertion is made here, so each test checks the connect result itself.
    ''' </summary>
    Private Shared Function Connected() As FormDriver
        Dim Driver As New FormDriver(New CyclicAcquisition.CyclicAcquisition())
        Driver.TypeAddress("TB_IPAddress_0", "TB_IPAddress_1", "TB_IPAddress_2", "TB_IPAddress_3")
        Driver.Click("B_Connect")
        Return Driver
    End Function

    ''' <summary>Counters 0 and 2 ticked (or the ones given), in direct mode, initialised.</summary>
    Private Shared Function Initialised(ByVal ParamArray Counters() As Integer) As FormDriver
        Dim Driver = Connected()
        ' An empty ParamArray arrives as a zero-length array, which falls back to counters 0 and
        ' 2.
        If Counters.Length = 0 Then Counters = {0, 2}
        ' All four boxes are set, each ticked exactly when its counter is listed, so the form
        ' starts from no other choice.
        For i = 0 To 3
            Driver.Find(Of CheckBox)("CH_Counter" & i).Checked = Counters.Contains(i)
        Next
        Driver.Choose("LB_IC_Mode", 3)
        Driver.Click("B_CounterInitialisation")
        Assert.Empty(Driver.MessageBoxTexts)
        Return Driver
    End Function

    Private Shared Function Records(ByVal Driver As FormDriver) As MatchCollection
        ' Group 1 is the acquisition counter, group 2 the counter number (one digit), group 3 the
        ' source and group 4 the value.
        Return Regex.Matches(Driver.Text("TB_Values"), "Acquisition counter: (\d+) / Time stamp: \S+ \S+\.\d{3}\.\d{3} / counter: (\d) / source: (\d+) / value: (\d+)")
    End Function

    ''' <summary>
    ''' PerTransfer goes into TB_TransferNbr and Total into TB_SequenceNbr. The synchro timer's time
    ''' value defaults to "20"; one test passes "0" to make the timer call fail.
    ''' </summary>
    Private Shared Sub StartAcquisition(ByVal Driver As FormDriver, ByVal PerTransfer As String, ByVal Total As String, Optional ByVal TimeValue As String = "20")
        Driver.SetText("TB_TransferNbr", PerTransfer)
        Driver.SetText("TB_SequenceNbr", Total)
        Driver.Choose("LB_ReadTime", 1)
        Driver.SetText("TB_TimeValue", TimeValue)
        Driver.Click("B_StartCounterAcquisition")
    End Sub

    <Fact>
    Public Sub Connect_ShowsTheModuleTypeAndOffersTheCounters()
        Using Device As New StandIn(), Driver = Connected()
            Assert.StartsWith("counter module stand-in", Driver.Text("L_MSXEInfo"))
            Assert.True(Driver.Enabled("B_CounterInitialisation"))
        End Using
    End Sub

    <Fact>
    Public Sub Initialise_StartsTheTickedCountersOnly()
        Using Device As New StandIn(), Driver = Initialised()
            Dim Value As ULong
            ' Counters 0 and 2 read with status 0, while the unticked counter 1 reads nonzero
            ' because it was never initialised.
            Assert.Equal(0, StandIn.ReadCounter(0, Value))
            Assert.NotEqual(0, StandIn.ReadCounter(1, Value))
            Assert.Equal(0, StandIn.ReadCounter(2, Value))
            Assert.True(Driver.Enabled("B_StartCounterAcquisition"))
        End Using
    End Sub

    <Fact>
    Public Sub Release_FreesTheCountersAndOffersInitialisationAgain()
        Using Device As New StandIn(), Driver = Initialised()
            Driver.Click("B_CounterReleaseInitialisation")
            Dim Value As ULong
            ' Both counters now read nonzero, so the release step freed every ticked counter, not
            ' just the first one.
            Assert.NotEqual(0, StandIn.ReadCounter(0, Value))
            Assert.NotEqual(0, StandIn.ReadCounter(2, Value))
            Assert.True(Driver.Enabled("B_CounterInitialisation"))
        End Using
    End Sub

    <Fact>
    Public Sub Write_SetsTheTickedCounters()
        Using Device As New StandIn(), Driver = Initialised()
            Driver.SetText("TB_WriteValue", "3000000")
            Driver.Click("B_WriteCounter")
            Dim Value As ULong
            StandIn.ReadCounter(2, Value)
            ' Counter 2 is checked, the second ticked counter, so the write reached more than the
            ' first one. The 100,000 margin allows for counting after the write.
            Assert.InRange(Value, 3000000UL, 3100000UL)
        End Using
    End Sub

    <Fact>
    Public Sub Clear_SetsTheTickedCountersToZero()
        Using Device As New StandIn(), Driver = Initialised()
            Driver.SetText("TB_WriteValue", "3000000")
            Driver.Click("B_WriteCounter")
            Driver.Click("B_ClearCounter")
            Dim Value As ULong
            StandIn.ReadCounter(0, Value)
            ' The prior write of 3,000,000 makes the check meaningful: a value under 100,000 can
            ' only come from the clear.
            Assert.InRange(Value, 0UL, 100000UL)
        End Using
    End Sub

    <Fact>
    Public Sub StartCyclicAcquisition_ListsEveryRecordOfOneCounter()
        ' Only counter 3 is ticked, so every record must name it. A total of 0 is accepted
        ' whatever the per-transfer count, and 10 records are two transfers of 5.
        Using Device As New StandIn(), Driver = Initialised(3)
            StartAcquisition(Driver, "5", "0")
            Driver.WaitFor(Function() Records(Driver).Count >= 10, "two blocks of records")
            For Each Record As Match In Records(Driver)
                Assert.Equal("3", Record.Groups(2).Value)
            Next
        End Using
    End Sub

    ''' <summary>A block holds all records of counter 0, then all of counter 2: read counter-major, the list alternates.</summary>
    <Fact>
    Public Sub StartCyclicAcquisition_ReadsABlockOfTwoCountersCounterMajor()
        Using Device As New StandIn(), Driver = Initialised()
            StartAcquisition(Driver, "4", "0")
            ' With 4 sequences per transfer and two counters, one block is 8 records, so 16 is two
            ' blocks. Group 1 must equal n, so the acquisition counter runs on from 0 across
            ' blocks; for example, n=5 lists counter 2.
            Driver.WaitFor(Function() Records(Driver).Count >= 16, "two blocks of records")
            Dim Listed = Records(Driver)
            For n = 0 To Listed.Count - 1
                Assert.Equal(n.ToString, Listed(n).Groups(1).Value)
                Assert.Equal(If(n Mod 2 = 0, "0", "2"), Listed(n).Groups(2).Value)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub StartCyclicAcquisition_RefusesATotalBelowTheSequencesPerTransferUnlessZero()
        Using Device As New StandIn(), Driver = Initialised()
            ' The total of 5 is below the 10 per transfer, so it is refused and Stop stays
            ' disabled. An equal total of 10 is accepted, so the rule is strictly "greater than".
            StartAcquisition(Driver, "10", "5")
            Driver.AssertFirstMessage("Number of read sequence to acquire > total read sequence number")
            Assert.False(Driver.Enabled("B_StopCounterAcquisition"))
            StartAcquisition(Driver, "10", "10")
            Assert.True(Driver.Enabled("B_StopCounterAcquisition"))
        End Using
    End Sub

    <Fact>
    Public Sub StopCyclicAcquisition_EndsTheRecordsAndReleasesTheTimerAndLatches()
        Using Device As New StandIn(), Driver = Initialised()
            StartAcquisition(Driver, "2", "0")
            Driver.WaitFor(Function() Records(Driver).Count >= 4, "records")
            Driver.Click("B_StopCounterAcquisition")
            Assert.True(Driver.Enabled("B_StartCounterAcquisition"))
            Dim SysErrNo As Integer
            ' A fresh MXCommon proxy would otherwise point at localhost:80. A nonzero status on
            ' this second release, and on the latch release of counter 0, shows the form already
            ' freed both.
            Dim Common As New DigIOWatchdog.MXCommon_WebReference.MXCommon
            Common.Url = "http://127.0.0.1:5555"
            Assert.NotEqual(0, Common.StopAndReleaseSynchroTimer(0, SysErrNo))
            Assert.NotEqual(0, StandIn.Module170x().MFIncCounterDisableAndReleaseLatchRegister(0, 1, 0, SysErrNo))
            ' The text is taken after the stop and compared after 500 ms of message loop, so any
            ' record still arriving would fail the test.
            Dim Shown = Driver.Text("TB_Values")
            FormDriver.Pump(500)
            Assert.Equal(Shown, Driver.Text("TB_Values"))
        End Using
    End Sub

    <Fact>
    Public Sub ClosingTheWindow_StopsTheAcquisitionAndReleasesTheCounters()
        Using Device As New StandIn()
            Dim Driver = Initialised()
            StartAcquisition(Driver, "2", "0")
            ' Dispose closes the form while the acquisition runs. Counters 0 and 2 then read
            ' nonzero, so closing both stops the acquisition and releases the counters.
            Driver.Dispose()
            Dim Value As ULong
            Assert.NotEqual(0, StandIn.ReadCounter(0, Value))
            Assert.NotEqual(0, StandIn.ReadCounter(2, Value))
        End Using
    End Sub

    ''' <summary>The latches are set on the ticked counters, then the synchro timer refuses a time of 0: they are released again.</summary>
    <Fact>
    Public Sub StartCyclicAcquisition_ASynchroTimerErrorReleasesTheLatches()
        Using Device As New StandIn(), Driver = Initialised()
            ' A time value of "0" passes the form's checks but makes InitAndStartSynchroTimer
            ' fail, after the latches were already set.
            StartAcquisition(Driver, "2", "0", "0")
            Driver.AssertFirstMessage("InitAndStartSynchroTimer Error")
            Dim SysErrNo As Integer
            ' A nonzero status on releasing the latches of counters 0 and 2 shows the form
            ' released both after the timer error.
            Assert.NotEqual(0, StandIn.Module170x().MFIncCounterDisableAndReleaseLatchRegister(0, 1, 0, SysErrNo))
            Assert.NotEqual(0, StandIn.Module170x().MFIncCounterDisableAndReleaseLatchRegister(2, 1, 0, SysErrNo))
        End Using
    End Sub

    <Fact>
    Public Sub StartCyclicAcquisition_AFailedDataConnectionIsShownAndStartStaysOffered()
        Using Device As New StandIn(), Driver = Initialised()
            Driver.SetText("TB_IPAddress_3", "2")
            StartAcquisition(Driver, "2", "0")
            Driver.AssertFirstMessage("SOAP connection exception occur")
            Assert.True(Driver.Enabled("B_StartCounterAcquisition"))
            Assert.False(Driver.Enabled("B_StopCounterAcquisition"))
        End Using
    End Sub

    <Fact>
    Public Sub NumberBoxesWithText_ShowTheirMessages()
        Using Device As New StandIn(), Driver = Initialised()
            ' Each click raises its own message box. The first is closed by the driver's timer
            ' before the second opens, hence the wait for more than one text and the fixed order
            ' of the two checks.
            StartAcquisition(Driver, "x", "0")
            Driver.SetText("TB_WriteValue", "x")
            Driver.Click("B_WriteCounter")
            Driver.WaitFor(Function() Driver.MessageBoxTexts.Count > 1, "both messages")
            Assert.Contains("Number of read sequence to acquire not OK", Driver.MessageBoxTexts(0))
            Assert.Contains("The counter value to write must be comprised between 0 and 4294967295.", Driver.MessageBoxTexts(1))
        End Using
    End Sub
End Class
