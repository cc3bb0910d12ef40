Imports System.IO
Imports System.Net.Sockets
Imports System.Threading

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the module's stand-in (stubs/module_standin.py) for one test, with the options it needs.
''' </summary>
Public NotInheritable Class StandIn
    Implements IDisposable

    Private ReadOnly Server As Process

    Public Sub New(ByVal ParamArray Options() As String)
        Dim Root = AppDomain.CurrentDomain.BaseDirectory
        While Not File.Exists(Path.Combine(Root, "stubs", "module_standin.py"))
            Root = Path.GetDirectoryName(Root.TrimEnd(Path.DirectorySeparatorChar))
        End While
        Dim Start As New ProcessStartInfo("python3", """" & Path.Combine(Root, "stubs", "module_standin.py") & """ " & String.Join(" ", Options))
        Start.UseShellExecute = False
        Server = Process.Start(Start)
        For Attempt = 1 To 100
            Try
                Using Probe As New TcpClient("127.0.0.1", 5555)
                    Return
                End Using
            Catch ex As SocketException
                Thread.Sleep(50)
            End Try
        Next
        Throw New TimeoutException("the module's stand-in did not start")
    End Sub

    ''' <summary>A proxy on the stand-in, for what a test checks or changes behind a form's back.</summary>
    Public Shared Function Module170x() As DigIOWatchdog.MSXE170x_WebReference.MSXE170x
        Dim Proxy As New DigIOWatchdog.MSXE170x_WebReference.MSXE170x
        Proxy.Url = "http://127.0.0.1:5555"
        Return Proxy
    End Function

    ''' <summary>Reads a counter on the stand-in; returns the call's return code, nonzero for a counter not initialised.</summary>
    Public Shared Function ReadCounter(ByVal Counter As Integer, Optional ByRef Value As ULong = 0) As Integer
        Dim Low, High As ULong
        Return Module170x().MFIncCounterRead32BitValue(CULng(Counter), Value, Low, High).iReturnValue
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Server.Kill()
        Server.WaitForExit()
        Server.Dispose()
    End Sub
End Class

''' <summary>
''' Drives a form as a user would: controls found by their names, clicks, a message loop while
''' waiting for what the form shows, and message boxes answered.
''' </summary>
Public Class FormDriver
    Implements IDisposable

    Public ReadOnly Form As Form
    Public ReadOnly MessageBoxTexts As New List(Of String)
    Private ReadOnly BoxCloser As New System.Windows.Forms.Timer

    Public Sub New(ByVal Form As Form)
        Me.Form = Form
        Form.Show()
        BoxCloser.Interval = 100
        AddHandler BoxCloser.Tick, AddressOf CloseMessageBoxes
        BoxCloser.Start()
        Pump(100)
    End Sub

    Private Sub CloseMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each Open As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Open IsNot Form AndAlso Open.Modal Then
                ' The box's message is held in a private field of its form.
                Dim Message = Open.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Where(Function(f) f.FieldType Is GetType(String)).Select(Function(f) CStr(f.GetValue(Open)))
                MessageBoxTexts.Add(Open.Text & ": " & String.Join(" ", Message))
                Open.Close()
            End If
        Next
    End Sub

    Public Function Find(Of T As Control)(ByVal Name As String) As T
        Return CType(Form.Controls.Find(Name, True).Single(), T)
    End Function

    Public Function Text(ByVal Name As String) As String
        Return Find(Of Control)(Name).Text
    End Function

    Public Sub SetText(ByVal Name As String, ByVal Value As String)
        Find(Of Control)(Name).Text = Value
    End Sub

    Public Sub Choose(ByVal Name As String, ByVal Index As Integer)
        Find(Of ComboBox)(Name).SelectedIndex = Index
    End Sub

    Public Sub Click(ByVal Name As String)
        Dim Button = Find(Of Button)(Name)
        Assert.True(Button.Enabled, Name & " is not enabled")
        Button.PerformClick()
        Pump(50)
    End Sub

    Public Function Enabled(ByVal Name As String) As Boolean
        Return Find(Of Control)(Name).Enabled
    End Function

    Public Sub TypeAddress(ByVal ParamArray Boxes() As String)
        Dim Parts = "127.0.0.1".Split("."c)
        For i = 0 To 3
            SetText(Boxes(i), Parts(i))
        Next
    End Sub

    Public Shared Sub Pump(ByVal Milliseconds As Integer)
        Dim Until = DateTime.Now.AddMilliseconds(Milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While DateTime.Now < Until
    End Sub

    ''' <summary>Runs the message loop until the condition holds; fails after the time given.</summary>
    Public Sub WaitFor(ByVal Condition As Func(Of Boolean), ByVal What As String, Optional ByVal Seconds As Integer = 10)
        Dim Until = DateTime.Now.AddSeconds(Seconds)
        While Not Condition()
            If DateTime.Now > Until Then
                Assert.True(False, "waited in vain for " & What & "; message boxes: " & String.Join(" | ", MessageBoxTexts))
            End If
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>Waits for the first message box and checks that its text holds the words given.</summary>
    Public Sub AssertFirstMessage(ByVal Words As String)
        WaitFor(Function() MessageBoxTexts.Count > 0, "a message box")
        Assert.Contains(Words, MessageBoxTexts(0))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Form.IsDisposed Then
            Form.Close()
            Pump(100)
        End If
        BoxCloser.Dispose()
    End Sub
End Class
