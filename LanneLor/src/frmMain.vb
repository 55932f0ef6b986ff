Option Strict Off
Option Explicit On 
Imports VB = Microsoft.VisualBasic
Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' FirstLoad and stageDoneEvent get their values before InitializeComponent runs, so anything
    ''' the designer code sets off already sees them. The operator tests create this form on its own
    ''' STA thread and reach it only through Invoke.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        FirstLoad = True
        ' The event starts unsignalled: a WaitOne on it blocks until Set is called, and each Set
        ' releases a single waiter and then resets by itself.
        stageDoneEvent = New System.Threading.AutoResetEvent(False)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' disposing is True only on an explicit Dispose, so the components container is disposed only
    ''' then and never during finalization. The base form is disposed in both cases, and that call
    ''' comes last.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Container for the designer's non-control components; Dispose checks it for Nothing before
    ''' disposing it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Public WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Public WithEvents mnuFileOpen As System.Windows.Forms.MenuItem
    Public WithEvents mnuFileBar0 As System.Windows.Forms.MenuItem
    Public WithEvents mnuFileSave As System.Windows.Forms.MenuItem
    Public WithEvents mnuFileSaveAs As System.Windows.Forms.MenuItem
    Public WithEvents mnuFileBar1 As System.Windows.Forms.MenuItem
    Public WithEvents mnuFileExit As System.Windows.Forms.MenuItem
    Public WithEvents PartTempLbl As Label
    Public WithEvents BoardTempLbl As Label
    Public WithEvents TopHeaterTempLbl As Label

    Private cycleThread As System.Threading.Thread
    Private totalTime As TimeSpan
    Private stageTime As TimeSpan
    ' The plot's X axis counts OLE days.
    Private Const oneSecond As Double = 1 / 86400
    Private markerPreheat, markerSoak, markerReflow As String
    Private iBottomCount, iTopCount, iBotHeat, iTopHeat As Integer
    Private processStopped As Boolean

    ''' <summary>
    ''' Session, feature and status for the software protection key. When no key is detected, the
    ''' tests expect a startup message saying that cycles cannot be started without one.
    ''' </summary>
    Private hasp1 As Aladdin.HASP.Hasp
    Private feature As Aladdin.HASP.HaspFeature
    Private status As Aladdin.HASP.HaspStatus
    Private vendorCode As String = ""


    ''' <summary>
    ''' Removing WithEvents from any of these fields breaks every Handles clause that names it.
    ''' Public fields can be reached from outside the assembly, while Friend ones only from inside
    ''' it, so narrowing Public to Friend can break callers elsewhere.
    ''' </summary>
    Public WithEvents mnuFile As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Asks for the options password, which the tests store in config.OptionsPwd as a hash, and
    ''' then opens a Configuration window owned by this form.
    ''' </summary>
    Public WithEvents mnuViewBar0 As System.Windows.Forms.MenuItem
    Public WithEvents mnuViewOptions As System.Windows.Forms.MenuItem
    Public WithEvents mnuView As System.Windows.Forms.MenuItem
    Public WithEvents mnuHelpContents As System.Windows.Forms.MenuItem
    Public WithEvents mnuHelpSearchForHelpOn As System.Windows.Forms.MenuItem
    Public WithEvents mnuHelpBar0 As System.Windows.Forms.MenuItem
    Public WithEvents mnuHelpAbout As System.Windows.Forms.MenuItem
    Public WithEvents mnuHelp As System.Windows.Forms.MenuItem
	''' <summary>
	''' These are Windows Forms timers, so their Tick handlers run on the UI thread and can update
	''' the labels on this form directly without Invoke. A Tick that takes longer than its interval
	''' delays the next Tick rather than overlapping it.
	''' </summary>
	Friend WithEvents ProcessTimer As System.Windows.Forms.Timer
	Friend WithEvents openRecipeDialog As System.Windows.Forms.OpenFileDialog
	Friend WithEvents saveRecipeDialog As System.Windows.Forms.SaveFileDialog
	Friend WithEvents graphTimer As System.Windows.Forms.Timer
	Friend WithEvents stageTimer As System.Windows.Forms.Timer
	Friend WithEvents PictureLogo As System.Windows.Forms.PictureBox
	Public WithEvents SpareTempLbl As Label
	''' <summary>
	''' Each thermocouple box shows or hides its curve on processPlot: clicking chkPart once hides
	''' channel 0 and a second click shows it again. When config.SpareTC is False, chkSpare is
	''' hidden together with channel 3.
	''' </summary>
	Friend WithEvents chkPart As System.Windows.Forms.CheckBox
	Friend WithEvents lblPartColor As Label
	Friend WithEvents lblBoardColor As Label
	Friend WithEvents lblTopHeaterColor As Label
	Friend WithEvents lblSpareColor As Label
	Friend WithEvents GroupBox2 As GroupBox
	Friend WithEvents chkBoard As CheckBox
	Friend WithEvents chkTopHeater As CheckBox
	Friend WithEvents chkSpare As CheckBox
	Friend WithEvents PartTemp As Label
	Friend WithEvents BoardTemp As Label
	Friend WithEvents TopHeaterTemp As Label
	Friend WithEvents SpareTemp As Label
	Friend WithEvents gbInputs As GroupBox
	Friend WithEvents lblAirSensor As Label
	Friend WithEvents lblVacSensor As Label
	Friend WithEvents NestSensorLbl As Label
	Friend WithEvents PrismSensorLbl As Label
	Friend WithEvents lblHomeSensor As Label
	Friend WithEvents lblCrashSensor As Label
	Friend WithEvents lblAxisBusy As Label
	''' <summary>
	''' Toggles live plotting: while it is on, channel 1 of the main plot gains points, and once it
	''' is off the point count stays fixed.
	''' </summary>
	Friend WithEvents btnEnableGraph As CheckBox
	Friend WithEvents lblCurrentZLocation As Label
	Friend WithEvents lblZAxisPosition As Label
	Friend WithEvents gbZAxis As GroupBox
	Friend WithEvents RunTeachPanel As Panel
	Public WithEvents TeachOpt As RadioButton
	Public WithEvents RunOpt As RadioButton
	Friend WithEvents InstallRemovePanel As Panel
	Public WithEvents InstallOpt As RadioButton
	Public WithEvents RemoveOpt As RadioButton
	Public WithEvents StopCmd As Button
	Public WithEvents StartCmd As Button
	''' <summary>
	''' Asks for the password whose hash is in config.ManualCtlPwd. A wrong entry brings up a
	''' message box and leaves pnlManualControl hidden.
	''' </summary>
	Public WithEvents ManualActionsCmd As Button
    ''' <summary>
    ''' Opens the camera view; on machine type M the view's recipe-update button is hidden.
    ''' </summary>
    Public WithEvents CameraCmd As Button
    Friend WithEvents StageLblAlignment As Label
	Friend WithEvents StageLblCooling As Label
	Friend WithEvents StageLblReflow As Label
	Friend WithEvents StageLblSoak As Label
	Friend WithEvents StageLblPreheat As Label
	Friend WithEvents StageLblBoardPreheat As Label
	Friend WithEvents lblCurrentStageTime As Label
	Friend WithEvents lblTotalTimeElapsedLbl As Label
	Friend WithEvents lblTopHeaterSPLbl As Label
	Friend WithEvents lblTotalTimeElapsed As Label
	Friend WithEvents lblTimeAboveReflow As Label
	Friend WithEvents lblTopHeaterSP As Label
	Public WithEvents lblTimeAboveReflowLbl As Label
	Friend WithEvents lblPartTargetTempLbl As Label
	Friend WithEvents lblPartTargetTemp As Label
	Friend WithEvents lblCurrentStageTimeLbl As Label
    Public WithEvents RecipeNameLbl As Label
    Friend WithEvents FileNameTxt As TextBox
    ''' <summary>
    ''' Opens the XSysRecipe editor owned by this form. When the editor is left, this window shows
    ''' the edited CurrentRecipe and its file name.
    ''' </summary>
    Public WithEvents ChgEditCmd As Button
End Class
