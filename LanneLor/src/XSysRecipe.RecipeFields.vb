' Copies recipe values between a RecipeClass.Recipe object and this form's edit controls, in both
' directions. LoadRecipe writes one recipe's fields into text boxes, option buttons and check
' boxes, and tints the selected choices. Each Validating handler does the reverse for a single
' control: when focus leaves it, the handler parses the text and stores it in the shared
' CurrentRecipe object. Blank text leaves the stored value alone, and a value that fails to parse
' shows a message and also leaves it unchanged. Handlers for temperatures and stage times then
' refresh the plot and the heating rates, and the focus and nest heights are checked against
' clearance heights from config.
Imports System.IO
Imports System.Xml.Serialization

Partial Public Class XSysRecipe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the controls from NewRecipe and never writes to CurrentRecipe. The file name comes
    ''' from the form's CurrentRecipeFile rather than from the recipe, so set that field before
    ''' calling.
    ''' </summary>
    Private Sub LoadRecipe(ByRef NewRecipe As RecipeClass.Recipe)

        ' Shows only the bare file name, so "Lead.xml" appears as "Lead".
        FileNameTxt.Text = System.IO.Path.GetFileNameWithoutExtension(CurrentRecipeFile)

        ' Description is a string array with one element per text box line.
        ProfDescTxt.Lines = NewRecipe.Description

        ReflowTemperatureTxt.Text = NewRecipe.ReflowTemp.ToString

        PreheatStartTempTxt.Text = NewRecipe.PreheatStartTemp.ToString

        BoardTempTxt.Text = NewRecipe.BoardHeaterPower.ToString

        ' Shows minutes, a colon and zero-padded seconds, so 90 seconds appears as "1:30".
        ' TimeSpan.Minutes is the 0 to 59 component, so whole hours are not part of the text.
        BoardPreheatTimeTxt.Text = String.Format("{0:0}:{1:00}", NewRecipe.PreheatTime.Minutes, NewRecipe.PreheatTime.Seconds)

        PreheatPartTCTxt.Text = NewRecipe.PreheatData.PartTargetTemp.ToString

        PreheatTempTxt.Text = NewRecipe.PreheatData.HeaterTemp.ToString

        PreheatTimeTxt.Text = String.Format("{0:0}:{1:00}", NewRecipe.PreheatData.Time.Minutes, NewRecipe.PreheatData.Time.Seconds)

        BoardPowerHeat1Txt.Text = NewRecipe.PreheatData.BoardHeaterPower.ToString

        SoakPartTCTxt.Text = NewRecipe.SoakData.PartTargetTemp.ToString

        SoakTempTxt.Text = NewRecipe.SoakData.HeaterTemp.ToString

        SoakTimeTxt.Text = String.Format("{0:0}:{1:00}", NewRecipe.SoakData.Time.Minutes, NewRecipe.SoakData.Time.Seconds)

        BoardPowerHeat2Txt.Text = NewRecipe.SoakData.BoardHeaterPower.ToString

        ReflowPartTCTxt.Text = NewRecipe.ReflowData.PartTargetTemp.ToString

        ReflowTempTxt.Text = NewRecipe.ReflowData.HeaterTemp.ToString

        ReflowTimeTxt.Text = String.Format("{0:0}:{1:00}", NewRecipe.ReflowData.Time.Minutes, NewRecipe.ReflowData.Time.Seconds)

        BoardPowerHeat3Txt.Text = NewRecipe.ReflowData.BoardHeaterPower.ToString

        CoolTimeTxt.Text = String.Format("{0:0}:{1:00}", NewRecipe.CoolingData.Time.Minutes, NewRecipe.CoolingData.Time.Seconds)

        ' "F3" gives three decimals, so 12.5 appears as "12.500". The Validating handlers use the
        ' same format when they restore a rejected height.
        FocusPosTxt.Text = Format(NewRecipe.FocusZPos, "F3")

        NestPosTxt.Text = Format(NewRecipe.NestZPos, "F3")

        PreheatPosTxt.Text = Format(NewRecipe.PreheatZPos, "F3")

        SoakPosTxt.Text = Format(NewRecipe.SoakZPos, "F3")

        ReflowPosTxt.Text = Format(NewRecipe.ReflowZPos, "F3")

        BoardPosTxt.Text = Format(NewRecipe.BoardZPos, "F3")

        BoardPlaceTxt.Text = Format(NewRecipe.BoardPlaceZ, "F3")

        NestplaceTxt.Text = Format(NewRecipe.NestPlaceZ, "F3")

        ' Part detection is either the vacuum switch or, for any other value, the board-place
        ' option. Both buttons are set explicitly, so only one ends up checked and tinted.
        If NewRecipe.PartDetect = RecipeClass.PartDetectMethod.VacuumSwitch Then

            UseVacSwitchOpt.Checked = True

            NestBoardPlaceOpt.Checked = False

            UseVacSwitchOpt.BackColor = Color.PaleTurquoise

            NestBoardPlaceOpt.BackColor = System.Drawing.SystemColors.Control

        Else

            UseVacSwitchOpt.Checked = False

            NestBoardPlaceOpt.Checked = True

            UseVacSwitchOpt.BackColor = System.Drawing.SystemColors.Control

            NestBoardPlaceOpt.BackColor = Color.PaleTurquoise

        End If

        ' HeatingZones is a bit set, and masking with a zone flag tests just that bit. For
        ' example, a value holding Zone1 and Zone3 checks heater boxes 1 and 3 and clears box 2.
        If (NewRecipe.HeatingZones And RecipeClass.HeatZone.Zone1) = RecipeClass.HeatZone.Zone1 Then

            BoardHeater1Chk.Checked = True

            BoardHeater1Chk.BackColor = Color.Orange

        Else

            BoardHeater1Chk.Checked = False

            BoardHeater1Chk.BackColor = System.Drawing.SystemColors.Control

        End If

        ' The second board heater box follows the Zone4 bit, not Zone2.
        If (NewRecipe.HeatingZones And RecipeClass.HeatZone.Zone4) = RecipeClass.HeatZone.Zone4 Then

            BoardHeater2Chk.Checked = True

            BoardHeater2Chk.BackColor = Color.Orange

        Else

            BoardHeater2Chk.Checked = False

            BoardHeater2Chk.BackColor = System.Drawing.SystemColors.Control

        End If


        ' The third board heater box follows the Zone3 bit.
        If (NewRecipe.HeatingZones And RecipeClass.HeatZone.Zone3) = RecipeClass.HeatZone.Zone3 Then

            BoardHeater3Chk.Checked = True

            BoardHeater3Chk.BackColor = Color.Orange

        Else

            BoardHeater3Chk.Checked = False

            BoardHeater3Chk.BackColor = System.Drawing.SystemColors.Control

        End If

        ' load the preheat air flow option

        PreheatLowAirOpt.BackColor = System.Drawing.SystemColors.Control

        ' All three preheat options are reset to unchecked and untinted first, so only the
        ' matching case below tints one.
        PreheatMedAirOpt.BackColor = System.Drawing.SystemColors.Control

        PreheatHighAirOpt.BackColor = System.Drawing.SystemColors.Control

        PreheatLowAirOpt.Checked = False

        PreheatMedAirOpt.Checked = False

        PreheatHighAirOpt.Checked = False

        ' There is no Off or Else branch here, so any other air flow value leaves all three
        ' preheat options unchecked.
        Select Case NewRecipe.PreheatData.AirFlow

            Case RecipeClass.AirFlowRate.Low

                PreheatLowAirOpt.Checked = True

                PreheatMedAirOpt.Checked = False

                PreheatHighAirOpt.Checked = False

                PreheatLowAirOpt.BackColor = Color.PaleTurquoise

            Case RecipeClass.AirFlowRate.Medium

                PreheatLowAirOpt.Checked = False

                PreheatMedAirOpt.Checked = True

                PreheatHighAirOpt.Checked = False

                PreheatMedAirOpt.BackColor = Color.PaleTurquoise

            Case RecipeClass.AirFlowRate.High

                PreheatLowAirOpt.Checked = False

                PreheatMedAirOpt.Checked = False

                PreheatHighAirOpt.Checked = True

                PreheatHighAirOpt.BackColor = Color.PaleTurquoise

        End Select

        ' load the soak air flow option

        SoakLowAirOpt.BackColor = System.Drawing.SystemColors.Control

        ' Resetting the soak options first makes the Off case below a no-op that still shows no
        ' selection.
        SoakMedAirOpt.BackColor = System.Drawing.SystemColors.Control

        SoakHighAirOpt.BackColor = System.Drawing.SystemColors.Control

        SoakLowAirOpt.Checked = False

        SoakMedAirOpt.Checked = False

        SoakHighAirOpt.Checked = False

        ' A value outside Off, Low, Medium and High selects Medium.
        Select Case NewRecipe.SoakData.AirFlow

            Case RecipeClass.AirFlowRate.Off

                ' do nothing

            Case RecipeClass.AirFlowRate.Low

                SoakLowAirOpt.Checked = True

                SoakMedAirOpt.Checked = False

                SoakHighAirOpt.Checked = False

                SoakLowAirOpt.BackColor = Color.PaleTurquoise

            Case RecipeClass.AirFlowRate.Medium

                SoakLowAirOpt.Checked = False

                SoakMedAirOpt.Checked = True

                SoakHighAirOpt.Checked = False

                SoakMedAirOpt.BackColor = Color.PaleTurquoise

            Case RecipeClass.AirFlowRate.High

                SoakLowAirOpt.Checked = False

                SoakMedAirOpt.Checked = False

                SoakHighAirOpt.Checked = True

                SoakHighAirOpt.BackColor = Color.PaleTurquoise

            Case Else

                SoakLowAirOpt.Checked = False

                SoakMedAirOpt.Checked = True

                SoakHighAirOpt.Checked = False

                SoakMedAirOpt.BackColor = Color.PaleTurquoise

        End Select

        ' load the reflow air flow option

        ReflowLowAirOpt.BackColor = System.Drawing.SystemColors.Control

        ' Only the tint is reset here. Each case therefore sets all three Checked values itself,
        ' including Off, which clears them all.
        ReflowMedAirOpt.BackColor = System.Drawing.SystemColors.Control

        ReflowHighAirOpt.BackColor = System.Drawing.SystemColors.Control

        ' Unknown reflow air flow values fall back to Medium, the same as soak.
        Select Case NewRecipe.ReflowData.AirFlow

            Case RecipeClass.AirFlowRate.Off

                ReflowLowAirOpt.Checked = False

                ReflowMedAirOpt.Checked = False

                ReflowHighAirOpt.Checked = False

            Case RecipeClass.AirFlowRate.Low

                ReflowLowAirOpt.Checked = True

                ReflowMedAirOpt.Checked = False

                ReflowHighAirOpt.Checked = False

                ReflowLowAirOpt.BackColor = Color.PaleTurquoise

            Case RecipeClass.AirFlowRate.Medium

                ReflowLowAirOpt.Checked = False

                ReflowMedAirOpt.Checked = True

                ReflowHighAirOpt.Checked = False

                ReflowMedAirOpt.BackColor = Color.PaleTurquoise

            Case RecipeClass.AirFlowRate.High

                ReflowLowAirOpt.Checked = False

                ReflowMedAirOpt.Checked = False

                ReflowHighAirOpt.Checked = True

                ReflowHighAirOpt.BackColor = Color.PaleTurquoise

            Case Else

                ReflowLowAirOpt.Checked = False

                ReflowMedAirOpt.Checked = True

                ReflowHighAirOpt.Checked = False

                ReflowMedAirOpt.BackColor = Color.PaleTurquoise

        End Select

        ' load the cooler air flow option

        CoolLowAirOpt.BackColor = System.Drawing.SystemColors.Control

        ' As with reflow, each cooling case sets every Checked value explicitly.
        CoolMedAirOpt.BackColor = System.Drawing.SystemColors.Control

        CoolHighAirOpt.BackColor = System.Drawing.SystemColors.Control


        ' Off shows no cooling option selected, and unrecognised values show Medium.
        Select Case NewRecipe.CoolingData.AirFlow

            Case RecipeClass.AirFlowRate.Off

                CoolLowAirOpt.Checked = False

                CoolMedAirOpt.Checked = False

                CoolHighAirOpt.Checked = False

            Case RecipeClass.AirFlowRate.Low

                CoolLowAirOpt.Checked = True

                CoolMedAirOpt.Checked = False

                CoolHighAirOpt.Checked = False

                CoolLowAirOpt.BackColor = Color.PaleTurquoise

            Case RecipeClass.AirFlowRate.Medium

                CoolLowAirOpt.Checked = False

                CoolMedAirOpt.Checked = True

                CoolHighAirOpt.Checked = False

                CoolMedAirOpt.BackColor = Color.PaleTurquoise

            Case RecipeClass.AirFlowRate.High

                CoolLowAirOpt.Checked = False

                CoolMedAirOpt.Checked = False

                CoolHighAirOpt.Checked = True

                CoolHighAirOpt.BackColor = Color.PaleTurquoise

            Case Else

                CoolLowAirOpt.Checked = False

                CoolMedAirOpt.Checked = True

                CoolHighAirOpt.Checked = False

                CoolMedAirOpt.BackColor = Color.PaleTurquoise

        End Select

        ' The N2 check box mirrors the recipe's auxiliary output flag.
        N2CheckBox.Checked = NewRecipe.AuxilliaryOutputOn

        chkAlwaysUseBoardTC.Checked = NewRecipe.AlwaysUseBoardTC

        End Sub


    ''' <summary>
    ''' Runs when focus leaves the box. Blank text exits before parsing, so the stored cooling time
    ''' is kept.
    ''' </summary>
    Private Sub CoolTimeTxt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CoolTimeTxt.Validating
        If CoolTimeTxt.Text = "" Then Exit Sub

        ' If ToTimeSpan throws, the message is shown and the old time stays in the recipe.
        ' e.Cancel is not set, so focus still moves on and the box keeps the rejected text.
        Try
            CurrentRecipe.CoolingData.Time = ToTimeSpan(CoolTimeTxt.Text)
        Catch ex As Exception
            MsgBox("Invalid entry.")
            Exit Sub
        End Try

        ' The plot is redrawn only after a successful store. The heating rates are not
        ' recalculated for cooling time.
        PlotRecipe()

    End Sub

    ''' <summary>
    ''' Focus height must be at least config.OpticsClearance, and equal is allowed.
    ''' </summary>
    Private Sub FocusPosTxt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles FocusPosTxt.Validating
        If FocusPosTxt.Text = "" Then Exit Sub

        Try
            Dim foc As Single = CSng(FocusPosTxt.Text)
            ' For example, with a clearance of 5.000, an entry of 4.2 is refused and the box
            ' reverts to the recipe's current focus height.
            If foc < config.OpticsClearance Then
                MessageBox.Show("Focus Position cannot be set lower than Optics Clearance Height (" & config.OpticsClearance.ToString("F3") & ").", "Invalid Entry")
                FocusPosTxt.Text = CurrentRecipe.FocusZPos.ToString("F3")
            Else
                CurrentRecipe.FocusZPos = foc
            End If
        Catch ex As Exception
            MsgBox("Invalid entry.")
            Exit Sub

        End Try

    End Sub

    ''' <summary>
    ''' Nest place height must be at least config.NestClearance. Text that CSng cannot convert goes
    ''' to the catch, and the stored value is kept.
    ''' </summary>
    Private Sub NestplaceTxt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NestplaceTxt.Validating
        If NestplaceTxt.Text = "" Then Exit Sub

        Try
            Dim npc As Single = CSng(NestplaceTxt.Text)
            ' A value below the clearance shows the limit with three decimals and puts the old
            ' NestPlaceZ back in the box.
            If npc < config.NestClearance Then
                MessageBox.Show("Nest Place Position cannot be set lower than Nest Clearance Height (" & config.NestClearance.ToString("F3") & ").", "Invalid Entry")
                NestplaceTxt.Text = CurrentRecipe.NestPlaceZ.ToString("F3")
            Else
                CurrentRecipe.NestPlaceZ = npc
            End If
        Catch ex As Exception
            MsgBox("Invalid entry.")
            Exit Sub

        End Try

    End Sub

    ''' <summary>
    ''' Nest height uses the same clearance rule and the same revert-on-reject step as the nest
    ''' place height.
    ''' </summary>
    Private Sub NestPosTxt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NestPosTxt.Validating
        If NestPosTxt.Text = "" Then Exit Sub

        Try
            Dim ncc As Single = CSng(NestPosTxt.Text)
            If ncc < config.NestClearance Then
                MessageBox.Show("Nest Position cannot be set lower than Nest Clearance Height (" & config.NestClearance.ToString("F3") & ").", "Invalid Entry")
                NestPosTxt.Text = CurrentRecipe.NestZPos.ToString("F3")
            Else
                CurrentRecipe.NestZPos = ncc
            End If
        Catch ex As Exception
            MsgBox("Invalid entry.")
            Exit Sub

        End Try

    End Sub

    ''' <summary>
    ''' CInt rounds text such as "180.5" to the nearest even integer, which is 180.
    ''' </summary>
    Private Sub PreheatPartTCTxt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles PreheatPartTCTxt.Validating
        If PreheatPartTCTxt.Text = "" Then Exit Sub

        Try
            CurrentRecipe.PreheatData.PartTargetTemp = CInt(PreheatPartTCTxt.Text)
        Catch ex As Exception
            MsgBox("Invalid entry.")
            Exit Sub
        End Try

        ' The plot is redrawn and the heating rates are recalculated because the part target
        ' temperature changed.
        PlotRecipe()
        ReCalcHeatingRates()

    End Sub

    ''' <summary>
    ''' Stores the preheat height without any clearance check and without redrawing.
    ''' </summary>
    Private Sub PreheatPosTxt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles PreheatPosTxt.Validating
        If PreheatPosTxt.Text = "" Then Exit Sub

        Try
            CurrentRecipe.PreheatZPos = CSng(PreheatPosTxt.Text)
        Catch ex As Exception
            MsgBox("Invalid entry.")
            Exit Sub

        End Try

    End Sub

    ''' <summary>
    ''' The preheat start temperature feeds both the plot and the rate calculation, so both are
    ''' refreshed after a successful store.
    ''' </summary>
    Private Sub PreheatStartTempTxt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles PreheatStartTempTxt.Validating
        If PreheatStartTempTxt.Text = "" Then Exit Sub

        Try
            CurrentRecipe.PreheatStartTemp = CInt(PreheatStartTempTxt.Text)
        Catch ex As Exception
            MsgBox("Invalid entry.")
            Exit Sub

        End Try

        PlotRecipe()
        ReCalcHeatingRates()

    End Sub

    ''' <summary>
    ''' Stores the preheat heater temperature without redrawing or recalculating.
    ''' </summary>
    Private Sub PreheatTempTxt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles PreheatTempTxt.Validating
        If PreheatTempTxt.Text = "" Then Exit Sub

        Try
            CurrentRecipe.PreheatData.HeaterTemp = CInt(PreheatTempTxt.Text)
        Catch ex As Exception
            MsgBox("Invalid entry.")
            Exit Sub

        End Try

    End Sub

    ''' <summary>
    ''' A successful preheat time store is followed by a redraw and a rate recalculation.
    ''' </summary>
    Private Sub PreheatTimeTxt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles PreheatTimeTxt.Validating
        If PreheatTimeTxt.Text = "" Then Exit Sub

        Try
            CurrentRecipe.PreheatData.Time = ToTimeSpan(PreheatTimeTxt.Text)
        Catch ex As Exception
            MsgBox("Invalid entry.")
            Exit Sub
        End Try

        PlotRecipe()
        ReCalcHeatingRates()

    End Sub

    ''' <summary>
    ''' Has no blank-text guard, so clearing the box gives the recipe a description with no lines.
    ''' </summary>
    Private Sub ProfDescTxt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ProfDescTxt.Validating
        If CurrentRecipe.Description.Length < ProfDescTxt.Lines.Length Then ReDim Preserve CurrentRecipe.Description(ProfDescTxt.Lines.Length)
        ' After this assignment, the recipe's Description is the control's Lines array, one
        ' element per line.
        CurrentRecipe.Description = ProfDescTxt.Lines
    End Sub

    ''' <summary>
    ''' The reflow part target temperature is parsed with CInt, and both the plot and the rates are
    ''' refreshed.
    ''' </summary>
    Private Sub ReflowPartTCTxt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ReflowPartTCTxt.Validating
        If ReflowPartTCTxt.Text = "" Then Exit Sub

        Try
            CurrentRecipe.ReflowData.PartTargetTemp = CInt(ReflowPartTCTxt.Text)
        Catch ex As Exception
            MsgBox("Invalid entry.")
            Exit Sub
        End Try

        PlotRecipe()
        ReCalcHeatingRates()

    End Sub

    ''' <summary>
    ''' Stores the reflow height with no clearance check.
    ''' </summary>
    Private Sub ReflowPosTxt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ReflowPosTxt.Validating
        If ReflowPosTxt.Text = "" Then Exit Sub

        Try
            CurrentRecipe.ReflowZPos = CSng(ReflowPosTxt.Text)
        Catch ex As Exception
            MsgBox("Invalid entry.")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Stores the overall reflow temperature. This is a separate field from the reflow stage's
    ''' HeaterTemp.
    ''' </summary>
    Private Sub ReflowTemperatureTxt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ReflowTemperatureTxt.Validating
        If ReflowTemperatureTxt.Text = "" Then Exit Sub

        Try
            CurrentRecipe.ReflowTemp = CInt(ReflowTemperatureTxt.Text)
        Catch ex As Exception
            MsgBox("Invalid entry.")
            Exit Sub
        End Try

        ' The plot and the rates follow the new reflow temperature.
        PlotRecipe()
        ReCalcHeatingRates()

    End Sub

    ''' <summary>
    ''' Stores the reflow heater temperature without redrawing or recalculating.
    ''' </summary>
    Private Sub ReflowTempTxt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ReflowTempTxt.Validating
        If ReflowTempTxt.Text = "" Then Exit Sub

        Try
            CurrentRecipe.ReflowData.HeaterTemp = CInt(ReflowTempTxt.Text)
        Catch ex As Exception
            MsgBox("Invalid entry.")
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Parses the reflow stage time, then redraws and recalculates after a successful store.
    ''' </summary>
    Private Sub ReflowTimeTxt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ReflowTimeTxt.Validating
        If ReflowTimeTxt.Text = "" Then Exit Sub

        Try
            CurrentRecipe.ReflowData.Time = ToTimeSpan(ReflowTimeTxt.Text)
        Catch ex As Exception
            MsgBox("Invalid entry.")
            Exit Sub
        End Try

        PlotRecipe()
        ReCalcHeatingRates()

    End Sub

    ''' <summary>
    ''' The soak part target temperature is parsed and then propagated to the plot and the rates.
    ''' </summary>
    Private Sub SoakPartTCTxt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SoakPartTCTxt.Validating
        If SoakPartTCTxt.Text = "" Then Exit Sub

        Try
            CurrentRecipe.SoakData.PartTargetTemp = CInt(SoakPartTCTxt.Text)
        Catch ex As Exception
            MsgBox("Invalid entry.")
            Exit Sub
        End Try

        PlotRecipe()
        ReCalcHeatingRates()

    End Sub

    ''' <summary>
    ''' Stores the soak height with no clearance check and no redraw.
    ''' </summary>
    Private Sub SoakPosTxt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SoakPosTxt.Validating
        If SoakPosTxt.Text = "" Then Exit Sub

        Try
            CurrentRecipe.SoakZPos = CSng(SoakPosTxt.Text)
        Catch ex As Exception
            MsgBox("Invalid entry.")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Stores the soak heater temperature without redrawing or recalculating.
    ''' </summary>
    Private Sub SoakTempTxt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SoakTempTxt.Validating
        If SoakTempTxt.Text = "" Then Exit Sub

        Try
            CurrentRecipe.SoakData.HeaterTemp = CInt(SoakTempTxt.Text)
        Catch ex As Exception
            MsgBox("Invalid entry.")
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' A soak time that ToTimeSpan rejects keeps the previous time and skips the refresh.
    ''' </summary>
    Private Sub SoakTimeTxt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SoakTimeTxt.Validating
        If SoakTimeTxt.Text = "" Then Exit Sub

        Try
            CurrentRecipe.SoakData.Time = ToTimeSpan(SoakTimeTxt.Text)
        Catch ex As Exception
            MsgBox("Invalid entry.")
            Exit Sub
        End Try

        PlotRecipe()
        ReCalcHeatingRates()

    End Sub

    ''' <summary>
    ''' Stores the board place height without the clearance check that the nest place height
    ''' receives.
    ''' </summary>
    Private Sub BoardPlaceTxt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles BoardPlaceTxt.Validating
        If BoardPlaceTxt.Text = "" Then Exit Sub

        Try
            CurrentRecipe.BoardPlaceZ = CSng(BoardPlaceTxt.Text)
        Catch ex As Exception
            MsgBox("Invalid entry.")
            Exit Sub
        End Try

    End Sub

End Class
