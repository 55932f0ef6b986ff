' Drives a two-axis motion PLC over a serial port, sending ASCII commands framed with a device ID,
' an XOR check byte, '*' and a carriage return. Public motion, vacuum and I/O members each send
' one or two commands through SendCommand, which locks the instance so only one exchange runs at a
' time. Connect opens the port, reads the PLC version to pick the status command and bit
' positions, then starts a thread that polls position, inputs, outputs and status in turn and
' raises change events. OnRxChar fills a shared receive buffer and signals SendCommand when a
' carriage return arrives. Any rejected reply clears the connected flag, which ends polling;
' Disconnect then prepares a fresh thread for the next Connect.
Imports System.Threading
Imports System.Text

Public Class TriPLC
    Inherits JH.CommBase.CommBase

#Region " Declares "
    ''' <summary>
    ''' Axis values start at 1; every per-axis array is indexed by Axis - 1.
    ''' </summary>
    Public Enum AxisNumber
        Axis1 = 1
        Axis2 = 2
    End Enum
    Public Enum AxisDirection
        Positive = 1
        Negative = 2
    End Enum
    ''' <summary>
    ''' Inputs value n names bit n - 1 of the input byte polled by UpdateInputs.
    ''' </summary>
    Public Enum Inputs
        Home = 1
        Crash = 2
        Nest = 3
        Optics = 4
        Vacuum = 5
    End Enum
    ''' <summary>
    ''' Outputs value n names bit n - 1 of the output byte written by UpdateOutputs, so Optics is
    ''' bit 2 and Nest is bit 3.
    ''' </summary>
    Public Enum Outputs
        Optics = 3
        Nest = 4
    End Enum
    Public Class SendCommandTimeoutException
        Inherits ApplicationException
        ' Inherits the Message property from Exception base class.
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub
    End Class

    Public Event HomeFinished(ByVal Axis As AxisNumber)
    Public Event AxisSpeedChanged(ByVal Axis As AxisNumber, ByVal Speed As Single)
    Public Event UpdateAxisPosition(ByVal Axis As AxisNumber, ByVal Position As Single)
    Public Event ConnectionLost(ByVal Message As String)
    Public Event InputChanged(ByVal Input As Inputs, ByVal State As Boolean)
    Public Event AxisStateChanged(ByVal Axis As AxisNumber, ByVal State As Boolean)
    Public Event VacuumSwitchChanged(ByVal State As Boolean)
    Public Event OutputChanged(ByVal Output As Outputs, ByVal state As Boolean)

    ''' <summary>
    ''' Created in New and after each Disconnect, and started only by Connect, because a thread
    ''' object can be started once.
    ''' </summary>
    Private commThread As Thread
    ''' <summary>
    ''' ASCII "01" goes into every outgoing frame, and each reply must carry the same two characters
    ''' at positions 1 and 2.
    ''' </summary>
    Private devID() As Byte
    Public settings As JH.CommBase.CommBase.CommBaseSettings
    Private inputBank As New System.Collections.BitArray(8)
    ''' <summary>
    ''' Changed only locally by the Output setter; the whole byte is sent to the PLC on each
    ''' UpdateOutputs pass.
    ''' </summary>
    Private outputBank As New System.Collections.BitArray(8)
    ''' <summary>
    ''' UpdateLoop calls these delegates round-robin, one per pass, so each item is refreshed once
    ''' every four exchanges.
    ''' </summary>
    Private updateQ As ArrayList
    Private Delegate Sub Update()
    Private axisBusy(1) As Boolean
    Private axisCurrentPos(1) As Integer
    ''' <summary>
    ''' For version 3 and above, UpdateStatus overwrites the axis 1 entry from the status byte;
    ''' below that, AxisHome sets it directly.
    ''' </summary>
    Private axisHomed() As Boolean = {False, False}
    ''' <summary>
    ''' Set by AxisHome; UpdateStatus clears only the axis 1 entry, and raises HomeFinished when it
    ''' does.
    ''' </summary>
    Private waitingForHome(1) As Boolean
    Private connected As Boolean = False
    ''' <summary>
    ''' A single value is stored and read whatever Axis is passed to AxisCountsPerInch. It must be
    ''' set before moves or positions are used, because every inch-to-count conversion multiplies or
    ''' divides by it.
    ''' </summary>
    Private countsPerInch As Integer
    ''' <summary>
    ''' OnRxChar sets this on each carriage return, and SendCommand resets it before sending.
    ''' </summary>
    Private dataEvent As AutoResetEvent
    ''' <summary>
    ''' Raw received bytes; every access is under buffer.SyncRoot because OnRxChar and SendCommand
    ''' share it.
    ''' </summary>
    Private buffer As ArrayList

    ''' <summary>
    ''' Zero when the version query failed, since CheckVersion then returns its default value.
    ''' </summary>
    Private mVersion As Integer
    ''' <summary>
    ''' Chosen by Connect from the version, as are the bit positions below, which locate flags
    ''' within the status byte.
    ''' </summary>
    Private UpdateStatusCommand As String
    Private MoveDoneRelayIndex As Integer
    Private MoveErrorRelayIndex As Integer
    Private VacuumDetectRelayIndex As Integer
    Private Ax1HomedRelayIndex As Integer
    Private Ax1HomingRelayIndex As Integer
    ''' <summary>
    ''' Written only by AxisMoveAbsolute, so AxisSetVelocity's resumed move goes to that method's
    ''' last target.
    ''' </summary>
    Private currentMoveToPosition As Single

#End Region

    Public Sub New()
        MyBase.New()

        settings = New JH.CommBase.CommBase.CommBaseSettings
        ' Defaults only; Connect replaces the port name before opening.
        settings.SetStandard("COM1", 38400, JH.CommBase.CommBase.Handshake.none)

        devID = System.Text.Encoding.ASCII.GetBytes("01")
        dataEvent = New Threading.AutoResetEvent(False)
        buffer = New ArrayList

        commThread = New System.Threading.Thread(AddressOf UpdateLoop)
        commThread.Name = "TriPLC Comm Thread"

        ' these items will be updated periodically
        updateQ = New ArrayList
        updateQ.Add(New Update(AddressOf UpdateAxis1Position))
        updateQ.Add(New Update(AddressOf UpdateInputs))
        updateQ.Add(New Update(AddressOf UpdateOutputs))
        updateQ.Add(New Update(AddressOf UpdateStatus))
    End Sub


#Region " Properties & Methods "

    ''' <summary>
    ''' Sets connected before CheckVersion so that a failed version exchange, which clears the flag
    ''' inside SendCommand, keeps the polling thread from starting. Example: version 3 selects
    ''' "RR05" with move-done at bit 0, error at bit 1, vacuum at bit 2, homed at bit 3 and homing
    ''' at bit 4; version 0 selects "RR00" with bits 2, 3 and 4.
    ''' </summary>
    Public Function Connect(ByVal Port As String) As Boolean
        Try
            settings.port = Port
            Me.Open()

            ' Sends an "IR" frame and discards whatever reply arrives, so the first real command
            ' starts from an empty buffer.
            ClearBuffer()

            Me.connected = True

            mVersion = CheckVersion()

            If mVersion = 0 Then
                UpdateStatusCommand = "RR00"
                MoveDoneRelayIndex = 2
                MoveErrorRelayIndex = 3
                VacuumDetectRelayIndex = 4
            End If

            If mVersion > 0 Then
                UpdateStatusCommand = "RR05"
                MoveDoneRelayIndex = 0
                MoveErrorRelayIndex = 1
                VacuumDetectRelayIndex = 2
            End If
            If mVersion > 2 Then
                Ax1HomedRelayIndex = 3
                Ax1HomingRelayIndex = 4
            End If

            If Me.connected Then commThread.Start()
        Catch ex As JH.CommBase.CommPortException
            ' A port that cannot be opened reports false to the caller and leaves polling stopped.
            MessageBox.Show("Unable to open connection to controller 2 (TriPLC):" & Chr(13) & Chr(10) & ex.Message, "Comm Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.connected = False
        Catch ex As Exception
            Debug.WriteLine("Unexpected exception in TriPLC.Connect: " & ex.Message)
            MessageBox.Show("Unable to open connection to controller 2 (TriPLC):" & Chr(13) & Chr(10) & ex.Message, "Comm Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

        Return Me.connected
    End Function

    Public ReadOnly Property IsConnected() As Boolean
        Get
            Return connected
        End Get
    End Property

    Public ReadOnly Property Version() As Integer
        Get
            Return mVersion
        End Get
    End Property
    ''' <summary>
    ''' Default indexed property; the Axis argument does not select a separate value.
    ''' </summary>
    Default Public Property AxisCountsPerInch(ByVal Axis As AxisNumber) As Integer
        Get
            Return countsPerInch
        End Get
        Set(ByVal Value As Integer)
            countsPerInch = Value
        End Set
    End Property

    ''' <summary>
    ''' For version 3 and above, completion comes from UpdateStatus, which raises HomeFinished when
    ''' the homing bit clears for axis 1.
    ''' </summary>
    Public Sub AxisHome(ByVal Axis As AxisNumber)       ' standard home
        Dim cmd As String

        Try
            If Axis = AxisNumber.Axis1 Then cmd = "Wb042CFF"

            ' Only axis 1 has this first command.
            Dim Resp As String = If(cmd Is Nothing, "", SendCommand(cmd))
            ' Set for both axes, though only index 0 is ever cleared.
            waitingForHome(Axis - 1) = True

            ' no homed flag from PLC version 1 or 2
            If mVersion < 3 Then axisHomed(Axis - 1) = True

            If Axis = AxisNumber.Axis1 Then
                cmd = "Wb0400FF"
            ElseIf Axis = AxisNumber.Axis2 Then
                cmd = "Wb0403FF"
            End If
            Resp = SendCommand(cmd)

            ' On success the PLC echoes "Wb"; SendCommand returns "" on a timeout and the
            ' unstripped frame on a rejected reply, so any other value means the write was not
            ' confirmed.
            If Resp <> "Wb" Then
                ' error
            End If
        Catch ex As Exception
            Debug.WriteLine("Exception in AxisHome: " & ex.Message)
        End Try

    End Sub

    Public ReadOnly Property IsAxisBusy(ByVal Axis As AxisNumber) As Boolean
        Get
            Return axisBusy(Axis - 1)
        End Get
    End Property
    ''' <summary>
    ''' Raises AxisStateChanged only when the stored state actually changes, whether the caller is a
    ''' motion method or UpdateStatus.
    ''' </summary>
    Private WriteOnly Property AxisIsBusy(ByVal Axis As AxisNumber) As Boolean
        Set(ByVal Value As Boolean)
            If Value <> axisBusy(Axis - 1) Then
                axisBusy(Axis - 1) = Value
                RaiseEvent AxisStateChanged(Axis, Value)
            End If
        End Set
    End Property

    Public ReadOnly Property IsAxisHomed(ByVal Axis As AxisNumber) As Boolean
        Get
            Return axisHomed(Axis - 1)
        End Get
    End Property

    ''' <summary>
    ''' Converts raw counts to inches, e.g. 10000 counts at 4000 counts per inch gives 2.5.
    ''' </summary>
    Public ReadOnly Property AxisPosition(ByVal Axis As AxisNumber) As Single
        Get
            Return axisCurrentPos(Axis - 1) / countsPerInch
        End Get
    End Property
    ''' <summary>
    ''' Writes the target first and starts motion only once the PLC confirms it. The target is
    ''' stored before anything is sent, even if the exchange then fails.
    ''' </summary>
    Public Sub AxisMoveAbsolute(ByVal Axis As AxisNumber, ByVal Position As Single)
        currentMoveToPosition = Position
        Try
            Dim cmd As String
            If Axis = AxisNumber.Axis1 Then
                ' CInt rounds to the nearest count; e.g. 2.5 in at 4000 counts per inch gives
                ' 10000 = 0x2710, sent as "WVIM00002710".
                cmd = "WVIM" & Format(CInt(Position * countsPerInch), "X8")
            Else
                cmd = "WVIN" & Format(CInt(Position * countsPerInch), "X8")
            End If
            Dim Resp As String = SendCommand(cmd)

            ' The move is not started toward a target that was not written.
            If Resp <> "WVI" Then
                Exit Sub
            End If

            If Axis = AxisNumber.Axis1 Then
                cmd = "Wb0401FF"
            Else : cmd = "Wb0404FF"
            End If
            Resp = SendCommand(cmd)

            ' For axis 1, busy is cleared again by UpdateStatus when the move-done bit sets;
            ' nothing in the shown code clears it for axis 2.
            AxisIsBusy(Axis) = True
            If Resp <> "Wb" Then
                ' error
            End If
        Catch ex As Exception
            Debug.WriteLine("Exception In AxisMoveAbsolute: " & ex.Message)
        End Try

    End Sub

    Public Sub AxisStop(ByVal Axis As AxisNumber)
        Try
            Dim cmd As String
            If Axis = AxisNumber.Axis1 Then
                cmd = "Wb0413FF"
            Else
                cmd = "Wb0414FF"
            End If
            Dim Resp As String = SendCommand(cmd)

            If Resp <> "Wb" Then
                ' error
            End If
        Catch ex As Exception
            Debug.WriteLine("Exception in AxisStop: " & ex.Message)
        End Try
    End Sub


    Public Sub AxisJog(ByVal Axis As AxisNumber, ByVal Direction As AxisDirection)
        Try
            Dim cmd As String
            If Axis = AxisNumber.Axis1 Then
                If Direction = AxisDirection.Positive Then
                    cmd = "Wb040AFF"
                Else
                    cmd = "Wb040BFF"
                End If
            Else
                If Direction = AxisDirection.Positive Then
                    cmd = "Wb040CFF"
                Else
                    cmd = "Wb040DFF"
                End If
            End If
            Dim Resp As String = SendCommand(cmd)

            AxisIsBusy(Axis) = True
            If Resp <> "Wb" Then
                ' error
            End If
        Catch ex As Exception
            Debug.WriteLine("Exception in AxisJog: " & ex.Message)
        End Try

    End Sub

    Public Sub AxisJogStop(ByVal Axis As AxisNumber)
        Try
            Dim cmd As String
            If Axis = AxisNumber.Axis1 Then
                cmd = "Wb040EFF"
            Else
                cmd = "Wb040FFF"
            End If
            Dim Resp As String = SendCommand(cmd)

            If Resp <> "Wb" Then
                ' error
            End If
        Catch ex As Exception
            Debug.WriteLine("Exception in AxisJogStop: " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' A busy axis is stopped before the new velocity is written, then restarted with an absolute
    ''' move. The event reports the requested speed whether or not the PLC confirmed it.
    ''' </summary>
    Public Sub AxisSetVelocity(ByVal Axis As AxisNumber, ByVal Velocity As Single)
        Try
            Dim resumeMove As Boolean = False
            If IsAxisBusy(Axis) Then
                resumeMove = True
                AxisStop(Axis)
            End If
            Dim cmd As String
            If Axis = AxisNumber.Axis1 Then
                ' e.g. 1.5 in per second at 4000 counts per inch gives 6000 = 0x1770, sent as
                ' "WVIC00001770".
                cmd = "WVIC" & Format(CInt(Velocity * countsPerInch), "X8")
            Else
                cmd = "WVID" & Format(CInt(Velocity * countsPerInch), "X8")
            End If
            Dim Resp As String = SendCommand(cmd)

            If Resp <> "WVI" Then
                ' error
            End If

            If Axis = AxisNumber.Axis1 Then
                cmd = "Wb0410FF"
            Else : cmd = "Wb0411FF"
            End If
            Resp = SendCommand(cmd)

            If Resp <> "Wb" Then
                ' error
            End If
            ' The resumed move goes to currentMoveToPosition, even when the motion was started by
            ' a jog or seek.
            If resumeMove Then
                AxisMoveAbsolute(Axis, currentMoveToPosition)
            End If
            RaiseEvent AxisSpeedChanged(Axis, Velocity)
        Catch ex As Exception
            Debug.WriteLine("Exception in AxisSetVelocity: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' A valid reply is "RVI" plus eight hex digits, 11 characters in all. The static local holds
    ''' the last reported value, so the event fires only on change; its initial 0 means a first
    ''' reading of 0 is not reported.
    ''' </summary>
    Private Sub UpdateAxis1Position()
        Static axis1Pos As Integer
        Try
            Dim Resp As String = SendCommand("RVIX")

            If Resp.Length = 11 Then
                If Left(Resp, 3) = "RVI" Then
                    ' Eight hex digits parse as a signed 32-bit value, so "FFFFFFFF" becomes -1.
                    axisCurrentPos(0) = Convert.ToInt32(Resp.Substring(3), 16)
                    If axisCurrentPos(0) <> axis1Pos Then
                        RaiseEvent UpdateAxisPosition(AxisNumber.Axis1, axisCurrentPos(0) / countsPerInch)
                    End If
                    axis1Pos = axisCurrentPos(0)
                End If

            End If
        Catch ex As Exception
            Debug.WriteLine("Exception in UpdateAxis1Position: " & ex.Message)
        End Try

    End Sub

    Private Sub UpdateAxis2Position()
        Static axis2Pos As Integer
        Try
            Dim Resp As String = SendCommand("RVIY")


            If Resp.Length = 11 Then
                If Left(Resp, 3) = "RVI" Then
                    axisCurrentPos(1) = Convert.ToInt32(Resp.Substring(3), 16)
                    If axisCurrentPos(1) <> axis2Pos Then
                        RaiseEvent UpdateAxisPosition(AxisNumber.Axis2, axisCurrentPos(1) / countsPerInch)
                    End If
                    axis2Pos = axisCurrentPos(1)
                End If

            End If
        Catch ex As Exception
            Debug.WriteLine("Exception in UpdateAxis2Position: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Same as AxisMoveAbsolute except for the start command, and it does not update
    ''' currentMoveToPosition.
    ''' </summary>
    Public Sub AxisSeek(ByVal Axis As AxisNumber, ByVal Position As Single)
        Try
            Dim cmd As String
            If Axis = AxisNumber.Axis1 Then
                cmd = "WVIM" & Format(CInt(Position * countsPerInch), "X8")
            Else
                cmd = "WVIN" & Format(CInt(Position * countsPerInch), "X8")
            End If
            Dim Resp As String = SendCommand(cmd)

            If Resp <> "WVI" Then
                Exit Sub
            End If

            If Axis = AxisNumber.Axis1 Then
                cmd = "Wb0415FF"
            Else : cmd = "Wb0416FF"
            End If
            Resp = SendCommand(cmd)

            AxisIsBusy(Axis) = True
            If Resp <> "Wb" Then
                ' error
            End If
        Catch ex As Exception
            Debug.WriteLine("Exception In AxisSeek: " & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Returns the 8-hex-digit value from an "RVI" reply, e.g. "RVI00000003" gives 3; any other
    ''' reply or an exception leaves the function's default of 0.
    ''' </summary>
    Private Function CheckVersion() As Integer
        Try
            Dim Resp As String = SendCommand("RVIV")

            If Resp.Length = 11 Then
                If Left(Resp, 3) = "RVI" Then
                    CheckVersion = Convert.ToInt32(Resp.Substring(3), 16)
                End If
            End If


        Catch ex As Exception
            Debug.WriteLine("Exception in CheckVersion: " & ex.Message)
        End Try


    End Function

    'SetAnalogVacuumThreshold
    ' Threshold is represented as an integer between 0 and MAX_THRES (which is 1023).
    ' Threshold for a given pressure, in inches of mercury, can be computed receptively
    ' through the formulae:
    'Threshold = pressure / maxPressure * MAX_THRES
    ' For our system, maxPressure = 30 inches Hg, so = 34.1333
    '
    ' We can change this value in the PLC if we find a more suitable max.
    '
    ' ****** NOT TESTED ******

    Public Sub SetAnalogVacuumThreshold(ByVal Threshold As Integer)
        Try
            ' e.g. a threshold of 512 is sent as "WVIT00000200".
            Dim cmd As String = "WVIT" & Format(Threshold, "X8")
            Dim Resp As String = SendCommand(cmd)
            If Resp <> "WVI" Then
                ' error
            End If
        Catch ex As Exception
            Debug.WriteLine("Exception in SetVacuumSwitch: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Sends one fixed command; the resulting vacuum state is read back later by UpdateStatus.
    ''' </summary>
    Public Sub SetVacuumSwitch()
        Try
            Dim cmd As String = "Wb041CFF"
            Dim Resp As String = SendCommand(cmd)

            If Resp <> "Wb" Then
                ' error
            End If
        Catch ex As Exception
            Debug.WriteLine("Exception in SetVacuumSwitch: " & ex.Message)
        End Try

    End Sub

    Private vacuumSwitchState As Boolean

    ''' <summary>
    ''' Last vacuum-detect bit seen by UpdateStatus; false until the first status poll.
    ''' </summary>
    Public ReadOnly Property VacuumSwitch() As Boolean
        Get
            Return vacuumSwitchState
        End Get
    End Property


    Private Sub SetInput(ByVal Index As Integer, ByVal State As Boolean)
        ' Bit i maps to Inputs value i + 1, so bits 5 to 7 raise events with values that have no
        ' named member.
        If inputBank(Index) <> State Then RaiseEvent InputChanged(Index + 1, State)

        inputBank(Index) = State
    End Sub

    Public ReadOnly Property Input(ByVal Index As Inputs) As Boolean
        Get
            Return inputBank(Index - 1)
        End Get
    End Property

    ''' <summary>
    ''' The setter raises OutputChanged only on a change; the PLC sees the new bit on the next
    ''' UpdateOutputs pass.
    ''' </summary>
    Public Property Output(ByVal Index As Outputs) As Boolean
        Get
            Return outputBank(Index - 1)
        End Get
        Set(ByVal Value As Boolean)
            If Value <> outputBank(Index - 1) Then
                outputBank(Index - 1) = Value

                RaiseEvent OutputChanged(Index, Value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Runs on commThread until connected becomes false, which Disconnect or any rejected exchange
    ''' causes. The static index keeps its position across thread restarts.
    ''' </summary>
    Private Sub UpdateLoop()
        Static currentUpdateIndex As Integer

        While (Me.connected)

            CType(updateQ(currentUpdateIndex), Update).Invoke()
            If currentUpdateIndex < updateQ.Count - 1 Then
                currentUpdateIndex += 1
            Else
                currentUpdateIndex = 0
            End If

        End While
    End Sub


    Private Sub UpdateInputs()
        Dim rawBuffer(0) As Byte
        Dim i As Integer
        Dim bankTemp As BitArray

        Try
            Dim Resp As String = SendCommand("RI00")

            If Resp <> "" Then
                If Left(Resp, 2) = "RI" Then
                    ' The last two hex characters form one byte; BitArray puts its least
                    ' significant bit at index 0, so "05" sets Home and Nest.
                    rawBuffer(0) = Convert.ToByte(Right(Resp, 2), 16)
                    bankTemp = New BitArray(rawBuffer)

                    For i = 0 To inputBank.Count - 1
                        SetInput(i, bankTemp(i))
                    Next
                Else
                End If
            Else
            End If
        Catch ex As Exception
            Debug.WriteLine("Exception in TriPLC.UpdateInputs: " & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Sends the whole output bank each pass; e.g. Optics and Nest both on pack to 0x0C, sent as
    ''' "WR040C".
    ''' </summary>
    Private Sub UpdateOutputs()
        Dim rawBuffer(0) As Byte

        Try
            outputBank.CopyTo(rawBuffer, 0)
            Dim Resp As String = SendCommand("WR04" & Format(rawBuffer(0), "X2"))

            If Resp <> "WR" Then
                ' error
            End If
        Catch ex As Exception
            Debug.WriteLine("Exception in TriPLC.UpdateOutputs: " & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Reads the status byte through the version-specific command. Only axis 1's busy, homed and
    ''' homing states come from it; the vacuum bit updates the switch state.
    ''' </summary>
    Private Sub UpdateStatus()
        Dim rawBuffer(0) As Byte
        Dim bankTemp As BitArray

        Try
            Dim Resp As String = SendCommand(UpdateStatusCommand)

            If Resp <> "" Then
                If Left(Resp, 2) = "RR" Then
                    rawBuffer(0) = Convert.ToByte(Right(Resp, 2), 16)
                    bankTemp = New BitArray(rawBuffer)

                    ' Busy is the inverse of the move-done bit.
                    AxisIsBusy(AxisNumber.Axis1) = Not bankTemp(MoveDoneRelayIndex)

                    If vacuumSwitchState <> bankTemp(VacuumDetectRelayIndex) Then
                        vacuumSwitchState = bankTemp(VacuumDetectRelayIndex)
                        RaiseEvent VacuumSwitchChanged(vacuumSwitchState)
                    End If
                    ' Homed and homing bits exist only from version 3, so for earlier versions
                    ' HomeFinished is never raised.
                    If mVersion > 2 Then
                        axisHomed(0) = bankTemp(Ax1HomedRelayIndex)
                        If waitingForHome(0) Then
                            ' e.g. status "1D" with version 3 sets bits 0, 2, 3 and 4: not busy,
                            ' vacuum on, homed, still homing, so no HomeFinished yet.
                            If Not (bankTemp(Ax1HomingRelayIndex)) Then
                                waitingForHome(0) = False
                                RaiseEvent HomeFinished(AxisNumber.Axis1)
                            End If
                        End If
                    End If
                Else
                End If
            Else
            End If

        Catch ex As Exception
            Debug.WriteLine("Exception in TriPLC.UpdateStatus: " & ex.Message)
        End Try

    End Sub


    Public Sub Disconnect()
        ' Clearing the flag first lets UpdateLoop exit after its current exchange; Join waits at
        ' most 100 ms for that.
        Me.connected = False

        If commThread.ThreadState <> Threading.ThreadState.Unstarted Then
            commThread.Join(100)
            ' A thread starts only once, so the next Connect polls on a new one.
            commThread = New System.Threading.Thread(AddressOf UpdateLoop)
            commThread.Name = "TriPLC Comm Thread"
        End If
        Me.Close()

    End Sub

#End Region


    ''' <summary>
    ''' Frame is '@', device ID, command, two-hex-digit XOR check, '*', carriage return. Replies use
    ''' the same layout, so the payload is the text after the first 3 characters minus the last 4.
    ''' Returns "" on a timeout, which leaves connected unchanged. A check, ID, "FE" or "ER" failure
    ''' clears connected and returns the frame as received.
    ''' </summary>
    Private Function SendCommand(ByVal Command As String) As String
        Dim result As String
        Dim FCS As Byte
        Dim cmdBuf As New ArrayList

        result = ""
        ' Serializes callers from the UI and the polling thread; OnRxChar takes only
        ' buffer.SyncRoot, so the two locks are always taken in this order.
        SyncLock Me
            Try
                cmdBuf.Add(CType(&H40, Byte))         ' <@>
                cmdBuf.AddRange(devID)                ' <0#>
                cmdBuf.AddRange(System.Text.Encoding.ASCII.GetBytes(Command))

                ' The check covers '@', the ID and the command; e.g. '@', '0', '1' alone XOR to
                ' 0x41.
                FCS = computeFCS(cmdBuf)

                cmdBuf.AddRange(System.Text.Encoding.ASCII.GetBytes(FCS.ToString("X2")))
                cmdBuf.Add(CType(&H2A, Byte))     ' <*>
                cmdBuf.Add(CType(&HD, Byte))     ' <cr>

                ' A reply that came after its command timed out is dropped, so it is not read as
                ' this command's reply.
                SyncLock buffer.SyncRoot
                    buffer.Clear()
                    dataEvent.Reset()
                End SyncLock
                Me.Send(CType(cmdBuf.ToArray(GetType(Byte)), Byte()))

                ' Waits up to one second for a carriage return.
                If dataEvent.WaitOne(1000, False) Then
                    SyncLock buffer.SyncRoot
                        result = System.Text.Encoding.ASCII.GetString(CType(buffer.ToArray(GetType(Byte)), Byte()))

                        ' Recomputes the check over '@' through the payload and compares it with
                        ' the two hex characters just before '*'.
                        If (computeFCS(buffer.GetRange(buffer.IndexOf(CType(&H40, Byte)), buffer.IndexOf(CType(&H2A, Byte)) - 2))) <> Convert.ToByte(result.Substring(result.Length - 4, 2), 16) Then
                            connected = False
                            Throw New ApplicationException("Invalid response received from PLC (FCS error).")
                        End If

                        buffer.Clear()

                        If result.Substring(1, 2) <> System.Text.Encoding.ASCII.GetString(devID) Then
                            connected = False
                            Throw New ApplicationException("Invalid response received from PLC (unexpected device ID).")
                        End If

                        If result.Substring(3, 2) = "FE" Then
                            connected = False
                            Throw New ApplicationException("PLC reported a framing error.")
                        End If

                        If result.Substring(3, 2) = "ER" Then
                            connected = False
                            Throw New ApplicationException("PLC reported a command error.")
                        End If

                        ' e.g. "@01Wb" plus two check digits, '*' and CR is 9 characters, leaving
                        ' "Wb".
                        result = result.Substring(3, result.Length - 7)

                    End SyncLock
                Else
                    ' dataEvent timed out
                End If
            Catch ex As Exception
                ' Every exception here, including the rejected-reply checks above, ends polling
                ' through the connected flag.
                Debug.WriteLine("Exception in TrPLC.SendCommand: " & ex.Message)
                myTrace.WriteLine("Exception in TrPLC.SendCommand: " & ex.Message)
                connected = False
            Finally
                SendCommand = result
            End Try

        End SyncLock
    End Function


    ''' <summary>
    ''' Called for each received byte; a carriage return marks a complete reply and wakes
    ''' SendCommand.
    ''' </summary>
    Protected Overrides Sub OnRxChar(ByVal ch As Byte)
        Try

            SyncLock buffer.SyncRoot
                buffer.Add(ch)
                If ch = 13 Then dataEvent.Set()
            End SyncLock

        Catch ex As Exception
            Debug.WriteLine("Error in TriPLC.OnRxChar: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Runs before the polling thread starts, so it sends without locking the instance. The buffer
    ''' is cleared whether or not a reply arrived within 500 ms.
    ''' </summary>
    Private Sub ClearBuffer()
        Dim cmdBuf As New ArrayList
        Dim FCS As Byte
        Dim received As Boolean

        cmdBuf.Add(CType(&H40, Byte))         ' <@>
        cmdBuf.AddRange(devID)                ' <0#>
        cmdBuf.AddRange(System.Text.Encoding.ASCII.GetBytes("IR"))

        FCS = computeFCS(cmdBuf)

        cmdBuf.AddRange(System.Text.Encoding.ASCII.GetBytes(FCS.ToString("X2")))
        cmdBuf.Add(CType(&H2A, Byte))     ' <*>
        cmdBuf.Add(CType(&HD, Byte))     ' <cr>

        Me.Send(CType(cmdBuf.ToArray(GetType(Byte)), Byte()))

        received = dataEvent.WaitOne(500, False)

        buffer.Clear()
    End Sub

    ''' <summary>
    ''' XORs every byte of the list. An empty list fails on the first index and yields 0.
    ''' </summary>
    Private Function computeFCS(ByVal cmd As ArrayList) As Byte
        Dim fcs As Byte
        Dim i As Integer

        Try
            fcs = CType(cmd(0), Byte)
            For i = 1 To cmd.Count - 1
                fcs = fcs Xor CType(cmd(i), Byte)
            Next
        Catch
            fcs = 0
        Finally
            computeFCS = fcs
        End Try
    End Function

    ''' <summary>
    ''' Hands the base class the public settings object, including the port set in Connect.
    ''' </summary>
    Protected Overrides Function CommSettings() As JH.CommBase.CommBase.CommBaseSettings
        Return settings
    End Function
End Class
