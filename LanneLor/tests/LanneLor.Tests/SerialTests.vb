Imports System.IO

''' <summary>
''' WRDCntl and TriPLC against the controller stand-ins (stubs/devices), started afresh in a
''' private folder for every test. They run apart from other tests, as TriPLC's errors go to the
''' shared myTrace.
''' </summary>
<CollectionDefinition("Serial lines", DisableParallelization:=True), Collection("Serial lines")>
Public Class SerialTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own folder under the temp path, named with a fresh GUID, so one
    ''' test's lines and files never meet another's.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "serialtests-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly seen As New List(Of String)
    Private wrd As WRDCntl
    Private tplc As TriPLC

    Public Sub New()
        Devices("start.sh", dir)
        ' Each test gets a fresh in-memory trace listener, so text written by one test's TriPLC
        ' does not land in another's.
        myTrace = New TextWriterTraceListener(New StringWriter)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If wrd IsNot Nothing Then wrd.Disconnect() : wrd.Dispose()
        If tplc IsNot Nothing Then tplc.Disconnect() : tplc.Dispose()
        Devices("stop.sh", dir)
        Directory.Delete(dir, True)
    End Sub

    Private Sub Note(ByVal text As String)
        ' Note and Saw lock the same list, so a handler adding a line and Saw reading the list
        ' never work on it at once.
        SyncLock seen
            seen.Add(text)
        End SyncLock
    End Sub

    Private Function Saw(ByVal text As String) As Boolean
        ' Matching is exact, so the text must be built exactly as the handlers in ConnectWrd and
        ' ConnectTplc build it.
        Return WaitFor(Function()
                           SyncLock seen
                               Return seen.Contains(text)
                           End SyncLock
                       End Function)
    End Function

    ''' <summary>
    ''' The condition is checked first, so one already true returns True at once; otherwise it is
    ''' retried every 20 ms, and after about five seconds False is returned instead of throwing,
    ''' leaving the assertion to the caller.
    ''' </summary>
    Private Shared Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim until As Date = Now.AddSeconds(5)
        While Not condition()
            If Now > until Then Return False
            Threading.Thread.Sleep(20)
        End While
        Return True
    End Function

    Private Sub ConnectWrd()
        wrd = New WRDCntl
        AddHandler wrd.OutputChanged, Sub(o, s) Note("out " & o.ToString() & " " & s)
        AddHandler wrd.InputChanged, Sub(i, s) Note("in " & i.ToString() & " " & s)
        ' A reading of 100 or more is noted as hot and anything lower as cold, so thermocouple 2
        ' at 99 gives "tc2 cold" and at 300 gives "tc2 hot".
        AddHandler wrd.ThermoChanged, Sub(i, t) Note("tc" & i & If(t >= 100, " hot", " cold"))
        Assert.True(wrd.Connect(Path.Combine(dir, "ctl1")))
    End Sub

    Private Sub ConnectTplc()
        tplc = New TriPLC
        AddHandler tplc.OutputChanged, Sub(o, s) Note("out " & o.ToString() & " " & s)
        AddHandler tplc.InputChanged, Sub(i, s) Note("in " & i.ToString() & " " & s)
        AddHandler tplc.VacuumSwitchChanged, Sub(s) Note("vacuum " & s)
        AddHandler tplc.HomeFinished, Sub(a) Note("homed")
        Assert.True(tplc.Connect(Path.Combine(dir, "ctl2")))
        ' Every TriPLC test sets Axis1 through the default property right after connecting, before
        ' any axis command.
        tplc(TriPLC.AxisNumber.Axis1) = 6400
    End Sub

    <Fact>
    Public Sub StationOutputsSwitchAndInputsFollow()
        ConnectWrd()
        ConnectTplc()
        wrd.Output(WRDCntl.Outputs.LowAir) = True
        Assert.True(Saw("out LowAir True"))
        Assert.True(Saw("in Pressure True"))
        ' The vacuum switch is reported by the TriPLC object although the output was set on
        ' WRDCntl, so this checks the two controllers together.
        wrd.Output(WRDCntl.Outputs.Vacuum) = True
        Assert.True(Saw("vacuum True"))
        ' Creating the footswitch file is expected to give a press and then a release, both as
        ' InputChanged events.
        File.WriteAllText(Path.Combine(dir, "footswitch"), "")
        Assert.True(Saw("in Footswitch True"))
        Assert.True(Saw("in Footswitch False"))
    End Sub

    <Fact>
    Public Sub TopHeaterNeedsAirAndHeats()
        ConnectWrd()
        Assert.True(Saw("tc2 cold"))
        wrd.TopHeaterSetpoint = 300
        Assert.Equal(0, wrd.TopHeaterSetpoint)
        wrd.Output(WRDCntl.Outputs.MedAir) = True
        ' Pressure is polled through the default property rather than an event, so the second
        ' setpoint is written only once the input already reads True.
        Assert.True(WaitFor(Function() wrd(WRDCntl.Inputs.Pressure)))
        wrd.TopHeaterSetpoint = 300
        Assert.Equal(300, wrd.TopHeaterSetpoint)
        Assert.True(Saw("tc2 hot"))
        ' With the heater set, switching MedAir off is expected not to take effect: the output
        ' still reads True.
        wrd.Output(WRDCntl.Outputs.MedAir) = False
        Assert.True(wrd.Output(WRDCntl.Outputs.MedAir))
    End Sub

    <Fact>
    Public Sub AxisHomesMovesJogsAndStops()
        ConnectTplc()
        Assert.Equal(3, tplc.Version)
        tplc.AxisSetVelocity(TriPLC.AxisNumber.Axis1, 2)
        tplc.AxisHome(TriPLC.AxisNumber.Axis1)
        Assert.True(Saw("homed"))
        Assert.True(Saw("in Home True"))
        Assert.True(tplc.IsAxisHomed(TriPLC.AxisNumber.Axis1))
        tplc.AxisMoveAbsolute(TriPLC.AxisNumber.Axis1, 1)
        ' Busy is asserted straight after the command with no wait, so the move must register
        ' before AxisMoveAbsolute returns.
        Assert.True(tplc.IsAxisBusy(TriPLC.AxisNumber.Axis1))
        Assert.True(WaitFor(Function() Not tplc.IsAxisBusy(TriPLC.AxisNumber.Axis1) AndAlso tplc.AxisPosition(TriPLC.AxisNumber.Axis1) = 1))
        tplc.AxisJog(TriPLC.AxisNumber.Axis1, TriPLC.AxisDirection.Positive)
        Assert.True(WaitFor(Function() tplc.AxisPosition(TriPLC.AxisNumber.Axis1) > 1.2))
        tplc.AxisJogStop(TriPLC.AxisNumber.Axis1)
        Assert.True(WaitFor(Function() Not tplc.IsAxisBusy(TriPLC.AxisNumber.Axis1)))
        tplc.AxisJog(TriPLC.AxisNumber.Axis1, TriPLC.AxisDirection.Negative)
        Assert.True(WaitFor(Function() tplc.AxisPosition(TriPLC.AxisNumber.Axis1) < 1.0))
        tplc.AxisStop(TriPLC.AxisNumber.Axis1)
        Assert.True(WaitFor(Function() Not tplc.IsAxisBusy(TriPLC.AxisNumber.Axis1)))
        tplc.AxisHome(TriPLC.AxisNumber.Axis2)
        Assert.True(tplc.IsConnected)
        ' Connected again after Disconnect, the axis is polled once more (a failed Connect would show a message box).
        tplc.Disconnect()
        ' Connect runs on a task so that, if it blocks, Wait(5000) fails the test instead of
        ' hanging it.
        Dim reconnect As Threading.Tasks.Task(Of Boolean) = Threading.Tasks.Task.Run(Function() tplc.Connect(Path.Combine(dir, "ctl2")))
        Assert.True(reconnect.Wait(5000) AndAlso reconnect.Result)
        tplc.AxisMoveAbsolute(TriPLC.AxisNumber.Axis1, 0.5)
        Assert.True(WaitFor(Function() Not tplc.IsAxisBusy(TriPLC.AxisNumber.Axis1) AndAlso tplc.AxisPosition(TriPLC.AxisNumber.Axis1) = 0.5))
    End Sub

    <Fact>
    Public Sub AxisOutputsMoveTheirSensors()
        ConnectTplc()
        Assert.True(Saw("in Nest True"))
        Assert.True(Saw("in Optics True"))
        tplc.Output(TriPLC.Outputs.Nest) = True
        Assert.True(Saw("out Nest True"))
        Assert.True(Saw("in Nest False"))
        tplc.Output(TriPLC.Outputs.Optics) = True
        Assert.True(Saw("in Optics False"))
    End Sub

    <Theory>
    <InlineData("fcs")>
    <InlineData("er")>
    Public Sub BadReplyEndsPolling(ByVal fault As String)
        ConnectTplc()
        ' For both fault texts, TriPLC is expected to report itself disconnected within WaitFor's
        ' five seconds.
        File.WriteAllText(Path.Combine(dir, "fault"), fault)
        Assert.True(WaitFor(Function() Not tplc.IsConnected))
    End Sub
End Class
