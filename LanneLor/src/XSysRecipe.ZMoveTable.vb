' Edits the recipe held in CurrentRecipe through the form's controls and drives the Z axis (Axis1)
' through tplc. Text boxes filter keystrokes with TestNumeric or TestTime, then on Validating
' convert their text into a recipe field; a failed conversion shows "Invalid entry." and leaves
' the field as it was. Set buttons copy the live Axis1 position into a recipe Z field and echo it
' to three decimals, and GoTo buttons send a stored Z back through MoveToPosition. Both kinds of
' button must pass CheckHomeStatus first, and GoTo buttons also do nothing while the axis is busy.
' PlotRecipe and PlotReflowTemp redraw two channels of recipePlot from the stage times and
' temperatures, and ReCalcHeatingRates fills the rate boxes from consecutive stage targets.
Partial Public Class XSysRecipe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Empty text leaves BoardZPos untouched. e.Cancel is never set, so focus still leaves the box
    ''' after the error message and the bad text stays on screen.
    ''' </summary>
    Private Sub BoardPosTxt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles BoardPosTxt.Validating
        If BoardPosTxt.Text = "" Then Exit Sub
        Try
            ' CType from String to Single parses with the current culture, so "-12.5" converts and
            ' "abc" throws, which the Catch below turns into the message.
            CurrentRecipe.BoardZPos = CType(BoardPosTxt.Text, Single)
        Catch ex As System.Exception
            MsgBox("Invalid entry.")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Writes the recipe-level BoardHeaterPower, which is separate from the per-stage
    ''' BoardHeaterPower fields set by the BoardPowerHeat boxes further down.
    ''' </summary>
    Private Sub BoardTempTxt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles BoardTempTxt.Validating
        If BoardTempTxt.Text = "" Then Exit Sub
        Try
            ' CType from String to Integer parses the text as a number and rounds half to even, so
            ' "12.5" stores 12 and "13.5" stores 14 instead of failing.
            CurrentRecipe.BoardHeaterPower = CType(BoardTempTxt.Text, Integer)
        Catch ex As System.Exception
            MsgBox("Invalid entry.")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Reads Checked after the click has changed it. The checked option turns PaleTurquoise and the
    ''' other returns to the system colour, so exactly one is highlighted and PartDetect matches the
    ''' highlighted one.
    ''' </summary>
    Private Sub UseVacSwitchOpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UseVacSwitchOpt.Click
        If UseVacSwitchOpt.Checked Then
            UseVacSwitchOpt.BackColor = Color.PaleTurquoise
            NestBoardPlaceOpt.BackColor = SystemColors.Control
            CurrentRecipe.PartDetect = RecipeClass.PartDetectMethod.VacuumSwitch
        Else
            UseVacSwitchOpt.BackColor = SystemColors.Control
            NestBoardPlaceOpt.BackColor = Color.PaleTurquoise
            CurrentRecipe.PartDetect = RecipeClass.PartDetectMethod.NestBoardPlace
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the vacuum-switch handler, so whichever of the two options is clicked, the colours
    ''' and PartDetect end up in the same state.
    ''' </summary>
    Private Sub NestBoardPlaceOpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NestBoardPlaceOpt.Click
        If NestBoardPlaceOpt.Checked Then
            NestBoardPlaceOpt.BackColor = Color.PaleTurquoise
            UseVacSwitchOpt.BackColor = SystemColors.Control
            CurrentRecipe.PartDetect = RecipeClass.PartDetectMethod.NestBoardPlace
        Else
            NestBoardPlaceOpt.BackColor = SystemColors.Control
            UseVacSwitchOpt.BackColor = Color.PaleTurquoise
            CurrentRecipe.PartDetect = RecipeClass.PartDetectMethod.VacuumSwitch
        End If
    End Sub

    Private Sub ClearPlotChannel(ByVal Channel As Integer)
        recipePlot.Channel(Channel).Clear()
    End Sub

    ''' <summary>
    ''' Draws a flat line at ReflowTemp from x = 0 to x = minutes. For example, ReflowTemp 230 and
    ''' minutes 7 give the points (0, 230) and (7, 230).
    ''' </summary>
    Private Sub PlotReflowTemp(ByVal minutes As Integer)
        ClearPlotChannel(ReflowChannel)
        recipePlot.Channel(ReflowChannel).AddXY(0, CurrentRecipe.ReflowTemp)
        ' Make the reflow temp line about as thick as the other line, so the axis is scaled optimaly
        recipePlot.Channel(ReflowChannel).AddXY(minutes, CurrentRecipe.ReflowTemp)
    End Sub

    ''' <summary>
    ''' Builds the profile as cumulative time against target temperature, one point per stage
    ''' boundary. With start 25, preheat 2 min to 150, soak 1.5 min to 180, reflow 1 min to 230 and
    ''' cooling 2.5 min, the points are (0,25), (2,150), (3.5,180), (4.5,230) and (7,25).
    ''' </summary>
    Private Sub PlotRecipe()
        Dim iTime As Double = 0
        ClearPlotChannel(RecipeChannel)
        ' Load latest data
        recipePlot.Channel(RecipeChannel).AddXY(iTime, CurrentRecipe.PreheatStartTemp)

        ' TotalMinutes is fractional, so a 90-second stage adds 1.5 rather than 1.
        iTime = iTime + CurrentRecipe.PreheatData.Time.TotalMinutes
        recipePlot.Channel(RecipeChannel).AddXY(iTime, CurrentRecipe.PreheatData.PartTargetTemp)

        iTime = iTime + CurrentRecipe.SoakData.Time.TotalMinutes
        recipePlot.Channel(RecipeChannel).AddXY(iTime, CurrentRecipe.SoakData.PartTargetTemp)

        iTime = iTime + CurrentRecipe.ReflowData.Time.TotalMinutes
        recipePlot.Channel(RecipeChannel).AddXY(iTime, CurrentRecipe.ReflowData.PartTargetTemp)

        iTime = iTime + CurrentRecipe.CoolingData.Time.TotalMinutes
        ' Cooling ends back at PreheatStartTemp rather than at a stored cooling target. The total
        ' time then goes to PlotReflowTemp through CInt, which rounds half to even, so 6.5 minutes
        ' becomes 6 and the reflow line can end short of the profile.
        recipePlot.Channel(RecipeChannel).AddXY(iTime, CurrentRecipe.PreheatStartTemp)

        ' Make the reflow temp line about as thick as the other line, so the axis is scaled optimaly
        PlotReflowTemp(CInt(iTime))

        ' Rescales the X axis after both channels are refilled, so it covers the longer of the two
        ' lines.
        recipePlot.XAxis(0).ZoomToFit()
    End Sub

    ''' <summary>
    ''' Setting Handled to True swallows the keystroke, so a True result from TestNumeric keeps that
    ''' character out of the box. Every numeric field below uses the same pattern.
    ''' </summary>
    Private Sub BoardPlaceTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BoardPlaceTxt.KeyPress
        e.Handled = TestNumeric(e.KeyChar)
    End Sub

    Private Sub BoardPosTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BoardPosTxt.KeyPress
        e.Handled = TestNumeric(e.KeyChar)
    End Sub

    Private Sub BoardTempTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BoardTempTxt.KeyPress
        e.Handled = TestNumeric(e.KeyChar)
    End Sub

    Private Sub CoolTimeTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CoolTimeTxt.KeyPress
        ' Time fields use TestTime instead of TestNumeric, so they may accept characters the
        ' numeric boxes reject.
        e.Handled = TestTime(e.KeyChar)
    End Sub

    Private Sub FocusPosTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles FocusPosTxt.KeyPress
        e.Handled = TestNumeric(e.KeyChar)
    End Sub

    Private Sub NestplaceTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles NestplaceTxt.KeyPress
        e.Handled = TestNumeric(e.KeyChar)
    End Sub

    Private Sub NestPosTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles NestPosTxt.KeyPress
        e.Handled = TestNumeric(e.KeyChar)
    End Sub

    Private Sub PreheatPartTCTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PreheatPartTCTxt.KeyPress
        e.Handled = TestNumeric(e.KeyChar)
    End Sub

    Private Sub PreheatPosTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PreheatPosTxt.KeyPress
        e.Handled = TestNumeric(e.KeyChar)
    End Sub

    Private Sub PreheatStartTempTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PreheatStartTempTxt.KeyPress
        e.Handled = TestNumeric(e.KeyChar)
    End Sub

    Private Sub PreheatTempTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PreheatTempTxt.KeyPress
        e.Handled = TestNumeric(e.KeyChar)
    End Sub

    Private Sub PreheatTimeTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PreheatTimeTxt.KeyPress
        e.Handled = TestTime(e.KeyChar)
    End Sub

    Private Sub ReflowPartTCTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ReflowPartTCTxt.KeyPress
        e.Handled = TestNumeric(e.KeyChar)
    End Sub

    Private Sub ReflowPosTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ReflowPosTxt.KeyPress
        e.Handled = TestNumeric(e.KeyChar)
    End Sub

    Private Sub ReflowTemperatureTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ReflowTemperatureTxt.KeyPress
        e.Handled = TestNumeric(e.KeyChar)
    End Sub

    Private Sub ReflowTempTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ReflowTempTxt.KeyPress
        e.Handled = TestNumeric(e.KeyChar)
    End Sub

    Private Sub ReflowTimeTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ReflowTimeTxt.KeyPress
        e.Handled = TestTime(e.KeyChar)
    End Sub

    Private Sub SoakPartTCTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles SoakPartTCTxt.KeyPress
        e.Handled = TestNumeric(e.KeyChar)
    End Sub

    Private Sub SoakPosTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles SoakPosTxt.KeyPress
        e.Handled = TestNumeric(e.KeyChar)
    End Sub

    Private Sub SoakTempTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles SoakTempTxt.KeyPress
        e.Handled = TestNumeric(e.KeyChar)
    End Sub

    Private Sub SoakTimeTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles SoakTimeTxt.KeyPress
        e.Handled = TestTime(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Each stage's rate is computed from that stage's data and the previous stage's target as its
    ''' starting temperature. Preheat starts from PreheatStartTemp, soak from the preheat target and
    ''' reflow from the soak target, so changing one target shifts two rates.
    ''' </summary>
    Private Sub ReCalcHeatingRates()
        PreheatRateTxt.Text = CalcHeatingRate(CurrentRecipe.PreheatData, CurrentRecipe.PreheatStartTemp)
        SoakRateTxt.Text = CalcHeatingRate(CurrentRecipe.SoakData, CurrentRecipe.PreheatData.PartTargetTemp)
        ReflowRateTxt.Text = CalcHeatingRate(CurrentRecipe.ReflowData, CurrentRecipe.SoakData.PartTargetTemp)
    End Sub

    ''' <summary>
    ''' Issues the absolute move directly, without the homing, busy, sign and clearance handling
    ''' that the GoTo buttons get through MoveToPosition.
    ''' </summary>
    Private Sub GoToZPos(ByVal zPosition As Single)
        tplc.AxisMoveAbsolute(TriPLC.AxisNumber.Axis1, zPosition)
    End Sub

    ''' <summary>
    ''' Every GoTo handler follows this shape: no move without homing, and a click while Axis1 is
    ''' busy is dropped with no message.
    ''' </summary>
    Private Sub BoardPlaceGoToCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoardPlaceGoToCmd.Click
        If CheckHomeStatus() = False Then Exit Sub
        If tplc.IsAxisBusy(TriPLC.AxisNumber.Axis1) = False Then
            MoveToPosition(CurrentRecipe.BoardPlaceZ)
        End If
    End Sub

    Private Sub BoardPosGoToCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoardPosGoToCmd.Click
        If CheckHomeStatus() = False Then Exit Sub
        If tplc.IsAxisBusy(TriPLC.AxisNumber.Axis1) = False Then
            MoveToPosition(CurrentRecipe.BoardZPos)
        End If
    End Sub

    Private Sub FocusGoToCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FocusGoToCmd.Click
        If CheckHomeStatus() = False Then Exit Sub
        If tplc.IsAxisBusy(TriPLC.AxisNumber.Axis1) = False Then
            MoveToPosition(CurrentRecipe.FocusZPos)
        End If
    End Sub

    Private Sub NestGoToCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NestGoToCmd.Click
        If CheckHomeStatus() = False Then Exit Sub
        If tplc.IsAxisBusy(TriPLC.AxisNumber.Axis1) = False Then
            MoveToPosition(CurrentRecipe.NestZPos)
        End If
    End Sub

    Private Sub PreheatGoToCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreheatGoToCmd.Click
        If CheckHomeStatus() = False Then Exit Sub
        If tplc.IsAxisBusy(TriPLC.AxisNumber.Axis1) = False Then
            MoveToPosition(CurrentRecipe.PreheatZPos)
        End If
    End Sub

    Private Sub ReflowGoToCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReflowGoToCmd.Click
        If CheckHomeStatus() = False Then Exit Sub
        If tplc.IsAxisBusy(TriPLC.AxisNumber.Axis1) = False Then
            MoveToPosition(CurrentRecipe.ReflowZPos)
        End If
    End Sub

    Private Sub SoakGoToCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SoakGoToCmd.Click
        If CheckHomeStatus() = False Then Exit Sub
        If tplc.IsAxisBusy(TriPLC.AxisNumber.Axis1) = False Then
            MoveToPosition(CurrentRecipe.SoakZPos)
        End If
    End Sub

    ''' <summary>
    ''' Refuses any focus position numerically below OpticsClearance. With a clearance of -20.000,
    ''' an axis at -25.000 is rejected, while one at -15.000 is stored and shown as "-15.000".
    ''' </summary>
    Private Sub FocusSetCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FocusSetCmd.Click
        If CheckHomeStatus() = False Then Exit Sub
        If tplc.AxisPosition(TriPLC.AxisNumber.Axis1) < config.OpticsClearance Then
            MessageBox.Show("Focus Position cannot be set lower than Optics Clearance Position (" & config.OpticsClearance.ToString("F3") & ").", "Invalid Entry")
            Exit Sub
        End If
        CurrentRecipe.FocusZPos = tplc.AxisPosition(TriPLC.AxisNumber.Axis1)
        FocusPosTxt.Text = Format(CurrentRecipe.FocusZPos, "F3")
    End Sub

    ''' <summary>
    ''' Same guard as the focus button, checked against NestClearance instead of OpticsClearance.
    ''' </summary>
    Private Sub NestSetCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NestSetCmd.Click
        If CheckHomeStatus() = False Then Exit Sub
        If tplc.AxisPosition(TriPLC.AxisNumber.Axis1) < config.NestClearance Then
            MessageBox.Show("Nest Position cannot be set lower than Nest Clearance Height (" & config.NestClearance.ToString("F3") & ").", "Invalid Entry")
            Exit Sub
        End If
        CurrentRecipe.NestZPos = tplc.AxisPosition(TriPLC.AxisNumber.Axis1)
        NestPosTxt.Text = Format(CurrentRecipe.NestZPos, "F3")
    End Sub

    ''' <summary>
    ''' Nest place uses the same NestClearance floor as the nest position.
    ''' </summary>
    Private Sub NestPlaceSetCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NestPlaceSetCmd.Click
        If CheckHomeStatus() = False Then Exit Sub
        If tplc.AxisPosition(TriPLC.AxisNumber.Axis1) < config.NestClearance Then
            MessageBox.Show("Nest Place Position cannot be set lower than Nest Clearance Height (" & config.NestClearance.ToString("F3") & ").", "Invalid Entry")
            Exit Sub
        End If
        CurrentRecipe.NestPlaceZ = tplc.AxisPosition(TriPLC.AxisNumber.Axis1)
        NestplaceTxt.Text = Format(CurrentRecipe.NestPlaceZ, "F3")
    End Sub

    ''' <summary>
    ''' Preheat, soak, reflow and both board positions are captured after the homing check only,
    ''' with no clearance floor.
    ''' </summary>
    Private Sub PreheatSetCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreheatSetCmd.Click
        If CheckHomeStatus() = False Then Exit Sub
        CurrentRecipe.PreheatZPos = tplc.AxisPosition(TriPLC.AxisNumber.Axis1)
        PreheatPosTxt.Text = Format(CurrentRecipe.PreheatZPos, "F3")
    End Sub

    Private Sub SoakSetCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SoakSetCmd.Click
        If CheckHomeStatus() = False Then Exit Sub
        CurrentRecipe.SoakZPos = tplc.AxisPosition(TriPLC.AxisNumber.Axis1)
        SoakPosTxt.Text = Format(CurrentRecipe.SoakZPos, "F3")
    End Sub

    Private Sub ReflowSetCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReflowSetCmd.Click
        If CheckHomeStatus() = False Then Exit Sub
        CurrentRecipe.ReflowZPos = tplc.AxisPosition(TriPLC.AxisNumber.Axis1)
        ReflowPosTxt.Text = Format(CurrentRecipe.ReflowZPos, "F3")
    End Sub

    Private Sub BoardPosSetCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoardPosSetCmd.Click
        If CheckHomeStatus() = False Then Exit Sub
        CurrentRecipe.BoardZPos = tplc.AxisPosition(TriPLC.AxisNumber.Axis1)
        BoardPosTxt.Text = Format(CurrentRecipe.BoardZPos, "F3")
    End Sub

    Private Sub BoardPlaceSetCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoardPlaceSetCmd.Click
        If CheckHomeStatus() = False Then Exit Sub
        CurrentRecipe.BoardPlaceZ = tplc.AxisPosition(TriPLC.AxisNumber.Axis1)
        BoardPlaceTxt.Text = Format(CurrentRecipe.BoardPlaceZ, "F3")
    End Sub

    ''' <summary>
    ''' Only Axis1 updates the display; other axes are ignored. When called off the UI thread,
    ''' BeginInvoke posts the text change without waiting, so the caller is not blocked on the form.
    ''' </summary>
    Private Sub UpdatePosition(ByVal Axis As TriPLC.AxisNumber, ByVal Position As Single)
        If Axis = TriPLC.AxisNumber.Axis1 Then
            If CurZPosTxt.InvokeRequired Then
                CurZPosTxt.BeginInvoke(New ChangeTextControlDelegate(AddressOf ChangeTextControl), CurZPosTxt, Format(Position, "F3"))
            Else
                CurZPosTxt.Text = Format(Position, "F3")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The three power boxes map in order to the stages: Heat1 to preheat, Heat2 to soak and Heat3
    ''' to reflow. Each uses the same half-to-even Integer conversion as BoardTempTxt.
    ''' </summary>
    Private Sub BoardPowerHeat1Txt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles BoardPowerHeat1Txt.Validating
        If BoardPowerHeat1Txt.Text = "" Then Exit Sub
        Try
            CurrentRecipe.PreheatData.BoardHeaterPower = CType(BoardPowerHeat1Txt.Text, Integer)
        Catch ex As System.Exception
            MsgBox("Invalid entry.")
            Exit Sub
        End Try
    End Sub

    Private Sub BoardPowerHeat2Txt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles BoardPowerHeat2Txt.Validating
        If BoardPowerHeat2Txt.Text = "" Then Exit Sub
        Try
            CurrentRecipe.SoakData.BoardHeaterPower = CType(BoardPowerHeat2Txt.Text, Integer)
        Catch ex As System.Exception
            MsgBox("Invalid entry.")
            Exit Sub
        End Try
    End Sub

    Private Sub BoardPowerHeat3Txt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles BoardPowerHeat3Txt.Validating
        If BoardPowerHeat3Txt.Text = "" Then Exit Sub
        Try
            CurrentRecipe.ReflowData.BoardHeaterPower = CType(BoardPowerHeat3Txt.Text, Integer)
        Catch ex As System.Exception
            MsgBox("Invalid entry.")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' HeatingZones is treated as a set of bit flags. Or adds the Zone1 bit and And Not removes
    ''' only that bit, so with Zone1 and Zone3 set, unchecking this box leaves Zone3 alone.
    ''' </summary>
    Private Sub BoardHeater1Chk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoardHeater1Chk.Click
        If BoardHeater1Chk.Checked = True Then
            BoardHeater1Chk.BackColor = Color.Orange
            CurrentRecipe.HeatingZones = CurrentRecipe.HeatingZones Or RecipeClass.HeatZone.Zone1
        Else
            BoardHeater1Chk.BackColor = SystemColors.Control
            CurrentRecipe.HeatingZones = CurrentRecipe.HeatingZones And Not RecipeClass.HeatZone.Zone1
        End If
    End Sub

    ''' <summary>
    ''' Any exception from ToTimeSpan, whatever the format problem, ends in the same message and
    ''' leaves PreheatTime unchanged.
    ''' </summary>
    Private Sub BoardPreheatTimeTxt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles BoardPreheatTimeTxt.Validating
        If BoardPreheatTimeTxt.Text = "" Then Exit Sub
        Try
            CurrentRecipe.PreheatTime = ToTimeSpan(BoardPreheatTimeTxt.Text)
        Catch ex As System.Exception
            MsgBox("Invalid entry.")
            Exit Sub
        End Try
    End Sub

    Private Sub NestPlaceGoToCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NestPlaceGoToCmd.Click
        If CheckHomeStatus() = False Then Exit Sub
        If tplc.IsAxisBusy(TriPLC.AxisNumber.Axis1) = False Then
            MoveToPosition(CurrentRecipe.NestPlaceZ)
        End If
    End Sub

    ''' <summary>
    ''' Accepts only zero or negative targets. Before moving, it may switch off the Nest and Optics
    ''' outputs when the target lies below their clearance and the matching input reads False. Then
    ''' it sleeps on the calling thread, which freezes the form for up to 3 s, and issues the
    ''' absolute move. The function sets no return value.
    ''' </summary>
    Private Function MoveToPosition(ByVal Position As Single) As Boolean
        Dim SleepTime As Integer

        Try
            ' Starting at 0 means Sleep(0) when neither output is switched, so the move goes out
            ' at once.
            SleepTime = 0
            If Position <= 0 Then
                ' And, unlike AndAlso, evaluates both sides, so tplc.Input is read even when the
                ' target is above the clearance.
                If Position < config.NestClearance And tplc.Input(TriPLC.Inputs.Nest) = False Then
                    tplc.Output(TriPLC.Outputs.Nest) = False
                    ' Assigned, not added, so switching both outputs still waits 3000 ms in total.
                    SleepTime = 3000
                End If
                If Position < config.OpticsClearance And tplc.Input(TriPLC.Inputs.Optics) = False Then
                    tplc.Output(TriPLC.Outputs.Optics) = False
                    SleepTime = 3000
                End If
                ' The move is issued whether or not either output was switched, after SleepTime
                ' lets a switched one take its part clear.
                System.Threading.Thread.Sleep(SleepTime)
                tplc.AxisMoveAbsolute(TriPLC.AxisNumber.Axis1, Position)
            Else
                ' Zero passes the test above, so only strictly positive values reach this message.
                MessageBox.Show("Move to position must be a negative number.", "Invalid Entry")
            End If
        Catch exp As System.Exception
            ' Any exception in the block, including one raised by a tplc call, shows this same
            ' message.
            MessageBox.Show("Move to position must be numeric.", "Invalid Entry")
        End Try
    End Function

    ''' <summary>
    ''' CheckedChanged also fires when code sets Checked, so loading the box from a recipe writes
    ''' the same value back.
    ''' </summary>
    Private Sub N2CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles N2CheckBox.CheckedChanged
        CurrentRecipe.AuxilliaryOutputOn = N2CheckBox.Checked
    End Sub

    ''' <summary>
    ''' Hides the Z-move controls and the part-detect options as whole groups, so their handlers can
    ''' no longer be reached from the screen.
    ''' </summary>
    Private Sub LayoutDaltelio()
        'Remove lots of parts that are no longer used
        ZMoveGroupBox.Visible = False
        VacSwitchFrame.Visible = False
    End Sub

    Private Sub LayoutMIRENO()
    End Sub

    Private Sub XSysRecipe_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    End Sub

    ''' <summary>
    ''' Gate used by every Set and GoTo handler: it returns False and shows a message while Axis1 is
    ''' not homed, so no position is captured or moved to against an unknown origin.
    ''' </summary>
    Private Function CheckHomeStatus() As Boolean
        ' Check homing status first
        If tplc.IsAxisHomed(TriPLC.AxisNumber.Axis1) = False Then
            MessageBox.Show("The Z-axis must be homed before proceeding.", "Unknown Z-axis Position", MessageBoxButtons.OK, MessageBoxIcon.None)
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Lays the zone checkboxes out inside gbZones with an 8-pixel margin on each side, 16 pixels
    ''' at the top and 8 at the bottom, which is why widths subtract 16 and heights subtract 24. The
    ''' halved sizes are Doubles assigned to Integer properties, so they round half to even.
    ''' </summary>
    Private Sub LayoutZoneBox(ByVal ZoneCount As Integer)
        Select Case ZoneCount
            Case 1
                BoardHeater2Chk.Visible = False
                BoardHeater3Chk.Visible = False
                BoardHeater1Chk.Width = gbZones.Width - 16
                BoardHeater1Chk.Height = gbZones.Height - 24
                BoardHeater1Chk.Left = 8
                BoardHeater1Chk.Top = 16
            Case 2
                BoardHeater3Chk.Visible = False
                ' With gbZones 200 wide, each box is (200 - 16) / 2 = 92 pixels, and the second
                ' starts at 92 + 8 = 100.
                BoardHeater1Chk.Width = (gbZones.Width - 16) / 2
                BoardHeater2Chk.Width = BoardHeater1Chk.Width
                BoardHeater1Chk.Height = gbZones.Height - 24
                BoardHeater2Chk.Height = BoardHeater1Chk.Height
                BoardHeater1Chk.Left = 8
                BoardHeater2Chk.Left = BoardHeater1Chk.Width + 8
                BoardHeater1Chk.Top = 16
                BoardHeater2Chk.Top = 16
            Case Else       '03 is not valid; simulation may cause it, handle same as three
                ' Also taken for 0 or any count above 2. Zone 3 fills the top row at full width,
                ' and zones 1 and 2 share the row below. For a 200 x 100 group, each row is (100 -
                ' 24) / 2 = 38 pixels high and the lower row starts at 16 + 38 = 54.
                BoardHeater1Chk.Width = (gbZones.Width - 16) / 2
                BoardHeater2Chk.Width = BoardHeater1Chk.Width
                BoardHeater3Chk.Width = gbZones.Width - 16
                BoardHeater1Chk.Height = (gbZones.Height - 24) / 2
                BoardHeater2Chk.Height = BoardHeater1Chk.Height
                BoardHeater3Chk.Height = BoardHeater1Chk.Height
                BoardHeater1Chk.Left = 8
                BoardHeater2Chk.Left = BoardHeater1Chk.Width + 8
                BoardHeater3Chk.Left = 8
                BoardHeater1Chk.Top = 16 + BoardHeater3Chk.Height
                BoardHeater2Chk.Top = BoardHeater1Chk.Top
                BoardHeater3Chk.Top = 16
        End Select
    End Sub

    ''' <summary>
    ''' Same flag toggle as zone 1, using the Zone3 bit.
    ''' </summary>
    Private Sub BoardHeater3Chk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoardHeater3Chk.Click
        If BoardHeater3Chk.Checked = True Then
            BoardHeater3Chk.BackColor = Color.Orange
            CurrentRecipe.HeatingZones = CurrentRecipe.HeatingZones Or RecipeClass.HeatZone.Zone3
        Else
            BoardHeater3Chk.BackColor = SystemColors.Control
            CurrentRecipe.HeatingZones = CurrentRecipe.HeatingZones And Not RecipeClass.HeatZone.Zone3
        End If
    End Sub

    ''' <summary>
    ''' Copies the checkbox state straight into the recipe flag on every change, programmatic ones
    ''' included.
    ''' </summary>
    Private Sub chkAlwaysUseBoardTC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAlwaysUseBoardTC.CheckedChanged
        CurrentRecipe.AlwaysUseBoardTC = chkAlwaysUseBoardTC.Checked
    End Sub
End Class
