' Starts the HMI and holds the state shared across its forms: settings, the main form, the
' controller links, the current recipe and run flags. Main refuses a second instance, hooks
' handlers that show unhandled errors in a message box, opens a trace log, loads settings (falling
' back to defaults), creates the configured folders, picks the last recipe file and runs the main
' form until it closes. Helpers parse minutes:seconds text, compute heating rates and filter
' keystrokes for numeric and time entry. Delegate and Sub pairs let other threads update controls.
Imports System.IO
Imports ObriRen

Module Module1
    ''' <summary>
    ''' Built from the executable's folder, so the settings file is found next to the program
    ''' whatever the working directory is.
    ''' </summary>
    Public ReadOnly CONFIG_FILE As String = Application.StartupPath + "\mireno.config"
    Public config As MIRENOConfigSettings
    Public configEdit As MIRENOConfigSettings

    Public fMainForm As frmMain
    Public camView As CameraView
    Public tplc As TriPLC
    Public wrd As WRDCntl
    Public CurrentStage As RecipeClass.HeatStage = RecipeClass.HeatStage.Board
    Public CurrentRecipe As RecipeClass.Recipe
    Public CurrentRecipeFile As String = ""
    Public AlignDone As Boolean = False
    Public Running As Boolean = False
    Public Teaching As Boolean = False
    Public ReflowDuration As TimeSpan
    Public windowIcon As Icon
    Public TickInterval As Double = 1.0
    ''' <summary>
    ''' Opened by Main on c:\debug.log and also written by WRDCntl.SendCommand on errors; text may
    ''' stay buffered until the Flush at the end of Main.
    ''' </summary>
    Public myTrace As System.Diagnostics.TextWriterTraceListener
    Public zAxisHasBeenHomed As Boolean = False
    ''' <summary>
    ''' One shared notifier: any code can subscribe to SpeedChanged, and any code can call
    ''' ChangeSpeed to broadcast.
    ''' </summary>
    Public speedNotifier As New SpeedChangeNotifier

    Class SpeedChangeNotifier

        Event SpeedChanged(ByVal NewSpeed As Speed)

        ''' <summary>
        ''' Raises SpeedChanged on the caller's thread to every handler, one after another; with no
        ''' subscribers it does nothing.
        ''' </summary>
        Sub ChangeSpeed(ByVal NewSpeed As Speed)
            RaiseEvent SpeedChanged(NewSpeed)
        End Sub

        Enum Speed
            Seek
            Slow
            Jog
            Full
        End Enum
    End Class

    <STAThread()> _
    Sub Main()
        ' GetProcessesByName includes this process, so an upper bound above zero means at least
        ' one other process with the same name exists.
        If UBound(Process.GetProcessesByName(Process.GetCurrentProcess().ProcessName)) > 0 Then
            ' An instance of this process is already running, so
            ' display an error and exit this instance
            MessageBox.Show("An instance of the HMI is already running.")
            Return
        End If

        ' Registered first in Main, so failures while loading settings or creating folders are
        ' also shown in a message box.
        AddHandler AppDomain.CurrentDomain.UnhandledException, AddressOf DefaultHandler
        ' Errors in the window's own events go to Application.ThreadException instead (under Mono,
        ' with no handler there, the program ends without a word).
        AddHandler Application.ThreadException, Sub(sender, e) DefaultHandler(sender, New UnhandledExceptionEventArgs(e.Exception, False))

        ' FileMode.Create empties an existing log, so each run starts a fresh file.
        Dim strmTrace As New IO.FileStream("c:\debug.log", IO.FileMode.Create)
        myTrace = New System.Diagnostics.TextWriterTraceListener(strmTrace)
        myTrace.WriteLine("Program Start")

        config = MIRENOConfigSettings.Load(CONFIG_FILE)
        ' A settings file that cannot be read gives the defaults, as a missing one does.
        If config Is Nothing Then config = New MIRENOConfigSettings

        ' make sure the required folders exist
        If Not Directory.Exists(config.SavePlotPath) Then
            ' Folder paths come from the settings or their defaults; CreateDirectory also builds
            ' any missing parent folders.
            Directory.CreateDirectory(config.SavePlotPath)
        End If

        If Not Directory.Exists(config.RecipePath) Then
            Directory.CreateDirectory(config.RecipePath)
        End If

        If Not Directory.Exists(config.CaptureImagePath) Then
            Directory.CreateDirectory(config.CaptureImagePath)
        End If

        ' load recipe here
        CurrentRecipe = New RecipeClass.Recipe
        ' Only the file path is set here, and CurrentRecipe stays a new empty recipe; with no
        ' LastRecipe the path stays empty.
        If config.LastRecipe <> "" Then CurrentRecipeFile = Path.Combine(config.RecipePath, config.LastRecipe)

        windowIcon = New Icon(Application.StartupPath & "\hmi.ico")
        fMainForm = New frmMain
        ' Application.Run blocks until the main form closes; only then is the trace flushed.
        Application.Run(fMainForm)

        myTrace.Flush()

    End Sub

    ''' <summary>
    ''' Shows the message and stack trace separated by CR LF; it does not stop the program itself.
    ''' </summary>
    Private Sub DefaultHandler(ByVal sender As Object, ByVal args As System.UnhandledExceptionEventArgs)
        Dim ex As Exception = CType(args.ExceptionObject, Exception)
        MessageBox.Show(ex.Message & Chr(13) & Chr(10) & ex.StackTrace, "Unhandled Exception")
    End Sub

    ''' <summary>
    ''' Accepts "s" or "m:s": "90" gives 90 seconds, "2:30" gives 2 minutes 30 seconds; three or
    ''' more parts raise ArgumentException, and non-numeric parts fail in CInt.
    ''' </summary>
    Function ToTimeSpan(ByVal MinSecText As String) As TimeSpan
        Dim elements() As String = MinSecText.Split(":"c)
        Select Case elements.Length
            Case 1
                Return New TimeSpan(0, 0, CInt(elements(0)))
            Case 2
                Return New TimeSpan(0, CInt(elements(0)), CInt(elements(1)))
            Case Else
                Throw New ArgumentException("Invalid time format")
        End Select
    End Function

    ''' <summary>
    ''' Degrees per minute from StartTemp to the stage's part target; e.g. target 220, start 25 and
    ''' 3 minutes give (220-25)/3 = 65, shown as "65.00". Zero or negative time returns "0.00"
    ''' instead of dividing.
    ''' </summary>
    Function CalcHeatingRate(ByRef HeatStage As RecipeClass.HeatStageData, ByVal StartTemp As Double) As String
        If HeatStage.Time.TotalMinutes > 0.0 Then
            Dim Rate As Double = (HeatStage.PartTargetTemp - StartTemp) / HeatStage.Time.TotalMinutes
            Return String.Format("{0:F}", Rate)
        Else
            Return "0.00"
        End If
    End Function

    ''' <summary>
    ''' Returns True for a character to reject: digits, '.', '-' and control keys such as Backspace
    ''' return False, so only these pass.
    ''' </summary>
    Function TestNumeric(ByVal input As Char) As Boolean
        If Char.IsDigit(input) Then Return False
        If input = "." Then Return False
        If Char.IsControl(input) Then Return False
        If input = "-" Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Same pattern for time entry: digits, ':' and control keys pass, and everything else returns
    ''' True.
    ''' </summary>
    Function TestTime(ByVal input As Char) As Boolean
        If Char.IsDigit(input) Then Return False
        If input = ":" Then Return False
        If Char.IsControl(input) Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Each delegate matches the Sub after it, so code on another thread can pass that Sub to the
    ''' control's Invoke and change the control on the UI thread.
    ''' </summary>
    Friend Delegate Sub ChangeTextControlDelegate(ByVal aTextBox As TextBox, ByVal theString As String)


    Friend Sub ChangeTextControl(ByVal aTextBox As TextBox, ByVal theString As String)
        aTextBox.Text = theString
    End Sub

    Friend Delegate Sub ChangeLabelTextDelegate(ByVal aLabel As Label, ByVal theString As String)


    Friend Sub ChangeLabelText(ByVal aLabel As Label, ByVal theString As String)
        aLabel.Text = theString
    End Sub


    Friend Delegate Sub ChangeTextControlBGColorDelegate(ByVal aTextBox As TextBox, ByVal theColor As Color)
    Friend Sub ChangeTextControlBGColor(ByVal aTextBox As TextBox, ByVal theColor As Color)
        aTextBox.BackColor = theColor
    End Sub

    Friend Delegate Sub ChangeLabelControlBGColorDelegate(ByVal aLabel As Label, ByVal theColor As Color)
    Friend Sub ChangeLabelControlBGColor(ByVal aLabel As Label, ByVal theColor As Color)
        aLabel.BackColor = theColor
    End Sub

    Friend Delegate Sub ChangeCheckboxStateDelegate(ByVal aCheckBox As CheckBox, ByVal theState As Boolean)
    Friend Sub ChangeCheckboxState(ByVal aCheckBox As CheckBox, ByVal theState As Boolean)
        aCheckBox.Checked = theState
    End Sub


    Friend Delegate Sub ChangeRadioButtonStateDelegate(ByVal aRadioButton As RadioButton, ByVal theState As Boolean)
    Friend Sub ChangeRadioButtonState(ByVal aRadioButton As RadioButton, ByVal theState As Boolean)
        aRadioButton.Checked = theState
    End Sub

    Friend Delegate Sub ObriRenAddTargetTempMarkerDelegate(ByVal plotControl As ObriRenControl, _
                                                    ByVal Temperature As Double, _
                                                    ByVal Channel As Integer, _
                                                    ByVal Label As String, _
                                                    ByVal Color As Color)

    ''' <summary>
    ''' Forwards to the plot control; the delegate above lets it run through Invoke on the control's
    ''' thread.
    ''' </summary>
    Friend Sub PlotAddTargetTempMarker(ByVal plotControl As ObriRenControl, _
                                        ByVal Temperature As Double, _
                                        ByVal Channel As Integer, _
                                        ByVal Label As String, _
                                        ByVal Color As Color)
        plotControl.AddTargetTempMarker(Temperature, Channel, Label, Color)
    End Sub

End Module
