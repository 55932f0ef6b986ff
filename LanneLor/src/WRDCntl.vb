' Drives a controller over a serial port through the CommBase base class, using short ASCII
' commands. Connect opens the port, sends host mode and starts a background thread that polls
' inputs, thermocouples and keys in turn, caching the results and raising events when they change.
' Property setters send output, heater power, top heater setpoint and zone commands directly, and
' enforce interlocks between the air outputs, the pressure input and the top heater. Every
' exchange goes through SendCommand, which holds a lock, and OnRxChar, which collects reply bytes
' and wakes SendCommand once the expected count has arrived.
Imports System.IO.Ports
Imports JH.CommBase
Imports System.Math

Public Class WRDCntl
    Inherits CommBase

    ''' <summary>
    ''' InputChanged and ThermoChanged fire on the poll thread, while OutputChanged fires on
    ''' whichever thread set Output, so UI handlers may need to marshal to the UI thread.
    ''' </summary>
    Public Event OutputChanged(ByVal Output As Outputs, ByVal State As Boolean)
    Public Event InputChanged(ByVal Input As Inputs, ByVal State As Boolean)
    Public Event ThermoChanged(ByVal Index As Integer, ByVal Temperature As Integer)

    Private commThread As Threading.Thread
    ''' <summary>
    ''' Five input bits, each read from every second character of the 10-character "I" reply.
    ''' </summary>
    Private inputBank As New BitArray(5)
    Private outputBank As New BitArray(4)
    ''' <summary>
    ''' Four channels, indices 0 to 3, each parsed from a 4-character group of the 16-character "A"
    ''' reply.
    ''' </summary>
    Private thermocoupleBank(3) As Integer
    Private thermocoupleTarget(3) As Integer
    ''' <summary>
    ''' Recomputed on every complete thermocouple poll against the targets set by
    ''' SetThermocoupleTargetTemp.
    ''' </summary>
    Private thermocoupleTargetReached(3) As Boolean
    Private updateQ As ArrayList
    Private zoneBank As New BitArray(4)
    Private zoneMask As Integer
    ''' <summary>
    ''' The last setpoint sent; the air interlocks and the pressure check in UpdateInputs treat any
    ''' value above 0 as heater on.
    ''' </summary>
    Private currentTopHeaterSetpoint As Integer
    Private bottomHeaterPowerLevel As Integer
    Private connected As Boolean = False
    Private settings As New CommBase.CommBaseSettings
    Private buffer As ArrayList
    Private dataEvent As Threading.AutoResetEvent
    ''' <summary>
    ''' Shared between SendCommand, which sets it, and OnRxChar, which signals once this many bytes
    ''' have arrived.
    ''' </summary>
    Private expectedResponseLength As Integer
    Private thermoMode As ThermoUnit
    Private zonesEnabled As Short

    ''' <summary>
    ''' Sets defaults (COM1, 9600, no handshake), whose port Connect replaces, and creates the poll
    ''' thread without starting it.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' setup a comm port object
        settings.SetStandard("COM1", 9600, Handshake.none)
        buffer = New ArrayList
        dataEvent = New Threading.AutoResetEvent(False)
        commThread = New Threading.Thread(AddressOf UpdateLoop)
        commThread.Name = "WRD Comm Thread"
        thermoMode = WRDCntl.ThermoUnit.Celsius
    End Sub

    ''' <summary>
    ''' Order matters: the port opens first, then host mode is sent, and the poll queue is built
    ''' before the thread starts because UpdateLoop indexes it. Disconnect readies a new thread, as
    ''' a Thread can be started only once.
    ''' </summary>
    Public Function Connect(ByVal Port As String) As Boolean
        Dim retval As Boolean
        Try
            settings.port = Port
            MyBase.Open()
        Catch ex As IO.IOException
            MessageBox.Show("Unable to open connection to controller 1 (" & ex.Message & ")", _
                            "Comm Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            connected = False
            retval = False
            Return retval
        End Try

        ' now open communications with the controller
        Try
            EnableHostMode()
        Catch ex As IO.IOException
            MessageBox.Show("Unable to communicate with controller 1 (" & ex.Message & ")", _
                            "Comm Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            connected = False
            retval = False
            Return retval
        Catch ex As Exception
            ' Any other failure returns False with no message.
            connected = False
            retval = False
            Return retval
        End Try

        ' Poll order is inputs, thermocouples, then keys; UpdateLoop cycles through them in this
        ' order.
        updateQ = New ArrayList
        updateQ.Add(New Update(AddressOf UpdateInputs))
        updateQ.Add(New Update(AddressOf UpdateThermos))
        updateQ.Add(New Update(AddressOf UpdateKeys))
        connected = True
        commThread.Start()
        retval = True

        Return retval
    End Function

    Private Sub EnableHostMode()
        SendCommand("H", 0)
    End Sub

    Private Sub UpdateInputs()
        Dim status As String
        Dim i As Integer
        Dim value As Boolean
        Try
            ' State digits sit at positions 0, 2, 4, 6 and 8; CBool reads "0" as False and other
            ' digits as True. A reply of any other length is ignored.
            status = SendCommand("I", 10)
            If status.Length = 10 Then
                For i = 0 To inputBank.Count - 1
                    value = CBool(status.Substring(i * 2, 1))
                    If value <> inputBank(i) Then
                        ' check for low air or med air being shut off while the top heater is on
                        If i = Inputs.Pressure And (Not value) And currentTopHeaterSetpoint > 0 Then
                            TopHeaterSetpoint = 0
                        End If
                        RaiseEvent InputChanged(CType(i, Inputs), value)
                        inputBank(i) = value
                    End If
                Next
            End If
        Catch ex As Exception
            Debug.WriteLine("Exception in WRD.UpdateInputs: " & ex.Message)
        End Try
    End Sub

    Private Sub UpdateThermos()
        Static First As Boolean = True
        Dim i As Integer
        Dim status As String
        Dim temp As Integer
        Try
            status = SendCommand("A", 16)
            If status.Length = 16 Then
                For i = 0 To thermocoupleBank.GetUpperBound(0)
                    If thermoMode = ThermoUnit.Celsius Then
                        ' Celsius takes the first three digits of each 4-character group;
                        ' Fahrenheit converts them, e.g. 100 becomes 100*9/5+32 = 212.
                        temp = CInt(status.Substring(i * 4, 3))
                    Else
                        temp = CInt(Round(CInt(status.Substring((i * 4), 3)) * 9 / 5 + 32))
                    End If

                    ' dont update thermos for a raced temp higher than thermocoupleBank + 50 degrees
                    If temp < thermocoupleBank(i) + 50 Or First Then
                        If temp <> thermocoupleBank(i) Then
                            RaiseEvent ThermoChanged(i, temp)
                        End If
                        thermocoupleBank(i) = temp
                    Else
                        Debug.WriteLineIf(i = 2, "Top heater spiked suppressed")
                    End If

                    ' Compared against the stored value, so a suppressed spike cannot mark the
                    ' target reached.
                    If thermocoupleBank(i) >= thermocoupleTarget(i) Then
                        thermocoupleTargetReached(i) = True
                    Else
                        thermocoupleTargetReached(i) = False
                    End If
                Next
                ' Cleared only after a complete reply, so the first accepted reading can set any
                ' starting value.
                First = False
            End If
        Catch ex As Exception
            Debug.WriteLine("Exception in WRD.UpdateThermos: " & ex.Message)
        End Try
    End Sub

    Private Sub UpdateKeys()
        Dim responseStr As String
        Dim key As Char

        Try
            responseStr = SendCommand("K", 2)

            If responseStr.Length = 2 Then
                key = responseStr(0)

                ' Key presses only reach the debug output; no event is raised, and unlisted keys
                ' are ignored.
                Select Case key
                    Case "@"c
                        ' ignore this (no key pressed)
                        Exit Sub
                    Case "B"c
                        Debug.WriteLine("Start")
                    Case "D"c
                        Debug.WriteLine("Stop")
                    Case "T"c
                        Debug.WriteLine("Menu")
                    Case "U"c
                        Debug.WriteLine("Menu Up")
                    Case "V"c
                        Debug.WriteLine("Menu Down")
                    Case "Y"c
                        Debug.WriteLine("Set")
                    Case "W"c
                        Debug.WriteLine("Set Up")
                    Case "X"c
                        Debug.WriteLine("Set Down")
                    Case "Z"c
                        Debug.WriteLine("Foot Switch")
                End Select
            End If
        Catch ex As Exception
            Debug.WriteLine("Exception in WRD.UpdateKeys: " & ex.Message)
        End Try
    End Sub

    Private Sub UpdateLoop()
        ' Static, so the queue position survives Disconnect and Connect; the rebuilt queue has the
        ' same three entries, so the position stays in range.
        Static q As Integer
        ' Checked once per poll, and each poll can block up to a second waiting for a reply, so
        ' stopping can take that long.
        While connected
            CType(updateQ(q), Update).Invoke()
            If q < updateQ.Count - 1 Then
                q += 1
            Else
                q = 0
            End If
        End While
    End Sub

    ''' <summary>
    ''' Default property, so callers can write wrd(WRDCntl.Inputs.Pressure).
    ''' </summary>
    Default Public ReadOnly Property Input(ByVal Index As Inputs) As Boolean
        Get
            Return inputBank(Index)
        End Get
    End Property

    Public Property Output(ByVal Index As Outputs) As Boolean
        Get
            Return outputBank(Index)
        End Get

        Set(ByVal Value As Boolean)
            ' Only changes are sent; e.g. Output(Vacuum) = True sends "O21 " (index 2, state 1)
            ' with no reply expected.
            If outputBank(Index) <> Value Then
                Select Case Index
                    ' A refused change exits silently, with no command, no cached change and no
                    ' event, so at least one air output stays on while the top heater runs.
                    Case Outputs.LowAir
                        ' don't let lowair be turned off while the top heater 
                        ' is on and medair is off
                        If currentTopHeaterSetpoint > 0 And _
                        (Not Value) And _
                        Not outputBank(Outputs.MedAir) Then
                            Exit Property
                        Else
                            SendCommand("O" & CInt(Index).ToString & CStr(IIf(Value, "1 ", "0 ")), 0)
                            outputBank(Index) = Value
                            RaiseEvent OutputChanged(Index, Value)
                        End If
                    Case Outputs.MedAir
                        ' don't let medair be turned off while the top heater 
                        ' is on and lowair is off
                        If currentTopHeaterSetpoint > 0 And _
                        (Not Value) And _
                        (Not outputBank(Outputs.LowAir)) Then
                            Exit Property
                        Else
                            SendCommand("O" & CInt(Index).ToString & CStr(IIf(Value, "1 ", "0 ")), 0)
                            outputBank(Index) = Value
                            RaiseEvent OutputChanged(Index, Value)
                        End If
                    Case Else
                        SendCommand("O" & CInt(Index).ToString & CStr(IIf(Value, "1 ", "0 ")), 0)
                        outputBank(Index) = Value
                        RaiseEvent OutputChanged(Index, Value)
                End Select
            End If

        End Set

    End Property

    Public ReadOnly Property Thermocouple(ByVal Index As Integer) As Integer
        Get
            Return thermocoupleBank(Index)
        End Get
    End Property

    ''' <summary>
    ''' No range check; an index outside 0 to 3 throws.
    ''' </summary>
    Public Sub SetThermocoupleTargetTemp(ByVal Index As Integer, ByVal Temperature As Integer)
        thermocoupleTarget(Index) = Temperature
    End Sub

    Property BottomHeaterPower() As Integer
        Get
            Return bottomHeaterPowerLevel
        End Get
        Set(ByVal Value As Integer)
            ' Values outside 0 to 100, and repeats, are ignored without error; e.g. 75 sends "P75
            ' ".
            If Value >= 0 And Value <= 100 Then
                If Value <> bottomHeaterPowerLevel Then
                    SendCommand("P" & Value.ToString & " ", 0)
                    bottomHeaterPowerLevel = Value
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' A nonzero setpoint needs the Pressure input and at least one air output on, while 0 is
    ''' always allowed; accepted values run 0 to 550, e.g. 300 sends "T300 ", and anything else
    ''' leaves the setpoint unchanged.
    ''' </summary>
    Property TopHeaterSetpoint() As Integer
        Get
            Return currentTopHeaterSetpoint
        End Get
        Set(ByVal Value As Integer)
            ' allow top heater to be turned off only with out a warning
            ' only enable the top heater if required input lines are true
            If Value = 0 Or (inputBank(Inputs.Pressure) And (outputBank(Outputs.LowAir) Or outputBank(Outputs.MedAir))) Then
                If Value >= 0 And Value <= 550 Then
                    If Value <> currentTopHeaterSetpoint Then
                        SendCommand("T" & Value.ToString & " ", 0)
                        currentTopHeaterSetpoint = Value
                    End If
                End If
            End If
        End Set
    End Property

    Property Zones() As Short
        Get
            Return zonesEnabled
        End Get
        Set(ByVal Value As Short)
            ' Unlike the other setters, this stores and sends every time, even when the value is
            ' unchanged; e.g. 3 sends "Z3 ".
            zonesEnabled = Value
            SendCommand("Z" & zonesEnabled.ToString & " ", 0)
        End Set
    End Property

    ReadOnly Property TargetTempReached(ByVal Index As Integer) As Boolean
        Get
            Return thermocoupleTargetReached(Index)
        End Get
    End Property

    Public Sub Disconnect()
        ' Clearing this ends UpdateLoop after its current poll; Join waits only 100 ms, so a poll
        ' still waiting on a reply may outlast it.
        connected = False
        If commThread.ThreadState <> Threading.ThreadState.Unstarted Then
            commThread.Join(100)
            commThread = New Threading.Thread(AddressOf UpdateLoop)
            commThread.Name = "WRD Comm Thread"
        End If
        Close()
    End Sub

    Private Function SendCommand(ByVal Command As String, ByVal ResponseLength As Integer) As String
        Dim retval As String = ""

        ' Locks the whole exchange so the poll thread and UI-thread setters never interleave
        ' commands and replies.
        SyncLock Me
            Try
                ' Set before sending so OnRxChar knows when the reply is complete; e.g. "A" wakes
                ' the waiter on its 16th byte.
                expectedResponseLength = ResponseLength
                SyncLock buffer.SyncRoot
                    ' Cleared before sending so stray bytes, and a signal they left, are not read as
                    ' this reply.
                    buffer.Clear()
                    dataEvent.Reset()
                End SyncLock
                Send(System.Text.Encoding.ASCII.GetBytes(Command))
                If ResponseLength > 0 Then
                    ' On a one-second timeout the result stays "", which fails every poll's length
                    ' check, so that poll is skipped.
                    If dataEvent.WaitOne(1000, False) Then
                        SyncLock buffer.SyncRoot
                            retval = System.Text.Encoding.ASCII.GetString(CType(buffer.ToArray(GetType(Byte)), Byte()))
                            buffer.Clear()
                        End SyncLock
                    Else
                        Debug.WriteLine("Timeout waiting for response from WRD control")
                    End If
                End If
            Catch ex As Exception
                myTrace.WriteLine("Exception in WRD.SendCommand: " & ex.Message)
            Finally
                ' Assigned in Finally so the function returns whatever was collected, "" after an
                ' error or timeout.
                SendCommand = retval
            End Try
        End SyncLock
    End Function

    ''' <summary>
    ''' Runs for each received byte; bytes past the expected count are still appended, so an
    ''' over-long reply also fails the callers' length checks.
    ''' </summary>
    Protected Overrides Sub OnRxChar(ByVal ch As Byte)
        Try
            SyncLock buffer.SyncRoot
                buffer.Add(ch)
                If buffer.Count >= expectedResponseLength Then
                    dataEvent.Set()
                End If
            End SyncLock
        Catch ex As Exception
            Debug.WriteLine("Error in WRD.OnRxChar: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The base class takes its port settings from here, so the port set in Connect applies at
    ''' Open.
    ''' </summary>
    Protected Overrides Function CommSettings() As CommBase.CommBaseSettings
        Return settings
    End Function

    ''' <summary>
    ''' Signature of the poll steps held in updateQ.
    ''' </summary>
    Private Delegate Sub Update()

    ''' <summary>
    ''' Values are bit positions: Footswitch reads reply character 0, Pressure character 2.
    ''' </summary>
    Public Enum Inputs
        Footswitch
        Pressure
    End Enum

    ''' <summary>
    ''' Values are the digit sent after "O" in Output's command.
    ''' </summary>
    Public Enum Outputs
        LowAir
        MedAir
        Vacuum
        Auxilliary
    End Enum

    Public Enum ThermoUnit
        Celsius
        Fahrenheit
    End Enum
End Class
