''' <summary>
''' A camera alignment window that shows a live preview from a capture device and, on machine type
''' A, also jogs and shows the Z axis through tplc. The constructor connects the device and records
''' its aspect ratio, and ResizeVideo uses that ratio whenever the panel resizes or the form becomes
''' visible. Position and speed events from tplc and speedNotifier may arrive on other threads, so
''' their handlers marshal label and radio-button changes to the UI thread. The form hides rather
''' than closes on Cancel or Done, leaving the device connected and the handlers subscribed until
''' Closed. Callers read the outcome from AlignDone.
''' </summary>
Public Class CameraView
    Inherits System.Windows.Forms.Form

    Sub New()
        UnlockPICCapturePro.PS_Unlock(910372025, 1676333776, 407388202, 42635)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.Icon = windowIcon

        Try
            ' Setup runs only when at least one device exists and none is selected yet. Any
            ' exception from connecting or configuring ends setup at that point without stopping
            ' the form from opening.
            If picCapturePro.NumDevices < 1 Then
                MessageBox.Show("No capture devices are installed on this system!")
            ElseIf picCapturePro.DeviceIndex < 0 Then
                picCapturePro.Connect(config.CameraDeviceID)
                ' The configured input, color format and resolution are applied to every device
                ' except one whose name exactly equals this string.
                If (Not picCapturePro.ObtainVideoDeviceName(config.CameraDeviceID) = "Luminositi Softcam [VFW]*") Then
                    picCapturePro.VideoInputIndex = config.CameraInputID
                    picCapturePro.VideoColorFormatIndex = config.CameraColorFormatID
                    picCapturePro.VideoResolutionIndex = config.CameraResolutionID
                End If
                ' Captured once from the device's current preview size, for example 640 by 480
                ' gives 1.333. ResizeVideo keeps this ratio from then on.
                aspectRatio = picCapturePro.PreviewWidth / picCapturePro.PreviewHeight
                ResizeVideo()
                ' A default target for frames. SaveImageBtn_Click replaces it with the user's
                ' chosen path before saving.
                picCapturePro.FrameFile = "capture.jpg"
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Set by the first arrow KeyDown and cleared by KeyUp, so keyboard auto-repeat does not
    ''' reissue AxisJog on every repeated KeyDown.
    ''' </summary>
    Private keyIsDown As Boolean

    Private Sub CameraView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If config.MType = MachineType.A Then
            lblZAxisPosition.Text = Format(tplc.AxisPosition(TriPLC.AxisNumber.Axis1), "F3")
            ' These subscriptions are paired with RemoveHandler in CameraView_Closed, which uses
            ' the same MType test so that both sides match.
            AddHandler tplc.UpdateAxisPosition, AddressOf UpdatePosition
            AddHandler speedNotifier.SpeedChanged, AddressOf speedNotifierSpeedChanged
            grpZAxis.Visible = True
        Else
            grpZAxis.Visible = False
            btnUpdateRecipe.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The axis jogs for as long as the button is held. MouseUp on the same button stops it.
    ''' </summary>
    Private Sub JogZUpCmd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles JogZUpCmd.MouseDown
        tplc.AxisJog(TriPLC.AxisNumber.Axis1, TriPLC.AxisDirection.Positive)
    End Sub

    Private Sub JogZUpCmd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles JogZUpCmd.MouseUp
        tplc.AxisJogStop(TriPLC.AxisNumber.Axis1)
    End Sub

    Private Sub JogZDownCmd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles JogZDownCmd.MouseDown
        tplc.AxisJog(TriPLC.AxisNumber.Axis1, TriPLC.AxisDirection.Negative)
    End Sub

    Private Sub JogZDownCmd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles JogZDownCmd.MouseUp
        tplc.AxisJogStop(TriPLC.AxisNumber.Axis1)
    End Sub

    Private Sub CameraView_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Preview is turned off before disconnecting, and only when a connection exists.
        If (picCapturePro.IsConnected) Then
            picCapturePro.Preview = False
            picCapturePro.Disconnect()
        End If
        If config.MType = MachineType.A Then
            RemoveHandler tplc.UpdateAxisPosition, AddressOf UpdatePosition
            RemoveHandler speedNotifier.SpeedChanged, AddressOf speedNotifierSpeedChanged
        End If
    End Sub

    Private Sub UpdatePosition(ByVal Axis As TriPLC.AxisNumber, ByVal Position As Single)
        If (Axis = TriPLC.AxisNumber.Axis1) Then

            ' Position updates can come from a non-UI thread. BeginInvoke queues the label change
            ' on the UI thread without blocking the caller. Events for axes other than Axis1 are
            ' ignored.
            If lblZAxisPosition.InvokeRequired Then
                lblZAxisPosition.BeginInvoke(New ChangeLabelTextDelegate(AddressOf ChangeLabelText), New Object() {lblZAxisPosition, Format(Position, "F3")})
            Else
                lblZAxisPosition.Text = Format(Position, "F3")
            End If

        End If
    End Sub

    Private Sub CancelBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBtn.Click
        ' Hide keeps the form, its device connection and its event handlers alive for reuse. The
        ' caller reads AlignDone to see which button ended the session.
        AlignDone = False
        Me.Hide()
    End Sub

    Private Sub AlignDoneBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlignDoneBtn.Click
        AlignDone = True
        Me.Hide()
    End Sub

    Private Sub pnlVideoArea_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlVideoArea.Resize
        ResizeVideo()
    End Sub

    Private Sub ResizeVideo()
        If picCapturePro.IsConnected Then
            ' The zero checks avoid dividing by a zero height, which can occur while the panel is
            ' minimized or collapsed.
            If pnlVideoArea.Height > 0 And pnlVideoArea.Width > 0 Then
                Dim dPanelAspectRatio As Double
                dPanelAspectRatio = pnlVideoArea.Width / pnlVideoArea.Height

                ' Fits the preview inside the panel while keeping aspectRatio. For example, with a
                ' ratio of 1.333, an 800x450 panel (1.778) is wider, so the height is 450 and the
                ' width is CInt(450*1.333)=600. A 400x600 panel (0.667) gives a width of 400 and a
                ' height of CInt(400/1.333)=300.
                If dPanelAspectRatio > aspectRatio Then
                    picCapturePro.PreviewHeight = pnlVideoArea.Height
                    picCapturePro.PreviewWidth = CInt(picCapturePro.PreviewHeight * aspectRatio)
                Else
                    picCapturePro.PreviewWidth = pnlVideoArea.Width
                    picCapturePro.PreviewHeight = CInt(picCapturePro.PreviewWidth / aspectRatio)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The device's width-to-height ratio, set in the constructor. It stays 0 if the constructor
    ''' skipped setup.
    ''' </summary>
    Private aspectRatio As Double

    Private Sub SaveImageBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveImageBtn.Click

        If picCapturePro.IsConnected Then
            ' The frame is grabbed before the dialog opens, and SaveFrame later writes it to the
            ' FrameFile chosen below.
            picCapturePro.GrabFrame()

            With svDlgCameraImage
                .InitialDirectory = config.CaptureImagePath
                .Filter = "JPG Image (*.jpg)|*.jpg"
                .AddExtension = True
                .Title = "Save Camera Image"
                ' Clearing the name keeps the previous file from being offered again, while
                ' InitialDirectory still reopens the last folder used.
                .FileName = ""

                If .ShowDialog() = DialogResult.OK Then
                    ' Remembers the chosen folder so that the next save starts there.
                    config.CaptureImagePath = IO.Path.GetDirectoryName(.FileName)
                    picCapturePro.FrameFile = .FileName
                    picCapturePro.SaveFrame()
                End If
            End With

        End If

    End Sub

    Private Sub CameraView_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            ' Preview runs only while the form is visible. Resizing here applies any panel size
            ' change that happened while the form was hidden.
            picCapturePro.Preview = True
            ResizeVideo()
            If config.MType = MachineType.A Then
            End If
        Else
            picCapturePro.Preview = False
        End If
    End Sub


    Private Sub CameraView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' The keys jog only where the Z axis is shown (see CameraView_Load).
        If config.MType <> MachineType.A Then Exit Sub
        ' For example, if Up is held and Down is pressed, Down is ignored because the flag is set.
        ' Releasing either arrow then stops the jog and clears the flag.
        If Not keyIsDown Then
            Select Case e.KeyCode
                Case Keys.Up
                    keyIsDown = True
                    tplc.AxisJog(TriPLC.AxisNumber.Axis1, TriPLC.AxisDirection.Positive)
                    System.Diagnostics.Debug.WriteLine("Keydown Up")

                Case Keys.Down
                    keyIsDown = True
                    tplc.AxisJog(TriPLC.AxisNumber.Axis1, TriPLC.AxisDirection.Negative)
                    System.Diagnostics.Debug.WriteLine("Keydown Down")
            End Select


        End If
    End Sub

    Private Sub CameraView_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If config.MType <> MachineType.A Then Exit Sub
        ' Either arrow's release stops the jog, whichever arrow started it.
        Select Case e.KeyCode
            Case Keys.Down
                keyIsDown = False
                tplc.AxisJogStop(TriPLC.AxisNumber.Axis1)
            Case Keys.Up
                keyIsDown = False
                tplc.AxisJogStop(TriPLC.AxisNumber.Axis1)
        End Select
    End Sub

    ''' <summary>
    ''' Returning False for the arrows keeps them from moving focus between controls, so they reach
    ''' KeyDown and KeyUp. Other keys, such as Tab, Enter and Escape, keep the form's handling.
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.Up
                Return False
            Case Keys.Down
                Return False
        End Select
        Return MyBase.ProcessDialogKey(keyData)
    End Function

    ''' <summary>
    ''' Each speed button sets the velocity first and then notifies listeners, including this form's
    ''' own speedNotifierSpeedChanged.
    ''' </summary>
    Private Sub radSpeedFull_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radSpeedFull.Click
        tplc.AxisSetVelocity(TriPLC.AxisNumber.Axis1, config.FullSpeed)
        speedNotifier.ChangeSpeed(SpeedChangeNotifier.Speed.Full)
    End Sub

    Private Sub radSpeedJog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radSpeedJog.Click
        tplc.AxisSetVelocity(TriPLC.AxisNumber.Axis1, config.DefaultJogSpeed)
        speedNotifier.ChangeSpeed(SpeedChangeNotifier.Speed.Jog)
    End Sub

    Private Sub radSpeedSeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radSpeedSeek.Click
        tplc.AxisSetVelocity(TriPLC.AxisNumber.Axis1, config.SeekSpeed)
        speedNotifier.ChangeSpeed(SpeedChangeNotifier.Speed.Seek)
    End Sub

    Private Sub radSpeedSlow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radSpeedSlow.Click
        tplc.AxisSetVelocity(TriPLC.AxisNumber.Axis1, config.SlowSpeed)
        speedNotifier.ChangeSpeed(SpeedChangeNotifier.Speed.Slow)
    End Sub

    ''' <summary>
    ''' This is raised for changes made here and elsewhere, and it only marks the matching radio
    ''' button. Setting Checked in code does not raise Click, so the handler does not call
    ''' ChangeSpeed again. Off the UI thread, ChangeRadioButtonState does the update through
    ''' BeginInvoke.
    ''' </summary>
    Private Sub speedNotifierSpeedChanged(ByVal NewSpeed As SpeedChangeNotifier.Speed)
        Select Case NewSpeed
            Case SpeedChangeNotifier.Speed.Seek
                If radSpeedSeek.InvokeRequired Then
                    radSpeedSeek.BeginInvoke(New ChangeRadioButtonStateDelegate(AddressOf ChangeRadioButtonState), New Object() {radSpeedSeek, True})
                Else
                    radSpeedSeek.Checked = True
                End If
            Case SpeedChangeNotifier.Speed.Slow
                If radSpeedSlow.InvokeRequired Then
                    radSpeedSlow.BeginInvoke(New ChangeRadioButtonStateDelegate(AddressOf ChangeRadioButtonState), New Object() {radSpeedSlow, True})
                Else
                    radSpeedSlow.Checked = True
                End If
            Case SpeedChangeNotifier.Speed.Jog
                If radSpeedJog.InvokeRequired Then
                    radSpeedJog.BeginInvoke(New ChangeRadioButtonStateDelegate(AddressOf ChangeRadioButtonState), New Object() {radSpeedJog, True})
                Else
                    radSpeedJog.Checked = True
                End If
            Case SpeedChangeNotifier.Speed.Full
                If radSpeedFull.InvokeRequired Then
                    radSpeedFull.BeginInvoke(New ChangeRadioButtonStateDelegate(AddressOf ChangeRadioButtonState), New Object() {radSpeedFull, True})
                Else
                    radSpeedFull.Checked = True
                End If
        End Select
    End Sub

    Private Sub btnUpdateRecipe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateRecipe.Click
        ' For example, with a clearance of 5.000, a position of 4.200 is rejected with the message
        ' and 6.100 is stored as FocusZPos. The recipe is left unchanged on rejection.
        If tplc.AxisPosition(TriPLC.AxisNumber.Axis1) < config.OpticsClearance Then
            MessageBox.Show("Focus Position cannot be set lower than Optics Clearance Position (" & config.OpticsClearance.ToString("F3") & ").", "Invalid Entry")
        Else
            CurrentRecipe.FocusZPos = tplc.AxisPosition(TriPLC.AxisNumber.Axis1)
        End If
    End Sub
End Class
