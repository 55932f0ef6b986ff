Imports System.IO
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Process cycles on the HMI running against the controller stand-ins (stubs/devices). The key's
''' stand-in refuses Start, so each cycle starts behind the check: the test sets what
''' StartCmd_Click sets once the key is accepted and starts the thread it would start. A second
''' thread plays the operator: it closes message boxes, answers Yes on SaveTeachDialog (with plot
''' data) and presses Align Done on the camera view.
''' </summary>
<CollectionDefinition("Process", DisableParallelization:=True), Collection("Process")>
Public Class ProcessTests
    Implements IDisposable

    ''' <summary>
    ''' ARGB value a stage label is expected to show once its stage has finished; it is compared
    ''' through Color.ToArgb, so the alpha byte must match too.
    ''' </summary>
    Private Const Pale As Integer = &HFFFFFF80
    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own folder for the
    ''' controller comm paths, the plot path and the teach recipe, and Dispose deletes it.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "processtests-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly globals As Type = GetType(frmMain).Assembly.GetType("LanneLor.Module1")
    ''' <summary>
    ''' Receives the HMI's trace output through myTrace; RunToEnd and the teach-timing test require
    ''' it to stay empty, so any trace written during a cycle fails the test.
    ''' </summary>
    Private ReadOnly log As New StringWriter
    ''' <summary>
    ''' Texts of the modal dialogs that the operator thread closed, in the order they were closed;
    ''' tests check them with Assert.Contains after a cycle.
    ''' </summary>
    Private ReadOnly prompts As New List(Of String)
    Private main As frmMain
    Private program, operatorThread As Thread
    ''' <summary>
    ''' Set first in Dispose so the operator loop stops polling forms while the window is being
    ''' closed.
    ''' </summary>
    Private closing As Boolean
    ''' <summary>A dialog came up on another thread than the main window's (Mono's ShowDialog then disables the main window from that thread).</summary>
    Private offScreen As Boolean
    ''' <summary>
    ''' Name of the camera-view button that the operator thread clicks; the cancel test switches it
    ''' to CancelBtn before the cycle starts.
    ''' </summary>
    Private alignButton As String = "AlignDoneBtn"

    Public Sub New()
        ' start.sh runs against the fresh folder before anything is launched; Dispose runs stop.sh
        ' against the same folder before deleting it.
        Devices("start.sh", dir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        closing = True
        If main IsNot Nothing Then
            ' Close must run on the window's own thread, so it goes through Invoke;
            ' Application.Run then returns, and Join waits up to 10 s for the program thread to
            ' end.
            main.Invoke(New MethodInvoker(AddressOf main.Close))
            program.Join(10000)
        End If
        Devices("stop.sh", dir)
        Directory.Delete(dir, True)
        ' Closing the main window saved the configuration beside the test host.
        File.Delete(CONFIG_FILE)
    End Sub

    Private Property [Global](ByVal name As String) As Object
        Get
            ' Reads a shared field of the module by name; a misspelled name leaves GetField
            ' returning Nothing, and the call then throws.
            Return globals.GetField(name).GetValue(Nothing)
        End Get
        Set(ByVal value As Object)
            Dim f As FieldInfo = globals.GetField(name)
            ' An enum-typed field will not take a plain Integer through SetValue, so the number is
            ' first turned into that enum type; other fields get the value as given.
            f.SetValue(Nothing, If(f.FieldType.IsEnum, [Enum].ToObject(f.FieldType, value), value))
        End Set
    End Property

    ''' <summary>frmMain's private field, or the control behind a Friend WithEvents name.</summary>
    Private Property Member(ByVal name As String) As Object
        Get
            ' A Friend WithEvents control is a property in front of a hidden field, so properties
            ' are tried first; plain private fields are read directly.
            Dim p As PropertyInfo = GetType(frmMain).GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
            If p IsNot Nothing Then Return p.GetValue(main, Nothing)
            Return GetType(frmMain).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(main)
        End Get
        Set(ByVal value As Object)
            ' The setter only looks up fields, so only field names such as totalTime, stageTime,
            ' graphTime and cycleThread can be assigned here.
            GetType(frmMain).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(main, value)
        End Set
    End Property

    Private Function CallPrivate(ByVal name As String, ByVal ParamArray args() As Object) As Object
        ' Runs on the calling thread; callers that touch controls wrap it in main.Invoke.
        Return GetType(frmMain).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(main, args)
    End Function

    Private Function OnScreen(Of T)(ByVal f As Func(Of T)) As T
        ' Runs f on the window's thread and hands its result back, so control properties can be
        ' read from the test thread.
        Return CType(main.Invoke(f), T)
    End Function

    ''' <summary>Starts the HMI's main window on its own thread, as Module1.Main does, with a short recipe.</summary>
    Private Sub Launch(ByVal machine As MachineType, Optional ByVal camera As Boolean = False)
        ' Stays empty while the window starts up; the teach path is set only after Shown has
        ' fired.
        [Global]("CurrentRecipeFile") = ""
        Dim cfg As New MIRENOConfigSettings
        cfg.Controller1Comm = Path.Combine(dir, "ctl1")
        cfg.Controller2Comm = Path.Combine(dir, "ctl2")
        cfg.MType = machine
        cfg.CameraAvailable = camera
        cfg.SavePlotPath = dir
        cfg.NestClearance = -0.5
        cfg.OpticsClearance = -0.4
        cfg.DefaultJogSpeed = 2
        [Global]("config") = cfg
        [Global]("myTrace") = New TextWriterTraceListener(log)
        ' The recipe type is created by reflection and filled through late binding, because r is
        ' typed as Object.
        Dim r As Object = Activator.CreateInstance(GetType(frmMain).Assembly.GetType("LanneLor.RecipeClass+Recipe"))
        r.PreheatTime = TimeSpan.FromSeconds(1)
        r.PreheatStartTemp = 30
        r.ReflowTemp = 40
        r.BoardHeaterPower = 40
        r.TeachTimeInterval = 0.5
        ' Stage targets go 45, 60, 75 for preheat, soak and reflow, each stage lasting 1 s at
        ' heater 300; the tick tests expect "45" and "300" on the labels.
        Dim target As Integer = 45
        For Each stage As Object In New Object() {r.PreheatData, r.SoakData, r.ReflowData}
            stage.Time = TimeSpan.FromSeconds(1)
            stage.HeaterTemp = 300
            stage.PartTargetTemp = target
            stage.AirFlow = 3
            target += 15
        Next
        ' Cooling lasts 2 s, which is why the stage test ticks cooling with 2 instead of 1.
        r.CoolingData.Time = TimeSpan.FromSeconds(2)
        r.NestZPos = -0.3 : r.NestPlaceZ = -0.35 : r.FocusZPos = -0.2 : r.BoardZPos = -0.8
        r.BoardPlaceZ = -0.9 : r.PreheatZPos = -0.7 : r.SoakZPos = -0.65 : r.ReflowZPos = -0.6
        [Global]("CurrentRecipe") = r

        ' Shown signals this event, so the test only invokes on the window once its message loop
        ' is running.
        Dim shown As New ManualResetEvent(False)
        Dim failure As String = ""
        ' Any exception from building or running the window is kept in failure and added to the
        ' assertion message if the window never shows.
        program = New Thread(Sub()
                                 Try
                                     main = New frmMain
                                     AddHandler main.Shown, Sub() shown.Set()
                                     Application.Run(main)
                                 Catch ex As Exception
                                     failure = ex.ToString()
                                 End Try
                             End Sub)
        ' WinForms needs a single-threaded apartment on the thread that runs its message loop and
        ' dialogs.
        program.SetApartmentState(ApartmentState.STA)
        program.Start()
        operatorThread = New Thread(AddressOf PlayOperator)
        ' A background thread, so a loop that is still polling cannot keep the test host alive.
        operatorThread.IsBackground = True
        operatorThread.Start()
        Assert.True(shown.WaitOne(20000), "the main window did not show " & failure)
        [Global]("CurrentRecipeFile") = Path.Combine(dir, "teach.rcp")
        ' Waits up to 5 s for a positive reading on thermocouple 1 before any cycle can be
        ' started.
        Assert.True(SpinUntil(Function() CType([Global]("wrd"), WRDCntl).Thermocouple(1) > 0, 5), "no thermocouple reading")

        ' Type A is homed first: InitCmd is clicked on the window thread, then the test waits up
        ' to 20 s for axis 1 to be homed and idle.
        If machine = MachineType.A Then
            main.Invoke(New MethodInvoker(AddressOf main.InitCmd.PerformClick))
            Dim tplc As TriPLC = CType([Global]("tplc"), TriPLC)
            Assert.True(SpinUntil(Function() tplc.IsAxisHomed(TriPLC.AxisNumber.Axis1) And Not tplc.IsAxisBusy(TriPLC.AxisNumber.Axis1), 20))
        End If
    End Sub

    Private Sub PlayOperator()
        Do Until closing
            Try
                ' Polls every 50 ms, acting on every open form in each pass.
                For Each f As Form In Application.OpenForms
                    ' The check runs on the dialog's own thread; if main.InvokeRequired is true
                    ' there, the dialog is on a different thread than the main window.
                    If f.Modal AndAlso CBool(f.Invoke(New Func(Of Boolean)(Function() main.InvokeRequired))) Then offScreen = True
                    If TypeOf f Is SaveTeachDialog Then
                        f.Invoke(New MethodInvoker(Sub()
                                                       CType(f, SaveTeachDialog).SavePlotData = True
                                                       ' Setting DialogResult on a modal form closes it, so
                                                       ' this both answers Yes and dismisses the dialog,
                                                       ' with plot saving turned on.
                                                       f.DialogResult = DialogResult.Yes
                                                   End Sub))
                    ElseIf TypeOf f Is CameraView Then
                        ' Only a visible camera view is clicked; the button is found by name
                        ' anywhere in its control tree, and the first match is used.
                        If f.Visible Then f.Invoke(New MethodInvoker(Sub() CType(f.Controls.Find(alignButton, True)(0), Button).PerformClick()))
                    ElseIf f.Modal Then
                        ' Mono's message box keeps its text in this field.
                        Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                        SyncLock prompts
                            ' Falls back to the form's caption when the form has no such field.
                            prompts.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                        End SyncLock
                        ' Any other modal form, such as a message box, is closed without an
                        ' answer.
                        f.Invoke(New MethodInvoker(AddressOf f.Close))
                    End If
                Next
            Catch ex As InvalidOperationException
            End Try
            Thread.Sleep(50)
        Loop
    End Sub

    Private Shared Function SpinUntil(ByVal condition As Func(Of Boolean), ByVal seconds As Integer) As Boolean
        ' Seconds become milliseconds; the result is False on timeout.
        Return SpinWait.SpinUntil(condition, seconds * 1000)
    End Function

    ''' <summary>What StartCmd_Click does once the key check has passed: the state it sets, then the cycle's thread.</summary>
    Private Sub StartBehindKeyCheck(ByVal cycle As String, ByVal teach As Boolean)
        ' Everything runs on the window thread, because it starts WinForms timers and changes
        ' controls.
        main.Invoke(New MethodInvoker(
            Sub()
                CallPrivate("ClearOldValueText")
                [Global]("CurrentStage") = -1
                [Global]("Running") = Not teach
                [Global]("Teaching") = teach
                ' TickInterval comes from the recipe, here 0.5 s, so ProcessTimer ticks every 500
                ' ms.
                [Global]("TickInterval") = CDbl([Global]("CurrentRecipe").TeachTimeInterval)
                If teach Then CallPrivate("ClearTeachData")
                CallPrivate("SetManualCmds", False)
                Member("ProcessTimer").Interval = CInt([Global]("TickInterval") * 1000)
                Member("totalTime") = TimeSpan.Zero
                Member("stageTime") = TimeSpan.Zero
                Member("graphTime") = 0L
                [Global]("ReflowDuration") = TimeSpan.Zero
                Member("stageTimer").Start()
                Member("ProcessTimer").Start()
                Member("graphTimer").Start()
                Member("StageLblAlignment").BackColor = Color.Yellow
                ' Binds the named private parameterless cycle method of main as a ThreadStart, so
                ' the cycle runs on its own thread and not on the window's.
                Dim run As ThreadStart = CType([Delegate].CreateDelegate(GetType(ThreadStart), main, GetType(frmMain).GetMethod(cycle, BindingFlags.Instance Or BindingFlags.NonPublic)), ThreadStart)
                ' Stored in frmMain's field so StopCmd and the tests reach the same thread.
                Member("cycleThread") = New Thread(run)
                Member("cycleThread").Start()
            End Sub))
    End Sub

    ''' <summary>Runs the cycle to its end; returns the highest and the last top heater reading.</summary>
    Private Function RunToEnd(ByVal cycle As String, ByVal teach As Boolean) As Integer()
        StartBehindKeyCheck(cycle, teach)
        Dim wrd As WRDCntl = CType([Global]("wrd"), WRDCntl)
        Dim hottest As Integer = 0
        Dim cycleThread As Thread = CType(Member("cycleThread"), Thread)
        ' Join(200) doubles as the sampling period: thermocouple 2 is read every 200 ms until the
        ' cycle thread ends, and the peak is kept.
        Do Until cycleThread.Join(200)
            hottest = Math.Max(hottest, wrd.Thermocouple(2))
        Loop
        ' Gives the window half a second after the thread ends before the end state is checked.
        Thread.Sleep(500)
        Assert.Equal("", log.ToString())
        Assert.False(offScreen, "a dialog ran off the main window's thread")
        Assert.False(CBool([Global]("Running")) Or CBool([Global]("Teaching")))
        Assert.True(OnScreen(Function() main.StartCmd.Enabled))
        ' A pale cooling label shows that the cycle reached and finished its last stage.
        Assert.Equal(Pale, OnScreen(Function() CType(Member("StageLblCooling"), Label).BackColor.ToArgb()))
        ' Returns the peak and the final reading; callers require a peak above 100 and an end
        ' reading below it.
        Return New Integer() {hottest, wrd.Thermocouple(2)}
    End Function

    <Fact>
    Public Sub InstallRunOnMachineTypeAPicksAlignsPlacesAndHeats()
        ' With the camera on, the cycle shows CameraView, and the operator thread presses
        ' AlignDoneBtn.
        Launch(MachineType.A, camera:=True)
        Dim temps() As Integer = RunToEnd("RunInstallation", False)
        Assert.True(temps(0) > 100 And temps(1) < temps(0), "top heater " & temps(0) & " then " & temps(1))
        Assert.Contains("Place part in nest.", prompts)
        Dim tplc As TriPLC = CType([Global]("tplc"), TriPLC)
        ' -0.6 is the recipe's ReflowZPos.
        Assert.Equal(-0.6, tplc.AxisPosition(TriPLC.AxisNumber.Axis1), 2)
        Assert.False(CType([Global]("wrd"), WRDCntl).Output(WRDCntl.Outputs.Vacuum))
    End Sub

    <Fact>
    Public Sub RemovalTeachOnMachineTypeARecordsStageTimesAndPlacesThePartInTheNest()
        Launch(MachineType.A)
        [Global]("CurrentRecipe").PartDetect = 1
        ' The board stage then outlasts a tick of stageTimer (1 s), which measures the time it records.
        [Global]("CurrentRecipe").PreheatStartTemp = 40
        Dim temps() As Integer = RunToEnd("RunRemoval", True)
        Assert.True(temps(0) > 100 And temps(1) < temps(0), "top heater " & temps(0) & " then " & temps(1))
        Assert.Contains("Waiting for part alignment...", prompts)
        Dim recipe As Object = [Global]("CurrentRecipe")
        Assert.True(recipe.PreheatTime > TimeSpan.Zero And recipe.ReflowData.Time > TimeSpan.Zero)
        Assert.True(File.Exists(Path.Combine(dir, "teach.rcp")) And File.Exists(Path.Combine(dir, "teach.obriren")))
        Dim tplc As TriPLC = CType([Global]("tplc"), TriPLC)
        ' -0.35 is the recipe's NestPlaceZ.
        Assert.Equal(-0.35, tplc.AxisPosition(TriPLC.AxisNumber.Axis1), 2)
        Assert.True(tplc.Output(TriPLC.Outputs.Nest))
    End Sub

    <Fact>
    Public Sub AlignCancelOnTheCameraViewStopsTheCycle()
        Launch(MachineType.A, camera:=True)
        ' The operator thread now presses Cancel instead of Align Done on the camera view.
        alignButton = "CancelBtn"
        StartBehindKeyCheck("RunRemoval", False)
        Assert.True(SpinUntil(Function() Not CBool([Global]("Running")), 20))
        Assert.True(CType(Member("cycleThread"), Thread).Join(2000))
        ' -0.2 is the recipe's FocusZPos.
        Assert.Equal(-0.2, CType([Global]("tplc"), TriPLC).AxisPosition(TriPLC.AxisNumber.Axis1), 2)
        Assert.Equal(0, CType([Global]("wrd"), WRDCntl).TopHeaterSetpoint)
        Assert.True(OnScreen(Function() main.StartCmd.Enabled))
    End Sub

    <Fact>
    Public Sub InstallTeachOnTheOtherMachineType()
        Launch(MachineType.M)
        Dim temps() As Integer = RunToEnd("RunInstallationHakko", True)
        Assert.True(temps(0) > 100 And temps(1) < temps(0), "top heater " & temps(0) & " then " & temps(1))
        Assert.Contains("Waiting for part placement...", prompts)
        Assert.True([Global]("CurrentRecipe").SoakData.Time > TimeSpan.Zero)
        Assert.True(File.Exists(Path.Combine(dir, "teach.obriren")))
    End Sub

    <Fact>
    Public Sub TeachRunsEndWhenTheRecipeOrThePlotCannotBeSaved()
        Launch(MachineType.M)
        ' The "missing" folder is never created, so saving the recipe fails and the cycle shows a
        ' prompt naming this path.
        Dim unsaved As String = Path.Combine(dir, "missing", "teach.rcp")
        [Global]("CurrentRecipeFile") = unsaved
        RunToEnd("RunRemovalHakko", True)
        Assert.Contains("Cannot create/save file " & unsaved & "!", prompts)
        ' Saving the plot data into a folder that is gone throws within the cycle, which then stops.
        [Global]("CurrentRecipeFile") = Path.Combine(dir, "teach.rcp")
        ' The folder is created and then deleted, so DataPath points at a folder that no longer
        ' exists.
        main.processPlot.DataPath = Directory.CreateDirectory(Path.Combine(dir, "plots")).FullName
        Directory.Delete(main.processPlot.DataPath)
        StartBehindKeyCheck("RunInstallationHakko", True)
        Assert.True(SpinUntil(Function() Not CBool([Global]("Teaching")), 30))
        Assert.True(OnScreen(Function() main.StartCmd.Enabled))
        Assert.Equal(0, CType([Global]("wrd"), WRDCntl).TopHeaterSetpoint)
    End Sub

    <Fact>
    Public Sub RemovalRunOnTheOtherMachineType()
        Launch(MachineType.M)
        Dim temps() As Integer = RunToEnd("RunRemovalHakko", False)
        Assert.True(temps(0) > 100 And temps(1) < temps(0), "top heater " & temps(0) & " then " & temps(1))
        Assert.Contains("Place part in nest.", prompts)
        Assert.NotEqual("", OnScreen(Function() CType(Member("lblTotalTimeElapsed"), Label).Text))
        Assert.NotEqual("", OnScreen(Function() CType(Member("lblTimeAboveReflow"), Label).Text))
    End Sub

    <Fact>
    Public Sub StopEndsTheCycleTurnsHeatAndAirOffAndGivesTheControlsBack()
        Launch(MachineType.M)
        ' A 60 s preheat keeps the cycle heating while Stop is clicked.
        [Global]("CurrentRecipe").PreheatData.Time = TimeSpan.FromSeconds(60)
        StartBehindKeyCheck("RunInstallationHakko", False)
        Dim wrd As WRDCntl = CType([Global]("wrd"), WRDCntl)
        ' 300 is the recipe's HeaterTemp, so the cycle has reached a heating stage.
        Assert.True(SpinUntil(Function() wrd.TopHeaterSetpoint = 300, 20))
        ' Invoke returns only after the click handler has run, and the checks that follow expect
        ' the cycle thread to be gone by then.
        main.Invoke(New MethodInvoker(AddressOf main.StopCmd.PerformClick))
        Assert.False(CType(Member("cycleThread"), Thread).IsAlive)
        Assert.Equal(0, wrd.TopHeaterSetpoint)
        Assert.Equal(0, wrd.BottomHeaterPower)
        Assert.False(wrd.Output(WRDCntl.Outputs.LowAir) Or wrd.Output(WRDCntl.Outputs.MedAir))
        Assert.False(CBool([Global]("Running")))
        Assert.Equal(Color.Transparent, OnScreen(Function() CType(Member("StageLblPreheat"), Label).BackColor))
        Assert.True(OnScreen(Function() main.StartCmd.Enabled))
    End Sub

    ''' <summary>One ProcessTimer tick on the screen thread, after stageTime is set.</summary>
    Private Function Tick(ByVal seconds As Double) As Integer
        ' Calls ProcessTimer_Tick directly with a chosen stageTime, so each tick is deterministic;
        ' the result is CurrentStage after the tick.
        main.Invoke(New MethodInvoker(Sub()
                                          Member("stageTime") = TimeSpan.FromSeconds(seconds)
                                          CallPrivate("ProcessTimer_Tick", main, EventArgs.Empty)
                                      End Sub))
        Return CInt([Global]("CurrentStage"))
    End Function

    <Fact>
    Public Sub RunStagesEndOnTheRecipeTimes()
        Launch(MachineType.M)
        ' An AutoResetEvent: WaitOne(0) takes the signal, so each stage checks that none is
        ' pending, then that exactly one came.
        Dim stageDone As AutoResetEvent = CType(Member("stageDoneEvent"), AutoResetEvent)
        Dim labels() As String = {"StageLblBoardPreheat", "StageLblPreheat", "StageLblSoak", "StageLblReflow", "StageLblCooling"}
        [Global]("CurrentStage") = 0
        For stage As Integer = 0 To 4
            ' At 0.5 s no stage has reached its time (1 s, or 2 s for cooling), so the stage
            ' stays.
            Assert.Equal(stage, Tick(0.5))
            Assert.False(stageDone.WaitOne(0))
            ' At the stage's own time it advances; after cooling it becomes -1.
            Assert.Equal(If(stage = 4, -1, stage + 1), Tick(If(stage = 4, 2, 1)))
            Assert.True(stageDone.WaitOne(0))
            Dim finished As String = labels(stage)
            Assert.Equal(Pale, OnScreen(Function() CType(Member(finished), Label).BackColor.ToArgb()))
            If stage < 4 Then
                Dim nextStage As String = labels(stage + 1)
                Assert.Equal(Color.Yellow, OnScreen(Function() CType(Member(nextStage), Label).BackColor))
            End If
        Next
        ' 4 s is the four 1 s stages before cooling; the 2 s of cooling is not counted.
        Assert.Equal(TimeSpan.FromSeconds(4), CType(Member("totalTime"), TimeSpan))
    End Sub

    <Fact>
    Public Sub BoardStageEndsOnTheBoardThermocoupleWhenAlwaysUsed()
        Launch(MachineType.M)
        [Global]("CurrentRecipe").PreheatStartTemp = 20
        [Global]("CurrentStage") = 0
        ' At stageTime 0 the board stage stays even though the start temperature is 20.
        Assert.Equal(0, Tick(0))
        [Global]("CurrentRecipe").AlwaysUseBoardTC = True
        ' With AlwaysUseBoardTC the board stage ends at stageTime 0, so the move here comes from
        ' the temperature check and not from the time.
        Assert.Equal(1, Tick(0))
        Assert.Equal("45", OnScreen(Function() CType(Member("lblPartTargetTemp"), Label).Text))
        Assert.Equal("300", OnScreen(Function() CType(Member("lblTopHeaterSP"), Label).Text))
    End Sub

    <Fact>
    Public Sub TeachStagesEndOnTheirTargetsAndRecordTheirTimes()
        Launch(MachineType.M)
        [Global]("Teaching") = True
        Dim recipe As Object = [Global]("CurrentRecipe")
        [Global]("CurrentStage") = 0
        ' While teaching, 9 s is far past the 1 s board time, yet the stage holds while
        ' PreheatStartTemp is 30.
        Assert.Equal(0, Tick(9))
        recipe.PreheatStartTemp = 20
        ' With the start temperature at 20, the board stage ends at 3 s, and 3 s is recorded as
        ' PreheatTime.
        Assert.Equal(1, Tick(3))
        ' Preheat holds at 4 s while its part target is still 45.
        Assert.Equal(1, Tick(4))
        ' Targets of 20 let each later stage end on its next tick, so 5, 6 and 7 s are recorded.
        recipe.PreheatData.PartTargetTemp = 20
        recipe.SoakData.PartTargetTemp = 20
        recipe.ReflowData.PartTargetTemp = 20
        Assert.Equal(2, Tick(5))
        Assert.Equal(3, Tick(6))
        Assert.Equal(4, Tick(7))
        Assert.Equal(New Integer() {3, 5, 6, 7}, New Integer() {recipe.PreheatTime.Seconds, recipe.PreheatData.Time.Seconds, recipe.SoakData.Time.Seconds, recipe.ReflowData.Time.Seconds})
        ' 21 s is 3 + 5 + 6 + 7, the recorded times of the four stages that ended.
        Assert.Equal(TimeSpan.FromSeconds(21), CType(Member("totalTime"), TimeSpan))
        Assert.Equal("", log.ToString())
    End Sub
End Class
