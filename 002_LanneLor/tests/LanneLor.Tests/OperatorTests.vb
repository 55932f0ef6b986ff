Imports System.IO
Imports System.Reflection
Imports System.Security.Cryptography
Imports System.Text
Imports System.Threading

''' <summary>
''' The operator's jobs, each from its own screen, on the HMI running against the controller
''' stand-ins (stubs/devices). The main window runs on its own thread as Module1.Main runs it; a
''' second thread plays the operator in the dialogs: message boxes are answered Yes (their texts
''' are kept in said), any other dialog gets the next queued answer.
''' </summary>
<CollectionDefinition("Operator", DisableParallelization:=True), Collection("Operator")>
Public Class OperatorTests
    Implements IDisposable

    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "operatortests-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly said As New List(Of String)
    Private ReadOnly answers As New Queue(Of Action(Of Form))
    Private main As frmMain
    Private program As Thread
    Private closing, answering As Boolean

    Public Sub New()
        Devices("start.sh")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        closing = True
        If main IsNot Nothing AndAlso Not main.IsDisposed Then main.Invoke(New MethodInvoker(AddressOf main.Close))
        If program IsNot Nothing Then program.Join(10000)
        Devices("stop.sh")
    End Sub

    Private Sub Devices(ByVal script As String)
        Dim info As New ProcessStartInfo("/bin/sh", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "devices", script) & """ """ & dir & """")
        info.UseShellExecute = False
        Dim p As Process = Process.Start(info)
        Assert.True(p.WaitForExit(10000) AndAlso p.ExitCode = 0, script & " failed")
    End Sub

    Private Shared Function Hash(ByVal password As String) As String
        Return Convert.ToBase64String(MD5.Create().ComputeHash(Encoding.Unicode.GetBytes(password)))
    End Function

    ''' <summary>Starts the main window as Module1.Main does, on a config pointing at the stand-ins.</summary>
    Private Sub Launch(Optional ByVal machine As MachineType = MachineType.A, Optional ByVal spareTC As Boolean = True)
        Dim cfg As New MIRENOConfigSettings
        cfg.Controller1Comm = Path.Combine(dir, "ctl1")
        cfg.Controller2Comm = Path.Combine(dir, "ctl2")
        cfg.RecipePath = dir : cfg.SavePlotPath = dir : cfg.CaptureImagePath = dir
        cfg.MType = machine
        cfg.SpareTC = spareTC
        cfg.NestClearance = -0.5
        cfg.OpticsClearance = -0.4
        cfg.DefaultJogSpeed = 2
        config = cfg
        myTrace = New TextWriterTraceListener(New StringWriter)
        speedNotifier = New SpeedChangeNotifier
        CurrentRecipe = New RecipeClass.Recipe
        CurrentRecipeFile = ""
        Dim shown As New ManualResetEvent(False)
        program = New Thread(Sub()
                                 main = New frmMain
                                 AddHandler main.Shown, Sub() shown.Set()
                                 Application.Run(main)
                             End Sub)
        program.SetApartmentState(ApartmentState.STA)
        program.Start()
        Dim operatorThread As New Thread(AddressOf PlayOperator)
        operatorThread.IsBackground = True
        operatorThread.Start()
        Assert.True(shown.WaitOne(20000), "the main window did not show")
        Assert.Contains("The software protection key was not detected. You cannot start cycles without a software protection key.", said)
        said.Clear()
    End Sub

    Private Sub PlayOperator()
        Do Until closing
            Try
                For Each f As Form In Application.OpenForms
                    If f.Modal AndAlso f.Visible AndAlso f.DialogResult = DialogResult.None Then Answer(f)
                Next
            Catch ex As InvalidOperationException
            End Try
            Thread.Sleep(50)
        Loop
    End Sub

    Private Sub Answer(ByVal f As Form)
        ' Mono's message box keeps its text in this field.
        Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        If text IsNot Nothing Then
            SyncLock said
                said.Add(CStr(text.GetValue(f)))
            End SyncLock
            f.Invoke(New MethodInvoker(Sub() f.DialogResult = DialogResult.Yes))
        ElseIf Not answering AndAlso answers.Count > 0 Then
            answering = True
            Dim reply As Action(Of Form) = answers.Dequeue()
            f.BeginInvoke(New MethodInvoker(Sub()
                                                reply(f)
                                                answering = False
                                            End Sub))
        End If
    End Sub

    ''' <summary>Types the password into EnterPassword and presses OK.</summary>
    Private Sub Typed(ByVal password As String)
        answers.Enqueue(Sub(f)
                            CType(f, EnterPassword).txtPassword.Text = password
                            CType(f, EnterPassword).btnOk.PerformClick()
                        End Sub)
    End Sub

    ''' <summary>Types the file into the next file dialog and presses its Open or Save button (Cancel for "").</summary>
    Private Sub Chosen(ByVal file As String)
        answers.Enqueue(Sub(f)
                            Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
                            Dim dialog As Object = f.GetType().GetField("owner", flags).GetValue(f)
                            Dim part = Function(name As String) CType(GetType(FileDialog).GetField(name, flags).GetValue(dialog), Control)
                            part("fileNameComboBox").Text = file
                            CType(part(If(file = "", "cancelButton", "openSaveButton")), Button).PerformClick()
                        End Sub)
    End Sub

    Private Sub OnScreen(ByVal action As Action)
        main.Invoke(action)
    End Sub

    Private Function OnScreen(Of T)(ByVal f As Func(Of T)) As T
        Return CType(main.Invoke(f), T)
    End Function

    ''' <summary>A click as the control gets it from the mouse.</summary>
    Private Sub Click(ByVal c As Control)
        OnScreen(Sub() GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, New Object() {EventArgs.Empty}))
    End Sub

    ''' <summary>A form's private handler, run on the screen's thread.</summary>
    Private Sub Handle(ByVal form As Form, ByVal handler As String, ByVal e As EventArgs)
        OnScreen(Sub() form.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, New Object() {form, e}))
    End Sub

    Private Sub Enter(ByVal form As Form, ByVal box As TextBox, ByVal text As String)
        OnScreen(Sub() box.Text = text)
        Handle(form, box.Name & "_Validating", New System.ComponentModel.CancelEventArgs)
    End Sub

    Private Shared Function Until(ByVal condition As Func(Of Boolean)) As Boolean
        Return SpinWait.SpinUntil(condition, 20000)
    End Function

    Private Sub Home()
        main.InitCmd.Invoke(New MethodInvoker(AddressOf main.InitCmd.PerformClick))
        Assert.False(OnScreen(Function() main.btnMoveTo.Enabled))
        Assert.True(Until(Function() tplc.IsAxisHomed(TriPLC.AxisNumber.Axis1) AndAlso Not tplc.IsAxisBusy(TriPLC.AxisNumber.Axis1)))
        Assert.True(Until(Function() OnScreen(Function() main.btnMoveTo.Enabled)))
    End Sub

    Private Sub MoveTo(ByVal position As Single)
        OnScreen(Sub() main.txtMoveTo.Text = position.ToString())
        Click(main.btnMoveTo)
        Assert.True(Until(Function() Math.Abs(tplc.AxisPosition(TriPLC.AxisNumber.Axis1) - position) < 0.002 AndAlso Not tplc.IsAxisBusy(TriPLC.AxisNumber.Axis1)))
    End Sub

    <Fact>
    Public Sub PasswordsGuardManualActionsOptionsAndRecipeEditing()
        Launch()
        config.ManualCtlPwd = Hash("hands")
        config.OptionsPwd = Hash("opts")
        Typed("wrong")
        Click(main.ManualActionsCmd)
        Assert.Equal({"The password entered is incorrect."}, said.ToArray())
        Assert.False(OnScreen(Function() main.pnlManualControl.Visible))
        Typed("hands")
        Click(main.ManualActionsCmd)
        Assert.True(OnScreen(Function() main.pnlManualControl.Visible))
        Typed("opts")
        OnScreen(Sub() main.mnuViewOptions.PerformClick())
        Assert.True(OnScreen(Function() Application.OpenForms.OfType(Of Configuration).Any()))
        Click(main.ChgEditCmd)
        Assert.True(OnScreen(Function() Application.OpenForms.OfType(Of XSysRecipe).Any()))
        Assert.Single(said)
    End Sub

    <Fact>
    Public Sub ChangePasswordChecksTheOldOneTakesTheNewTwiceAndRemovesIt()
        Launch()
        Dim options As Configuration = OnScreen(Function() New Configuration With {.Owner = main})
        OnScreen(Sub() options.Show())
        Dim fill = Function(old As String, pwd As String, verify As String, button As String) New Action(Of Form)(
            Sub(f)
                Dim d As ChangePassword = CType(f, ChangePassword)
                d.txtOldPassword.Text = old : d.txtNewPassword.Text = pwd : d.txtVerifyNewPassword.Text = verify
                If button = "OK" Then d.btnOK.PerformClick() Else d.btnRemovePassword.PerformClick()
            End Sub)
        answers.Enqueue(fill("nopassword", "s3cret", "s3cret", "OK"))
        Click(options.btnChangeManualPassword)
        Assert.Equal(Hash("s3cret"), config.ManualCtlPwd)
        answers.Enqueue(fill("wrong", "x", "x", "OK"))
        answers.Enqueue(fill("s3cret", "x", "y", "OK"))
        answers.Enqueue(fill("s3cret", "", "", "Remove"))
        Click(options.btnChangeManualPassword)
        Assert.Equal({"Old Password incorrect!", "New password mismatch!"}, said.ToArray())
        Assert.Equal(Hash("nopassword"), config.ManualCtlPwd)
    End Sub

    <Fact>
    Public Sub OptionsShowValidateTakeTheHomedZAndSaveOnOkOnly()
        Launch()
        Dim options As Configuration = OnScreen(Function() New Configuration With {.Owner = main})
        OnScreen(Sub() options.Show())
        Assert.Equal("1.000", options.FullSpeedTxt.Text)
        Assert.Equal("-0.500", options.NestClearanceTxt.Text)
        Assert.Equal("3", options.Controller2Version.Text)
        Assert.NotEqual("", options.HMIVersion.Text)
        Enter(options, options.SlowSpeedTxt, "fast")
        Assert.Equal(0.25!, config.SlowSpeed)
        Click(options.NestClearanceSetBtn)
        Assert.Equal({"Invalid entry", "The Z-axis must be homed before proceeding."}, said.ToArray())
        Home()
        MoveTo(-0.75!)
        Click(options.NestClearanceSetBtn)
        Assert.Equal("-0.750", options.NestClearanceTxt.Text)
        Enter(options, options.SeekSpeedTxt, "0.2")
        Click(options.OkBtn)
        Dim saved As MIRENOConfigSettings = MIRENOConfigSettings.Load(CONFIG_FILE)
        Assert.Equal(-0.75!, saved.NestClearance)
        Assert.Equal(0.2!, saved.SeekSpeed)

        options = OnScreen(Function() New Configuration With {.Owner = main})
        OnScreen(Sub() options.Show())
        Dim before As String = File.ReadAllText(CONFIG_FILE)
        Enter(options, options.SeekSpeedTxt, "0.3")
        Click(options.CancelBtn)
        Assert.False(OnScreen(Function() options.Visible))
        Assert.Equal(before, File.ReadAllText(CONFIG_FILE))
    End Sub

    <Fact>
    Public Sub OptionsBackUpAndRestoreTheConfigurationFile()
        Launch()
        Dim options As Configuration = OnScreen(Function() New Configuration With {.Owner = main})
        OnScreen(Sub() options.Show())
        config.FullSpeed = 1.5!
        Dim backup As String = Path.Combine(dir, "backup.config")
        Chosen(backup)
        Click(options.btnBackup)
        Assert.Equal(1.5!, MIRENOConfigSettings.Load(backup).FullSpeed)
        config.FullSpeed = 1.0!
        Chosen(backup)
        Click(options.btnRestore)
        Assert.Equal(1.5!, config.FullSpeed)
        Assert.Equal(1.5!, MIRENOConfigSettings.Load(CONFIG_FILE).FullSpeed)
        Assert.Equal("You must restart the software before these settings will take effect.", said.Last())
    End Sub
End Class
