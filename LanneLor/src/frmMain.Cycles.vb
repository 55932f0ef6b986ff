Option Strict On
Option Explicit On 

Imports PegasusImaging.WinForms.CapturePro3
Imports System.Threading
Imports System.Runtime.Serialization

#Region "frmMain"
Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

	'var to show if form was loaded
	Dim FirstLoad As Boolean

	''' <summary>
	''' Tick counts from Now.Ticks, in 100 ns units, so a difference of 10,000,000 between two of
	''' them is one second. Each cycle method sets processStartTime once at its start and sets
	''' currentStageStartTime and graphTime together when the board heating stage begins.
	''' </summary>
	Dim graphTime As Long
    Dim processStartTime As Long
    Dim currentStageStartTime As Long

    ''' <summary>
    ''' Each WaitOne on this AutoResetEvent blocks the cycle thread until one Set arrives, then the
    ''' event resets itself. One signal therefore advances a cycle by exactly one stage, and a Set
    ''' made while no thread is waiting is held for the next WaitOne.
    ''' </summary>
    Dim stageDoneEvent As AutoResetEvent

    ''' <summary>
    ''' Public, unlike most controls, and enabled or disabled together with the other commands in
    ''' SetManualCmds.
    ''' </summary>
    Public WithEvents InitCmd As System.Windows.Forms.Button


#Region "Menu Functions"
	''' <summary>
	''' Saves CurrentRecipe as SOAP to a file the user picks, offering both the recipe and the
	''' template extensions. The chosen folder is kept in Config.RecipePath even if the save later
	''' fails.
	''' </summary>
	Sub mnuFileSaveAs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileSaveAs.Click
		Dim FileName As String = ""

		With saveRecipeDialog
			.Title = "Save Recipe As"
            .Filter = "Recipe (*.rcp)|*.rcp|Recipe Template (*.rct)|*.rct"
			' The dialog opens on the current recipe file, so Save As defaults to overwriting the
			' file already in use.
			.FileName = CurrentRecipeFile
			.InitialDirectory = Config.RecipePath
			If .ShowDialog = DialogResult.OK Then
				FileName = .FileName
				Config.RecipePath = System.IO.Path.GetDirectoryName(.FileName)
			End If
		End With

		If FileName <> "" Then
			Dim File As System.IO.FileStream

			' FileMode.CreateNew throws when the file exists. The When filter sends only that case
			' to the overwrite prompt, and a No answer leaves the existing file untouched.
			Try
				'See if file exists
				File = New System.IO.FileStream(FileName, IO.FileMode.CreateNew)
			Catch ex As IO.IOException When IO.File.Exists(FileName)
				Dim res As MsgBoxResult = MsgBox("File already exists. Overwrite?", MsgBoxStyle.YesNo)
				If res = MsgBoxResult.Yes Then
					File = New System.IO.FileStream(FileName, IO.FileMode.Create)
				Else
					Exit Sub
				End If
			Catch ex As Exception
				' Any other failure to open the stream, such as a bad path or a locked folder,
				' ends here without changing CurrentRecipeFile.
				MsgBox("Could not save " & FileName & "!")
				Exit Sub
			End Try

			Try
				' The StreamingContext marks the stream as a file for any recipe type that reads
				' the context. The same formatter setup is used in Save, Open and
				' FinishProcessRun, so files written by any of them can be read back by Open.
				Dim formatter As New System.Runtime.Serialization.Formatters.Soap.SoapFormatter(Nothing, New StreamingContext(StreamingContextStates.File))
				formatter.Serialize(File, CurrentRecipe)
				File.Close()

				CurrentRecipeFile = FileName
				' LastRecipe receives only the file name with its extension, and the text box
				' shows the name without it. For example, "board.rcp" is stored as "board.rcp" and
				' displayed as "board".
				Config.LastRecipe = System.IO.Path.GetFileName(FileName)

				FileNameTxt.Text = System.IO.Path.GetFileNameWithoutExtension(CurrentRecipeFile)
			Catch ex As Exception
				File.Close()
				MsgBox("Could not save " & FileName & "!")
				Exit Sub
			End Try
		End If
	End Sub

	''' <summary>
	''' Overwrites the current recipe file, and asks for a name only when no file is associated yet.
	''' If that dialog is cancelled, CurrentRecipeFile stays empty and nothing is written.
	''' </summary>
	Sub mnuFileSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileSave.Click

		If CurrentRecipeFile = "" Then
			With saveRecipeDialog
				.Title = "Save Recipe"
				.InitialDirectory = Config.RecipePath
                .Filter = "Recipes (*.rcp)|*.rcp"

                If .ShowDialog = DialogResult.OK Then
                    Config.RecipePath = System.IO.Path.GetDirectoryName(.FileName)
                    CurrentRecipeFile = .FileName
                    Config.LastRecipe = .FileName
                End If
            End With
        End If

        If CurrentRecipeFile <> "" Then


            Try
                ' FileMode.Create truncates an existing file. Using closes the stream even when
                ' Serialize throws, but a partly written file may then remain on disk.
                Using File As New System.IO.FileStream(CurrentRecipeFile, IO.FileMode.Create)
                    Dim formatter As New System.Runtime.Serialization.Formatters.Soap.SoapFormatter(Nothing, New StreamingContext(StreamingContextStates.File))
                    formatter.Serialize(File, CurrentRecipe)
                End Using

                FileNameTxt.Text = System.IO.Path.GetFileNameWithoutExtension(CurrentRecipeFile)

            Catch ex As Exception
                MsgBox("Error while saving file: " & ex.Message)
                Exit Sub
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Loads a recipe from a SOAP file and pushes it to the display through LoadRecipe.
    ''' </summary>
    Sub mnuFileOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileOpen.Click
        Dim FileName As String

        With openRecipeDialog
            .Title = "Open"
            .Filter = "Recipes (*.rcp)|*.rcp"
            .InitialDirectory = Config.RecipePath
            If .ShowDialog = DialogResult.OK Then
                Config.RecipePath = System.IO.Path.GetDirectoryName(.FileName)
                FileName = .FileName
            End If
        End With

        ' FileName is Nothing when the dialog is cancelled. VB string comparison treats Nothing as
        ' equal to "", so this test skips the load.
        If FileName <> "" Then
            Try
                Using File As New System.IO.FileStream(FileName, IO.FileMode.Open)
                    Dim formatter As New System.Runtime.Serialization.Formatters.Soap.SoapFormatter(Nothing, New StreamingContext(StreamingContextStates.File))
                    ' The formatter consults this binder to resolve each serialized type name
                    ' before it builds the objects.
                    formatter.Binder = New RecipeClass.OldRecipeDeserializationBinder
                    ' A file whose root object is not a RecipeClass.Recipe makes DirectCast throw,
                    ' and the catch below handles that the same as a read error.
                    CurrentRecipe = DirectCast(formatter.Deserialize(File), RecipeClass.Recipe)
                End Using

            Catch ex As Exception
                MsgBox("Could not open " & FileName & "!")
                ' Deserialize throws before the assignment, so the previous CurrentRecipe stays in
                ' memory. Its file link is cleared, however, so the next Save asks for a name
                ' instead of writing over the file that failed to load.
                CurrentRecipeFile = ""
                Exit Sub
            End Try

            CurrentRecipeFile = FileName
            Config.LastRecipe = System.IO.Path.GetFileName(FileName)

            ' LoadRecipe reads CurrentRecipeFile for the name box, so this call must stay after
            ' the assignment on the line above.
            LoadRecipe(CurrentRecipe)

        End If
    End Sub

