Partial Class XSysRecipe
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    Public WithEvents ReflowTempTxt As System.Windows.Forms.TextBox
    Public WithEvents ReflowTimeTxt As System.Windows.Forms.TextBox
    Public WithEvents ReflowPartTCTxt As System.Windows.Forms.TextBox
    Public WithEvents ReflowRateLbl As System.Windows.Forms.Label
    Public WithEvents ReflowHeaterTCLbl As System.Windows.Forms.Label
    Public WithEvents ReflowTimeLbl As System.Windows.Forms.Label
    Public WithEvents ReflowPartTCLbl As System.Windows.Forms.Label
    Public WithEvents ReflowFrame As System.Windows.Forms.GroupBox
    Public WithEvents SoakHighAirOpt As System.Windows.Forms.RadioButton
    Public WithEvents SoakMedAirOpt As System.Windows.Forms.RadioButton
    Public WithEvents SoakLowAirOpt As System.Windows.Forms.RadioButton
    Public WithEvents SoakAirFlowFrame As System.Windows.Forms.GroupBox
    Public WithEvents SoakRateTxt As System.Windows.Forms.TextBox
    Public WithEvents SoakTempTxt As System.Windows.Forms.TextBox
    Public WithEvents SoakTimeTxt As System.Windows.Forms.TextBox
    Public WithEvents SoakPartTCTxt As System.Windows.Forms.TextBox
    Public WithEvents SoakRateLbl As System.Windows.Forms.Label
    Public WithEvents SoakHeaterTCLbl As System.Windows.Forms.Label
    Public WithEvents SoakTimeLbl As System.Windows.Forms.Label
    Public WithEvents SoakPartTCLbl As System.Windows.Forms.Label
    Public WithEvents SoakFrame As System.Windows.Forms.GroupBox
    Public WithEvents PreheatHighAirOpt As System.Windows.Forms.RadioButton
    Public WithEvents PreheatMedAirOpt As System.Windows.Forms.RadioButton
    Public WithEvents PreheatLowAirOpt As System.Windows.Forms.RadioButton
    Public WithEvents PreheatAirFlowFrame As System.Windows.Forms.GroupBox
    Public WithEvents PreheatPartTCTxt As System.Windows.Forms.TextBox
    Public WithEvents PreheatTempTxt As System.Windows.Forms.TextBox
    Public WithEvents PreheatTimeTxt As System.Windows.Forms.TextBox
    Public WithEvents PreheatRateTxt As System.Windows.Forms.TextBox
    Public WithEvents PreheatTimeLbl As System.Windows.Forms.Label
    Public WithEvents PreheatHeaterTCLbl As System.Windows.Forms.Label
    Public WithEvents PreheatPartTCLbl As System.Windows.Forms.Label
    Public WithEvents PreheatRateLbl As System.Windows.Forms.Label
    Public WithEvents PreheatFrame As System.Windows.Forms.GroupBox
    Public WithEvents BoardHeater1Chk As System.Windows.Forms.CheckBox
    Public WithEvents BoardHeater2Chk As System.Windows.Forms.CheckBox
    Public WithEvents BoardTempTxt As System.Windows.Forms.TextBox
    Public WithEvents BoardTempLbl As System.Windows.Forms.Label
    Public WithEvents StartPreheatLbl As System.Windows.Forms.Label
    Public WithEvents BoardHeatFrame As System.Windows.Forms.GroupBox
    Public WithEvents ProfDescTxt As System.Windows.Forms.TextBox
    Public WithEvents ProfDescLbl As System.Windows.Forms.Label
    Public WithEvents ProfNameLbl As System.Windows.Forms.Label
    Public WithEvents mnuFileNew As System.Windows.Forms.MenuItem
    Public WithEvents mnuFileOpen As System.Windows.Forms.MenuItem
    Public WithEvents mnuFileBar1 As System.Windows.Forms.MenuItem
    Public WithEvents mnuFileSave As System.Windows.Forms.MenuItem
    Public WithEvents mnuFileSaveAs As System.Windows.Forms.MenuItem
    Public WithEvents mnuFileBar3 As System.Windows.Forms.MenuItem
    Public WithEvents mnuFilePrintSetup As System.Windows.Forms.MenuItem
    Public WithEvents mnuFilePrint As System.Windows.Forms.MenuItem
    Public WithEvents mnuFileBar4 As System.Windows.Forms.MenuItem
#End Region 
End Class
