Imports System.IO
Imports System.Threading

''' <summary>
''' frmMain started as Module1.Main starts it (configuration, trace, recipe, icon), on the
''' controller stand-ins (stubs/devices): the licence warning, then the stand-ins' readings.
''' </summary>
<CollectionDefinition("Start", DisableParallelization:=True), Collection("Start")>
Public Class StartTests

    <Fact>
    Public Sub MainWindowShowsReadingsFromTheStandIns()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "starttests-" & Guid.NewGuid().ToString("N"))
        ' The config file is deleted at the end only if none existed before, so a file already
        ' there survives the test.
        Dim configExisted As Boolean = File.Exists(CONFIG_FILE)
        Dim warned As Boolean
        Dim reading As Integer
        Devices("start.sh", dir)
        Try
            ' Both controller lines point into dir, and so does every path the program writes to,
            ' so the whole run goes away with the folder.
            config = New MIRENOConfigSettings With {.Controller1Comm = Path.Combine(dir, "ctl1"), .Controller2Comm = Path.Combine(dir, "ctl2"),
                                                   .RecipePath = dir, .SavePlotPath = dir, .CaptureImagePath = dir}
            myTrace = New TextWriterTraceListener(Path.Combine(dir, "debug.log"))
            CurrentRecipe = New RecipeClass.Recipe
            CurrentRecipeFile = ""
            windowIcon = New Icon(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "hmi.ico"))
            ' A timer on the program's own thread answers the licence warning, then waits for the
            ' part thermocouple's reading and closes the main window.
            Dim program As New Thread(Sub()
                                          ' The form and its timer are created on the program
                                          ' thread, so Tick runs on that thread's message loop and
                                          ' may close forms it owns.
                                          fMainForm = New frmMain
                                          Dim watch As New System.Windows.Forms.Timer With {.Interval = 100, .Enabled = True}
                                          AddHandler watch.Tick, Sub()
                                                                     ' OpenForms is copied to an array first, because
                                                                     ' closing a form while enumerating would change the
                                                                     ' collection.
                                                                     For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                                                         If f.Text = "Key not detected" AndAlso Not f.InvokeRequired Then
                                                                             warned = True
                                                                             f.Close()
                                                                             ' Returning here leaves the reading check to a later
                                                                             ' tick, once the warning is gone.
                                                                             Return
                                                                         End If
                                                                     Next
                                                                     ' The reading is taken only after the warning was
                                                                     ' answered and once the part temperature shows a
                                                                     ' positive number.
                                                                     If warned AndAlso fMainForm.Visible AndAlso CInt(fMainForm.PartTemp.Text) > 0 Then
                                                                         reading = CInt(fMainForm.PartTemp.Text)
                                                                         watch.Stop()
                                                                         fMainForm.Close()
                                                                     End If
                                                                 End Sub
                                          Application.Run(fMainForm)
                                      End Sub)
            ' Windows Forms needs a single-threaded apartment, and as a background thread it
            ' cannot keep the test process alive if Join times out.
            program.IsBackground = True
            program.SetApartmentState(ApartmentState.STA)
            program.Start()

            Assert.True(program.Join(90000))
            Assert.True(warned)
            Assert.True(reading > 0)
            ' Starting the program is expected to have written the config file.
            Assert.True(File.Exists(CONFIG_FILE))
        Finally
            If Not configExisted Then File.Delete(CONFIG_FILE)
            Devices("stop.sh", dir)
            Directory.Delete(dir, True)
        End Try
    End Sub

End Class
