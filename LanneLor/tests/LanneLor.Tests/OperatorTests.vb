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

    ''' <summary>
    ''' Each test instance gets its own temp folder, named with a 32-digit GUID, so instances never
    ''' share recipe, plot, image or device files; Dispose deletes the folder recursively.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "operatortests-" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Texts of the message boxes the operator thread has answered, in the order they appeared.
    ''' Launch clears the list after the expected startup box, so each test asserts only on the
    ''' boxes its own actions raised.
    ''' </summary>
    Private ReadOnly said As New List(Of String)
    ''' <summary>
    ''' Replies for modal dialogs that are not message boxes, used first in, first out, one per
    ''' dialog appearance. A reply must be queued before the click that opens its dialog, because
    ''' that click blocks in Invoke until the dialog closes.
    ''' </summary>
    Private ReadOnly answers As New Queue(Of Action(Of Form))
    Private main As frmMain
    Private program As Thread
    ''' <summary>
    ''' closing ends the PlayOperator loop. answering is True from the moment a queued reply is
    ''' posted to a dialog until it has run, so the 50 ms polls in between don't hand that dialog a
    ''' second reply.
    ''' </summary>
    Private closing, answering As Boolean
    ''' <summary>The dialog just answered, until it is gone (a file dialog's form comes back for the next use).</summary>
    Private closed As Form

    ''' <summary>
    ''' Devices is called with start.sh and this folder before any window starts, and with stop.sh
    ''' in Dispose before the folder is deleted.
    ''' </summary>
    Public Sub New()
        Devices("start.sh", dir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' closing is set first so the operator thread stops polling. The main window belongs to
        ' the program thread, so Close is sent through Invoke, and the Join waits up to 10 seconds
        ' for Application.Run to return.
        closing = True
        If main IsNot Nothing AndAlso Not main.IsDisposed Then main.Invoke(New MethodInvoker(AddressOf main.Close))
        If program IsNot Nothing Then program.Join(10000)
        ' The folder goes only after stop.sh has run, because the Launch config points both
        ' controller connections at files inside it.
        Devices("stop.sh", dir)
        Directory.Delete(dir, True)
        ' Closing the main window saved the configuration beside the test host.
        File.Delete(CONFIG_FILE)
    End Sub

    ''' <summary>
    ''' MD5 of the password's UTF-16 bytes, written as Base64, which is the form the tests compare
    ''' with config.ManualCtlPwd. The 16-byte digest always becomes 24 characters ending in "==" (16
    ''' = 5×3 + 1).
    ''' </summary>
    Private Shared Function Hash(ByVal password As String) As String
        Return Convert.ToBase64String(MD5.Create().ComputeHash(Encoding.Unicode.GetBytes(password)))
    End Function

    ''' <summary>Starts the main window as Module1.Main does, on a config pointing at the stand-ins.</summary>
    Private Sub Launch(Optional ByVal machine As MachineType = MachineType.A, Optional ByVal spareTC As Boolean = True)
        ' The clearances are negative heights: a nest clearance of -0.5 and an optics clearance of
        ' -0.4. Later tests rely on these numbers, for example a focus of -0.9 is refused because
        ' it is below -0.4, and a move to -0.8 is below the nest clearance.
        Dim cfg As New MIRENOConfigSettings
        cfg.Controller1Comm = Path.Combine(dir, "ctl1")
        cfg.Controller2Comm = Path.Combine(dir, "ctl2")
        cfg.RecipePath = dir : cfg.SavePlotPath = dir : cfg.CaptureImagePath = dir
        cfg.MType = machine
        cfg.SpareTC = spareTC
        cfg.NestClearance = -0.5
        cfg.OpticsClearance = -0.4
        cfg.DefaultJogSpeed = 2
        ' All of these globals are set before the program thread builds frmMain, so the window
        ' starts from this config, a fresh recipe and no recipe file.
        config = cfg
        myTrace = New TextWriterTraceListener(New StringWriter)
        speedNotifier = New SpeedChangeNotifier
        CurrentRecipe = New RecipeClass.Recipe
        CurrentRecipeFile = ""
        Dim shown As New ManualResetEvent(False)
        ' frmMain is created on the program thread, so its handle and every control belong to that
        ' thread. The test thread then reaches them only through Invoke (OnScreen).
        program = New Thread(Sub()
                                 main = New frmMain
                                 AddHandler main.Shown, Sub() shown.Set()
                                 Application.Run(main)
                             End Sub)
        ' Windows Forms, and the file dialogs in particular, need a single-threaded apartment, and
        ' the apartment can only be set before Start.
        program.SetApartmentState(ApartmentState.STA)
        program.Start()
        ' The operator thread is a background thread so it never keeps the process alive. It
        ' starts before the wait because the protection-key message box comes up during startup,
        ' and the assert after the wait expects that box to be answered and recorded already.
        Dim operatorThread As New Thread(AddressOf PlayOperator)
        operatorThread.IsBackground = True
        operatorThread.Start()
        Assert.True(shown.WaitOne(20000), "the main window did not show")
        Assert.Contains("The software protection key was not detected. You cannot start cycles without a software protection key.", said)
        said.Clear()
    End Sub

    ''' <summary>
    ''' The operator thread polls every 50 ms and answers each visible modal form except the one it
    ''' has just closed. The InvalidOperationException catch covers Application.OpenForms changing
    ''' while it is being enumerated from this thread.
    ''' </summary>
    Private Sub PlayOperator()
        Do Until closing
            Try
                ' closed is cleared only once that form is hidden, so a dialog whose close is
                ' still pending isn't answered twice.
                If closed IsNot Nothing AndAlso Not closed.Visible Then closed = Nothing
                For Each f As Form In Application.OpenForms
                    ' Only forms shown with ShowDialog are Modal. The main window and a
                    ' Configuration opened with Show are never touched here.
                    If f.Modal AndAlso f.Visible AndAlso f IsNot closed Then Answer(f)
                Next
            Catch ex As InvalidOperationException
            End Try
            Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>
    ''' A form counts as a message box only if it has the private msgbox_text field. Every message
    ''' box is answered Yes, so prompts such as "Create blank recipe?" always go ahead.
    ''' </summary>
    Private Sub Answer(ByVal f As Form)
        ' Mono's message box keeps its text in this field.
        Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        If text IsNot Nothing Then
            SyncLock said
                said.Add(CStr(text.GetValue(f)))
            End SyncLock
            ' closed is set before the reply so the next poll doesn't record the same box again.
            ' Setting DialogResult on a modal form ends its ShowDialog.
            closed = f
            f.Invoke(New MethodInvoker(Sub() f.DialogResult = DialogResult.Yes))
        ElseIf Not answering AndAlso answers.Count > 0 Then
            answering = True
            Dim reply As Action(Of Form) = answers.Dequeue()
            ' BeginInvoke is used rather than Invoke because the reply clicks a button that may
            ' open a nested message box and block. With Invoke this thread would wait on that
            ' click and never answer the nested box.
            f.BeginInvoke(New MethodInvoker(Sub()
                                                reply(f)
                                                ' closed is set only if the reply closed the dialog.
                                                ' For example, ChangePassword stays open after a
                                                ' wrong old password, and the next queued reply goes
                                                ' to that same dialog.
                                                If f.DialogResult <> DialogResult.None Then closed = f
                                                answering = False
                                            End Sub))
        End If
    End Sub

    ''' <summary>Types the password into EnterPassword and presses OK.</summary>
    Private Sub Typed(ByVal password As String)
        ' The next non-message modal dialog must be an EnterPassword, or the cast fails.
        answers.Enqueue(Sub(f)
                            CType(f, EnterPassword).txtPassword.Text = password
                            CType(f, EnterPassword).btnOk.PerformClick()
                        End Sub)
    End Sub

    ''' <summary>Types the file into the next file dialog and presses its Open or Save button (Cancel for "").</summary>
    Private Sub Chosen(ByVal file As String)
        ' The dialog form holds its FileDialog in a private owner field, and the filename box and
        ' buttons are private FileDialog fields found by name. An empty file presses Cancel;
        ' anything else presses Open or Save.
        answers.Enqueue(Sub(f)
                            Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
                            Dim dialog As Object = f.GetType().GetField("owner", flags).GetValue(f)
                            Dim part = Function(name As String) CType(GetType(FileDialog).GetField(name, flags).GetValue(dialog), Control)
                            part("fileNameComboBox").Text = file
                            CType(part(If(file = "", "cancelButton", "openSaveButton")), Button).PerformClick()
                        End Sub)
    End Sub

    ''' <summary>
    ''' Runs the action on the main window's thread and blocks until it finishes; an exception from
    ''' the action surfaces on the calling thread.
    ''' </summary>
    Private Sub OnScreen(ByVal action As Action)
        main.Invoke(action)
    End Sub

    Private Function OnScreen(Of T)(ByVal f As Func(Of T)) As T
        Return CType(main.Invoke(f), T)
    End Function

    ''' <summary>A click as the control gets it from the mouse.</summary>
    Private Sub Click(ByVal c As Control)
        ' Calls the protected OnClick, so any control can be clicked, not just buttons and menus.
        ' A check box with AutoCheck toggles Checked this way, which the chkPart and chkNest steps
        ' rely on.
        OnScreen(Sub() GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, New Object() {EventArgs.Empty}))
    End Sub

    ''' <summary>A form's private handler, run on the screen's thread.</summary>
    Private Sub Handle(ByVal form As Form, ByVal handler As String, ByVal e As EventArgs)
        ' The form itself is passed as sender, so the handler must not depend on which control
        ' sent the event.
        OnScreen(Sub() form.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, New Object() {form, e}))
    End Sub

    ''' <summary>
    ''' Setting Text does not raise Validating, so the handler is called by the naming rule
    ''' "&lt;box&gt;_Validating". A box without such a handler makes the call fail.
    ''' </summary>
    Private Sub Enter(ByVal form As Form, ByVal box As TextBox, ByVal text As String)
        OnScreen(Sub() box.Text = text)
        Handle(form, box.Name & "_Validating", New System.ComponentModel.CancelEventArgs)
    End Sub

    ''' <summary>
    ''' Returns False after 20 seconds instead of hanging, so the Assert.True around it fails the
    ''' test.
    ''' </summary>
    Private Shared Function Until(ByVal condition As Func(Of Boolean)) As Boolean
        Return SpinWait.SpinUntil(condition, 20000)
    End Function

    Private Sub Home()
        ' Right after the click btnMoveTo must be disabled. It has to be enabled again once axis 1
        ' reports that it is homed and not busy.
        main.InitCmd.Invoke(New MethodInvoker(AddressOf main.InitCmd.PerformClick))
        Assert.False(OnScreen(Function() main.btnMoveTo.Enabled))
        Assert.True(Until(Function() tplc.IsAxisHomed(TriPLC.AxisNumber.Axis1) AndAlso Not tplc.IsAxisBusy(TriPLC.AxisNumber.Axis1)))
        Assert.True(Until(Function() OnScreen(Function() main.btnMoveTo.Enabled)))
    End Sub

    Private Sub MoveTo(ByVal position As Single)
        OnScreen(Sub() main.txtMoveTo.Text = position.ToString())
        Click(main.btnMoveTo)
        ' The position counts as reached when it is within 0.0001 of the target and the axis is
        ' idle.
        Assert.True(Until(Function() Math.Abs(tplc.AxisPosition(TriPLC.AxisNumber.Axis1) - position) < 0.0001 AndAlso Not tplc.IsAxisBusy(TriPLC.AxisNumber.Axis1)))
    End Sub

    <Fact>
    Public Sub PasswordsGuardManualActionsOptionsAndRecipeEditing()
        Launch()
        ' The passwords are set after Launch as hashes. The wrong one gives exactly one message
        ' box and keeps the manual panel hidden, and the later steps add no box, as Assert.Single
        ' checks at the end.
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
        Assert.True(OnScreen(Function() Application.OpenForms.OfType(Of Configuration).Any(Function(f) f.Owner Is main)))
        Click(main.ChgEditCmd)
        Assert.True(OnScreen(Function() Application.OpenForms.OfType(Of XSysRecipe).Any(Function(f) f.Owner Is main)))
        Assert.Single(said)
    End Sub

    <Fact>
    Public Sub ChangePasswordChecksTheOldOneTakesTheNewTwiceAndRemovesIt()
        Launch()
        ' The window is opened with Show, not ShowDialog, so clicks on its buttons don't block on
        ' it.
        Dim options As Configuration = OnScreen(Function() New Configuration With {.Owner = main})
        OnScreen(Sub() options.Show())
        Dim fill = Function(old As String, pwd As String, verify As String, button As String) New Action(Of Form)(
            Sub(f)
                Dim d As ChangePassword = CType(f, ChangePassword)
                d.txtOldPassword.Text = old : d.txtNewPassword.Text = pwd : d.txtVerifyNewPassword.Text = verify
                If button = "OK" Then d.btnOK.PerformClick() Else d.btnRemovePassword.PerformClick()
            End Sub)
        ' The old password "nopassword" is accepted at first, and Remove later sets the hash of
        ' "nopassword" again.
        answers.Enqueue(fill("nopassword", "s3cret", "s3cret", "OK"))
        Click(options.btnChangeManualPassword)
        Assert.Equal(Hash("s3cret"), config.ManualCtlPwd)
        ' All three replies go to one dialog opened by one click: a wrong old password and then
        ' mismatched new ones each raise a message box and keep the dialog open, and the third
        ' reply removes the password and closes it.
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
        ' Values are shown with three decimals, so the -0.5 nest clearance from Launch reads
        ' "-0.500".
        Assert.Equal("1.000", options.FullSpeedTxt.Text)
        Assert.Equal("-0.500", options.NestClearanceTxt.Text)
        Assert.Equal("3", options.Controller2Version.Text)
        Assert.NotEqual("", options.HMIVersion.Text)
        ' "fast" fails validation, so SlowSpeed keeps 0.25 and "Invalid entry" is recorded. The
        ' Set button is then refused because Z is not homed.
        Enter(options, options.SlowSpeedTxt, "fast")
        Assert.Equal(0.25!, config.SlowSpeed)
        Click(options.NestClearanceSetBtn)
        Assert.Equal({"Invalid entry", "The Z-axis must be homed before proceeding."}, said.ToArray())
        Home()
        MoveTo(-0.75!)
        ' Once Z is homed and at -0.75, the Set button copies the current position, shown as
        ' "-0.750".
        Click(options.NestClearanceSetBtn)
        Assert.Equal("-0.750", options.NestClearanceTxt.Text)
        Enter(options, options.SeekSpeedTxt, "0.2")
        Click(options.OkBtn)
        ' OK writes CONFIG_FILE. Below, Cancel closes the window and leaves the file byte for byte
        ' as it was.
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
        ' Backup writes the current settings, FullSpeed 1.5, to the chosen file. Restoring from an
        ' unreadable file keeps the settings in memory and says so.
        Chosen(backup)
        Click(options.btnBackup)
        Assert.Equal(1.5!, MIRENOConfigSettings.Load(backup).FullSpeed)
        config.FullSpeed = 1.0!
        Dim broken As String = Path.Combine(dir, "broken.config")
        File.WriteAllText(broken, "not a configuration")
        Chosen(broken)
        Click(options.btnRestore)
        Assert.Equal(1.0!, config.FullSpeed)
        Assert.Equal("Unable to restore the configuration from " & broken & ".", said.Last())
        ' A good restore changes config and CONFIG_FILE together and asks for a restart.
        Chosen(backup)
        Click(options.btnRestore)
        Assert.Equal(1.5!, config.FullSpeed)
        Assert.Equal(1.5!, MIRENOConfigSettings.Load(CONFIG_FILE).FullSpeed)
        Assert.Equal("You must restart the software before these settings will take effect.", said.Last())
        Click(options.OkBtn)
        ' File > Exit saves the configuration again, after the dialog's boxes have written theirs.
        OnScreen(Sub() main.Close())
        Assert.Equal(1.5!, MIRENOConfigSettings.Load(CONFIG_FILE).FullSpeed)
    End Sub

    <Fact>
    Public Sub RecipeFilesSaveAsOpenAndSaveOnTheMainWindowOlderOnesToo()
        Launch()
        CurrentRecipe.Description = {"Board 7", "rev B"}
        CurrentRecipe.AlwaysUseBoardTC = True
        CurrentRecipe.SoakData.Time = TimeSpan.FromSeconds(75)
        Dim missing As String = Path.Combine(dir, "missing", "board7.rcp")
        ' A folder that doesn't exist makes Save As fail with a message. Once it succeeds,
        ' FileNameTxt shows the name without its extension.
        Chosen(missing)
        OnScreen(Sub() main.mnuFileSaveAs.PerformClick())
        Assert.Equal({"Could not save " & missing & "!"}, said.ToArray())
        said.Clear()
        Dim saved As String = Path.Combine(dir, "board7.rcp")
        Chosen(saved)
        OnScreen(Sub() main.mnuFileSaveAs.PerformClick())
        Assert.Equal("board7", OnScreen(Function() main.FileNameTxt.Text))
        ' An older recipe: minor version 3 without Always_Monitor_Board_TC, under the old assembly name.
        Dim older As String = Path.Combine(dir, "older.rcp")
        ' The text edits turn version 4 into 3 and swap the assembly name in the serialized type
        ' path, and the regex drops the board-TC element.
        Dim text As String = File.ReadAllText(saved).Replace("<Minor_Recipe_Version>4<", "<Minor_Recipe_Version>3<").Replace("/LanneLor/HMI""", "/LanneLor/LanneLor""")
        File.WriteAllText(older, RegularExpressions.Regex.Replace(text, "<Always_Monitor_Board_TC>\w+</Always_Monitor_Board_TC>", ""))
        Chosen(older)
        OnScreen(Sub() main.mnuFileOpen.PerformClick())
        Assert.Equal("older", OnScreen(Function() main.FileNameTxt.Text))
        Assert.Equal({"Board 7", "rev B"}, OnScreen(Function() main.RecipeDescTxt.Lines))
        Assert.Equal(TimeSpan.FromSeconds(75), CurrentRecipe.SoakData.Time)
        ' With the element missing, AlwaysUseBoardTC reads as False, and Save then writes the
        ' element with false. said stays empty throughout.
        Assert.False(CurrentRecipe.AlwaysUseBoardTC)
        OnScreen(Sub() main.mnuFileSave.PerformClick())
        Assert.Contains("<Always_Monitor_Board_TC>false</Always_Monitor_Board_TC>", File.ReadAllText(older))
        Assert.Empty(said)
    End Sub

    <Fact>
    Public Sub TheRecipeBinderTakesOnlyRecipeTypes()
        ' Old type names are mapped onto RecipeClass types; a type outside the recipe types, such
        ' as System.IO.FileInfo, throws SerializationException.
        Dim binder As New RecipeClass.OldRecipeDeserializationBinder
        Assert.Equal(GetType(RecipeClass.HeatStageData), binder.BindToType("LanneLor, Version=1.0.0.0", "LanneLor.RecipeClass+HeatStageData"))
        Assert.Throws(Of Runtime.Serialization.SerializationException)(Function() binder.BindToType("mscorlib", "System.IO.FileInfo"))
    End Sub

    <Fact>
    Public Sub RecipeEditorLoadsValidatesPlotsAndMakesNewRecipes()
        Launch()
        CurrentRecipe.PreheatStartTemp = 25
        CurrentRecipe.PreheatData.PartTargetTemp = 150
        CurrentRecipe.PreheatData.Time = TimeSpan.FromSeconds(95)
        Click(main.ChgEditCmd)
        Dim editor As XSysRecipe = OnScreen(Function() Application.OpenForms.OfType(Of XSysRecipe).Single(Function(f) f.Owner Is main))
        ' 95 seconds shows as m:ss "1:35". After "2:05" (125 s), the rate is (150 - 25) / 125 × 60
        ' = 60.00 per minute.
        Assert.Equal("1:35", editor.PreheatTimeTxt.Text)
        Assert.Equal("150", editor.PreheatPartTCTxt.Text)
        Enter(editor, editor.PreheatTimeTxt, "2:05")
        Assert.Equal(TimeSpan.FromSeconds(125), CurrentRecipe.PreheatData.Time)
        Assert.Equal("60.00", editor.PreheatRateTxt.Text)
        Assert.Equal(5, OnScreen(Function() editor.recipePlot.Channel(0).Count))
        ' "1:2:3" is refused with "Invalid entry.". A focus of -0.9 is below the -0.4 optics
        ' clearance, so it is refused and shown as 0.000, while -0.45 for the nest is taken.
        Enter(editor, editor.SoakTimeTxt, "1:2:3")
        Enter(editor, editor.FocusPosTxt, "-0.9")
        Assert.Equal("0.000", editor.FocusPosTxt.Text)
        Enter(editor, editor.NestPosTxt, "-0.45")
        Assert.Equal(-0.45!, CurrentRecipe.NestZPos)
        Assert.Equal({"Invalid entry.", "Focus Position cannot be set lower than Optics Clearance Height (-0.400)."}, said.ToArray())
        Dim key As New KeyPressEventArgs("a"c)
        ' A letter in a time box is swallowed: the handler sets Handled.
        Handle(editor, "PreheatTimeTxt_KeyPress", key)
        Assert.True(key.Handled)
        Click(editor.ReflowHighAirOpt)
        Click(editor.BoardHeater2Chk)
        OnScreen(Sub() editor.N2CheckBox.Checked = True)
        Assert.Equal(RecipeClass.AirFlowRate.High, CurrentRecipe.ReflowData.AirFlow)
        ' After the clicks, reflow air is High, the zones are Zone1 Or Zone4, and nitrogen sets
        ' AuxilliaryOutputOn.
        Assert.Equal(RecipeClass.HeatZone.Zone1 Or RecipeClass.HeatZone.Zone4, CurrentRecipe.HeatingZones)
        Assert.True(CurrentRecipe.AuxilliaryOutputOn)

        Dim template As String = Path.Combine(dir, "t.rct")
        Chosen(template)
        OnScreen(Sub() editor.mnuFileSaveAs.PerformClick())
        ' Cancelling the file choice for New brings up the blank-recipe prompt, which is answered
        ' Yes. The time resets to 0:00, and y keeps its -1 start value at x = 1.
        Chosen("")
        OnScreen(Sub() editor.mnuFileNew.PerformClick())
        Assert.Equal("No file selected.  Create blank recipe?", said.Last())
        Assert.Equal(TimeSpan.Zero, CurrentRecipe.PreheatData.Time)
        Assert.Equal("0:00", editor.PreheatTimeTxt.Text)
        Assert.Equal(-1.0, OnScreen(Function()
                                        Dim y As Double = -1
                                        editor.recipePlot.Channel(0).GetYInterpolated(1, y)
                                        Return y
                                    End Function))
        Chosen(template)
        ' Choosing the saved template loads its 125 s preheat but leaves the editor's file name
        ' empty.
        OnScreen(Sub() editor.mnuFileNew.PerformClick())
        Assert.Equal(TimeSpan.FromSeconds(125), CurrentRecipe.PreheatData.Time)
        Assert.Equal("", editor.FileNameTxt.Text)
        OnScreen(Sub() editor.mnuFileExit.PerformClick())
        ' The main window's file name is empty, so the joined text is just the preheat time that
        ' was kept, "2:05".
        Assert.Equal("2:05", OnScreen(Function() main.FileNameTxt.Text & CurrentRecipe.PreheatData.Time.ToString("m\:ss")))
    End Sub

    <Fact>
    Public Sub RecipeEditorSavesTheValueBeingTypedAndShowsTheNewFileName()
        Launch()
        Click(main.ChgEditCmd)
        Dim editor As XSysRecipe = OnScreen(Function() Application.OpenForms.OfType(Of XSysRecipe).Single(Function(f) f.Owner Is main))
        OnScreen(Sub()
                     ' The time is typed but never validated. Saving has to pick up the focused
                     ' box's text anyway.
                     editor.CoolTimeTxt.Focus()
                     editor.CoolTimeTxt.Text = "2:15"
                 End Sub)
        Dim missing As String = Path.Combine(dir, "missing", "typed.rcp")
        Chosen(missing)
        OnScreen(Sub() editor.mnuFileSaveAs.PerformClick())
        Assert.Equal({"Could not save " & missing & "!"}, said.ToArray())
        Dim saved As String = Path.Combine(dir, "typed.rcp")
        Chosen(saved)
        ' After the failed Save As there is still no file, so Save asks for one. The file stores
        ' 2:15 as the duration PT2M15S.
        OnScreen(Sub() editor.mnuFileSave.PerformClick())
        Assert.Equal("typed", OnScreen(Function() editor.FileNameTxt.Text))
        Assert.Contains(">PT2M15", File.ReadAllText(saved))
    End Sub

    <Fact>
    Public Sub RecipeEditorSetsAndGoesToZPositionsOnceHomed()
        Launch()
        CurrentRecipe.PreheatZPos = 0.2!
        CurrentRecipe.SoakZPos = -0.2!
        Click(main.ChgEditCmd)
        Dim editor As XSysRecipe = OnScreen(Function() Application.OpenForms.OfType(Of XSysRecipe).Single(Function(f) f.Owner Is main))
        ' Setting a position before homing is refused. After homing at -0.45 the nest is set, but
        ' focus at -0.45 is below -0.4 and stays 0.
        Click(editor.NestSetCmd)
        Assert.Equal({"The Z-axis must be homed before proceeding."}, said.ToArray())
        Home()
        MoveTo(-0.45!)
        Click(editor.NestSetCmd)
        Click(editor.FocusSetCmd)
        Assert.Equal(-0.45!, CurrentRecipe.NestZPos)
        Assert.Equal("-0.450", editor.NestPosTxt.Text)
        Assert.Equal(0!, CurrentRecipe.FocusZPos)
        ' A preheat target of 0.2 is positive and is refused; the soak target of -0.2 is reached
        ' within 0.002.
        Click(editor.PreheatGoToCmd)
        Assert.Equal("Move to position must be a negative number.", said.Last())
        Click(editor.SoakGoToCmd)
        Assert.True(Until(Function() Math.Abs(tplc.AxisPosition(TriPLC.AxisNumber.Axis1) + 0.2) < 0.002))
        Assert.True(Until(Function() editor.CurZPosTxt.Text = "-0.200"))
        ' Below the nest clearance with the nest in, the axis waits until the nest is out.
        Click(main.chkNest)
        Assert.True(Until(Function() Not tplc.Input(TriPLC.Inputs.Nest)))
        Dim busyWhenClear As Boolean = True
        ' Records whether axis 1 is still busy at the moment the nest input turns True again,
        ' which shows whether it moved before the nest cleared.
        AddHandler tplc.InputChanged, Sub(i, state) If i = TriPLC.Inputs.Nest AndAlso state Then busyWhenClear = tplc.IsAxisBusy(TriPLC.AxisNumber.Axis1)
        CurrentRecipe.ReflowZPos = -0.6!
        Click(editor.ReflowGoToCmd)
        Assert.True(Until(Function() Math.Abs(tplc.AxisPosition(TriPLC.AxisNumber.Axis1) + 0.6) < 0.002))
        Assert.False(busyWhenClear)
    End Sub

    <Fact>
    Public Sub MachineTypeBHidesTheZAxisAndVacuumSwitchParts()
        Launch(MachineType.M)
        ' On machine type M the Z-axis groups, the nest box and the editor's Z and vacuum-switch
        ' frames are all hidden.
        Assert.False(OnScreen(Function() main.gbZAxis.Visible Or main.gbZAxisControl.Visible Or main.chkNest.Visible))
        Click(main.ChgEditCmd)
        Dim editor As XSysRecipe = OnScreen(Function() Application.OpenForms.OfType(Of XSysRecipe).Single(Function(f) f.Owner Is main))
        Assert.False(OnScreen(Function() editor.ZMoveGroupBox.Visible Or editor.VacSwitchFrame.Visible))
    End Sub

    <Fact>
    Public Sub ManualHeatersAreClampedAndTheTopHeaterKeepsItsAir()
        Launch()
        Click(main.ManualActionsCmd)
        ' 150 is clamped to 100. "1.2.3" is refused with a message, and the box falls back to
        ' "100".
        OnScreen(Sub() main.txtBtmHeatPower.Text = "150")
        Click(main.btnTurnOnBtmHeat)
        Assert.Equal(100, wrd.BottomHeaterPower)
        OnScreen(Sub() main.txtBtmHeatPower.Text = "1.2.3")
        Click(main.btnTurnOnBtmHeat)
        Assert.Equal("100", OnScreen(Function() main.txtBtmHeatPower.Text))
        Assert.Equal({"Bottom heater power setting must be a numeric value between 0 and 100."}, said.ToArray())
        OnScreen(Sub()
                     main.radLowAir.Checked = True
                     main.txtTopHeatSP.Text = "600"
                 End Sub)
        ' A setpoint of 600 is clamped to 550 and turns on low air only. Turning that air off
        ' drops the setpoint to 0.
        Click(main.btnTurnOnTopHeater)
        Assert.True(wrd.Output(WRDCntl.Outputs.LowAir) And Not wrd.Output(WRDCntl.Outputs.MedAir))
        Assert.Equal(550, wrd.TopHeaterSetpoint)
        Assert.Equal("550", OnScreen(Function() main.lblTopHeaterSP.Text))
        Click(main.chkLowAir)
        Assert.Equal(0, wrd.TopHeaterSetpoint)
        Assert.False(wrd.Output(WRDCntl.Outputs.LowAir))
        ' The zone boxes set bits 1 and 8, giving 9 together; clicking Zone1 again leaves 8.
        Click(main.chkZone1)
        Click(main.chkZone2)
        Assert.Equal(1 Or 8, wrd.Zones)
        Click(main.chkZone1)
        Assert.Equal(8, wrd.Zones)
    End Sub

    <Fact>
    Public Sub ManualOutputsAndTheLiveInputs()
        Launch()
        Click(main.chkMediumAir)
        Assert.True(wrd.Output(WRDCntl.Outputs.MedAir))
        ' Red marks an active sensor. The air and vacuum sensors turn red after their outputs
        ' switch on.
        Assert.True(Until(Function() OnScreen(Function() main.lblAirSensor.BackColor) = Color.Red))
        Click(main.chkNitrogen)
        Assert.True(wrd.Output(WRDCntl.Outputs.Auxilliary))
        Click(main.chkVacuum)
        Assert.True(OnScreen(Function() main.chkVacuum.Checked))
        Assert.True(Until(Function() OnScreen(Function() main.lblVacSensor.BackColor) = Color.Red))
        ' Once the footswitch file appears in the test folder, the vacuum output drops and its
        ' label turns transparent again.
        File.WriteAllText(Path.Combine(dir, "footswitch"), "")
        Assert.True(Until(Function() Not wrd.Output(WRDCntl.Outputs.Vacuum)))
        Assert.True(Until(Function() OnScreen(Function() main.lblVacSensor.BackColor) = Color.Transparent))
    End Sub

    <Fact>
    Public Sub HomeHoldsTheMoveButtonsUntilTheZAxisIsHomed()
        Launch()
        Home()
        ' After homing, the home sensor shows red and jog speed is selected.
        Assert.True(Until(Function() OnScreen(Function() main.lblHomeSensor.BackColor) = Color.Red))
        Assert.True(OnScreen(Function() main.radSpeedJog.Checked))
    End Sub

    <Fact>
    Public Sub ZAxisJogsMovesAndKeepsNestAndOpticsClear()
        Launch()
        ' Before any move, both the nest and prism sensors show red, and the nest box is refused
        ' until Z is homed.
        Assert.True(Until(Function() OnScreen(Function() main.NestSensorLbl.BackColor = Color.Red And main.PrismSensorLbl.BackColor = Color.Red)))
        Click(main.chkNest)
        Assert.Equal({"The Z-axis must be homed before proceeding."}, said.ToArray())
        Home()
        Click(main.chkNest)
        Assert.True(Until(Function() Not tplc.Input(TriPLC.Inputs.Nest) AndAlso OnScreen(Function() main.NestSensorLbl.BackColor) = Color.Transparent))
        Dim busyWhenClear As Boolean = True
        AddHandler tplc.InputChanged, Sub(i, state) If i = TriPLC.Inputs.Nest AndAlso state Then busyWhenClear = tplc.IsAxisBusy(TriPLC.AxisNumber.Axis1)
        MoveTo(-0.8!)
        Assert.False(busyWhenClear)
        Assert.False(tplc.Output(TriPLC.Outputs.Nest))
        Assert.Equal("-0.800", OnScreen(Function() main.lblCurrentZLocation.Text))
        ' At -0.8, below the -0.5 nest clearance, the nest can't be brought back, and a target of
        ' 0.3 is refused.
        Click(main.chkNest)
        Assert.False(tplc.Output(TriPLC.Outputs.Nest))
        Assert.Equal("Current Z Position is below nest clearance height.", said.Last())
        OnScreen(Sub() main.txtMoveTo.Text = "0.3")
        Click(main.btnMoveTo)
        Assert.Equal("Move to position must be a negative number.", said.Last())
        Click(main.radSpeedSlow)
        Dim mouse As New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)
        ' At slow speed the axis rises while the button is held down, past -0.75, and it stops
        ' after the mouse is released.
        Handle(main, "btnMoveUp_MouseDown", mouse)
        Assert.True(Until(Function() tplc.AxisPosition(TriPLC.AxisNumber.Axis1) > -0.75))
        Handle(main, "btnMoveUp_MouseUp", mouse)
        Assert.True(Until(Function() Not tplc.IsAxisBusy(TriPLC.AxisNumber.Axis1)))
    End Sub

    <Fact>
    Public Sub ThermocoupleChecksShowAndHideCurvesAndEnableGraphPlotsLive()
        Launch(spareTC:=False)
        Assert.False(OnScreen(Function() main.chkSpare.Visible Or main.processPlot.ChannelVisible(3)))
        Click(main.chkPart)
        Assert.False(OnScreen(Function() main.processPlot.ChannelVisible(0)))
        Click(main.chkPart)
        Assert.True(OnScreen(Function() main.processPlot.ChannelVisible(0)))
        ' mainPlot is a private property and plot is typed Object, so Channel(1).Count is resolved
        ' late, at run time.
        Dim plot As Object = GetType(ObriRen.ObriRenControl).GetProperty("mainPlot", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(main.processPlot, Nothing)
        ' Turning the graph on adds at least two points; once it is off, the count holds steady
        ' over 1.5 seconds.
        Click(main.btnEnableGraph)
        Assert.True(Until(Function() OnScreen(Function() plot.Channel(1).Count) >= 2))
        Click(main.btnEnableGraph)
        Dim count As Integer = OnScreen(Function() plot.Channel(1).Count)
        Thread.Sleep(1500)
        Assert.Equal(count, OnScreen(Function() plot.Channel(1).Count))
    End Sub

    <Fact>
    Public Sub CameraViewPreviewsJogsByKeysSavesImagesAndUpdatesTheFocus()
        Launch()
        Home()
        Click(main.CameraCmd)
        Dim cam As CameraView = camView
        Assert.True(OnScreen(Function() cam.Visible And cam.picCapturePro.Preview))
        Dim focused As Control = OnScreen(Function() cam.ActiveControl)
        ' Tab is fed through ProcessDialogKey, as the form gets it from the keyboard, and must
        ' move the focus.
        OnScreen(Sub() GetType(CameraView).GetMethod("ProcessDialogKey", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(cam, New Object() {Keys.Tab}))
        Assert.NotSame(focused, OnScreen(Function() cam.ActiveControl))
        Dim start As Single = tplc.AxisPosition(TriPLC.AxisNumber.Axis1)
        ' The Down key moves Z down by more than 0.2 while held, and the axis stops after KeyUp.
        Handle(cam, "CameraView_KeyDown", New KeyEventArgs(Keys.Down))
        Assert.True(Until(Function() tplc.AxisPosition(TriPLC.AxisNumber.Axis1) < start - 0.2))
        Handle(cam, "CameraView_KeyUp", New KeyEventArgs(Keys.Down))
        Assert.True(Until(Function() Not tplc.IsAxisBusy(TriPLC.AxisNumber.Axis1)))
        Click(cam.radSpeedSeek)
        Assert.True(OnScreen(Function() main.radSpeedSeek.Checked))
        Dim image As String = Path.Combine(dir, "part.jpg")
        Chosen(image)
        Click(cam.SaveImageBtn)
        ' A saved JPEG starts with the bytes FF D8.
        Assert.Equal({&HFF, &HD8}, File.ReadAllBytes(image).Take(2).Select(Function(b) CInt(b)).ToArray())
        MoveTo(-0.3!)
        ' The recipe takes the current Z of -0.3 as its focus, compared to three decimals. Done
        ' sets AlignDone and hides the view.
        Click(cam.btnUpdateRecipe)
        Assert.Equal(-0.3!, CurrentRecipe.FocusZPos, 3)
        Click(cam.AlignDoneBtn)
        Assert.True(AlignDone)
        Assert.False(OnScreen(Function() cam.Visible))
        Assert.Empty(said)
    End Sub

    <Fact>
    Public Sub CameraViewOnMachineTypeMTakesTheUpKeyAndStaysOpen()
        Launch(MachineType.M)
        Click(main.CameraCmd)
        Dim cam As CameraView = camView
        ' On machine type M the Up key is handled, and the view stays open without an update
        ' button.
        Handle(cam, "CameraView_KeyDown", New KeyEventArgs(Keys.Up))
        Handle(cam, "CameraView_KeyUp", New KeyEventArgs(Keys.Up))
        Assert.True(OnScreen(Function() cam.Visible And Not cam.btnUpdateRecipe.Visible))
    End Sub

    <Fact>
    Public Sub HelpSaysWhenItHasNoIndexAndExitSavesTheConfiguration()
        Launch()
        ' With no help index there is a message. Exit ends Application.Run and saves LastRecipe to
        ' CONFIG_FILE.
        OnScreen(Sub() main.mnuHelpContents.PerformClick())
        Assert.Equal({"Unable to locate Help Index file."}, said.ToArray())
        config.LastRecipe = "exit.rcp"
        OnScreen(Sub() main.mnuFileExit.PerformClick())
        Assert.True(program.Join(10000))
        Assert.Equal("exit.rcp", MIRENOConfigSettings.Load(CONFIG_FILE).LastRecipe)
    End Sub
End Class
