' Runs the heater, air and board-zone controls of the main form and mirrors device state on
' screen. Input, axis and speed events may arrive off the UI thread, so their handlers post label
' colors and radio button states through BeginInvoke, while button and checkbox handlers write
' straight to wrd. Board zones are kept as a bit mask in wrd.Zones (zone 1 = 1, zone 2 = 8, zone 3
' = 4) that both the zone buttons and SetBoardHeaterZones edit. A top heater setpoint is sent only
' after the air flow is chosen and a wait of up to 2 s for the pressure input. The recipe and
' configuration windows are held in fields that are cleared when they close.
Option Strict Off
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to Nothing by recipeScreen_Closed, so Nothing means no recipe screen is open; WithEvents
    ''' is what lets that Closed handler attach.
    ''' </summary>
    Private WithEvents recipeScreen As XSysRecipe      'Stores an instance of the recipe screen. (Empty if not created)
    ''' <summary>
    ''' Cleared by cfgPanel_Closed in the same way as recipeScreen.
    ''' </summary>
    Private WithEvents cfgPanel As Configuration       'Stores an instance of the configuration panel. (Empty if not created)

#Region "Event handlers"
    ''' <summary>
    ''' The pressure label turns red while the input is true and transparent when false. The color
    ''' change is posted with BeginInvoke, so it runs later on the label's UI thread. Each
    ''' footswitch press flips the vacuum output, so two presses return it to where it started.
    ''' </summary>
    Private Sub wrdInputChanged(ByVal Index As WRDCntl.Inputs, ByVal State As Boolean)
        Select Case Index
            Case WRDCntl.Inputs.Pressure
                If State Then
                    lblAirSensor.BeginInvoke(New ChangeLabelControlBGColorDelegate(AddressOf ChangeLabelControlBGColor), New Object() {lblAirSensor, Color.Red})
                Else
                    lblAirSensor.BeginInvoke(New ChangeLabelControlBGColorDelegate(AddressOf ChangeLabelControlBGColor), New Object() {lblAirSensor, Color.Transparent})
                End If
            Case WRDCntl.Inputs.Footswitch
                If State Then
                    'toggle the output of the vacuum solenoid
                    wrd.Output(WRDCntl.Outputs.Vacuum) = Not wrd.Output(WRDCntl.Outputs.Vacuum)
                Else
                    'keep the check to get the listing of inputs simple.  Do nothing on a released foot switch.
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Uses the same posted color change as the pressure label: red while the axis reports true,
    ''' transparent otherwise.
    ''' </summary>
    Private Sub AxisStateChanged(ByVal Axis As TriPLC.AxisNumber, ByVal State As Boolean)
        If State Then lblAxisBusy.BeginInvoke(New ChangeLabelControlBGColorDelegate(AddressOf ChangeLabelControlBGColor), New Object() {lblAxisBusy, Color.Red}) _
        Else lblAxisBusy.BeginInvoke(New ChangeLabelControlBGColorDelegate(AddressOf ChangeLabelControlBGColor), New Object() {lblAxisBusy, Color.Transparent})
    End Sub

    ''' <summary>
    ''' Checks only the radio button for the new speed. On the UI thread it is set directly; from
    ''' any other thread the change is posted.
    ''' </summary>
    Private Sub speedNotifierSpeedChanged(ByVal NewSpeed As SpeedChangeNotifier.Speed)
        Select Case NewSpeed
            Case SpeedChangeNotifier.Speed.Seek
                If radSpeedSeek.InvokeRequired Then radSpeedSeek.BeginInvoke(New ChangeRadioButtonStateDelegate(AddressOf ChangeRadioButtonState), New Object() {radSpeedSeek, True}) _
                Else radSpeedSeek.Checked = True
            Case SpeedChangeNotifier.Speed.Slow
                If radSpeedSlow.InvokeRequired Then radSpeedSlow.BeginInvoke(New ChangeRadioButtonStateDelegate(AddressOf ChangeRadioButtonState), New Object() {radSpeedSlow, True}) _
                Else radSpeedSlow.Checked = True
            Case SpeedChangeNotifier.Speed.Jog
                If radSpeedJog.InvokeRequired Then radSpeedJog.BeginInvoke(New ChangeRadioButtonStateDelegate(AddressOf ChangeRadioButtonState), New Object() {radSpeedJog, True}) _
                Else radSpeedJog.Checked = True
            Case SpeedChangeNotifier.Speed.Full
                If radSpeedFull.InvokeRequired Then radSpeedFull.BeginInvoke(New ChangeRadioButtonStateDelegate(AddressOf ChangeRadioButtonState), New Object() {radSpeedFull, True}) _
                Else radSpeedFull.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Low sets only LowAir, Medium only MedAir, and High sets both.
    ''' </summary>
    Private Sub SetAirFlowRate(ByVal Airflow As RecipeClass.AirFlowRate)
        Select Case Airflow
            Case RecipeClass.AirFlowRate.Low
                wrd.Output(WRDCntl.Outputs.LowAir) = True
                wrd.Output(WRDCntl.Outputs.MedAir) = False
            Case RecipeClass.AirFlowRate.Medium
                wrd.Output(WRDCntl.Outputs.LowAir) = False
                wrd.Output(WRDCntl.Outputs.MedAir) = True
            Case RecipeClass.AirFlowRate.High
                wrd.Output(WRDCntl.Outputs.LowAir) = True
                wrd.Output(WRDCntl.Outputs.MedAir) = True
            ' Any other value also turns both outputs on, the same as High.
            Case Else
                wrd.Output(WRDCntl.Outputs.LowAir) = True
                wrd.Output(WRDCntl.Outputs.MedAir) = True
        End Select
        ' The top heater takes a setpoint only once the pressure switch reads the air.
        Threading.SpinWait.SpinUntil(Function() wrd(WRDCntl.Inputs.Pressure), 2000)
    End Sub

    Private Sub chkPart_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPart.CheckedChanged
        ' Plot channel 0 is the part trace; board, top heater and spare use channels 1, 2 and 3 in
        ' the handlers below.
        processPlot.ChannelVisible(0) = chkPart.Checked
    End Sub

    Private Sub chkSpare_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSpare.CheckedChanged
        processPlot.ChannelVisible(3) = chkSpare.Checked
    End Sub

    Private Sub chkBoard_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBoard.CheckedChanged
        processPlot.ChannelVisible(1) = chkBoard.Checked
    End Sub

    Private Sub chkTopHeater_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTopHeater.CheckedChanged
        processPlot.ChannelVisible(2) = chkTopHeater.Checked
    End Sub

    Private Sub chkZone1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkZone1.Click
        'set the color of the hazel button to be consistent with its checked state
        If chkZone1.Checked Then
            chkZone1.BackColor = Color.Orange
            ' Zone 1 is bit value 1. Or sets it without touching the other zones, e.g. Zones 4
            ' becomes 5.
            wrd.Zones = wrd.Zones Or 1
        Else
            chkZone1.BackColor = Color.FromKnownColor(KnownColor.Control)
            ' And Not 1 clears only that bit, e.g. 5 becomes 4.
            wrd.Zones = wrd.Zones And Not 1
        End If
    End Sub

    Private Sub chkZone2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkZone2.Click
        'set the color of the hazel button to be consistent with its checked state
        If chkZone2.Checked Then
            chkZone2.BackColor = Color.Orange
            ' Zone 2 uses bit value 8, not 2.
            wrd.Zones = wrd.Zones Or 8
        Else
            chkZone2.BackColor = Color.FromKnownColor(KnownColor.Control)
            wrd.Zones = wrd.Zones And Not 8
        End If
    End Sub

    ''' <summary>
    ''' Makes wrd.Zones and all three zone buttons match the given mask. From another thread it
    ''' re-posts itself to the UI thread and returns at once, so the update happens later. The
    ''' posted call then passes the InvokeRequired check and does the work.
    ''' </summary>
    Private Sub SetBoardHeaterZones(ByVal Zones As Short)
        ' Called from the cycle threads; the buttons change on the UI thread.
        If InvokeRequired Then
            BeginInvoke(New Action(Of Short)(AddressOf SetBoardHeaterZones), Zones)
            Return
        End If
        wrd.Zones = Zones
        ' Example: Zones = 12 checks zone 2 (bit 8) and zone 3 (bit 4) and clears zone 1. Any
        ' other bits are written to wrd.Zones but shown on no button.
        If (Zones And 1) = 1 Then
            chkZone1.Checked = True
            chkZone1.BackColor = Color.Orange
        Else
            chkZone1.Checked = False
            chkZone1.BackColor = Color.FromKnownColor(KnownColor.Control)
        End If

        If (Zones And 8) = 8 Then
            chkZone2.Checked = True
            chkZone2.BackColor = Color.Orange
        Else
            chkZone2.Checked = False
            chkZone2.BackColor = Color.FromKnownColor(KnownColor.Control)
        End If

        If (Zones And 4) = 4 Then
            chkZone3.Checked = True
            chkZone3.BackColor = Color.Orange
        Else
            chkZone3.Checked = False
            chkZone3.BackColor = Color.FromKnownColor(KnownColor.Control)
        End If
    End Sub

    Private Sub btnTurnOnBtmHeat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTurnOnBtmHeat.Click
        ' An empty box is turned into 0, so the click then sets the power to 0.
        If txtBtmHeatPower.Text = "" Then txtBtmHeatPower.Text = "0"
        Try
            ' CInt throws on text that is not a number, which lands in the Catch. A decimal such
            ' as 40.6 is rounded to 41, because the key filter lets the point through.
            Dim btmHeatPower As Integer = CInt(txtBtmHeatPower.Text)
            ' Out-of-range values are clamped instead of rejected, e.g. 150 becomes 100.
            If btmHeatPower < 0 Then btmHeatPower = 0
            If btmHeatPower > 100 Then btmHeatPower = 100
            wrd.BottomHeaterPower = btmHeatPower
        Catch exc As System.Exception
            MessageBox.Show("Bottom heater power setting must be a numeric value between 0 and 100.", "Invalid Entry")
            ' Puts back the power that wrd currently holds.
            txtBtmHeatPower.Text = wrd.BottomHeaterPower.ToString
        End Try
    End Sub

    Private Sub txtBtmHeatPower_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBtmHeatPower.KeyPress
        ' Setting Handled drops the key, so only digits, the decimal point and Backspace reach the
        ' box.
        e.Handled = ((e.KeyChar < "0") Or (e.KeyChar > "9")) And (e.KeyChar <> ".") And (e.KeyChar <> ControlChars.Back)
    End Sub

    Private Sub txtTopHeatSP_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTopHeatSP.KeyPress
        e.Handled = ((e.KeyChar < "0") Or (e.KeyChar > "9")) And (e.KeyChar <> ".") And (e.KeyChar <> ControlChars.Back)
    End Sub

    Private Sub btnTurnOnTopHeater_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTurnOnTopHeater.Click
        ' Unlike the bottom heater, an empty box leaves everything unchanged.
        If txtTopHeatSP.Text = "" Then Exit Sub
        Try
            ' Parsing comes before any output is written, so bad text leaves the air outputs as
            ' they were.
            Dim topHeatSP As Integer = CInt(txtTopHeatSP.Text)
            If topHeatSP < 0 Then topHeatSP = 0
            ' Clamped to 0-550, e.g. 600 becomes 550.
            If topHeatSP > 550 Then topHeatSP = 550
            If radLowAir.Checked Then
                wrd.Output(WRDCntl.Outputs.LowAir) = True
                wrd.Output(WRDCntl.Outputs.MedAir) = False
            ElseIf radMediumAir.Checked Then
                wrd.Output(WRDCntl.Outputs.LowAir) = False
                wrd.Output(WRDCntl.Outputs.MedAir) = True
            ElseIf radHighAir.Checked Then
                wrd.Output(WRDCntl.Outputs.LowAir) = True
                wrd.Output(WRDCntl.Outputs.MedAir) = True
            Else
                wrd.Output(WRDCntl.Outputs.LowAir) = True
                wrd.Output(WRDCntl.Outputs.MedAir) = True
            End If
            ' As in SetAirFlowRate, the setpoint is taken only once the pressure switch reads the air.
            Threading.SpinWait.SpinUntil(Function() wrd(WRDCntl.Inputs.Pressure), 2000)
            wrd.TopHeaterSetpoint = topHeatSP
            ' The label shows the clamped value, not the typed text.
            lblTopHeaterSP.Text = topHeatSP.ToString
        Catch exc As System.Exception
            MessageBox.Show("Top heater temperature setting must be a numeric value between 0 and 550.", "Invalid Entry")
            txtTopHeatSP.Text = wrd.TopHeaterSetpoint.ToString
        End Try
    End Sub

    ''' <summary>
    ''' Arranges the zone buttons inside gbZones with 8-pixel side margins, a 16-pixel top offset
    ''' and an 8-pixel bottom margin.
    ''' </summary>
    Private Sub LayoutZoneBox(ByVal ZoneCount As Integer)
        Select Case ZoneCount
            Case 1
                chkZone2.Visible = False
                chkZone3.Visible = False
                chkZone1.Width = gbZones.Width - 16
                chkZone1.Height = gbZones.Height - 24
                chkZone1.Left = 8
                chkZone1.Top = 16
            Case 2
                chkZone3.Visible = False
                ' Option Strict Off lets the Double from / go into the Integer width with
                ' rounding. For a 200-pixel box, each button is 92 wide and zone 2 starts at 100.
                chkZone1.Width = (gbZones.Width - 16) / 2
                chkZone2.Width = chkZone1.Width
                chkZone1.Height = gbZones.Height - 24
                chkZone2.Height = chkZone1.Height
                chkZone1.Left = 8
                chkZone2.Left = chkZone1.Width + 8
                chkZone1.Top = 16
                chkZone2.Top = 16
            ' For any count other than 1 or 2, zone 3 spans the top row and zones 1 and 2 share
            ' the row below it, each half the usable height.
            Case Else
                chkZone1.Width = (gbZones.Width - 16) / 2
                chkZone2.Width = chkZone1.Width
                chkZone3.Width = gbZones.Width - 16
                chkZone1.Height = (gbZones.Height - 24) / 2
                chkZone2.Height = chkZone1.Height
                chkZone3.Height = chkZone1.Height
                chkZone1.Left = 8
                chkZone2.Left = chkZone1.Width + 8
                chkZone3.Left = 8
                chkZone1.Top = 16 + chkZone3.Height
                chkZone2.Top = chkZone1.Top
                chkZone3.Top = 16
        End Select
    End Sub

    Private Sub chkZone3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkZone3.Click
        'set the color of the hazel button to be consistent with its checked state
        If chkZone3.Checked Then
            chkZone3.BackColor = Color.Orange
            ' Zone 3 is bit value 4.
            wrd.Zones = wrd.Zones Or 4
        Else
            chkZone3.BackColor = Color.FromKnownColor(KnownColor.Control)
            wrd.Zones = wrd.Zones And Not 4
        End If
    End Sub
#End Region

#Region "Object closed clean-up"
    Private Sub recipeScreen_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles recipeScreen.Closed
        ' Clearing the field marks that no recipe screen is open, so a new one can be created.
        recipeScreen = Nothing
        ' Activated, which shows the edited recipe again, is not raised without a window manager.
        LoadRecipe(CurrentRecipe)
    End Sub

    Private Sub cfgPanel_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfgPanel.Closed
        ' Marks that no configuration panel is open.
        cfgPanel = Nothing
    End Sub
#End Region
End Class
