' Defines a reflow recipe: run mode, temperatures, Z positions, settings for each heating stage
' and recorded teach samples, plus the enums those fields use. Recipe and its four HeatStageData
' stages persist through ISerializable. Each writes named values with a major/minor version pair
' in GetObjectData and reads them back by the same names in a special constructor. Both types
' record "HMI" as their assembly on write. OldRecipeDeserializationBinder maps streams recorded
' under a "LanneLor..." assembly to "HMI" and refuses any type outside a fixed list. Teach samples
' are kept as tab-separated strings in ArrayLists filled by AddTeachData.
Option Explicit On 

Imports System.Runtime.Serialization

Module RecipeClass

    ''' <summary>
    ''' Recipe format version stamped by every Recipe save; the loader compares the minor part to
    ''' decide which optional values the stream holds.
    ''' </summary>
    Private Const MajorVer As Integer = 1
    Private Const MinorVer As Integer = 4
    ''' <summary>
    ''' Version given to newly built HeatStageData; a loaded stage keeps the version it was read
    ''' with and writes that back.
    ''' </summary>
    Private Const MajorHeatStageVer As Integer = 1
    Private Const MinorHeatStageVer As Integer = 0
    Private Const MajorTeachDataVer As Integer = 1
    Private Const MinorTeachDataVer As Integer = 0

    ''' <summary>
    ''' Reflow temperature in degrees C set by Recipe's parameterless constructor.
    ''' </summary>
    Private Const ReflowDefault As Integer = 195
    Private Const TimeDefault As Integer = 0
    Private Const TargetTempDefault As Integer = 0
    Private Const HeaterTempDefault As Integer = 0
    Private Const StartTempDefault As Integer = 0
    Private Const BoardTempDefault As Integer = 0
    Private Const DefaultFocusZPos As Single = 0.0
    Private Const DefaultBoardZPos As Single = 0.0
    Private Const DefaultNestZPos As Single = 0.0
    Private Const DefaultPreheatZPos As Single = 0.0
    Private Const DefaultSoakZPos As Single = 0.0
    Private Const DefaultReflowZPos As Single = 0.0
    Private Const DefaultBoardZ As Single = 0.0
    ''' <summary>
    ''' Board heater power for stages built with HeatStageData's parameterless constructor; the
    ''' cooling stage passes 0 instead.
    ''' </summary>
    Private Const BoardHeaterPowerDefault As Integer = 50
    Private Const DefaultNestZ As Single = 0.0
    Private Const ReadTimeIntervalDefault As Single = 1.0
    Private Const TeachTimeIntervalDefault As Single = 2.0
    Private Const PartDetectDefault As PartDetectMethod = PartDetectMethod.VacuumSwitch
    Private Const AirFlowDefault As AirFlowRate = AirFlowRate.Medium
    Private Const RunModeDefault As RunMode = RunMode.Timed

    Public Enum PartDetectMethod As Integer
        VacuumSwitch = 0
        NestBoardPlace = 1
    End Enum

    Public Enum RunMode As Integer
        Timed = 0
        Profile = 1
    End Enum

    ''' <summary>
    ''' Numbering starts at -1, so Board is 0, Preheat 1, Soak 2, Reflow 3 and Cool 4; these numbers
    ''' are what teach-data strings carry.
    ''' </summary>
    Public Enum HeatStage As Integer
        None = -1
        Board
        Preheat
        Soak
        Reflow
        Cool
    End Enum
    ''' <summary>
    ''' Bit values so zones can be combined, for example Zone1 Or Zone3 gives 5; Recipe saves the
    ''' mask as a Short.
    ''' </summary>
    <FlagsAttribute()> _
        Public Enum HeatZone As Short
        NoZone = 0
        Zone1 = 1
        Zone2 = 2
        Zone3 = 4
        Zone4 = 8
    End Enum
    ''' <summary>
    ''' Off is 0 through High 3; the Int32 value is what gets serialized.
    ''' </summary>
    Public Enum AirFlowRate As Integer
        Off = 0
        Low
        Medium
        High
    End Enum
 <FlagsAttribute()> _
   Public Enum TCNumber As Integer
     TopHeater = 0
     BoardHeater = 1
     PartTemp = 2
     BoardTemp = 4
     SpareTC4 = 8
     SpareTC5 = 16
     SpareTC6 = 32
   End Enum
    ''' <summary>
    ''' Settings for one heating stage. Because the class implements ISerializable, the formatter
    ''' calls GetObjectData on save and the (info, context) constructor on load, so key strings in
    ''' the two must match exactly.
    ''' </summary>
    <Serializable()> _
 Public Class HeatStageData
   Implements ISerializable
        Public PartTargetTemp As Integer
        Public HeaterTemp As Integer
        Public BoardHeaterPower As Integer
        Public AirFlow As AirFlowRate
        Public Time As TimeSpan
        Private Ver As Version

        Public Sub New()
            Me.New(TargetTempDefault, HeaterTempDefault, AirFlowDefault, TimeDefault, BoardHeaterPowerDefault)
        End Sub
        ''' <summary>
        ''' Seconds becomes a TimeSpan, so 90 gives 00:01:30 and 0 gives a zero-length stage.
        ''' </summary>
        Public Sub New(ByVal TargetTemp As Integer, _
                       ByVal HeaterTemp As Integer, _
                       ByVal AirFlow As AirFlowRate, _
                       ByVal Seconds As Integer, _
                       ByVal BoardHeaterPower As Integer)

            PartTargetTemp = TargetTemp
            Me.HeaterTemp = HeaterTemp
            Me.AirFlow = AirFlow
            Me.BoardHeaterPower = BoardHeaterPower
            Me.Time = New TimeSpan(0, 0, Seconds)
            Ver = New Version(MajorHeatStageVer, MinorHeatStageVer)
        End Sub

        ''' <summary>
        ''' Every key is required: GetInt32 and GetValue throw SerializationException when a key is
        ''' absent, so a new field needs a version check here before its read. The initial Maj and
        ''' Min values are always replaced by the stored ones.
        ''' </summary>
        Friend Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            Dim Maj As Integer = 1
            Dim Min As Integer = 1

            Maj = info.GetInt32("Major_HeatStageData_Version")
            Min = info.GetInt32("Minor_HeatStageData_Version")
            Ver = New Version(Maj, Min)

            PartTargetTemp = info.GetInt32("Part_Target_Temperature")
            BoardHeaterPower = info.GetInt32("Board_Heater_Power")
            HeaterTemp = info.GetInt32("Top_Heater_Temperature")
            AirFlow = CType(info.GetInt32("Top_Heater_AirFlow"), AirFlowRate)
            Time = CType(info.GetValue("Stage_Heating_Time", Me.Time.GetType), System.TimeSpan)
        End Sub

        Public Overridable Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext) Implements ISerializable.GetObjectData
            ' Records "HMI" as the assembly for this type in the stream, the same name the binder
            ' redirects old assembly names to.
            info.AssemblyName = "HMI"
            ' Writes back the version the object was built or loaded with, not the current
            ' constants.
            info.AddValue("Major_HeatStageData_Version", Me.Ver.Major)
            info.AddValue("Minor_HeatStageData_Version", Me.Ver.Minor)
            info.AddValue("Part_Target_Temperature", PartTargetTemp)
            info.AddValue("Board_Heater_Power", BoardHeaterPower)
            info.AddValue("Top_Heater_Temperature", HeaterTemp)
            info.AddValue("Top_Heater_AirFlow", CInt(AirFlow))
            info.AddValue("Stage_Heating_Time", Me.Time, Me.Time.GetType)
        End Sub
    End Class

    ''' <summary>
    ''' Meant to be set as a formatter's Binder when loading recipes. Each type named in the stream
    ''' passes through BindToType, which either returns it or ends the load with an exception.
    ''' </summary>
    Public Class OldRecipeDeserializationBinder
        Inherits SerializationBinder

        ''' <summary>
        ''' Every type met while loading must appear here, including element types inside ArrayLists
        ''' and arrays; teach-data lists hold Strings. Saving a field of any other type makes later
        ''' loads fail unless the type is added.
        ''' </summary>
        Private Shared ReadOnly RecipeTypes() As Type = { _
            GetType(Recipe), GetType(HeatStageData), GetType(ArrayList), _
            GetType(TimeSpan), GetType(String), GetType(String()), GetType(Object()), _
            GetType(Integer), GetType(Short), GetType(Single), GetType(Boolean)}

        Public Sub New()
        End Sub

        Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
            Dim s As String = "LanneLor"

            ' Types recorded under an assembly whose name starts with "LanneLor" are looked up in
            ' "HMI" instead.
            If assemblyName.StartsWith(s) Then
                assemblyName = "HMI"
            End If

            ' Joins type and assembly into an assembly-qualified name. Type.GetType returns
            ' Nothing rather than throwing when it cannot resolve the name, and that case is
            ' rejected just below.
            Dim typeToDeserialize As System.Type = Type.GetType(String.Format("{0}, {1}", typeName, assemblyName))
            If typeToDeserialize Is Nothing OrElse Array.IndexOf(RecipeTypes, typeToDeserialize) < 0 Then
                Throw New SerializationException(String.Format("Unexpected type in recipe data: {0}", typeName))
            End If
            Return typeToDeserialize
        End Function
    End Class
    ''' <summary>
    ''' The complete recipe: five description lines, mode and temperatures, Z positions, four
    ''' HeatStageData stages and two teach-data lists. It saves itself as version 1.4 and loads
    ''' streams of any minor version.
    ''' </summary>
    <Serializable()> _
 Public Class Recipe
        Implements ISerializable

        ''' <summary>
        ''' Five empty description lines by default; a load replaces the whole array with the stored
        ''' one, whatever its length.
        ''' </summary>
        Public Description() As String = {"", "", "", "", ""}
        Private Ver As Version
        Public Mode As RunMode
        Public ReflowTemp As Integer  ' Degrees C
        Public PartDetect As PartDetectMethod
        Public HeatingZones As HeatZone
        ''' <summary>
        ''' Saved and loaded under the key "Board_Temperature"; existing recipe files carry that
        ''' key, so it cannot be renamed alone.
        ''' </summary>
        Public BoardHeaterPower As Integer
        Public PreheatStartTemp As Integer
        ''' <summary>
        ''' The constructor sets neither PreheatTime nor AlwaysUseBoardTC, so a new recipe has a
        ''' zero preheat time and the flag False.
        ''' </summary>
        Public PreheatTime As TimeSpan
        Public AuxilliaryOutputOn As Boolean
        Public AlwaysUseBoardTC As Boolean
        Public PreheatData As HeatStageData
        Public SoakData As HeatStageData
        Public ReflowData As HeatStageData
        Public CoolingData As HeatStageData
        Public FocusZPos As Single
        Public NestZPos As Single
        Public PreheatZPos As Single
        Public SoakZPos As Single
        Public ReflowZPos As Single
        Public BoardZPos As Single
        Public BoardPlaceZ As Single
        Public NestPlaceZ As Single
        Public TeachTimeInterval As Single
        Public BottomHeatTeachData As ArrayList
        Public TopHeatTeachData As ArrayList

        Public Sub New()
            MyBase.New()
            Ver = New Version(MajorVer, MinorVer)
            Mode = RunMode.Timed
            ReflowTemp = ReflowDefault
            PartDetect = PartDetectMethod.VacuumSwitch
            HeatingZones = HeatZone.Zone1
            BoardHeaterPower = 0
            PreheatStartTemp = 0
            PreheatData = New HeatStageData()
            SoakData = New HeatStageData()
            ReflowData = New HeatStageData()
            ' The cooling stage is built as 0 targets, medium air, 30 seconds and no board heater
            ' power. The other three stages get 0 targets, medium air, 0 seconds and power 50.
            CoolingData = New HeatStageData(0, 0, AirFlowRate.Medium, 30, 0)
            FocusZPos = 0
            NestZPos = 0
            PreheatZPos = 0
            SoakZPos = 0
            ReflowZPos = 0
            BoardZPos = 0
            BoardPlaceZ = 0
            NestPlaceZ = 0
            TeachTimeInterval = 2.0
            TopHeatTeachData = New ArrayList
            BottomHeatTeachData = New ArrayList
        End Sub

        ''' <summary>
        ''' Reads every field saved by GetObjectData. A recipe missing any key other than the board
        ''' TC flag fails with SerializationException.
        ''' </summary>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            Dim Maj As Integer = 1
            Dim Min As Integer = 1
            ' i and PreData are built only so their types can be passed to GetValue.
            Dim i As New ArrayList

            Dim PreData As New HeatStageData


            Maj = info.GetInt32("Major_Recipe_Version")
            Min = info.GetInt32("Minor_Recipe_Version")
            Me.Ver = New Version(Maj, Min)

            ' The declared initial array is discarded here; the stored array is used as read.
            Description = CType(info.GetValue("Description", Me.Description.GetType), String())
            Mode = CType(info.GetInt32("Mode"), RunMode)
            ReflowTemp = info.GetInt32("Reflow_Temperature")
            PartDetect = CType(info.GetInt32("Part_Detect_Method"), PartDetectMethod)
            HeatingZones = CType(info.GetInt16("Heating_Zones_Bitmask"), HeatZone)
            BoardHeaterPower = info.GetInt32("Board_Temperature")
            PreheatStartTemp = info.GetInt32("Preheat_Start_Temperature")
            PreheatTime = CType(info.GetValue("Board_Preheat_Time", Me.PreheatTime.GetType), System.TimeSpan)
            AuxilliaryOutputOn = info.GetBoolean("Auxilliary_Output_On")
            FocusZPos = info.GetSingle("Focus_Z_Position")
            NestZPos = info.GetSingle("Nest_Z_Position")
            PreheatZPos = info.GetSingle("Preheat_Z_Position")
            SoakZPos = info.GetSingle("Soak_Z_Position")
            ReflowZPos = info.GetSingle("Reflow_Z_Position")
            BoardZPos = info.GetSingle("Board_Z_Position")
            BoardPlaceZ = info.GetSingle("Board_Place_Z_Position")
            NestPlaceZ = info.GetSingle("Nest_Place_Z_Position")
            PreheatData = CType(info.GetValue("Preheat_Data", PreData.GetType), HeatStageData)
            SoakData = CType(info.GetValue("Soak_Data", PreData.GetType), HeatStageData)
            ReflowData = CType(info.GetValue("Reflow_Data", PreData.GetType), HeatStageData)
            CoolingData = CType(info.GetValue("Cooling_Data", PreData.GetType), HeatStageData)
            TopHeatTeachData = CType(info.GetValue("Top_Heater_Teach_Data", i.GetType), ArrayList)
            BottomHeatTeachData = CType(info.GetValue("Bottom_Heater_Teach_Data", i.GetType), ArrayList)
            TeachTimeInterval = info.GetSingle("Teach_Time_Interval")
            ' The board TC flag exists only from minor version 4. A 1.3 stream lacks the key, so
            ' the flag stays False instead of the read throwing.
            If Min > 3 Then
                AlwaysUseBoardTC = info.GetBoolean("Always_Monitor_Board_TC")
            End If
        End Sub
        Public Overridable Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext) Implements ISerializable.GetObjectData
            info.AssemblyName = "HMI"
            ' Always writes the current constants, not Me.Ver, so re-saving a loaded 1.3 recipe
            ' produces a 1.4 stream that includes the board TC flag.
            info.AddValue("Major_Recipe_Version", MajorVer)
            info.AddValue("Minor_Recipe_Version", MinorVer)
            info.AddValue("Description", Me.Description, Me.Description.GetType)
            info.AddValue("Mode", CInt(Mode))
            info.AddValue("Reflow_Temperature", ReflowTemp)
            info.AddValue("Part_Detect_Method", CInt(PartDetect))
            info.AddValue("Heating_Zones_Bitmask", CShort(HeatingZones))
            info.AddValue("Board_Temperature", BoardHeaterPower)
            info.AddValue("Preheat_Start_Temperature", PreheatStartTemp)
            info.AddValue("Board_Preheat_Time", PreheatTime)
            info.AddValue("Auxilliary_Output_On", AuxilliaryOutputOn)
            info.AddValue("Always_Monitor_Board_TC", AlwaysUseBoardTC)
            info.AddValue("Focus_Z_Position", FocusZPos)
            info.AddValue("Nest_Z_Position", NestZPos)
            info.AddValue("Preheat_Z_Position", PreheatZPos)
            info.AddValue("Soak_Z_Position", SoakZPos)
            info.AddValue("Reflow_Z_Position", ReflowZPos)
            info.AddValue("Board_Z_Position", BoardZPos)
            info.AddValue("Board_Place_Z_Position", BoardPlaceZ)
            info.AddValue("Nest_Place_Z_Position", NestPlaceZ)
            info.AddValue("Teach_Time_Interval", TeachTimeInterval)
            info.AddValue("Preheat_Data", PreheatData, PreheatData.GetType)
            info.AddValue("Soak_Data", SoakData, SoakData.GetType)
            info.AddValue("Reflow_Data", ReflowData, ReflowData.GetType)
            info.AddValue("Cooling_Data", CoolingData, CoolingData.GetType)
            info.AddValue("Top_Heater_Teach_Data", TopHeatTeachData, TopHeatTeachData.GetType)
            info.AddValue("Bottom_Heater_Teach_Data", BottomHeatTeachData, BottomHeatTeachData.GetType)
        End Sub

        ''' <summary>
        ''' Formats one sample through TeachData and appends the string to DataSet. For example,
        ''' Soak at 45 s and 183 °C adds "2", tab, "45", tab, "183". DataSet must already be a list,
        ''' or Add fails.
        ''' </summary>
        Public Sub AddTeachData(ByVal stage As HeatStage, ByVal seconds As Integer, ByVal tempC As Integer, ByRef DataSet As ArrayList)
            Dim td As New TeachData()

            td.SetData(stage, seconds, tempC)
            DataSet.Add(td.DataString)
        End Sub


        ''' <summary>
        ''' Short-lived holder used only to format one teach sample. The formatted string goes into
        ''' the list, not this object.
        ''' </summary>
        Public Class TeachData

            Private Stage As HeatStage
            Private Seconds As Integer
            Private Temperature As Integer

            Public Sub New()
                MyBase.New()
                Me.Stage = HeatStage.Board
                Me.Seconds = 0
                Me.Temperature = 0
            End Sub
            Public Sub SetData(ByVal staj As HeatStage, ByVal sec As Integer, ByVal temp As Integer)
                Me.Stage = staj
                Me.Seconds = sec
                Me.Temperature = temp
            End Sub
            ''' <summary>
            ''' CStr on the enum yields its number rather than its name, so HeatStage.Reflow gives
            ''' "3".
            ''' </summary>
            Public Function DataString() As String
                Return CStr(Me.Stage) + vbTab + CStr(Me.Seconds) _
                                + vbTab + Me.Temperature.ToString()
            End Function
        End Class
    End Class
End Module
