' Runs the heat-stage sequence of a reflow run and the machine's manual controls from the main
' form. A timer tick steps a state machine from Board through Preheat, Soak, Reflow and Cool back
' to None. At each stage change it updates the stage labels, setpoint labels and plot markers and
' sets stageDoneEvent. Manual handlers jog or move the Z axis through tplc, toggle air, vacuum,
' nitrogen, nest and optics outputs on wrd and tplc, and check nest and optics against the axis
' position. Output, input and temperature change handlers update their controls through
' BeginInvoke, so the work runs on each control's UI thread.
Option Strict On

Imports ObriRen
Imports System.Threading
Imports System.Security.Cryptography

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each tick runs one Case branch, so at most one stage change happens per tick. In teaching
    ''' mode a stage ends when a thermocouple reaches the stage's target, and the measured stageTime
    ''' is written back into CurrentRecipe. Otherwise a stage ends when stageTime reaches the
    ''' recipe's stored duration. Every change adds stageTime to totalTime, resets
    ''' currentStageStartTime, colours the finished stage light yellow and the new one yellow, and
    ''' sets stageDoneEvent.
    ''' </summary>
    Private Sub ProcessTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProcessTimer.Tick
        Try
            Select Case CurrentStage
                Case RecipeClass.HeatStage.None
                    ' While idle, totalTime is held at zero, so the next run's stage times
                    ' accumulate from zero.
                    totalTime = TimeSpan.Zero
                Case RecipeClass.HeatStage.Board
                    If Teaching = True Then
                        ' The board stage compares thermocouple 1 with PreheatStartTemp, while the
                        ' later teaching branches compare thermocouple 0 with the part target.
                        If wrd.Thermocouple(1) >= CurrentRecipe.PreheatStartTemp Then
                            StageLblBoardPreheat.BackColor = Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(128, Byte))
                            StageLblPreheat.BackColor = Color.Yellow
                            CurrentStage = RecipeClass.HeatStage.Preheat
                            ' The time the board took to reach PreheatStartTemp becomes the
                            ' recipe's PreheatTime, which the non-teaching branch below waits for.
                            CurrentRecipe.PreheatTime = stageTime
                            totalTime = totalTime.Add(stageTime)
                            currentStageStartTime = Now().Ticks
                            lblTopHeaterSP.Text = CurrentRecipe.PreheatData.HeaterTemp.ToString
                            lblPartTargetTemp.Text = CurrentRecipe.PreheatData.PartTargetTemp.ToString
                            ' In teaching mode the stage's end time is not known yet, so the
                            ' marker is placed without a time; it is replaced by a timed marker
                            ' when preheat ends.
                            markerPreheat = processPlot.AddTargetTempMarker(CType(CurrentRecipe.PreheatData.PartTargetTemp, Double), 0, "PH", Color.White)
                            stageDoneEvent.Set()
                        End If
                    Else
                        ' Or and And do not short-circuit, so the thermocouple is read on every
                        ' tick. With AlwaysUseBoardTC set, the board stage can end before
                        ' PreheatTime elapses once the board reaches PreheatStartTemp.
                        If stageTime.TotalSeconds >= CurrentRecipe.PreheatTime.TotalSeconds Or (CurrentRecipe.AlwaysUseBoardTC And wrd.Thermocouple(1) >= CurrentRecipe.PreheatStartTemp) Then
                            StageLblBoardPreheat.BackColor = Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(128, Byte))
                            StageLblPreheat.BackColor = Color.Yellow
                            Debug.WriteLine("Preheat Stage Done: " & stageTime.TotalSeconds.ToString)
                            CurrentStage = RecipeClass.HeatStage.Preheat
                            totalTime = totalTime.Add(stageTime)
                            currentStageStartTime = Now().Ticks
                            lblTopHeaterSP.Text = CurrentRecipe.PreheatData.HeaterTemp.ToString
                            lblPartTargetTemp.Text = CurrentRecipe.PreheatData.PartTargetTemp.ToString
                            ' The marker goes at the stage's planned end. For example, totalTime
                            ' 60 s and PreheatData.Time 90 s put it at 150 × oneSecond.
                            markerPreheat = processPlot.AddTargetTempTimeMarker(CType(CurrentRecipe.PreheatData.PartTargetTemp, Double), totalTime.Add(CurrentRecipe.PreheatData.Time).TotalSeconds * oneSecond, 0, "PH", Color.White)
                            stageDoneEvent.Set()
                        End If
                    End If

                Case RecipeClass.HeatStage.Preheat
                    If Teaching = True Then
                        If wrd.Thermocouple(0) >= CurrentRecipe.PreheatData.PartTargetTemp Then
                            StageLblPreheat.BackColor = Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(128, Byte))
                            StageLblSoak.BackColor = Color.Yellow
                            CurrentStage = RecipeClass.HeatStage.Soak
                            CurrentRecipe.PreheatData.Time = stageTime
                            totalTime = totalTime.Add(stageTime)
                            currentStageStartTime = Now().Ticks
                            lblTopHeaterSP.Text = CurrentRecipe.SoakData.HeaterTemp.ToString
                            lblPartTargetTemp.Text = CurrentRecipe.SoakData.PartTargetTemp.ToString
                            ' The untimed preheat marker is swapped for one at totalTime, the
                            ' moment preheat actually ended.
                            processPlot.DeleteTargetTempMarker(markerPreheat)
                            markerPreheat = processPlot.AddTargetTempTimeMarker(CType(CurrentRecipe.PreheatData.PartTargetTemp, Double), totalTime.TotalSeconds * oneSecond, 0, "PH", Color.White)
                            markerSoak = processPlot.AddTargetTempMarker(CType(CurrentRecipe.SoakData.PartTargetTemp, Double), 0, "SK", Color.White)
                            stageDoneEvent.Set()
                        End If
                    Else
                        ' TotalSeconds keeps fractions, so the stage ends on the first tick at or
                        ' past its duration and can overrun it by up to one timer interval.
                        If stageTime.TotalSeconds >= CurrentRecipe.PreheatData.Time.TotalSeconds Then
                            StageLblPreheat.BackColor = Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(128, Byte))
                            StageLblSoak.BackColor = Color.Yellow
                            CurrentStage = RecipeClass.HeatStage.Soak
                            totalTime = totalTime.Add(stageTime)
                            currentStageStartTime = Now().Ticks
                            lblTopHeaterSP.Text = CurrentRecipe.SoakData.HeaterTemp.ToString
                            lblPartTargetTemp.Text = CurrentRecipe.SoakData.PartTargetTemp.ToString
                            markerPreheat = processPlot.AddTargetTempTimeMarker(CType(CurrentRecipe.SoakData.PartTargetTemp, Double), totalTime.Add(CurrentRecipe.SoakData.Time).TotalSeconds * oneSecond, 0, "SK", Color.White)
                            stageDoneEvent.Set()
                        End If
                    End If

                Case RecipeClass.HeatStage.Soak
                    If Teaching = True Then
                        If wrd.Thermocouple(0) >= CurrentRecipe.SoakData.PartTargetTemp Then
                            StageLblSoak.BackColor = Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(128, Byte))
                            StageLblReflow.BackColor = Color.Yellow
                            CurrentStage = RecipeClass.HeatStage.Reflow
                            ' Soak's measured duration is stored in the same way as preheat's.
                            ' Later non-teaching runs wait for that time at the Soak check below.
                            CurrentRecipe.SoakData.Time = stageTime
                            totalTime = totalTime.Add(stageTime)
                            currentStageStartTime = Now().Ticks
                            lblTopHeaterSP.Text = CurrentRecipe.ReflowData.HeaterTemp.ToString
                            lblPartTargetTemp.Text = CurrentRecipe.ReflowData.PartTargetTemp.ToString
                            processPlot.DeleteTargetTempMarker(markerSoak)
                            ' The soak marker is redrawn at the accumulated end time, and an
                            ' untimed reflow marker takes its place as the open target.
                            markerSoak = processPlot.AddTargetTempTimeMarker(CType(CurrentRecipe.SoakData.PartTargetTemp, Double), totalTime.TotalSeconds * oneSecond, 0, "SK", Color.White)
                            markerReflow = processPlot.AddTargetTempMarker(CType(CurrentRecipe.ReflowData.PartTargetTemp, Double), 0, "RF", Color.White)
                            stageDoneEvent.Set()
                        End If
                    Else
                        If stageTime.TotalSeconds >= CurrentRecipe.SoakData.Time.TotalSeconds Then
                            StageLblSoak.BackColor = Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(128, Byte))
                            StageLblReflow.BackColor = Color.Yellow
                            CurrentStage = RecipeClass.HeatStage.Reflow
                            totalTime = totalTime.Add(stageTime)
                            currentStageStartTime = Now().Ticks
                            lblTopHeaterSP.Text = CurrentRecipe.ReflowData.HeaterTemp.ToString
                            lblPartTargetTemp.Text = CurrentRecipe.ReflowData.PartTargetTemp.ToString
                            ' The reflow marker is placed at totalTime plus ReflowData.Time, the
                            ' planned end of reflow.
                            markerReflow = processPlot.AddTargetTempTimeMarker(CType(CurrentRecipe.ReflowData.PartTargetTemp, Double), totalTime.Add(CurrentRecipe.ReflowData.Time).TotalSeconds * oneSecond, 0, "RF", Color.White)
                            stageDoneEvent.Set()
                        End If
                    End If

                Case RecipeClass.HeatStage.Reflow
                    If Teaching = True Then
                        If wrd.Thermocouple(0) >= CurrentRecipe.ReflowData.PartTargetTemp Then
                            StageLblReflow.BackColor = Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(128, Byte))
                            StageLblCooling.BackColor = Color.Yellow
                            CurrentStage = RecipeClass.HeatStage.Cool
                            totalTime = totalTime.Add(stageTime)
                            CurrentRecipe.ReflowData.Time = stageTime
                            currentStageStartTime = Now().Ticks
                            ' Cooling has no heater setpoint or part target, so both labels are
                            ' cleared.
                            lblTopHeaterSP.Text = ""
                            lblPartTargetTemp.Text = ""
                            processPlot.DeleteTargetTempMarker(markerReflow)
                            ' The reflow marker is fixed at the time reflow actually ended,
                            ' including the stageTime just added.
                            markerReflow = processPlot.AddTargetTempTimeMarker(CType(CurrentRecipe.ReflowData.PartTargetTemp, Double), totalTime.TotalSeconds * oneSecond, 0, "RF", Color.White)
                            stageDoneEvent.Set()
                        End If
                    Else
                        If stageTime.TotalSeconds >= CurrentRecipe.ReflowData.Time.TotalSeconds Then
                            StageLblReflow.BackColor = Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(128, Byte))
                            StageLblCooling.BackColor = Color.Yellow
                            CurrentStage = RecipeClass.HeatStage.Cool
                            totalTime = totalTime.Add(stageTime)
                            currentStageStartTime = Now().Ticks
                            lblTopHeaterSP.Text = ""
                            lblPartTargetTemp.Text = ""
                            stageDoneEvent.Set()
                        End If
                    End If

                Case RecipeClass.HeatStage.Cool
                    ' Cool has no teaching branch. It ends on CoolingData.Time in both modes, and
                    ' returning to None finishes the run.
                    If stageTime.TotalSeconds >= CurrentRecipe.CoolingData.Time.TotalSeconds Then
                        StageLblCooling.BackColor = Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(128, Byte))
                        CurrentStage = RecipeClass.HeatStage.None
                        stageDoneEvent.Set()
                    End If
            End Select
        Catch ex As Exception
            ' Errors are logged and swallowed, so the timer keeps ticking. A failed tick leaves
            ' CurrentStage unchanged unless the exception came after it was set.
            myTrace.WriteLine("Exception in process timer: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the manual-control panel. Opening it asks for a password unless the stored hash
    ''' matches the hash of "nopassword"; closing it asks for nothing.
    ''' </summary>
    Private Sub ManualActionsCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManualActionsCmd.Click
        Dim hash As MD5CryptoServiceProvider
        hash = New MD5CryptoServiceProvider

        Dim ep As New EnterPassword

        ' The panel is raised above sibling controls before the check, even when the password then
        ' fails.
        pnlManualControl.BringToFront()

        If pnlManualControl.Visible = False Then
            ''verify password
            If Not Convert.ToBase64String(hash.ComputeHash(System.Text.Encoding.Unicode.GetBytes("nopassword"))) = config.ManualCtlPwd Then
                If ep.ShowDialog(Me) = DialogResult.OK Then
                    'compute the hash value of the entered password and compare to config value

                    Dim passWord As String = ep.txtPassword.Text
                    ' The text is read before Dispose, and the dialog is disposed on both the OK
                    ' and the cancel paths.
                    ep.Dispose()

                    Dim hashOfPassword() As Byte = hash.ComputeHash(System.Text.Encoding.Unicode.GetBytes(passWord))

                    If Not Convert.ToBase64String(hashOfPassword) = config.ManualCtlPwd Then
                        MessageBox.Show("The password entered is incorrect.", "Invalid Password", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' A wrong password leaves the panel hidden.
                        Exit Sub
                    End If
                Else
                    ep.Dispose()
                    Exit Sub
                End If
            End If
            pnlManualControl.Visible = True
        Else
            pnlManualControl.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Returns False when the position is below a clearance height while the matching input is off,
    ''' for either nest or optics. For example, with NestClearance -10, a position of -20 with the
    ''' nest input off returns False, while -5 passes the nest check.
    ''' </summary>
    Private Function CheckPosition(ByVal Position As Single) As Boolean
        Dim ret As Boolean = True
        If Position < config.NestClearance And tplc.Input(TriPLC.Inputs.Nest) = False Then
            ret = False
        End If

        If Position < config.OpticsClearance And tplc.Input(TriPLC.Inputs.Optics) = False Then
            ret = False
        End If

        Return ret
    End Function

    ''' <summary>
    ''' Hides the Z-axis group boxes and the nest, optics and vacuum sensor controls.
    ''' </summary>
    Private Sub LayoutManual()
        gbZAxis.Visible = False
        gbZAxisControl.Visible = False
        lblVacSensor.Visible = False
        NestSensorLbl.Visible = False
        chkNest.Visible = False
        chkOptics.Visible = False
        PrismSensorLbl.Visible = False
    End Sub

    Private Sub LayoutAuto()


    End Sub

    ''' <summary>
    ''' Shows a thermocouple reading on its label: index 0 is part, 1 is board, 2 is top heater and
    ''' 3 is spare; other indexes change nothing. BeginInvoke queues ChangeLabelText on the label's
    ''' UI thread and returns without waiting. Format "D" writes the integer in plain decimal.
    ''' </summary>
    Private Sub UpdateThermos(ByVal Index As Integer, ByVal Temperature As Integer)

        Select Case Index
            Case 0
                PartTemp.BeginInvoke(New ChangeLabelTextDelegate(AddressOf ChangeLabelText), New Object() {PartTemp, Format(Temperature, "D")})
                Exit Select
            Case 1
                BoardTemp.BeginInvoke(New ChangeLabelTextDelegate(AddressOf ChangeLabelText), New Object() {BoardTemp, Format(Temperature, "D")})
                Exit Select
            Case 2
                TopHeaterTemp.BeginInvoke(New ChangeLabelTextDelegate(AddressOf ChangeLabelText), New Object() {TopHeaterTemp, Format(Temperature, "D")})
                Exit Select
            Case 3
                SpareTemp.BeginInvoke(New ChangeLabelTextDelegate(AddressOf ChangeLabelText), New Object() {SpareTemp, Format(Temperature, "D")})
                Exit Select
        End Select

    End Sub

    ''' <summary>
    ''' The jog runs only while the button is held, and MouseUp stops it. Up jogs Axis1 in the
    ''' positive direction and down jogs it in the negative direction.
    ''' </summary>
    Private Sub btnMoveUp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMoveUp.MouseDown
        tplc.AxisJog(TriPLC.AxisNumber.Axis1, TriPLC.AxisDirection.Positive)
    End Sub

    Private Sub btnMoveUp_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMoveUp.MouseUp
        tplc.AxisJogStop(TriPLC.AxisNumber.Axis1)
    End Sub

    Private Sub btnMoveDown_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMoveDown.MouseDown
        tplc.AxisJog(TriPLC.AxisNumber.Axis1, TriPLC.AxisDirection.Negative)
    End Sub

    Private Sub btnMoveDown_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMoveDown.MouseUp
        tplc.AxisJogStop(TriPLC.AxisNumber.Axis1)
    End Sub

    Private Sub txtMoveTo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMoveTo.KeyPress
        ' Only digits, '.', '-' and backspace get through. Text such as "1.2.3" can still pass,
        ' and the parse in btnMoveTo_Click catches that.
        e.Handled = (e.KeyChar < "0" Or e.KeyChar > "9") And Not e.KeyChar = "." And Not e.KeyChar = Chr(8) And Not e.KeyChar = "-"
    End Sub

    Private Sub btnMoveTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveTo.Click
        Try

            ' CType throws on text that is not a number, and the Catch turns that into the "must
            ' be numeric" message.
            Dim MoveToPosition As Single = CType(Me.txtMoveTo.Text, Single)
            Dim TimeD As Integer = 0

            ' An axis that is not homed has no known position, so absolute moves are refused.
            If Not tplc.IsAxisHomed(TriPLC.AxisNumber.Axis1) Then
                MessageBox.Show("The Z-axis must be homed before proceeding.", "Unknown Z-axis Position", MessageBoxButtons.OK)
                Exit Sub
            End If

            ' Only zero or negative targets are moved to; positive ones get the message below.
            If MoveToPosition <= 0 Then

                ' A target below a clearance with the matching input off first switches that
                ' output off and sets a 3000 ms wait. Example: with NestClearance -2, a target of
                ' -5 and the nest input off, the Nest output goes off, the form sleeps 3 s, then
                ' the axis moves. A target of -1 skips this, and TimeD stays 0.
                If MoveToPosition < config.NestClearance And tplc.Input(TriPLC.Inputs.Nest) = False Then
                    tplc.Output(TriPLC.Outputs.Nest) = False
                    TimeD = 3000
                End If

                If MoveToPosition < config.OpticsClearance And tplc.Input(TriPLC.Inputs.Optics) = False Then
                    tplc.Output(TriPLC.Outputs.Optics) = False
                    TimeD = 3000
                End If

                ' The move waits TimeD for a switched output to take its part clear.
                System.Threading.Thread.Sleep(TimeD)
                ' Thread.Sleep runs on the UI thread, so the form does not respond during the
                ' wait, and the move command is sent only after it.
                tplc.AxisMoveAbsolute(TriPLC.AxisNumber.Axis1, MoveToPosition)

            Else
                MessageBox.Show("Move to position must be a negative number.", "Invalid Entry")
            End If

        Catch ex As Exception
            MessageBox.Show("Move to position must be numeric.", "Invalid Entry")
        End Try

    End Sub

    ''' <summary>
    ''' Each speed button sets Axis1's velocity from its config value and reports the chosen speed
    ''' to speedNotifier.
    ''' </summary>
    Private Sub radSpeedSeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radSpeedSeek.Click
        tplc.AxisSetVelocity(TriPLC.AxisNumber.Axis1, config.SeekSpeed)
        speedNotifier.ChangeSpeed(SpeedChangeNotifier.Speed.Seek)
    End Sub

    Private Sub radSpeedSlow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radSpeedSlow.Click
        tplc.AxisSetVelocity(TriPLC.AxisNumber.Axis1, config.SlowSpeed)
        speedNotifier.ChangeSpeed(SpeedChangeNotifier.Speed.Slow)
    End Sub

    Private Sub radSpeedJog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radSpeedJog.Click
        tplc.AxisSetVelocity(TriPLC.AxisNumber.Axis1, config.DefaultJogSpeed)
        speedNotifier.ChangeSpeed(SpeedChangeNotifier.Speed.Jog)
    End Sub

    Private Sub radSpeedFull_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radSpeedFull.Click
        tplc.AxisSetVelocity(TriPLC.AxisNumber.Axis1, config.FullSpeed)
        speedNotifier.ChangeSpeed(SpeedChangeNotifier.Speed.Full)
    End Sub

    Private Sub chkLowAir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLowAir.Click

        ' When the heater has a setpoint and low air is the only air output on, toggling low air
        ' would leave neither air output on, so the setpoint is zeroed first.
        If wrd.TopHeaterSetpoint > 0 Then
            If wrd.Output(WRDCntl.Outputs.LowAir) And Not wrd.Output(WRDCntl.Outputs.MedAir) Then
                ' turn off control
                wrd.TopHeaterSetpoint = 0
            End If
        End If

        wrd.Output(WRDCntl.Outputs.LowAir) = Not (wrd.Output(WRDCntl.Outputs.LowAir))
        ' The checkbox is set from the output read back, not from its own click state.
        chkLowAir.Checked = wrd.Output(WRDCntl.Outputs.LowAir)

    End Sub

    Private Sub chkMediumAir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMediumAir.Click
        If wrd.TopHeaterSetpoint > 0 Then
            ' Mirrors the low-air rule: when medium air is the only air output on, the heater
            ' setpoint is zeroed before it is switched off.
            If Not wrd.Output(WRDCntl.Outputs.LowAir) And wrd.Output(WRDCntl.Outputs.MedAir) Then
                wrd.TopHeaterSetpoint = 0
            End If
        End If

        wrd.Output(WRDCntl.Outputs.MedAir) = Not (wrd.Output(WRDCntl.Outputs.MedAir))
        chkMediumAir.Checked = wrd.Output(WRDCntl.Outputs.MedAir)

    End Sub

    Private Sub chkVacuum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVacuum.Click
        wrd.Output(WRDCntl.Outputs.Vacuum) = Not (wrd.Output(WRDCntl.Outputs.Vacuum))
        chkVacuum.Checked = wrd.Output(WRDCntl.Outputs.Vacuum)
        ' Only machine type A with an analog vacuum switch waits 500 ms after the toggle before
        ' calling tplc.SetVacuumSwitch, and that wait blocks the UI thread.
        If config.MType = MachineType.A Then
            If config.AnalogVacuumSwitch Then
                Thread.Sleep(500)
                tplc.SetVacuumSwitch()
            End If
        End If
    End Sub

    Private Sub chkNitrogen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNitrogen.Click
        ' The nitrogen checkbox drives and reflects the Auxilliary output.
        wrd.Output(WRDCntl.Outputs.Auxilliary) = Not (wrd.Output(WRDCntl.Outputs.Auxilliary))
        chkNitrogen.Checked = wrd.Output(WRDCntl.Outputs.Auxilliary)
    End Sub

    Private Sub chkOptics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOptics.Click
        ' Switching optics needs a known axis position, so an axis that is not homed stops the
        ' toggle.
        If Not tplc.IsAxisHomed(TriPLC.AxisNumber.Axis1) Then
            MessageBox.Show("The Z-axis must be homed before proceeding.", "Unknown Z-axis Position", MessageBoxButtons.OK)
            Exit Sub
        End If

        ' The optics output is not toggled while the axis is below OpticsClearance with the optics
        ' input on. btnMoveTo_Click handles the opposite case by switching this output off when
        ' moving below clearance with the input off.
        If tplc.AxisPosition(TriPLC.AxisNumber.Axis1) < config.OpticsClearance And tplc.Input(TriPLC.Inputs.Optics) = True Then
            MessageBox.Show("Current Z Position is below optics clearance height.", "Interference Warning")
            Exit Sub
        End If

        tplc.Output(TriPLC.Outputs.Optics) = Not (tplc.Output(TriPLC.Outputs.Optics))
        chkOptics.Checked = tplc.Output(TriPLC.Outputs.Optics)
    End Sub

    Private Sub chkNest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNest.Click
        If Not tplc.IsAxisHomed(TriPLC.AxisNumber.Axis1) Then
            MessageBox.Show("The Z-axis must be homed before proceeding.", "Unknown Z-axis Position", MessageBoxButtons.OK)
            Exit Sub
        End If

        ' Same guard as optics, using NestClearance and the nest input.
        If tplc.AxisPosition(TriPLC.AxisNumber.Axis1) < config.NestClearance And tplc.Input(TriPLC.Inputs.Nest) = True Then
            MessageBox.Show("Current Z Position is below nest clearance height.", "Interference Warning")
            Exit Sub
        End If

        tplc.Output(TriPLC.Outputs.Nest) = Not (tplc.Output(TriPLC.Outputs.Nest))
        chkNest.Checked = tplc.Output(TriPLC.Outputs.Nest)

    End Sub

    ''' <summary>
    ''' Mirrors nest and optics output changes onto their checkboxes through BeginInvoke, so the
    ''' controls are not touched directly; other outputs are ignored.
    ''' </summary>
    Private Sub tplcOutputChanged(ByVal Output As TriPLC.Outputs, ByVal state As Boolean)
        Select Case Output
            Case TriPLC.Outputs.Nest
                chkNest.BeginInvoke(New ChangeCheckboxStateDelegate(AddressOf ChangeCheckboxState), New Object() {chkNest, state})
                Exit Select
            Case TriPLC.Outputs.Optics
                chkOptics.BeginInvoke(New ChangeCheckboxStateDelegate(AddressOf ChangeCheckboxState), New Object() {chkOptics, state})
                Exit Select
        End Select
    End Sub

    ''' <summary>
    ''' Does the same for the wrd outputs: low and medium air, vacuum, and the Auxilliary output
    ''' shown as nitrogen.
    ''' </summary>
    Private Sub wrdOutputChanged(ByVal Output As WRDCntl.Outputs, ByVal state As Boolean)
        Select Case Output
            Case WRDCntl.Outputs.LowAir
                chkLowAir.BeginInvoke(New ChangeCheckboxStateDelegate(AddressOf ChangeCheckboxState), New Object() {chkLowAir, state})
                Exit Select
            Case WRDCntl.Outputs.MedAir
                chkMediumAir.BeginInvoke(New ChangeCheckboxStateDelegate(AddressOf ChangeCheckboxState), New Object() {chkMediumAir, state})
                Exit Select
            Case WRDCntl.Outputs.Vacuum
                chkVacuum.BeginInvoke(New ChangeCheckboxStateDelegate(AddressOf ChangeCheckboxState), New Object() {chkVacuum, state})
                Exit Select
            Case WRDCntl.Outputs.Auxilliary
                chkNitrogen.BeginInvoke(New ChangeCheckboxStateDelegate(AddressOf ChangeCheckboxState), New Object() {chkNitrogen, state})
                Exit Select
        End Select
    End Sub

    ''' <summary>
    ''' Colours a sensor label red while its input is on and transparent while it is off, for the
    ''' nest, optics, crash and home inputs; other inputs are ignored.
    ''' </summary>
    Private Sub tplcInputChanged(ByVal Index As TriPLC.Inputs, ByVal State As Boolean)
        Dim col As Color

        If State = True Then
            col = Color.Red
        Else
            col = Color.Transparent
        End If

        Select Case Index
            Case TriPLC.Inputs.Nest
                NestSensorLbl.BeginInvoke(New ChangeLabelControlBGColorDelegate(AddressOf ChangeLabelControlBGColor), New Object() {NestSensorLbl, col})
            Case TriPLC.Inputs.Optics
                PrismSensorLbl.BeginInvoke(New ChangeLabelControlBGColorDelegate(AddressOf ChangeLabelControlBGColor), New Object() {PrismSensorLbl, col})
            Case TriPLC.Inputs.Crash
                lblCrashSensor.BeginInvoke(New ChangeLabelControlBGColorDelegate(AddressOf ChangeLabelControlBGColor), New Object() {lblCrashSensor, col})
            Case TriPLC.Inputs.Home
                lblHomeSensor.BeginInvoke(New ChangeLabelControlBGColorDelegate(AddressOf ChangeLabelControlBGColor), New Object() {lblHomeSensor, col})
        End Select
    End Sub

    ''' <summary>
    ''' Shows the vacuum switch state on lblVacSensor with the same red and transparent scheme,
    ''' queued through BeginInvoke.
    ''' </summary>
    Private Sub VacuumSwitchChanged(ByVal State As Boolean)

        If State = True Then
            lblVacSensor.BeginInvoke(New ChangeLabelControlBGColorDelegate(AddressOf ChangeLabelControlBGColor), New Object() {lblVacSensor, Color.Red})
        Else
            lblVacSensor.BeginInvoke(New ChangeLabelControlBGColorDelegate(AddressOf ChangeLabelControlBGColor), New Object() {lblVacSensor, Color.Transparent})
        End If
    End Sub

End Class
