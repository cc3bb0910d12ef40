Imports System.Text.RegularExpressions

''' <summary>
''' The jobs of 003, 007, 008 and 009 through their forms against the module's stand-in:
''' reference voltage, digital I/O read and write, short circuit test and rearm, watchdog.
''' </summary>
Public Class DigitalIOTests

    Private Shared Function Opened(ByVal Form As Form) As FormDriver
        Dim Driver As New FormDriver(Form)
        Driver.TypeAddress("TB_IPAddress_0", "TB_IPAddress_1", "TB_IPAddress_2", "TB_IPAddress_3")
        Return Driver
    End Function

    Private Shared Function ReadChannel(ByVal Channel As Integer) As ULong
        Dim Value As ULong
        ' The read goes through a separate proxy, so it shows the module's state independently of
        ' what the form displays. A nonzero status fails the test at once.
        Assert.Equal(0, StandIn.Module170x().DigitalIOReadChannelValue(CULng(Channel), Value).iReturnValue)
        Return Value
    End Function

    <Fact>
    Public Sub ReferenceVoltage_ActivatesAndDeactivatesTheChosenSubModule()
        Using Device As New StandIn(), Driver = Opened(New ReferenceVoltageActivation.ReferenceVoltageActivation())
            ' Sub-module index 3 is chosen before both clicks, and each click is checked by the
            ' exact text label3 shows afterwards.
            Driver.Choose("comboBox1", 3)
            Driver.Click("button1")
            Assert.Equal("Reference voltage activated ...", Driver.Text("label3"))
            Driver.Click("button2")
            Assert.Equal("Reference voltage deactivated ...", Driver.Text("label3"))
            Assert.Empty(Driver.MessageBoxTexts)
        End Using
    End Sub

    ''' <summary>Port 0 output, the others inputs; the stand-in's inputs are high on even channels.</summary>
    Private Shared Function ReadWriteStarted() As FormDriver
        Dim Driver = Opened(New DigIOReadWrite.DigIOReadWrite())
        Driver.Choose("CB_Port0", 1)
        Driver.Click("StartSample")
        Assert.Empty(Driver.MessageBoxTexts)
        Return Driver
    End Function

    <Fact>
    Public Sub ReadWrite_StartReadsTheOutputsBackAndRefreshesEveryChannel()
        ' Before the form opens, port 0 is made an output and channel 1 is driven high through the
        ' proxy. Start must then read the outputs back: channel 1 is "On", channel 0 is "Off".
        Using Device As New StandIn()
            Dim SysErrNo As Integer
            Dim Proxy = StandIn.Module170x()
            Proxy.DigitalIOInitPortConfiguration(0, 1, SysErrNo)
            Proxy.DigitalIOWriteChannelValue(1, 1, SysErrNo)
            Using Driver = ReadWriteStarted()
                Assert.Equal("Off", Driver.Text("B_ControlChannel0"))
                Assert.Equal("On", Driver.Text("B_ControlChannel1"))
                ' The wait targets channel 2, an input that is high because its number is even.
                ' Once it shows On, the other labels were refreshed in the same pass: channel 3
                ' odd is Off, and channel 14 even is On.
                Driver.WaitFor(Function() Driver.Text("L_ChannelStatus2") = "Channel 2 status : On", "the inputs refreshed")
                Assert.Equal("Channel 1 status : On", Driver.Text("L_ChannelStatus1"))
                Assert.Equal("Channel 3 status : Off", Driver.Text("L_ChannelStatus3"))
                Assert.Equal("Channel 14 status : On", Driver.Text("L_ChannelStatus14"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ReadWrite_InputPortsLeaveTheirChannelButtonsDisabled()
        ' Port 0 covers channels 0 and 1, since sixteen channels are spread over ports 0 to 7.
        ' Only those two buttons are enabled; every input channel's button stays off.
        Using Device As New StandIn(), Driver = ReadWriteStarted()
            Assert.True(Driver.Enabled("B_ControlChannel0"))
            Assert.True(Driver.Enabled("B_ControlChannel1"))
            For Channel = 2 To 15
                Assert.False(Driver.Enabled("B_ControlChannel" & Channel))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ReadWrite_ToggleAnOutputOnAndOff()
        ' The button text changes at the click, and the module's channel value is checked through
        ' the proxy. The status label only follows on a later refresh, hence the waits.
        Using Device As New StandIn(), Driver = ReadWriteStarted()
            Driver.Click("B_ControlChannel0")
            Assert.Equal("On", Driver.Text("B_ControlChannel0"))
            Assert.Equal(1UL, ReadChannel(0))
            Driver.WaitFor(Function() Driver.Text("L_ChannelStatus0") = "Channel 0 status : On", "the status label to follow")
            Driver.Click("B_ControlChannel0")
            Assert.Equal("Off", Driver.Text("B_ControlChannel0"))
            Assert.Equal(0UL, ReadChannel(0))
            Driver.WaitFor(Function() Driver.Text("L_ChannelStatus0") = "Channel 0 status : Off", "the status label to follow")
        End Using
    End Sub

    <Fact>
    Public Sub ReadWrite_StopEndsTheRefresh()
        Using Device As New StandIn(), Driver = ReadWriteStarted()
            Driver.Click("StopSample")
            Assert.True(Driver.Enabled("StartSample"))
            Dim SysErrNo As Integer
            ' Channel 0 is driven high behind the form's back after Stop. The label still reads
            ' Off after 600 ms of message loop, which shows no refresh ran.
            StandIn.Module170x().DigitalIOWriteChannelValue(0, 1, SysErrNo)
            FormDriver.Pump(600)
            Assert.Equal("Channel 0 status : Off", Driver.Text("L_ChannelStatus0"))
        End Using
    End Sub

    Private Shared Function ShortCircuitInitialised() As FormDriver
        Dim Driver = Opened(New DigIOShortCircuit.DigIOShortCircuit())
        ' The test button is enabled only after port initialisation, so that state confirms
        ' B_InitPorts succeeded.
        Driver.Click("B_InitPorts")
        Assert.True(Driver.Enabled("B_TestShortCircuit"))
        Return Driver
    End Function

    <Fact>
    Public Sub ShortCircuit_InitialiseDrivesAllSixteenOutputsHigh()
        Using Device As New StandIn(), Driver = ShortCircuitInitialised()
            For Channel = 0 To 15
                Assert.Equal(1UL, ReadChannel(Channel))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ShortCircuit_TestWithoutAShortShowsNone()
        ' With no short found, there is nothing to rearm, and the Rearm button must stay disabled.
        Using Device As New StandIn(), Driver = ShortCircuitInitialised()
            Driver.Click("B_TestShortCircuit")
            Assert.Equal("!! No short circuit detected !!", Driver.Text("label3"))
            Assert.False(Driver.Enabled("B_Rearm"))
        End Using
    End Sub

    ''' <summary>Shorted channels 0 and 2 give the mask 5, shown as 16 binary digits; rearm clears it.</summary>
    <Fact>
    Public Sub ShortCircuit_TestShowsTheMaskAndRearmClearsIt()
        Using Device As New StandIn("--shorted", "0,2"), Driver = ShortCircuitInitialised()
            Driver.Click("B_TestShortCircuit")
            Assert.Equal("!! Short circuit detected with mask 0000000000000101 !!", Driver.Text("label3"))
            Driver.Click("B_Rearm")
            Assert.Equal("!! Rearmed !!", Driver.Text("label3"))
            ' The test runs a second time to check that rearming cleared the shorted state itself,
            ' not only the label.
            Driver.Click("B_TestShortCircuit")
            Assert.Equal("!! No short circuit detected !!", Driver.Text("label3"))
        End Using
    End Sub

    <Fact>
    Public Sub ShortCircuit_AnErrorShowsTheTextOfItsSyserrno()
        Using Device As New StandIn(), Driver = ShortCircuitInitialised()
            Dim SysErrNo As Integer
            ' All eight ports are configured as 0 behind the form's back, after which the short
            ' circuit test returns -4. The form shows that code together with the Strerror text of
            ' its syserrno.
            For Port = 0 To 7
                StandIn.Module170x().DigitalIOInitPortConfiguration(CULng(Port), 0, SysErrNo)
            Next
            Driver.Click("B_TestShortCircuit")
            Driver.AssertFirstMessage("DigitalIOTestShortCircuit Error : -4, syserrno : Channel port is not an output")
        End Using
    End Sub

    Private Shared Function WatchdogStarted() As FormDriver
        Dim Driver = Opened(New DigIOWatchdog.DigIOWatchdog())
        ' B_InitPorts both initialises the ports and starts the watchdog. An enabled Stop button
        ' is the sign that the watchdog runs.
        Driver.Click("B_InitPorts")
        Assert.True(Driver.Enabled("B_StopWatchdog"))
        Return Driver
    End Function

    Private Shared Function Status(ByVal Driver As FormDriver) As String
        ' The status text sits between "status: " and ", value". When label3 does not match, group
        ' 1 yields an empty string, so the waits keep polling.
        Return Regex.Match(Driver.Text("label3"), "^Watchdog status: (.*), value: \d+$").Groups(1).Value
    End Function

    <Fact>
    Public Sub Watchdog_InitialiseStartsItAndPollsItsStatus()
        Using Device As New StandIn(), Driver = WatchdogStarted()
            Driver.WaitFor(Function() Status(Driver) = "Running, Not run down", "the running status")
        End Using
    End Sub

    <Fact>
    Public Sub Watchdog_WritesKeepItFromRunningDownUntilTheyStop()
        Using Device As New StandIn(), Driver = WatchdogStarted()
            ' Four writes 700 ms apart cover about 2.8 s, with no run-down between them. After the
            ' last write, the run-down comes within the 5 s allowed, the write button turns off
            ' and channel 7 drops to 0.
            For Click = 1 To 4
                Driver.Click("B_SetOutputsHigh")
                FormDriver.Pump(700)
                Assert.Equal("Running, Not run down", Status(Driver))
            Next
            Assert.Equal(1UL, ReadChannel(7))
            Driver.WaitFor(Function() Status(Driver) = "Running, Run down", "the run-down 2 s after the last write", 5)
            Assert.False(Driver.Enabled("B_SetOutputsHigh"))
            Assert.Equal(0UL, ReadChannel(7))
        End Using
    End Sub

    <Fact>
    Public Sub Watchdog_StopReleasesItAndPutsTheFormBack()
        Using Device As New StandIn(), Driver = WatchdogStarted()
            Driver.Click("B_StopWatchdog")
            Assert.True(Driver.Enabled("B_InitPorts"))
            Assert.False(Driver.Find(Of Label)("label3").Visible)
            Dim SysErrNo As Integer
            ' A nonzero status on a second stop and release shows the form already released the
            ' watchdog.
            Assert.NotEqual(0, StandIn.Module170x().IOWatchdogStopAndRelease(0, SysErrNo))
        End Using
    End Sub

    <Fact>
    Public Sub Watchdog_StatusBitsShownAsText()
        Using Device As New StandIn(), Driver = WatchdogStarted()
            ' Without writes, the status moves from "Not run down" to "Run down". Stopping the
            ' watchdog through the proxy then clears both, and the form only shows this on its
            ' next poll.
            Driver.WaitFor(Function() Status(Driver) = "Running, Not run down", "bit 0 set")
            Driver.WaitFor(Function() Status(Driver) = "Running, Run down", "bits 0 and 1 set", 5)
            Dim SysErrNo As Integer
            StandIn.Module170x().IOWatchdogStopAndRelease(0, SysErrNo)
            Driver.WaitFor(Function() Status(Driver) = "Stopped, Not run down", "no bit set")
        End Using
    End Sub

    <Fact>
    Public Sub Watchdog_ClosingTheWindowReleasesIt()
        Using Device As New StandIn()
            ' Disposing the driver closes the form. A second release that then returns nonzero
            ' proves closing the window released the watchdog.
            WatchdogStarted().Dispose()
            Dim SysErrNo As Integer
            Assert.NotEqual(0, StandIn.Module170x().IOWatchdogStopAndRelease(0, SysErrNo))
        End Using
    End Sub

    ''' <summary>Text that is no number in an address part is refused with that part's message.</summary>
    <Theory, InlineData("003", "button1"), InlineData("003", "button2"), InlineData("005", "B_Connect"), InlineData("008", "B_InitPorts"),
        InlineData("009", "B_InitPorts")>
    Public Sub AnAddressPartWithText_ShowsThatPartsMessage(ByVal Part As String, ByVal Button As String)
        Dim Form As Form
        Select Case Part
            Case "003" : Form = New ReferenceVoltageActivation.ReferenceVoltageActivation()
            Case "005" : Form = New CyclicAcquisition.CyclicAcquisition()
            Case "008" : Form = New DigIOShortCircuit.DigIOShortCircuit()
            Case Else : Form = New DigIOWatchdog.DigIOWatchdog()
        End Select
        Using Device As New StandIn(), Driver = Opened(Form)
            ' Form 003 gets sub-module 0 chosen first, as its buttons are clicked with a choice
            ' made.
            If Part = "003" Then Driver.Choose("comboBox1", 0)
            ' TB_IPAddress_2 is the third box, counting from 0, so "1a" there must bring the
            ' message for part 3.
            Driver.SetText("TB_IPAddress_2", "1a")
            Driver.Click(Button)
            Driver.AssertFirstMessage("The IP address (part 3) you enter is not valid, please try again.")
        End Using
    End Sub
End Class