#Region "Show Current Option"
	''' <summary>
	''' Each option pair (Install/Remove and Run/Teach) highlights the selected member in
	''' PaleTurquoise and resets its partner. When the clicked one ends up unchecked, the partner is
	''' highlighted instead.
	''' </summary>
	Private Sub InstallOpt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InstallOpt.Click
		If InstallOpt.Checked Then
			InstallOpt.BackColor = Color.PaleTurquoise
			RemoveOpt.BackColor = SystemColors.Control
		Else
			InstallOpt.BackColor = SystemColors.Control
			RemoveOpt.BackColor = Color.PaleTurquoise
		End If
	End Sub

	Private Sub RemoveOpt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoveOpt.Click
		If RemoveOpt.Checked Then
			RemoveOpt.BackColor = Color.PaleTurquoise
			InstallOpt.BackColor = SystemColors.Control
		Else
			RemoveOpt.BackColor = SystemColors.Control
			InstallOpt.BackColor = Color.PaleTurquoise
		End If
	End Sub

	Private Sub RunOpt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RunOpt.Click
		If RunOpt.Checked Then
			RunOpt.BackColor = Color.PaleTurquoise
			TeachOpt.BackColor = SystemColors.Control
		Else
			RunOpt.BackColor = SystemColors.Control
			TeachOpt.BackColor = Color.PaleTurquoise
		End If
	End Sub

	Private Sub TeachOpt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TeachOpt.Click
		If TeachOpt.Checked Then
			TeachOpt.BackColor = Color.PaleTurquoise
			RunOpt.BackColor = SystemColors.Control
		Else
			TeachOpt.BackColor = SystemColors.Control
			RunOpt.BackColor = Color.PaleTurquoise
		End If
	End Sub
#End Region

#End Region

#Region "Recipe File Functions"
    ''' <summary>
    ''' Only reads NewRecipe despite ByRef. Description must be a string array, because it replaces
    ''' the text box lines one to one.
    ''' </summary>
    Friend Sub LoadRecipe(ByRef NewRecipe As RecipeClass.Recipe)

        FileNameTxt.Text = System.IO.Path.GetFileNameWithoutExtension(CurrentRecipeFile)

        RecipeDescTxt.Lines = NewRecipe.Description

    End Sub

    'Load Form
    Private Sub frmMain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Activated fires every time the form becomes the active window, so this reload repeats on
        ' each activation as long as FirstLoad is False.
        If FirstLoad = False Then

            LoadRecipe(CurrentRecipe)

            If CurrentRecipeFile <> "" Then
            End If
        End If
    End Sub

#End Region

#Region "Recipe Functions"

    Private Sub PlotReflowTemp()

    End Sub

    ''' <summary>
    ''' Draws the recipe profile on channel 3, with x in cumulative minutes and y in target
    ''' temperature. For example, stages of 2, 1.5, 1 and 3 minutes give points at x = 0, 2, 3.5,
    ''' 4.5 and 7.5.
    ''' </summary>
    Private Sub PlotRecipe()

        'Keep track of x position for current stage in recipe
        Dim xPos As Double = 0

        ' Clearing first keeps a redraw from appending a second profile to the old one.
        processPlot.ClearChannel(3)

        'Starting point - ambient temp
        processPlot.AddXY(3, xPos, CDbl(CurrentRecipe.PreheatStartTemp))

        'Plot length of preheat and target temp
        xPos += CurrentRecipe.PreheatData.Time.TotalMinutes
        Dim endOfPreheat As Double = xPos
        processPlot.AddXY(3, xPos, CDbl(CurrentRecipe.PreheatData.PartTargetTemp))

        'Plot length of soak
        xPos += CurrentRecipe.SoakData.Time.TotalMinutes
        Dim endOfSoak As Double = xPos
        processPlot.AddXY(3, xPos, CDbl(CurrentRecipe.SoakData.PartTargetTemp))

        'Plot length of reflow
        xPos += CurrentRecipe.ReflowData.Time.TotalMinutes
        Dim endOfReflow As Double = xPos
        processPlot.AddXY(3, xPos, CDbl(CurrentRecipe.ReflowData.PartTargetTemp))

        'End at cooling (ambient temp)
        xPos += CurrentRecipe.CoolingData.Time.TotalMinutes
        ' The cooling point returns to the preheat start temperature, so the profile begins and
        ' ends at the same level.
        processPlot.AddXY(3, xPos, CDbl(CurrentRecipe.PreheatStartTemp))

        PlotReflowTemp()

    End Sub

