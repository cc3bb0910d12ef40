Imports System.Text.RegularExpressions

''' <summary>
''' The counter jobs that 001, 002, 004, 010 and 011 share, through each program's own form against
''' the module's stand-in: initialise and start, write, clear, stop and release, close.
''' </summary>
Public Class CounterJobsTests

    ''' <summary>
    ''' Any part code other than the four named ones, "011" included, gets the ReadWriteClear form.
    ''' </summary>
    Public Shared Function NewForm(ByVal Part As String) As Form
        Select Case Part
            Case "001" : Return New CompareLogic.CompareLogic()
            Case "002" : Return New FrequencyMeasure.FrequencyMeasure()
            Case "004" : Return New CounterIndex.CounterIndex()
            Case "010" : Return New LatchRegister.LatchRegister()
            Case Else : Return New Global.ReadWriteClear.ReadWriteClear()
        End Select
    End Function

    ''' <summary>Counter 0, direct mode counting up, started as a user does it.</summary>
    Public Shared Function StartCounter(ByVal Part As String) As FormDriver
        Dim Driver As New FormDriver(NewForm(Part))
        Driver.TypeAddress("TB_IPAddress_0", "TB_IPAddress_1", "TB_IPAddress_2", "TB_IPAddress_3")
        Driver.Choose("comboBox1", 0)
        Driver.Choose("comboBox2", 0)
        Driver.Click("button1")
        ' StartCounter returns only once label3 shows a reading with a time stamp. Every test
        ' therefore begins with the form already polling.
        Driver.WaitFor(Function() Driver.Text("label3").Contains("time stamp"), "the first counter value")
        Return Driver
    End Function

    Public Shared Function CounterValue(ByVal Driver As FormDriver) As Long
        ' This returns -1 when label3 holds anything else, such as "Counter has been cleared". A
        ' wait for a value >= 0 then passes only on a fresh reading. For example, "Counter value:
        ' 42, time stamp: a b.123.456" gives 42.
        Dim Shown = Regex.Match(Driver.Text("label3"), "^Counter value: (\d+), time stamp: \S+ \S+\.\d{3}\.\d{3}$")
        Return If(Shown.Success, Long.Parse(Shown.Groups(1).Value), -1)
    End Function

    <Theory, InlineData("001"), InlineData("002"), InlineData("004"), InlineData("010"), InlineData("011")>
    Public Sub InitialiseAndStart_PollsTheValueEvery250ms(ByVal Part As String)
        Using Device As New StandIn(), Driver = StartCounter(Part)
            Dim First = CounterValue(Driver)
            Assert.True(First >= 0, Driver.Text("label3"))
            ' A strictly higher later value shows the label is refreshed and the counter is
            ' running, not only read once.
            Driver.WaitFor(Function() CounterValue(Driver) > First, "a later, higher value")
            Assert.False(Driver.Enabled("button1"))
            Assert.True(Driver.Enabled("button2"))
        End Using
    End Sub

    <Theory, InlineData("001"), InlineData("002"), InlineData("004"), InlineData("010"), InlineData("011")>
    Public Sub Write_TheNextReadsGoOnFromTheValue(ByVal Part As String)
        Using Device As New StandIn(), Driver = StartCounter(Part)
            Driver.SetText("textBox1", "1000000")
            Driver.Click("button18")
            Driver.WaitFor(Function() CounterValue(Driver) >= 1000000, "values from 1000000 on")
            ' The upper bound of 1,100,000 leaves room for the counter to go on counting after the
            ' write. Values below 1,000,000 would mean the write was not applied.
            Assert.InRange(CounterValue(Driver), 1000000L, 1100000L)
        End Using
    End Sub

    <Theory, InlineData("001"), InlineData("002"), InlineData("004"), InlineData("010"), InlineData("011")>
    Public Sub Clear_ShowsClearedThenValuesFromZero(ByVal Part As String)
        Using Device As New StandIn(), Driver = StartCounter(Part)
            Driver.SetText("textBox1", "1000000")
            Driver.Click("button18")
            Driver.WaitFor(Function() CounterValue(Driver) >= 1000000, "the written value")
            Driver.Click("button3")
            ' This is checked straight after the click, which pumps only 50 ms, before the next
            ' poll replaces the text. The wait for >= 0 then needs a reading, since CounterValue
            ' gives -1 for this text.
            Assert.Equal("Counter has been cleared", Driver.Text("label3"))
            Driver.WaitFor(Function() CounterValue(Driver) >= 0, "a value after the clear")
            Assert.InRange(CounterValue(Driver), 0L, 100000L)
        End Using
    End Sub

    <Theory, InlineData("001"), InlineData("002"), InlineData("004"), InlineData("010"), InlineData("011")>
    Public Sub StopAndRelease_PutsTheFormBackAndFreesTheCounter(ByVal Part As String)
        Using Device As New StandIn(), Driver = StartCounter(Part)
            Driver.Click("button2")
            Assert.True(Driver.Enabled("button1"))
            Assert.False(Driver.Enabled("button2"))
            Assert.False(Driver.Find(Of Label)("label3").Visible)
            ' ReadCounter returns nonzero for a counter that is not initialised, so this proves
            ' the form released counter 0.
            Assert.NotEqual(0, StandIn.ReadCounter(0))
        End Using
    End Sub

    <Theory, InlineData("001"), InlineData("002"), InlineData("004"), InlineData("010"), InlineData("011")>
    Public Sub ClosingTheWindow_ReleasesTheCounter(ByVal Part As String)
        Using Device As New StandIn()
            ' No Using is needed for the driver, because the form is closed first. Dispose then
            ' skips Close since the form is already disposed. An empty box list shows that closing
            ' raised no error.
            Dim Driver = StartCounter(Part)
            Driver.Form.Close()
            FormDriver.Pump(100)
            Driver.Dispose()
            Assert.Empty(Driver.MessageBoxTexts)
            Assert.NotEqual(0, StandIn.ReadCounter(0))
        End Using
    End Sub

    <Theory, InlineData("001"), InlineData("002"), InlineData("004"), InlineData("010"), InlineData("011")>
    Public Sub Poll_ACounterReleasedBehindTheFormsBackPutsTheFormBack(ByVal Part As String)
        Using Device As New StandIn(), Driver = StartCounter(Part)
            Dim SysErrNo As Integer
            ' This releases counter 0 through a separate proxy while the form keeps polling. The
            ' form's next read fails, and the test expects the form to reset and show that read's
            ' error.
            Assert.Equal(0, StandIn.Module170x().MFIncCounterRelease(0, SysErrNo))
            Driver.WaitFor(Function() Driver.Enabled("button1"), "the form back at its first state")
            Assert.False(Driver.Enabled("button2"))
            Driver.AssertFirstMessage("MFIncCounterRead32BitValue Error")
        End Using
    End Sub
End Class
