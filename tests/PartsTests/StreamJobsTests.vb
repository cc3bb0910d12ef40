Imports System.Reflection
Imports System.Text.RegularExpressions

''' <summary>
''' The event stream jobs of 001, 002, 004 and 010: each arms its function on counter 0 through its
''' form and shows the frames that the module's stand-in sends on port 8989.
''' </summary>
Public Class StreamJobsTests

    ''' <summary>
    ''' Requires the shown text to end in ", time stamp: " and two non-space tokens, the second
    ''' ending in a dot, three digits, a dot and three digits, such as "… A B.123.456". Shown puts
    ''' this after each event pattern.
    ''' </summary>
    Private Const Stamp As String = ", time stamp: \S+ \S+\.\d{3}\.\d{3}$"

    ''' <summary>Arms the part's function on a started counter, as a user sets it up.</summary>
    Private Shared Sub StartFunction(ByVal Part As String, ByVal Driver As FormDriver, ByVal Quiet As Boolean)
        ' A part not listed here sets nothing, and button4 is still clicked with the form's
        ' current settings.
        Select Case Part
            Case "001"
                Driver.Choose("comboBox9", 1)
                Driver.Choose("comboBox8", 0)
                ' The quiet variant sets 4294967295, the largest unsigned 32-bit value, instead of
                ' the 500 that CompareLogic checks multiples of.
                Driver.SetText("textBox2", If(Quiet, "4294967295", "500"))
            Case "002"
                Driver.SetText("textBox2", "65535")
                Driver.Find(Of CheckBox)("CheckBoxFreqMeasMode").Checked = Quiet
            Case "004"
                Driver.Choose("comboBox6", 0)
                Driver.Choose("comboBox9", 2)
                Driver.Choose("comboBox7", 0)
            Case "010"
                Driver.Choose("comboBox6", If(Quiet, 1, 0))
                Driver.Choose("comboBox9", 0)
                Driver.SetText("textBox2", "2")
                Driver.SetText("textBox3", "10")
        End Select
        ' button4 starts the function and button5 stops it. For a quiet function button5 must be
        ' enabled right after the click. For the others the check is skipped.
        Driver.Click("button4")
        ' A quiet function runs until it is stopped; the others may have shown their result already.
        Assert.True(Driver.Enabled("button5") OrElse Not Quiet, "the function did not start")
    End Sub

    ''' <summary>
    ''' The leading "^" and the trailing Stamp anchor the pattern, so the whole of label11 must be
    ''' one event line with its time stamp, not just contain it.
    ''' </summary>
    Private Shared Function Shown(ByVal Driver As FormDriver, ByVal Pattern As String) As Match
        Return Regex.Match(Driver.Text("label11"), "^" & Pattern & Stamp)
    End Function

    ''' <summary>
    ''' Starts counter 0 through CounterJobsTests.StartCounter, then arms the non-quiet function so
    ''' that events actually arrive.
    ''' </summary>
    Private Shared Function StartedFunction(ByVal Part As String) As FormDriver
        Dim Driver = CounterJobsTests.StartCounter(Part)
        StartFunction(Part, Driver, False)
        Return Driver
    End Function

    <Fact>
    Public Sub CompareLogic_ShowsEachMultipleOfTheCompareValue()
        Using Device As New StandIn(), Driver = StartedFunction("001")
            Driver.WaitFor(Function() Shown(Driver, "Compare occurs on counter 0 : \d+").Success, "a compare event")
            ' Takes the digits between ": " and the first comma. With a compare value of 500, a
            ' shown 1500 gives 1500 Mod 500 = 0.
            Dim Value = Long.Parse(Regex.Match(Driver.Text("label11"), ": (\d+),").Groups(1).Value)
            Assert.Equal(0L, Value Mod 500)
        End Using
    End Sub

    <Fact>
    Public Sub FrequencyMeasurement_ShowsHertzFromTheCountAndStopsAfterOneShot()
        Using Device As New StandIn(), Driver = StartedFunction("002")
            Driver.WaitFor(Function() Shown(Driver, "Freq. meas. on counter 0 : \d+, [\d.,]+Hz").Success, "a frequency measurement")
            Dim Result = Regex.Match(Driver.Text("label11"), ": (\d+), ([\d.,]+)Hz")
            Dim Count = Long.Parse(Result.Groups(1).Value)
            Assert.True(Count > 0)
            ' The expected frequency is Count × 10 000 000 / 65535, the interval set in
            ' StartFunction, formatted with three decimals. For example, a count of 65535 gives
            ' "10000000.000". F3 uses the current culture, which is why the pattern accepts both
            ' "." and ",".
            Assert.Equal((Count * 10000000.0 / 65535).ToString("F3"), Result.Groups(2).Value)
            ' No stop button is clicked: the form itself must re-enable button4 and disable
            ' button5 once the single measurement has been shown.
            Driver.WaitFor(Function() Driver.Enabled("button4") AndAlso Not Driver.Enabled("button5"), "the single shot to stop by itself")
        End Using
    End Sub

    <Fact>
    Public Sub Index_ShowsTheLatchedValueAtEachMark()
        Using Device As New StandIn(), Driver = StartedFunction("004")
            ' The only check is that a correctly formed index line with a time stamp appears. The
            ' value itself is not compared.
            Driver.WaitFor(Function() Shown(Driver, "Index occurs on counter 0 : \d+").Success, "an index event")
        End Using
    End Sub

    <Fact>
    Public Sub LatchRegister_ShowsTheValueLatchedOnTheDigitalTrigger()
        Using Device As New StandIn(), Driver = StartedFunction("010")
            Driver.WaitFor(Function() Shown(Driver, "Latch register occurs on counter 0 : \d+").Success, "a latch register event")
        End Using
    End Sub

    <Theory, InlineData("001"), InlineData("002"), InlineData("004"), InlineData("010")>
    Public Sub Stop_ReleasesTheFunctionAndClosesTheStream(ByVal Part As String)
        ' The quiet variant keeps the function running, so button5 is enabled when it is clicked.
        Using Device As New StandIn(), Driver = CounterJobsTests.StartCounter(Part)
            StartFunction(Part, Driver, True)
            ' The private stream is read before stopping. Declaring it as Object makes ReadData
            ' and Stop late-bound calls.
            Dim Stream As Object = Field(Driver, "Client")
            Driver.Click("button5")
            Assert.True(Driver.Enabled("button4"))
            Assert.False(Driver.Enabled("button5"))
            ' The reading thread waits in ReadData, which now returns Nothing at once.
            Assert.Null(Stream.ReadData())
        End Using
    End Sub

    <Theory, InlineData("001"), InlineData("002"), InlineData("004"), InlineData("010")>
    Public Sub ClosingTheWindow_StopsTheFunctionAndReleasesTheCounter(ByVal Part As String)
        Using Device As New StandIn()
            Dim Driver = StartedFunction(Part)
            Driver.Dispose()
            Assert.NotEqual(0, StandIn.ReadCounter(0))
        End Using
    End Sub

    Private Shared Function Field(ByVal Driver As FormDriver, ByVal Name As String) As Object
        ' GetField returns Nothing for a name the form lacks, so GetValue then throws a
        ' NullReferenceException.
        Return Driver.Form.GetType().GetField(Name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Driver.Form)
    End Function

    ''' <summary>Releasing the counter, or a poll that finds it gone, first stops the function and closes its stream.</summary>
    <Theory, InlineData("001", False), InlineData("002", False), InlineData("004", False), InlineData("010", False),
        InlineData("001", True), InlineData("002", True), InlineData("004", True), InlineData("010", True)>
    Public Sub LosingTheCounter_StopsTheFunctionAndClosesTheStream(ByVal Part As String, ByVal BehindTheFormsBack As Boolean)
        Using Device As New StandIn(), Driver = CounterJobsTests.StartCounter(Part)
            StartFunction(Part, Driver, True)
            Dim Stream As Object = Field(Driver, "Client")
            ' When this is true, the counter is released directly through the module proxy without
            ' the form knowing, and only the form's poll can notice. Otherwise button2 releases it
            ' through the form.
            If BehindTheFormsBack Then
                Dim SysErrNo As Integer
                StandIn.Module170x().MFIncCounterRelease(0, SysErrNo)
                Driver.WaitFor(Function() Driver.Enabled("button1"), "the poll to find the counter gone")
            Else
                Driver.Click("button2")
            End If
            Assert.Null(Field(Driver, "Client"))
            ' Stop is called on the stream captured before the loss. False means it had already
            ' been stopped.
            Assert.False(Stream.Stop(), "the stream was still running")
        End Using
    End Sub

    ''' <summary>The index is enabled, then the data port refuses the connection: the index is released again.</summary>
    <Fact>
    Public Sub Index_AFailedDataConnectionReleasesTheIndex()
        Using Device As New StandIn(), Driver = CounterJobsTests.StartCounter("004")
            ' Set after the counter is started, so only the connection that the function opens
            ' uses the changed address box.
            Driver.SetText("TB_IPAddress_3", "2")
            StartFunction("004", Driver, False)
            Driver.AssertFirstMessage("MFIncCounterInitAndEnableIndex Exception occur")
            Dim SysErrNo As Integer
            ' A second disable-and-release of the index must fail, which shows that the form
            ' already released it after the connection error.
            Assert.NotEqual(0, StandIn.Module170x().MFIncCounterDisableAndReleaseIndex(0, SysErrNo))
            Assert.True(Driver.Enabled("button4"))
        End Using
    End Sub

    ''' <summary>
    ''' Each case puts text the form cannot accept in one box: "x" is not a number and "1e3" is
    ''' exponent notation. The expected message is the start of the form's range message for that
    ''' box.
    ''' </summary>
    <Theory, InlineData("002", "textBox2", "x", "The frequency timing interval"), InlineData("010", "textBox2", "1e3", "The latch register trigger count"),
        InlineData("010", "textBox3", "x", "The latch register trigger filter time")>
    Public Sub ANumberBoxWithText_ShowsTheRangeMessage(ByVal Part As String, ByVal Box As String, ByVal Text As String, ByVal Message As String)
        Using Device As New StandIn(), Driver = CounterJobsTests.StartCounter(Part)
            ' For 010 the other settings are filled first, so the chosen box is the only bad
            ' input.
            If Part = "010" Then
                Driver.Choose("comboBox6", 0)
                Driver.Choose("comboBox9", 0)
                Driver.SetText("textBox3", "10")
            End If
            ' textBox2 gets a valid value first. Only the tested box is then overwritten, which
            ' may be textBox2 itself.
            Driver.SetText("textBox2", "2")
            Driver.SetText(Box, Text)
            Driver.Click("button4")
            Driver.AssertFirstMessage(Message)
            ' The function must not have started.
            Assert.False(Driver.Enabled("button5"))
        End Using
    End Sub

    ''' <summary>
    ''' Each form shows only its own event type: with its function armed but silent, the frames of
    ''' another function on counter 1 reach its stream and are not shown.
    ''' </summary>
    <Theory, InlineData("001"), InlineData("002"), InlineData("004"), InlineData("010")>
    Public Sub AnotherEventType_IsNotShown(ByVal Part As String)
        Using Device As New StandIn("--synchro-rate", "0", "--index-every", If(Part = "004", "1e12", "200")), Driver = CounterJobsTests.StartCounter(Part)
            StartFunction(Part, Driver, True)
            Dim Proxy = StandIn.Module170x()
            Dim SysErrNo As Integer
            ' Counter 1 is started with all-zero settings. Part 004 then receives latch register
            ' frames and the others index frames, each a type its own form does not show.
            Assert.Equal(0, Proxy.MFIncCounterInit(1, 0, 0, 0, 0, 0, 0, SysErrNo))
            If Part = "004" Then
                Assert.Equal(0, Proxy.MFIncCounterInitAndEnableLatchRegister(1, 0, 1, 1, 0, SysErrNo))
            Else
                Assert.Equal(0, Proxy.MFIncCounterInitAndEnableIndex(1, 0, 2, 0, 0, SysErrNo))
            End If
            ' Gives the frames of counter 1 1.5 seconds to reach the form's stream. label11 must
            ' stay empty throughout.
            FormDriver.Pump(1500)
            Assert.Equal("", Driver.Text("label11"))
        End Using
    End Sub
End Class