#End Region

#Region "Process Control"

    ''' <summary>
    ''' Enables or disables the commands and menus that start, teach or edit a run. EndOfProcessRun
    ''' passes True when a run ends.
    ''' </summary>
    Private Sub SetManualCmds(ByVal state As Boolean)
        ' The cycle threads end here too; the controls change on the UI thread.
        If InvokeRequired Then
            BeginInvoke(New Action(Of Boolean)(AddressOf SetManualCmds), state)
            Return
        End If
        ' The cycle threads end here too; the controls change on the UI thread.
        If InvokeRequired Then
            BeginInvoke(New Action(Of Boolean)(AddressOf SetManualCmds), state)
            Return
        End If
        btnEnableGraph.Enabled = state
        ChgEditCmd.Enabled = state
        InitCmd.Enabled = state
        StartCmd.Enabled = state
        TeachOpt.Enabled = state
        InstallOpt.Enabled = state
        RemoveOpt.Enabled = state
        mnuFile.Enabled = state
        mnuView.Enabled = state
        mnuHelp.Enabled = state

    End Sub

    ''' <summary>
    ''' Removes the stage highlights, the time and temperature readouts and the plot data left from
    ''' the previous run.
    ''' </summary>
    Private Sub ClearOldValueText()
        StageLblAlignment.BackColor = Color.Transparent
        StageLblBoardPreheat.BackColor = Color.Transparent
        StageLblPreheat.BackColor = Color.Transparent
        StageLblSoak.BackColor = Color.Transparent
        StageLblReflow.BackColor = Color.Transparent
        StageLblCooling.BackColor = Color.Transparent

        lblTotalTimeElapsed.Text = ""
        lblCurrentStageTime.Text = ""
        lblTimeAboveReflow.Text = ""
        lblPartTargetTemp.Text = ""
        lblTopHeaterSP.Text = ""

        processPlot.Reset()

    End Sub

	''' <summary>
	''' Empties both teach data collections of the current recipe so a new teach run starts from
	''' nothing.
	''' </summary>
	Private Sub ClearTeachData()
		CurrentRecipe.BottomHeatTeachData.Clear()
		CurrentRecipe.TopHeatTeachData.Clear()
	End Sub

    ''' <summary>
    ''' Adds the time since the previous call to ReflowDuration only while thermocouple 0 reads
    ''' above ReflowTemp. For example, with calls at 0 s, 1 s and 2 s and the temperature above
    ''' reflow only at the 2 s call, one second is added.
    ''' </summary>
    Private Sub TrackAboveReflowTime()
        ' A Static local is initialised once, on the first call, so that first interval is close
        ' to zero.
        Static Start As Long = Now.Ticks

        If wrd.Thermocouple(0) > CurrentRecipe.ReflowTemp Then
            ReflowDuration = ReflowDuration.Add(New TimeSpan(Now.Ticks - Start))
            ' Minutes is the minutes component of the TimeSpan rather than the total, so the
            ' display only counts up to 59:59.
            lblTimeAboveReflow.Text = String.Format("{0:0}:{1:00}", ReflowDuration.Minutes, ReflowDuration.Seconds)
        End If

        ' Start moves forward on every call, so time spent below reflow temperature is never
        ' credited later.
        Start = Now.Ticks

    End Sub

    'Finished with either a successful process run, emergency 
    Private Sub EndOfProcessRun()
        ' Clears the run flags and re-enables the commands. SetManualCmds marshals itself to the
        ' UI thread, so this may be called from a cycle thread.
        Teaching = False
        Running = False
        AlignDone = False

        SetManualCmds(True)

    End Sub


#End Region

#Region "Hakko Load Sequence Code"

    ''' <summary>
    ''' Toggles the camera view window on each click.
    ''' </summary>
    Private Sub CameraCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CameraCmd.Click
        If camView.Visible Then
            camView.Hide()
        Else
            camView.Show()
        End If
    End Sub

    ''' <summary>
    ''' Only Axis1 updates a label, the Z location, and other axes are ignored. F3 gives three
    ''' decimals, so 12.5 shows as "12.500".
    ''' </summary>
    Private Sub UpdatePosition(ByVal Axis As TriPLC.AxisNumber, ByVal Position As Single)

        If Axis = TriPLC.AxisNumber.Axis1 Then
            If lblCurrentZLocation.InvokeRequired Then
                ' Posts the update when the call comes from a non-UI thread and writes the label
                ' directly otherwise.
                lblCurrentZLocation.BeginInvoke(New ChangeLabelTextDelegate(AddressOf ChangeLabelText), lblCurrentZLocation, Format(Position, "F3"))
            Else
                lblCurrentZLocation.Text = Format(Position, "F3")
            End If

        End If


    End Sub

    ''' <summary>
    ''' Runs a heating cycle with no Z moves or part handling. It runs off the UI thread, so all
    ''' screen work goes through Invoke or BeginInvoke. Five WaitOne calls step it through board
    ''' heat, preheat, soak, reflow and cooling.
    ''' </summary>
    Private Sub RunInstallationHakko()

        Try

            processStartTime = Now.Ticks

            ' Invoke blocks the cycle until the operator dismisses the message, which holds the
            ' start of heating until the part is placed.
            Invoke(New MethodInvoker(Sub() MessageBox.Show("Waiting for part placement...")))

            StageLblAlignment.BeginInvoke(New ChangeLabelControlBGColorDelegate(AddressOf ChangeLabelControlBGColor), New Object() {StageLblAlignment, Color.FromArgb(255, 255, 128)})

            StageLblBoardPreheat.BeginInvoke(New ChangeLabelControlBGColorDelegate(AddressOf ChangeLabelControlBGColor), New Object() {StageLblBoardPreheat, Color.Yellow})

            currentStageStartTime = Now.Ticks
            graphTime = Now.Ticks
            CurrentStage = RecipeClass.HeatStage.Board
            ' Adds a marker on channel 1 labelled "BT" at the preheat start temperature. Invoke
            ' waits for the marker to be added before heating begins.
            processPlot.Invoke(New ObriRenAddTargetTempMarkerDelegate(AddressOf PlotAddTargetTempMarker), processPlot, CDbl(CurrentRecipe.PreheatStartTemp), 1, "BT", processPlot.ChannelColor(1))

            wrd.BottomHeaterPower = CurrentRecipe.BoardHeaterPower
            SetBoardHeaterZones(CType(CurrentRecipe.HeatingZones, Short))

            ' Each stage sets its air flow, bottom power and top setpoint and then waits for the
            ' next stage signal. Moving a setting past a WaitOne moves it into a different stage.
            stageDoneEvent.WaitOne()

            SetAirFlowRate(CurrentRecipe.PreheatData.AirFlow)
            wrd.BottomHeaterPower = CurrentRecipe.PreheatData.BoardHeaterPower
            wrd.TopHeaterSetpoint = CurrentRecipe.PreheatData.HeaterTemp

            stageDoneEvent.WaitOne()

            SetAirFlowRate(CurrentRecipe.SoakData.AirFlow)
            wrd.BottomHeaterPower = CurrentRecipe.SoakData.BoardHeaterPower
            wrd.TopHeaterSetpoint = CurrentRecipe.SoakData.HeaterTemp

            stageDoneEvent.WaitOne()

            SetAirFlowRate(CurrentRecipe.ReflowData.AirFlow)
            wrd.BottomHeaterPower = CurrentRecipe.ReflowData.BoardHeaterPower
            wrd.TopHeaterSetpoint = CurrentRecipe.ReflowData.HeaterTemp

            stageDoneEvent.WaitOne()

            ' Both heaters go to zero before the cooling air flow is set, so the cooling stage
            ' runs unheated.
            wrd.BottomHeaterPower = 0
            wrd.TopHeaterSetpoint = 0

            SetAirFlowRate(CurrentRecipe.CoolingData.AirFlow)

            stageDoneEvent.WaitOne()

            FinishProcessRun()

        Catch tae As Threading.ThreadAbortException
            ' The runtime raises a ThreadAbortException again when this catch ends, so an aborted
            ' cycle still stops, but it skips FinishProcessRun.
            Debug.WriteLine("Thread aborted")
        Catch ex As Exception
            myTrace.WriteLine("Exception in Installation Sequence: " & ex.Message)
            ' Any other failure is logged and StopCmd_Click is posted to the UI thread with
            ' StopCmd as the sender, as if the button had been clicked.
            BeginInvoke(New EventHandler(AddressOf StopCmd_Click), New Object() {StopCmd, EventArgs.Empty})

            Debug.WriteLine("Exception in RunInstallation: " & ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Matches RunInstallationHakko up to reflow, then handles the part manually through two
    ''' prompts before cooling.
    ''' </summary>
    Private Sub RunRemovalHakko()

        Try
            processStartTime = Now.Ticks

            Invoke(New MethodInvoker(Sub() MessageBox.Show("Waiting for part alignment...")))
            'Set the values in the stage display
            StageLblAlignment.BeginInvoke(New ChangeLabelControlBGColorDelegate(AddressOf ChangeLabelControlBGColor), New Object() {StageLblAlignment, Color.FromArgb(255, 255, 128)})

            StageLblBoardPreheat.BeginInvoke(New ChangeLabelControlBGColorDelegate(AddressOf ChangeLabelControlBGColor), New Object() {StageLblBoardPreheat, Color.Yellow})

            currentStageStartTime = Now.Ticks
            graphTime = Now.Ticks
            CurrentStage = RecipeClass.HeatStage.Board
            processPlot.Invoke(New ObriRenAddTargetTempMarkerDelegate(AddressOf PlotAddTargetTempMarker), processPlot, CDbl(CurrentRecipe.PreheatStartTemp), 1, "BT", processPlot.ChannelColor(1))

            wrd.BottomHeaterPower = CurrentRecipe.BoardHeaterPower
            SetBoardHeaterZones(CType(CurrentRecipe.HeatingZones, Short))

            stageDoneEvent.WaitOne()

            SetAirFlowRate(CurrentRecipe.PreheatData.AirFlow)
            wrd.BottomHeaterPower = CurrentRecipe.PreheatData.BoardHeaterPower
            wrd.TopHeaterSetpoint = CurrentRecipe.PreheatData.HeaterTemp

            stageDoneEvent.WaitOne()

            SetAirFlowRate(CurrentRecipe.SoakData.AirFlow)
            wrd.BottomHeaterPower = CurrentRecipe.SoakData.BoardHeaterPower
            wrd.TopHeaterSetpoint = CurrentRecipe.SoakData.HeaterTemp

            stageDoneEvent.WaitOne()

            SetAirFlowRate(CurrentRecipe.ReflowData.AirFlow)
            wrd.BottomHeaterPower = CurrentRecipe.ReflowData.BoardHeaterPower
            wrd.TopHeaterSetpoint = CurrentRecipe.ReflowData.HeaterTemp

            stageDoneEvent.WaitOne()

            ' The vacuum turns on before the removal prompt and turns off only after "Place part
            ' in nest." is acknowledged. Between the two prompts the heaters and the low and
            ' medium air outputs are turned off.
            wrd.Output(WRDCntl.Outputs.Vacuum) = True
            Invoke(New MethodInvoker(Sub() MessageBox.Show("Remove part from board.")))

            wrd.TopHeaterSetpoint = 0
            wrd.BottomHeaterPower = 0
            wrd.Output(WRDCntl.Outputs.LowAir) = False
            wrd.Output(WRDCntl.Outputs.MedAir) = False

            Invoke(New MethodInvoker(Sub() MessageBox.Show("Place part in nest.")))
            wrd.Output(WRDCntl.Outputs.Vacuum) = False

            SetAirFlowRate(CurrentRecipe.CoolingData.AirFlow)

            stageDoneEvent.WaitOne()

            FinishProcessRun()

        Catch tae As Threading.ThreadAbortException
            Debug.WriteLine("Thread aborted")
        Catch ex As Exception
            myTrace.WriteLine("Exception in Removal Sequence: " & ex.Message)
            BeginInvoke(New EventHandler(AddressOf StopCmd_Click), New Object() {StopCmd, EventArgs.Empty})

            Debug.WriteLine("Exception in RunInstallation: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Picks the part from the nest, aligns it, places it on the board, then heats with the Z axis
    ''' stepping from the preheat to the soak to the reflow position.
    ''' </summary>
    Private Sub RunInstallation()

        Try

            processStartTime = Now.Ticks

            'Pick the part up from the nest
            tplc.Output(TriPLC.Outputs.Optics) = False
            ' MoveZAxis blocks until the position check passes and the axis stops, so each later
            ' output change happens with the axis at rest.
            MoveZAxis(CurrentRecipe.NestZPos)
            tplc.Output(TriPLC.Outputs.Nest) = True
            Invoke(New MethodInvoker(Sub() MessageBox.Show("Place part in nest.")))
            ' On a failed pick or alignment the cycle returns without FinishProcessRun. PickPart
            ' and AlignPart have already posted StopCmd_Click in that case.
            If Not PickPart() Then Exit Sub
            tplc.Output(TriPLC.Outputs.Nest) = False

            If Not AlignPart() Then Exit Sub

            'Place the part on the board
            MoveZAxis(CurrentRecipe.BoardPlaceZ)
            ' Turning the vacuum off at BoardPlaceZ releases the part onto the board before the
            ' head rises to the preheat position.
            wrd.Output(WRDCntl.Outputs.Vacuum) = False
            MoveZAxis(CurrentRecipe.PreheatZPos)

            StageLblAlignment.BeginInvoke(New ChangeLabelControlBGColorDelegate(AddressOf ChangeLabelControlBGColor), New Object() {StageLblAlignment, Color.FromArgb(255, 255, 128)})

            StageLblBoardPreheat.BeginInvoke(New ChangeLabelControlBGColorDelegate(AddressOf ChangeLabelControlBGColor), New Object() {StageLblBoardPreheat, Color.Yellow})

            currentStageStartTime = Now.Ticks
            graphTime = Now.Ticks
            CurrentStage = RecipeClass.HeatStage.Board
            processPlot.Invoke(New ObriRenAddTargetTempMarkerDelegate(AddressOf PlotAddTargetTempMarker), processPlot, CDbl(CurrentRecipe.PreheatStartTemp), 1, "BT", processPlot.ChannelColor(1))

            wrd.BottomHeaterPower = CurrentRecipe.BoardHeaterPower
            SetBoardHeaterZones(CType(CurrentRecipe.HeatingZones, Short))

            stageDoneEvent.WaitOne()

            SetAirFlowRate(CurrentRecipe.PreheatData.AirFlow)
            wrd.BottomHeaterPower = CurrentRecipe.PreheatData.BoardHeaterPower
            wrd.TopHeaterSetpoint = CurrentRecipe.PreheatData.HeaterTemp

            stageDoneEvent.WaitOne()

            SetAirFlowRate(CurrentRecipe.SoakData.AirFlow)
            wrd.BottomHeaterPower = CurrentRecipe.SoakData.BoardHeaterPower
            wrd.TopHeaterSetpoint = CurrentRecipe.SoakData.HeaterTemp
            ' The Z move follows the new setpoints, so the soak heating is already commanded while
            ' the axis travels.
            MoveZAxis(CurrentRecipe.SoakZPos)

            stageDoneEvent.WaitOne()

            SetAirFlowRate(CurrentRecipe.ReflowData.AirFlow)
            wrd.BottomHeaterPower = CurrentRecipe.ReflowData.BoardHeaterPower
            wrd.TopHeaterSetpoint = CurrentRecipe.ReflowData.HeaterTemp
            MoveZAxis(CurrentRecipe.ReflowZPos)

            stageDoneEvent.WaitOne()

            wrd.BottomHeaterPower = 0
            wrd.TopHeaterSetpoint = 0

            SetAirFlowRate(CurrentRecipe.CoolingData.AirFlow)

            stageDoneEvent.WaitOne()

            FinishProcessRun()

        Catch tae As Threading.ThreadAbortException
            Debug.WriteLine("Thread aborted")
        Catch ex As Exception
            myTrace.WriteLine("Exception in Installation Sequence: " & ex.Message)
            BeginInvoke(New EventHandler(AddressOf StopCmd_Click), New Object() {StopCmd, EventArgs.Empty})

            Debug.WriteLine("Exception in RunInstallation: " & ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Reverse of RunInstallation: it aligns over the fitted part, heats it through reflow, lifts
    ''' it with vacuum and sets it down in the nest before cooling.
    ''' </summary>
    Private Sub RunRemoval()

        Try
            processStartTime = Now.Ticks

            tplc.Output(TriPLC.Outputs.Nest) = False
            tplc.Output(TriPLC.Outputs.Optics) = False

            ' Nest and optics are switched off first, and alignment happens before any heating
            ' starts.
            If Not AlignPart() Then Exit Sub

            MoveZAxis(CurrentRecipe.PreheatZPos)

            'Set the values in the stage display
            StageLblAlignment.BeginInvoke(New ChangeLabelControlBGColorDelegate(AddressOf ChangeLabelControlBGColor), New Object() {StageLblAlignment, Color.FromArgb(255, 255, 128)})

            StageLblBoardPreheat.BeginInvoke(New ChangeLabelControlBGColorDelegate(AddressOf ChangeLabelControlBGColor), New Object() {StageLblBoardPreheat, Color.Yellow})

            currentStageStartTime = Now.Ticks
            graphTime = Now.Ticks
            CurrentStage = RecipeClass.HeatStage.Board
            processPlot.Invoke(New ObriRenAddTargetTempMarkerDelegate(AddressOf PlotAddTargetTempMarker), processPlot, CDbl(CurrentRecipe.PreheatStartTemp), 1, "BT", processPlot.ChannelColor(1))

            wrd.BottomHeaterPower = CurrentRecipe.BoardHeaterPower
            SetBoardHeaterZones(CType(CurrentRecipe.HeatingZones, Short))

            stageDoneEvent.WaitOne()

            SetAirFlowRate(CurrentRecipe.PreheatData.AirFlow)
            wrd.BottomHeaterPower = CurrentRecipe.PreheatData.BoardHeaterPower
            wrd.TopHeaterSetpoint = CurrentRecipe.PreheatData.HeaterTemp

            stageDoneEvent.WaitOne()

            SetAirFlowRate(CurrentRecipe.SoakData.AirFlow)
            wrd.BottomHeaterPower = CurrentRecipe.SoakData.BoardHeaterPower
            wrd.TopHeaterSetpoint = CurrentRecipe.SoakData.HeaterTemp
            MoveZAxis(CurrentRecipe.SoakZPos)

            stageDoneEvent.WaitOne()

            SetAirFlowRate(CurrentRecipe.ReflowData.AirFlow)
            wrd.BottomHeaterPower = CurrentRecipe.ReflowData.BoardHeaterPower
            wrd.TopHeaterSetpoint = CurrentRecipe.ReflowData.HeaterTemp
            MoveZAxis(CurrentRecipe.ReflowZPos)

            stageDoneEvent.WaitOne()

            'Lift the part off the board
            MoveZAxis(CurrentRecipe.BoardZPos)
            ' The pick happens at BoardZPos right after reflow. If the part is not detected, the
            ' heaters keep their reflow settings when this method returns.
            If Not PickPart() Then Exit Sub

            wrd.TopHeaterSetpoint = 0
            wrd.BottomHeaterPower = 0
            wrd.Output(WRDCntl.Outputs.LowAir) = False
            wrd.Output(WRDCntl.Outputs.MedAir) = False

            'Place the part in the nest
            MoveZAxis(CurrentRecipe.NestZPos)
            tplc.Output(TriPLC.Outputs.Nest) = True
            MoveZAxis(CurrentRecipe.NestPlaceZ)
            ' Releasing the vacuum at NestPlaceZ with the nest output on leaves the part in the
            ' nest before cooling starts.
            wrd.Output(WRDCntl.Outputs.Vacuum) = False

            SetAirFlowRate(CurrentRecipe.CoolingData.AirFlow)

            stageDoneEvent.WaitOne()

            FinishProcessRun()

        Catch tae As Threading.ThreadAbortException
            Debug.WriteLine("Thread aborted")
        Catch ex As Exception
            myTrace.WriteLine("Exception in Removal Sequence: " & ex.Message)
            BeginInvoke(New EventHandler(AddressOf StopCmd_Click), New Object() {StopCmd, EventArgs.Empty})

            Debug.WriteLine("Exception in RunRemoval: " & ex.Message)
        End Try
    End Sub

    'Waits until the nest and optics are clear of the target (outputs off), then moves the Z axis and waits for the move to end
    Private Sub MoveZAxis(ByVal Position As Single)
        ' Both loops poll every 100 ms with no time limit, so the calling thread blocks until each
        ' condition holds. A call from the UI thread would freeze the form.
        Do While Not CheckPosition(Position)
            Thread.Sleep(100)
        Loop
        tplc.AxisMoveAbsolute(TriPLC.AxisNumber.Axis1, Position)
        Do While tplc.IsAxisBusy(TriPLC.AxisNumber.Axis1)
            Thread.Sleep(100)
        Loop
    End Sub

    'Turns the vacuum on; with vacuum switch part detect, a part the switch does not sense stops the cycle
    Private Function PickPart() As Boolean
        ' The two 500 ms pauses let the vacuum build before the switch is read. SetVacuumSwitch
        ' runs between them only when the analog switch is configured.
        wrd.Output(WRDCntl.Outputs.Vacuum) = True
        Thread.Sleep(500)
        If config.AnalogVacuumSwitch Then tplc.SetVacuumSwitch()
        Thread.Sleep(500)

        ' VB And evaluates both sides, so tplc.VacuumSwitch is read even when the recipe uses
        ' another detect method. Any other method always returns True.
        If CurrentRecipe.PartDetect = RecipeClass.PartDetectMethod.VacuumSwitch And Not tplc.VacuumSwitch Then
            wrd.Output(WRDCntl.Outputs.Vacuum) = False
            Invoke(New MethodInvoker(Sub() MessageBox.Show("The vacuum switch did not detect the part.", "Part Not Detected", MessageBoxButtons.OK, MessageBoxIcon.Error)))
            BeginInvoke(New EventHandler(AddressOf StopCmd_Click), New Object() {StopCmd, EventArgs.Empty})
            Return False
        End If
        Return True
    End Function

    'Aligns the part at the focus position through the optics; Cancel on the camera view stops the cycle
    Private Function AlignPart() As Boolean
        MoveZAxis(CurrentRecipe.FocusZPos)
        tplc.Output(TriPLC.Outputs.Optics) = True

        ' AlignDone is cleared before the view opens, so the result is whatever it holds once the
        ' view is hidden. Without a camera, dismissing the message counts as a completed
        ' alignment.
        If config.CameraAvailable Then
            AlignDone = False
            camView.Invoke(New MethodInvoker(AddressOf camView.Show))
            Do While camView.Visible
                Thread.Sleep(100)
            Loop
        Else
            Invoke(New MethodInvoker(Sub() MessageBox.Show("Waiting for part alignment...")))
            AlignDone = True
        End If

        ' The optics output goes off on both paths before the result is returned.
        tplc.Output(TriPLC.Outputs.Optics) = False
        If Not AlignDone Then BeginInvoke(New EventHandler(AddressOf StopCmd_Click), New Object() {StopCmd, EventArgs.Empty})
        Return AlignDone
    End Function

    'Turns the air off, stops the timers and offers to save the teach values
    Private Sub FinishProcessRun()
        ' Air and, when AirN2Solenoid is configured, the auxiliary output go off, and all three
        ' timers stop before any prompt. Heater outputs are not touched here.
        wrd.Output(WRDCntl.Outputs.LowAir) = False
        wrd.Output(WRDCntl.Outputs.MedAir) = False
        If config.AirN2Solenoid Then wrd.Output(WRDCntl.Outputs.Auxilliary) = False

        ProcessTimer.Stop()
        graphTimer.Stop()
        stageTimer.Stop()

        If Teaching Then
            'Ask the user if they want to save the new teach values
            Dim s As SaveTeachDialog = New SaveTeachDialog

            ' ShowDialog returns a value, so it is wrapped in a Func and run on the UI thread
            ' through Invoke, which also waits for the answer.
            If CType(Invoke(New Func(Of DialogResult)(AddressOf s.ShowDialog)), DialogResult) = System.Windows.Forms.DialogResult.Yes Then
                Dim File As IO.FileStream
                Try
                    ' With an empty CurrentRecipeFile the FileStream constructor throws, so an
                    ' unsaved recipe reaches this error message. FileMode.Create overwrites the
                    ' recipe file with the taught values.
                    File = New IO.FileStream(CurrentRecipeFile, IO.FileMode.Create)
                Catch ex As Exception
                    Invoke(New MethodInvoker(Sub() MsgBox("Cannot create/save file " & CurrentRecipeFile & "!")))
                    EndOfProcessRun()
                    Exit Sub
                End Try
                Try
                    Dim formatter As New Runtime.Serialization.Formatters.Soap.SoapFormatter(Nothing, New StreamingContext(StreamingContextStates.File))
                    formatter.Serialize(File, CurrentRecipe)
                    File.Close()
                Catch ex As Exception
                    File.Close()
                    Invoke(New MethodInvoker(Sub() MsgBox("Cannot serialize file " & CurrentRecipeFile)))
                    EndOfProcessRun()
                    Exit Sub
                End Try

                ' The plot file takes the recipe name with the extension ".obriren" in
                ' processPlot.DataPath. For example, "board.rcp" becomes "board.obriren".
                If s.SavePlotData Then
                    'Save the data collected by the user
                    processPlot.SaveDataToFile(System.IO.Path.Combine(processPlot.DataPath, System.IO.Path.GetFileNameWithoutExtension(CurrentRecipeFile) & ".obriren"))
                End If
            End If
        End If

        ' Every path out of this method, including both save failures, ends in EndOfProcessRun, so
        ' the flags and commands are always restored.
        EndOfProcessRun()
    End Sub

    ''' <summary>
    ''' Checking the box clears the plot, restarts graphTime and starts the graph timer at the board
    ''' stage. Unchecking stops the timer and sets the stage to None.
    ''' </summary>
    Private Sub btnEnableGraph_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEnableGraph.CheckedChanged
        'If enabled then clear the graph and start the timer
        If btnEnableGraph.Checked Then
            CurrentStage = RecipeClass.HeatStage.Board
            processPlot.Reset()

            graphTime = Now.Ticks

            graphTimer.Start()
        Else
            graphTimer.Stop()
            CurrentStage = RecipeClass.HeatStage.None
        End If

    End Sub

#End Region

End Class
#End Region
