Option Strict Off
Option Explicit On
Partial Class XSysRecipe
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(XSysRecipe))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CoolingFrame = New System.Windows.Forms.GroupBox
        Me.CoolAirFlowFrame = New System.Windows.Forms.GroupBox
        Me.CoolHighAirOpt = New System.Windows.Forms.RadioButton
        Me.CoolMedAirOpt = New System.Windows.Forms.RadioButton
        Me.CoolLowAirOpt = New System.Windows.Forms.RadioButton
        Me.CoolTimeTxt = New System.Windows.Forms.TextBox
        Me.CoolTimeLbl = New System.Windows.Forms.Label
        Me.ReflowFrame = New System.Windows.Forms.GroupBox
        Me.BoardPowerHeat3Txt = New System.Windows.Forms.TextBox
        Me.ReflowAirFlowFrame = New System.Windows.Forms.GroupBox
        Me.ReflowHighAirOpt = New System.Windows.Forms.RadioButton
        Me.ReflowMedAirOpt = New System.Windows.Forms.RadioButton
        Me.ReflowLowAirOpt = New System.Windows.Forms.RadioButton
        Me.ReflowRateTxt = New System.Windows.Forms.TextBox
        Me.ReflowTempTxt = New System.Windows.Forms.TextBox
        Me.ReflowTimeTxt = New System.Windows.Forms.TextBox
        Me.ReflowPartTCTxt = New System.Windows.Forms.TextBox
        Me.ReflowRateLbl = New System.Windows.Forms.Label
        Me.ReflowHeaterTCLbl = New System.Windows.Forms.Label
        Me.ReflowTimeLbl = New System.Windows.Forms.Label
        Me.ReflowPartTCLbl = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.SoakFrame = New System.Windows.Forms.GroupBox
        Me.BoardPowerHeat2Txt = New System.Windows.Forms.TextBox
        Me.SoakAirFlowFrame = New System.Windows.Forms.GroupBox
        Me.SoakHighAirOpt = New System.Windows.Forms.RadioButton
        Me.SoakMedAirOpt = New System.Windows.Forms.RadioButton
        Me.SoakLowAirOpt = New System.Windows.Forms.RadioButton
        Me.SoakRateTxt = New System.Windows.Forms.TextBox
        Me.SoakTempTxt = New System.Windows.Forms.TextBox
        Me.SoakTimeTxt = New System.Windows.Forms.TextBox
        Me.SoakPartTCTxt = New System.Windows.Forms.TextBox
        Me.SoakRateLbl = New System.Windows.Forms.Label
        Me.SoakHeaterTCLbl = New System.Windows.Forms.Label
        Me.SoakTimeLbl = New System.Windows.Forms.Label
        Me.SoakPartTCLbl = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.PreheatFrame = New System.Windows.Forms.GroupBox
        Me.BoardPowerHeat1Txt = New System.Windows.Forms.TextBox
        Me.PreheatAirFlowFrame = New System.Windows.Forms.GroupBox
        Me.PreheatHighAirOpt = New System.Windows.Forms.RadioButton
        Me.PreheatMedAirOpt = New System.Windows.Forms.RadioButton
        Me.PreheatLowAirOpt = New System.Windows.Forms.RadioButton
        Me.PreheatPartTCTxt = New System.Windows.Forms.TextBox
        Me.PreheatTempTxt = New System.Windows.Forms.TextBox
        Me.PreheatTimeTxt = New System.Windows.Forms.TextBox
        Me.PreheatRateTxt = New System.Windows.Forms.TextBox
        Me.PreheatTimeLbl = New System.Windows.Forms.Label
        Me.PreheatHeaterTCLbl = New System.Windows.Forms.Label
        Me.PreheatPartTCLbl = New System.Windows.Forms.Label
        Me.PreheatRateLbl = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.BoardHeatFrame = New System.Windows.Forms.GroupBox
        Me.chkAlwaysUseBoardTC = New System.Windows.Forms.CheckBox
        Me.gbZones = New System.Windows.Forms.GroupBox
        Me.BoardHeater3Chk = New System.Windows.Forms.CheckBox
        Me.BoardHeater1Chk = New System.Windows.Forms.CheckBox
        Me.BoardHeater2Chk = New System.Windows.Forms.CheckBox
        Me.BoardPreheatTimeTxt = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.BoardTempTxt = New System.Windows.Forms.TextBox
        Me.PreheatStartTempTxt = New System.Windows.Forms.TextBox
        Me.BoardTempLbl = New System.Windows.Forms.Label
        Me.StartPreheatLbl = New System.Windows.Forms.Label
        Me.ProfDescTxt = New System.Windows.Forms.TextBox
        Me.ProfDescLbl = New System.Windows.Forms.Label
        Me.ProfNameLbl = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.mnuFile = New System.Windows.Forms.MenuItem
        Me.mnuFileNew = New System.Windows.Forms.MenuItem
        Me.mnuFileOpen = New System.Windows.Forms.MenuItem
        Me.mnuFileBar1 = New System.Windows.Forms.MenuItem
        Me.mnuFileSave = New System.Windows.Forms.MenuItem
        Me.mnuFileSaveAs = New System.Windows.Forms.MenuItem
        Me.mnuFileBar3 = New System.Windows.Forms.MenuItem
        Me.mnuFilePrintSetup = New System.Windows.Forms.MenuItem
        Me.mnuFilePrint = New System.Windows.Forms.MenuItem
        Me.mnuFileBar4 = New System.Windows.Forms.MenuItem
        Me.mnuFileExit = New System.Windows.Forms.MenuItem
        Me.mnuEdit = New System.Windows.Forms.MenuItem
        Me.mnuEditCut = New System.Windows.Forms.MenuItem
        Me.mnuEditCopy = New System.Windows.Forms.MenuItem
        Me.mnuEditPaste = New System.Windows.Forms.MenuItem
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.mnuHelpContents = New System.Windows.Forms.MenuItem
        Me.mnuHelpSearch = New System.Windows.Forms.MenuItem
        Me.mnuHelpBar1 = New System.Windows.Forms.MenuItem
        Me.mnuHelpAbout = New System.Windows.Forms.MenuItem
        Me.ZMoveGroupBox = New System.Windows.Forms.GroupBox
        Me.NestPlaceGoToCmd = New System.Windows.Forms.Button
        Me.NestPlaceSetCmd = New System.Windows.Forms.Button
        Me.NestPlaceLbl = New System.Windows.Forms.Label
        Me.NestplaceTxt = New System.Windows.Forms.TextBox
        Me.BoardPlaceGoToCmd = New System.Windows.Forms.Button
        Me.BoardPlaceSetCmd = New System.Windows.Forms.Button
        Me.BoardPosGoToCmd = New System.Windows.Forms.Button
        Me.BoardPosSetCmd = New System.Windows.Forms.Button
        Me.ReflowGoToCmd = New System.Windows.Forms.Button
        Me.ReflowSetCmd = New System.Windows.Forms.Button
        Me.SoakGoToCmd = New System.Windows.Forms.Button
        Me.SoakSetCmd = New System.Windows.Forms.Button
        Me.PreheatGoToCmd = New System.Windows.Forms.Button
        Me.PreheatSetCmd = New System.Windows.Forms.Button
        Me.NestGoToCmd = New System.Windows.Forms.Button
        Me.NestSetCmd = New System.Windows.Forms.Button
        Me.FocusGoToCmd = New System.Windows.Forms.Button
        Me.FocusSetCmd = New System.Windows.Forms.Button
        Me.BoardPlaceLbl = New System.Windows.Forms.Label
        Me.BoardPlaceTxt = New System.Windows.Forms.TextBox
        Me.BoardPosLbl = New System.Windows.Forms.Label
        Me.BoardPosTxt = New System.Windows.Forms.TextBox
        Me.ReflowPosLbl = New System.Windows.Forms.Label
        Me.ReflowPosTxt = New System.Windows.Forms.TextBox
        Me.SoakPosLbl = New System.Windows.Forms.Label
        Me.SoakPosTxt = New System.Windows.Forms.TextBox
        Me.PreheatPosLbl = New System.Windows.Forms.Label
        Me.PreheatPosTxt = New System.Windows.Forms.TextBox
        Me.NestPosLbl = New System.Windows.Forms.Label
        Me.NestPosTxt = New System.Windows.Forms.TextBox
        Me.FocusPosLbl = New System.Windows.Forms.Label
        Me.FocusPosTxt = New System.Windows.Forms.TextBox
        Me.CurZPosLbl = New System.Windows.Forms.Label
        Me.CurZPosTxt = New System.Windows.Forms.TextBox
        Me.ReflowTemperatureTxt = New System.Windows.Forms.TextBox
        Me.ReFloTempLbl = New System.Windows.Forms.Label
        Me.VacSwitchFrame = New System.Windows.Forms.GroupBox
        Me.UseVacSwitchOpt = New System.Windows.Forms.RadioButton
        Me.PartDetectLbl = New System.Windows.Forms.Label
        Me.NestBoardPlaceOpt = New System.Windows.Forms.RadioButton
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.openRecipeDialog = New System.Windows.Forms.OpenFileDialog
        Me.saveRecipeDialog = New System.Windows.Forms.SaveFileDialog
        Me.recipePlot = New AxiPlotLibrary.AxiPlotX
        Me.FileNameTxt = New System.Windows.Forms.TextBox
        Me.printRecipe = New System.Drawing.Printing.PrintDocument
        Me.N2CheckBox = New System.Windows.Forms.CheckBox
        Me.CoolingFrame.SuspendLayout()
        Me.CoolAirFlowFrame.SuspendLayout()
        Me.ReflowFrame.SuspendLayout()
        Me.ReflowAirFlowFrame.SuspendLayout()
        Me.SoakFrame.SuspendLayout()
        Me.SoakAirFlowFrame.SuspendLayout()
        Me.PreheatFrame.SuspendLayout()
        Me.PreheatAirFlowFrame.SuspendLayout()
        Me.BoardHeatFrame.SuspendLayout()
        Me.gbZones.SuspendLayout()
        Me.ZMoveGroupBox.SuspendLayout()
        Me.VacSwitchFrame.SuspendLayout()
        CType(Me.recipePlot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CoolingFrame
        '
        Me.CoolingFrame.BackColor = System.Drawing.SystemColors.Control
        Me.CoolingFrame.Controls.Add(Me.CoolAirFlowFrame)
        Me.CoolingFrame.Controls.Add(Me.CoolTimeTxt)
        Me.CoolingFrame.Controls.Add(Me.CoolTimeLbl)
        Me.CoolingFrame.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoolingFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CoolingFrame.Location = New System.Drawing.Point(4, 476)
        Me.CoolingFrame.Name = "CoolingFrame"
        Me.CoolingFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CoolingFrame.Size = New System.Drawing.Size(432, 60)
        Me.CoolingFrame.TabIndex = 52
        Me.CoolingFrame.TabStop = False
        Me.CoolingFrame.Text = "Cooling"
        '
        'CoolAirFlowFrame
        '
        Me.CoolAirFlowFrame.BackColor = System.Drawing.SystemColors.Control
        Me.CoolAirFlowFrame.Controls.Add(Me.CoolHighAirOpt)
        Me.CoolAirFlowFrame.Controls.Add(Me.CoolMedAirOpt)
        Me.CoolAirFlowFrame.Controls.Add(Me.CoolLowAirOpt)
        Me.CoolAirFlowFrame.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoolAirFlowFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CoolAirFlowFrame.Location = New System.Drawing.Point(300, 16)
        Me.CoolAirFlowFrame.Name = "CoolAirFlowFrame"
        Me.CoolAirFlowFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CoolAirFlowFrame.Size = New System.Drawing.Size(124, 39)
        Me.CoolAirFlowFrame.TabIndex = 54
        Me.CoolAirFlowFrame.TabStop = False
        Me.CoolAirFlowFrame.Text = "Air Flow Rate"
        '
        'CoolHighAirOpt
        '
        Me.CoolHighAirOpt.Appearance = System.Windows.Forms.Appearance.Button
        Me.CoolHighAirOpt.BackColor = System.Drawing.SystemColors.Control
        Me.CoolHighAirOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.CoolHighAirOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoolHighAirOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CoolHighAirOpt.Location = New System.Drawing.Point(81, 14)
        Me.CoolHighAirOpt.Name = "CoolHighAirOpt"
        Me.CoolHighAirOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CoolHighAirOpt.Size = New System.Drawing.Size(37, 20)
        Me.CoolHighAirOpt.TabIndex = 57
        Me.CoolHighAirOpt.Text = "High"
        Me.CoolHighAirOpt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CoolMedAirOpt
        '
        Me.CoolMedAirOpt.Appearance = System.Windows.Forms.Appearance.Button
        Me.CoolMedAirOpt.BackColor = System.Drawing.SystemColors.Control
        Me.CoolMedAirOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.CoolMedAirOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoolMedAirOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CoolMedAirOpt.Location = New System.Drawing.Point(44, 14)
        Me.CoolMedAirOpt.Name = "CoolMedAirOpt"
        Me.CoolMedAirOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CoolMedAirOpt.Size = New System.Drawing.Size(37, 20)
        Me.CoolMedAirOpt.TabIndex = 56
        Me.CoolMedAirOpt.Text = "Med"
        Me.CoolMedAirOpt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CoolLowAirOpt
        '
        Me.CoolLowAirOpt.Appearance = System.Windows.Forms.Appearance.Button
        Me.CoolLowAirOpt.BackColor = System.Drawing.Color.PaleTurquoise
        Me.CoolLowAirOpt.Checked = True
        Me.CoolLowAirOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.CoolLowAirOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoolLowAirOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CoolLowAirOpt.Location = New System.Drawing.Point(7, 14)
        Me.CoolLowAirOpt.Name = "CoolLowAirOpt"
        Me.CoolLowAirOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CoolLowAirOpt.Size = New System.Drawing.Size(37, 20)
        Me.CoolLowAirOpt.TabIndex = 55
        Me.CoolLowAirOpt.TabStop = True
        Me.CoolLowAirOpt.Text = "Low"
        Me.CoolLowAirOpt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CoolTimeTxt
        '
        Me.CoolTimeTxt.AcceptsReturn = True
        Me.CoolTimeTxt.AutoSize = False
        Me.CoolTimeTxt.BackColor = System.Drawing.SystemColors.Window
        Me.CoolTimeTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CoolTimeTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoolTimeTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CoolTimeTxt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.CoolTimeTxt.Location = New System.Drawing.Point(112, 21)
        Me.CoolTimeTxt.MaxLength = 0
        Me.CoolTimeTxt.Name = "CoolTimeTxt"
        Me.CoolTimeTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CoolTimeTxt.Size = New System.Drawing.Size(45, 18)
        Me.CoolTimeTxt.TabIndex = 53
        Me.CoolTimeTxt.Text = "0"
        '
        'CoolTimeLbl
        '
        Me.CoolTimeLbl.BackColor = System.Drawing.SystemColors.Control
        Me.CoolTimeLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.CoolTimeLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoolTimeLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CoolTimeLbl.Location = New System.Drawing.Point(12, 21)
        Me.CoolTimeLbl.Name = "CoolTimeLbl"
        Me.CoolTimeLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CoolTimeLbl.Size = New System.Drawing.Size(100, 17)
        Me.CoolTimeLbl.TabIndex = 58
        Me.CoolTimeLbl.Text = "Time (min:sec):"
        Me.CoolTimeLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ReflowFrame
        '
        Me.ReflowFrame.BackColor = System.Drawing.SystemColors.Control
        Me.ReflowFrame.Controls.Add(Me.BoardPowerHeat3Txt)
        Me.ReflowFrame.Controls.Add(Me.ReflowAirFlowFrame)
        Me.ReflowFrame.Controls.Add(Me.ReflowRateTxt)
        Me.ReflowFrame.Controls.Add(Me.ReflowTempTxt)
        Me.ReflowFrame.Controls.Add(Me.ReflowTimeTxt)
        Me.ReflowFrame.Controls.Add(Me.ReflowPartTCTxt)
        Me.ReflowFrame.Controls.Add(Me.ReflowRateLbl)
        Me.ReflowFrame.Controls.Add(Me.ReflowHeaterTCLbl)
        Me.ReflowFrame.Controls.Add(Me.ReflowTimeLbl)
        Me.ReflowFrame.Controls.Add(Me.ReflowPartTCLbl)
        Me.ReflowFrame.Controls.Add(Me.Label3)
        Me.ReflowFrame.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReflowFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ReflowFrame.Location = New System.Drawing.Point(4, 385)
        Me.ReflowFrame.Name = "ReflowFrame"
        Me.ReflowFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReflowFrame.Size = New System.Drawing.Size(432, 88)
        Me.ReflowFrame.TabIndex = 39
        Me.ReflowFrame.TabStop = False
        Me.ReflowFrame.Text = "Heat 3 ( Reflow)"
        '
        'BoardPowerHeat3Txt
        '
        Me.BoardPowerHeat3Txt.AcceptsReturn = True
        Me.BoardPowerHeat3Txt.AutoSize = False
        Me.BoardPowerHeat3Txt.BackColor = System.Drawing.SystemColors.Window
        Me.BoardPowerHeat3Txt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.BoardPowerHeat3Txt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoardPowerHeat3Txt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BoardPowerHeat3Txt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.BoardPowerHeat3Txt.Location = New System.Drawing.Point(313, 15)
        Me.BoardPowerHeat3Txt.MaxLength = 0
        Me.BoardPowerHeat3Txt.Name = "BoardPowerHeat3Txt"
        Me.BoardPowerHeat3Txt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BoardPowerHeat3Txt.Size = New System.Drawing.Size(45, 18)
        Me.BoardPowerHeat3Txt.TabIndex = 65
        Me.BoardPowerHeat3Txt.Text = "0"
        '
        'ReflowAirFlowFrame
        '
        Me.ReflowAirFlowFrame.BackColor = System.Drawing.SystemColors.Control
        Me.ReflowAirFlowFrame.Controls.Add(Me.ReflowHighAirOpt)
        Me.ReflowAirFlowFrame.Controls.Add(Me.ReflowMedAirOpt)
        Me.ReflowAirFlowFrame.Controls.Add(Me.ReflowLowAirOpt)
        Me.ReflowAirFlowFrame.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReflowAirFlowFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ReflowAirFlowFrame.Location = New System.Drawing.Point(300, 42)
        Me.ReflowAirFlowFrame.Name = "ReflowAirFlowFrame"
        Me.ReflowAirFlowFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReflowAirFlowFrame.Size = New System.Drawing.Size(124, 39)
        Me.ReflowAirFlowFrame.TabIndex = 44
        Me.ReflowAirFlowFrame.TabStop = False
        Me.ReflowAirFlowFrame.Text = "Air Flow Rate"
        '
        'ReflowHighAirOpt
        '
        Me.ReflowHighAirOpt.Appearance = System.Windows.Forms.Appearance.Button
        Me.ReflowHighAirOpt.BackColor = System.Drawing.SystemColors.Control
        Me.ReflowHighAirOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReflowHighAirOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReflowHighAirOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ReflowHighAirOpt.Location = New System.Drawing.Point(81, 14)
        Me.ReflowHighAirOpt.Name = "ReflowHighAirOpt"
        Me.ReflowHighAirOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReflowHighAirOpt.Size = New System.Drawing.Size(37, 20)
        Me.ReflowHighAirOpt.TabIndex = 47
        Me.ReflowHighAirOpt.Text = "High"
        Me.ReflowHighAirOpt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ReflowMedAirOpt
        '
        Me.ReflowMedAirOpt.Appearance = System.Windows.Forms.Appearance.Button
        Me.ReflowMedAirOpt.BackColor = System.Drawing.SystemColors.Control
        Me.ReflowMedAirOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReflowMedAirOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReflowMedAirOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ReflowMedAirOpt.Location = New System.Drawing.Point(44, 14)
        Me.ReflowMedAirOpt.Name = "ReflowMedAirOpt"
        Me.ReflowMedAirOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReflowMedAirOpt.Size = New System.Drawing.Size(37, 20)
        Me.ReflowMedAirOpt.TabIndex = 46
        Me.ReflowMedAirOpt.Text = "Med"
        Me.ReflowMedAirOpt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ReflowLowAirOpt
        '
        Me.ReflowLowAirOpt.Appearance = System.Windows.Forms.Appearance.Button
        Me.ReflowLowAirOpt.BackColor = System.Drawing.Color.PaleTurquoise
        Me.ReflowLowAirOpt.Checked = True
        Me.ReflowLowAirOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReflowLowAirOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReflowLowAirOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ReflowLowAirOpt.Location = New System.Drawing.Point(7, 14)
        Me.ReflowLowAirOpt.Name = "ReflowLowAirOpt"
        Me.ReflowLowAirOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReflowLowAirOpt.Size = New System.Drawing.Size(37, 20)
        Me.ReflowLowAirOpt.TabIndex = 45
        Me.ReflowLowAirOpt.TabStop = True
        Me.ReflowLowAirOpt.Text = "Low"
        Me.ReflowLowAirOpt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ReflowRateTxt
        '
        Me.ReflowRateTxt.AcceptsReturn = True
        Me.ReflowRateTxt.AutoSize = False
        Me.ReflowRateTxt.BackColor = System.Drawing.SystemColors.Window
        Me.ReflowRateTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ReflowRateTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReflowRateTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ReflowRateTxt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.ReflowRateTxt.Location = New System.Drawing.Point(224, 64)
        Me.ReflowRateTxt.MaxLength = 0
        Me.ReflowRateTxt.Name = "ReflowRateTxt"
        Me.ReflowRateTxt.ReadOnly = True
        Me.ReflowRateTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReflowRateTxt.Size = New System.Drawing.Size(45, 18)
        Me.ReflowRateTxt.TabIndex = 43
        Me.ReflowRateTxt.Text = "0"
        Me.ReflowRateTxt.Visible = False
        '
        'ReflowTempTxt
        '
        Me.ReflowTempTxt.AcceptsReturn = True
        Me.ReflowTempTxt.AutoSize = False
        Me.ReflowTempTxt.BackColor = System.Drawing.SystemColors.Window
        Me.ReflowTempTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ReflowTempTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReflowTempTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ReflowTempTxt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.ReflowTempTxt.Location = New System.Drawing.Point(112, 36)
        Me.ReflowTempTxt.MaxLength = 0
        Me.ReflowTempTxt.Name = "ReflowTempTxt"
        Me.ReflowTempTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReflowTempTxt.Size = New System.Drawing.Size(45, 18)
        Me.ReflowTempTxt.TabIndex = 42
        Me.ReflowTempTxt.Text = "0"
        '
        'ReflowTimeTxt
        '
        Me.ReflowTimeTxt.AcceptsReturn = True
        Me.ReflowTimeTxt.AutoSize = False
        Me.ReflowTimeTxt.BackColor = System.Drawing.SystemColors.Window
        Me.ReflowTimeTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ReflowTimeTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReflowTimeTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ReflowTimeTxt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.ReflowTimeTxt.Location = New System.Drawing.Point(112, 56)
        Me.ReflowTimeTxt.MaxLength = 0
        Me.ReflowTimeTxt.Name = "ReflowTimeTxt"
        Me.ReflowTimeTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReflowTimeTxt.Size = New System.Drawing.Size(45, 18)
        Me.ReflowTimeTxt.TabIndex = 41
        Me.ReflowTimeTxt.Text = "0"
        '
        'ReflowPartTCTxt
        '
        Me.ReflowPartTCTxt.AcceptsReturn = True
        Me.ReflowPartTCTxt.AutoSize = False
        Me.ReflowPartTCTxt.BackColor = System.Drawing.SystemColors.Window
        Me.ReflowPartTCTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ReflowPartTCTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReflowPartTCTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ReflowPartTCTxt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.ReflowPartTCTxt.Location = New System.Drawing.Point(112, 16)
        Me.ReflowPartTCTxt.MaxLength = 0
        Me.ReflowPartTCTxt.Name = "ReflowPartTCTxt"
        Me.ReflowPartTCTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReflowPartTCTxt.Size = New System.Drawing.Size(45, 18)
        Me.ReflowPartTCTxt.TabIndex = 40
        Me.ReflowPartTCTxt.Text = "0"
        '
        'ReflowRateLbl
        '
        Me.ReflowRateLbl.BackColor = System.Drawing.SystemColors.Control
        Me.ReflowRateLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReflowRateLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReflowRateLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ReflowRateLbl.Location = New System.Drawing.Point(184, 60)
        Me.ReflowRateLbl.Name = "ReflowRateLbl"
        Me.ReflowRateLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReflowRateLbl.Size = New System.Drawing.Size(116, 17)
        Me.ReflowRateLbl.TabIndex = 51
        Me.ReflowRateLbl.Text = "Heating Rate (°C/min):"
        Me.ReflowRateLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ReflowRateLbl.Visible = False
        '
        'ReflowHeaterTCLbl
        '
        Me.ReflowHeaterTCLbl.BackColor = System.Drawing.SystemColors.Control
        Me.ReflowHeaterTCLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReflowHeaterTCLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReflowHeaterTCLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ReflowHeaterTCLbl.Location = New System.Drawing.Point(8, 36)
        Me.ReflowHeaterTCLbl.Name = "ReflowHeaterTCLbl"
        Me.ReflowHeaterTCLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReflowHeaterTCLbl.Size = New System.Drawing.Size(104, 17)
        Me.ReflowHeaterTCLbl.TabIndex = 50
        Me.ReflowHeaterTCLbl.Text = "Heater Temp. (°C):"
        Me.ReflowHeaterTCLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ReflowTimeLbl
        '
        Me.ReflowTimeLbl.BackColor = System.Drawing.SystemColors.Control
        Me.ReflowTimeLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReflowTimeLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReflowTimeLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ReflowTimeLbl.Location = New System.Drawing.Point(8, 56)
        Me.ReflowTimeLbl.Name = "ReflowTimeLbl"
        Me.ReflowTimeLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReflowTimeLbl.Size = New System.Drawing.Size(104, 17)
        Me.ReflowTimeLbl.TabIndex = 49
        Me.ReflowTimeLbl.Text = "Time (min:sec):"
        Me.ReflowTimeLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ReflowPartTCLbl
        '
        Me.ReflowPartTCLbl.BackColor = System.Drawing.SystemColors.Control
        Me.ReflowPartTCLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReflowPartTCLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReflowPartTCLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ReflowPartTCLbl.Location = New System.Drawing.Point(8, 16)
        Me.ReflowPartTCLbl.Name = "ReflowPartTCLbl"
        Me.ReflowPartTCLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReflowPartTCLbl.Size = New System.Drawing.Size(104, 17)
        Me.ReflowPartTCLbl.TabIndex = 48
        Me.ReflowPartTCLbl.Text = "Part TC Target (°C):"
        Me.ReflowPartTCLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(169, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(132, 17)
        Me.Label3.TabIndex = 64
        Me.Label3.Text = "Board Heater Power (%):"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SoakFrame
        '
        Me.SoakFrame.BackColor = System.Drawing.SystemColors.Control
        Me.SoakFrame.Controls.Add(Me.BoardPowerHeat2Txt)
        Me.SoakFrame.Controls.Add(Me.SoakAirFlowFrame)
        Me.SoakFrame.Controls.Add(Me.SoakRateTxt)
        Me.SoakFrame.Controls.Add(Me.SoakTempTxt)
        Me.SoakFrame.Controls.Add(Me.SoakTimeTxt)
        Me.SoakFrame.Controls.Add(Me.SoakPartTCTxt)
        Me.SoakFrame.Controls.Add(Me.SoakRateLbl)
        Me.SoakFrame.Controls.Add(Me.SoakHeaterTCLbl)
        Me.SoakFrame.Controls.Add(Me.SoakTimeLbl)
        Me.SoakFrame.Controls.Add(Me.SoakPartTCLbl)
        Me.SoakFrame.Controls.Add(Me.Label2)
        Me.SoakFrame.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoakFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SoakFrame.Location = New System.Drawing.Point(4, 293)
        Me.SoakFrame.Name = "SoakFrame"
        Me.SoakFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SoakFrame.Size = New System.Drawing.Size(432, 88)
        Me.SoakFrame.TabIndex = 26
        Me.SoakFrame.TabStop = False
        Me.SoakFrame.Text = "Heat 2 (Soak)"
        '
        'BoardPowerHeat2Txt
        '
        Me.BoardPowerHeat2Txt.AcceptsReturn = True
        Me.BoardPowerHeat2Txt.AutoSize = False
        Me.BoardPowerHeat2Txt.BackColor = System.Drawing.SystemColors.Window
        Me.BoardPowerHeat2Txt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.BoardPowerHeat2Txt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoardPowerHeat2Txt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BoardPowerHeat2Txt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.BoardPowerHeat2Txt.Location = New System.Drawing.Point(313, 15)
        Me.BoardPowerHeat2Txt.MaxLength = 0
        Me.BoardPowerHeat2Txt.Name = "BoardPowerHeat2Txt"
        Me.BoardPowerHeat2Txt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BoardPowerHeat2Txt.Size = New System.Drawing.Size(45, 18)
        Me.BoardPowerHeat2Txt.TabIndex = 64
        Me.BoardPowerHeat2Txt.Text = "0"
        '
        'SoakAirFlowFrame
        '
        Me.SoakAirFlowFrame.BackColor = System.Drawing.SystemColors.Control
        Me.SoakAirFlowFrame.Controls.Add(Me.SoakHighAirOpt)
        Me.SoakAirFlowFrame.Controls.Add(Me.SoakMedAirOpt)
        Me.SoakAirFlowFrame.Controls.Add(Me.SoakLowAirOpt)
        Me.SoakAirFlowFrame.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoakAirFlowFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SoakAirFlowFrame.Location = New System.Drawing.Point(300, 41)
        Me.SoakAirFlowFrame.Name = "SoakAirFlowFrame"
        Me.SoakAirFlowFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SoakAirFlowFrame.Size = New System.Drawing.Size(124, 39)
        Me.SoakAirFlowFrame.TabIndex = 31
        Me.SoakAirFlowFrame.TabStop = False
        Me.SoakAirFlowFrame.Text = "Air Flow Rate"
        '
        'SoakHighAirOpt
        '
        Me.SoakHighAirOpt.Appearance = System.Windows.Forms.Appearance.Button
        Me.SoakHighAirOpt.BackColor = System.Drawing.SystemColors.Control
        Me.SoakHighAirOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SoakHighAirOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoakHighAirOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SoakHighAirOpt.Location = New System.Drawing.Point(81, 14)
        Me.SoakHighAirOpt.Name = "SoakHighAirOpt"
        Me.SoakHighAirOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SoakHighAirOpt.Size = New System.Drawing.Size(37, 20)
        Me.SoakHighAirOpt.TabIndex = 34
        Me.SoakHighAirOpt.Text = "High"
        Me.SoakHighAirOpt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SoakMedAirOpt
        '
        Me.SoakMedAirOpt.Appearance = System.Windows.Forms.Appearance.Button
        Me.SoakMedAirOpt.BackColor = System.Drawing.SystemColors.Control
        Me.SoakMedAirOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SoakMedAirOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoakMedAirOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SoakMedAirOpt.Location = New System.Drawing.Point(44, 14)
        Me.SoakMedAirOpt.Name = "SoakMedAirOpt"
        Me.SoakMedAirOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SoakMedAirOpt.Size = New System.Drawing.Size(37, 20)
        Me.SoakMedAirOpt.TabIndex = 33
        Me.SoakMedAirOpt.Text = "Med"
        Me.SoakMedAirOpt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SoakLowAirOpt
        '
        Me.SoakLowAirOpt.Appearance = System.Windows.Forms.Appearance.Button
        Me.SoakLowAirOpt.BackColor = System.Drawing.Color.PaleTurquoise
        Me.SoakLowAirOpt.Checked = True
        Me.SoakLowAirOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SoakLowAirOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoakLowAirOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SoakLowAirOpt.Location = New System.Drawing.Point(7, 14)
        Me.SoakLowAirOpt.Name = "SoakLowAirOpt"
        Me.SoakLowAirOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SoakLowAirOpt.Size = New System.Drawing.Size(37, 20)
        Me.SoakLowAirOpt.TabIndex = 32
        Me.SoakLowAirOpt.TabStop = True
        Me.SoakLowAirOpt.Text = "Low"
        Me.SoakLowAirOpt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SoakRateTxt
        '
        Me.SoakRateTxt.AcceptsReturn = True
        Me.SoakRateTxt.AutoSize = False
        Me.SoakRateTxt.BackColor = System.Drawing.SystemColors.Window
        Me.SoakRateTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SoakRateTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoakRateTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SoakRateTxt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.SoakRateTxt.Location = New System.Drawing.Point(212, 64)
        Me.SoakRateTxt.MaxLength = 0
        Me.SoakRateTxt.Name = "SoakRateTxt"
        Me.SoakRateTxt.ReadOnly = True
        Me.SoakRateTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SoakRateTxt.Size = New System.Drawing.Size(45, 18)
        Me.SoakRateTxt.TabIndex = 30
        Me.SoakRateTxt.Text = "0"
        Me.SoakRateTxt.Visible = False
        '
        'SoakTempTxt
        '
        Me.SoakTempTxt.AcceptsReturn = True
        Me.SoakTempTxt.AutoSize = False
        Me.SoakTempTxt.BackColor = System.Drawing.SystemColors.Window
        Me.SoakTempTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SoakTempTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoakTempTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SoakTempTxt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.SoakTempTxt.Location = New System.Drawing.Point(112, 36)
        Me.SoakTempTxt.MaxLength = 0
        Me.SoakTempTxt.Name = "SoakTempTxt"
        Me.SoakTempTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SoakTempTxt.Size = New System.Drawing.Size(45, 18)
        Me.SoakTempTxt.TabIndex = 29
        Me.SoakTempTxt.Text = "0"
        '
        'SoakTimeTxt
        '
        Me.SoakTimeTxt.AcceptsReturn = True
        Me.SoakTimeTxt.AutoSize = False
        Me.SoakTimeTxt.BackColor = System.Drawing.SystemColors.Window
        Me.SoakTimeTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SoakTimeTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoakTimeTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SoakTimeTxt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.SoakTimeTxt.Location = New System.Drawing.Point(112, 56)
        Me.SoakTimeTxt.MaxLength = 0
        Me.SoakTimeTxt.Name = "SoakTimeTxt"
        Me.SoakTimeTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SoakTimeTxt.Size = New System.Drawing.Size(45, 18)
        Me.SoakTimeTxt.TabIndex = 28
        Me.SoakTimeTxt.Text = "0"
        '
        'SoakPartTCTxt
        '
        Me.SoakPartTCTxt.AcceptsReturn = True
        Me.SoakPartTCTxt.AutoSize = False
        Me.SoakPartTCTxt.BackColor = System.Drawing.SystemColors.Window
        Me.SoakPartTCTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SoakPartTCTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoakPartTCTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SoakPartTCTxt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.SoakPartTCTxt.Location = New System.Drawing.Point(112, 16)
        Me.SoakPartTCTxt.MaxLength = 0
        Me.SoakPartTCTxt.Name = "SoakPartTCTxt"
        Me.SoakPartTCTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SoakPartTCTxt.Size = New System.Drawing.Size(45, 18)
        Me.SoakPartTCTxt.TabIndex = 27
        Me.SoakPartTCTxt.Text = "0"
        '
        'SoakRateLbl
        '
        Me.SoakRateLbl.BackColor = System.Drawing.SystemColors.Control
        Me.SoakRateLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.SoakRateLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoakRateLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SoakRateLbl.Location = New System.Drawing.Point(172, 60)
        Me.SoakRateLbl.Name = "SoakRateLbl"
        Me.SoakRateLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SoakRateLbl.Size = New System.Drawing.Size(116, 17)
        Me.SoakRateLbl.TabIndex = 38
        Me.SoakRateLbl.Text = "Heating Rate (°C/min):"
        Me.SoakRateLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SoakRateLbl.Visible = False
        '
        'SoakHeaterTCLbl
        '
        Me.SoakHeaterTCLbl.BackColor = System.Drawing.SystemColors.Control
        Me.SoakHeaterTCLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.SoakHeaterTCLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoakHeaterTCLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SoakHeaterTCLbl.Location = New System.Drawing.Point(8, 36)
        Me.SoakHeaterTCLbl.Name = "SoakHeaterTCLbl"
        Me.SoakHeaterTCLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SoakHeaterTCLbl.Size = New System.Drawing.Size(104, 17)
        Me.SoakHeaterTCLbl.TabIndex = 37
        Me.SoakHeaterTCLbl.Text = "Heater Temp. (°C):"
        Me.SoakHeaterTCLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SoakTimeLbl
        '
        Me.SoakTimeLbl.BackColor = System.Drawing.SystemColors.Control
        Me.SoakTimeLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.SoakTimeLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoakTimeLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SoakTimeLbl.Location = New System.Drawing.Point(8, 56)
        Me.SoakTimeLbl.Name = "SoakTimeLbl"
        Me.SoakTimeLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SoakTimeLbl.Size = New System.Drawing.Size(104, 17)
        Me.SoakTimeLbl.TabIndex = 36
        Me.SoakTimeLbl.Text = "Time (min:sec):"
        Me.SoakTimeLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SoakPartTCLbl
        '
        Me.SoakPartTCLbl.BackColor = System.Drawing.SystemColors.Control
        Me.SoakPartTCLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.SoakPartTCLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoakPartTCLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SoakPartTCLbl.Location = New System.Drawing.Point(8, 16)
        Me.SoakPartTCLbl.Name = "SoakPartTCLbl"
        Me.SoakPartTCLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SoakPartTCLbl.Size = New System.Drawing.Size(104, 17)
        Me.SoakPartTCLbl.TabIndex = 35
        Me.SoakPartTCLbl.Text = "Part TC Target (°C):"
        Me.SoakPartTCLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(169, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(132, 17)
        Me.Label2.TabIndex = 63
        Me.Label2.Text = "Board Heater Power (%):"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PreheatFrame
        '
        Me.PreheatFrame.BackColor = System.Drawing.SystemColors.Control
        Me.PreheatFrame.Controls.Add(Me.BoardPowerHeat1Txt)
        Me.PreheatFrame.Controls.Add(Me.PreheatAirFlowFrame)
        Me.PreheatFrame.Controls.Add(Me.PreheatPartTCTxt)
        Me.PreheatFrame.Controls.Add(Me.PreheatTempTxt)
        Me.PreheatFrame.Controls.Add(Me.PreheatTimeTxt)
        Me.PreheatFrame.Controls.Add(Me.PreheatRateTxt)
        Me.PreheatFrame.Controls.Add(Me.PreheatTimeLbl)
        Me.PreheatFrame.Controls.Add(Me.PreheatHeaterTCLbl)
        Me.PreheatFrame.Controls.Add(Me.PreheatPartTCLbl)
        Me.PreheatFrame.Controls.Add(Me.PreheatRateLbl)
        Me.PreheatFrame.Controls.Add(Me.Label1)
        Me.PreheatFrame.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PreheatFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PreheatFrame.Location = New System.Drawing.Point(4, 200)
        Me.PreheatFrame.Name = "PreheatFrame"
        Me.PreheatFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PreheatFrame.Size = New System.Drawing.Size(432, 88)
        Me.PreheatFrame.TabIndex = 17
        Me.PreheatFrame.TabStop = False
        Me.PreheatFrame.Text = "Heat 1 (Preheat)"
        '
        'BoardPowerHeat1Txt
        '
        Me.BoardPowerHeat1Txt.AcceptsReturn = True
        Me.BoardPowerHeat1Txt.AutoSize = False
        Me.BoardPowerHeat1Txt.BackColor = System.Drawing.SystemColors.Window
        Me.BoardPowerHeat1Txt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.BoardPowerHeat1Txt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoardPowerHeat1Txt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BoardPowerHeat1Txt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.BoardPowerHeat1Txt.Location = New System.Drawing.Point(313, 15)
        Me.BoardPowerHeat1Txt.MaxLength = 0
        Me.BoardPowerHeat1Txt.Name = "BoardPowerHeat1Txt"
        Me.BoardPowerHeat1Txt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BoardPowerHeat1Txt.Size = New System.Drawing.Size(45, 18)
        Me.BoardPowerHeat1Txt.TabIndex = 63
        Me.BoardPowerHeat1Txt.Text = "0"
        '
        'PreheatAirFlowFrame
        '
        Me.PreheatAirFlowFrame.BackColor = System.Drawing.SystemColors.Control
        Me.PreheatAirFlowFrame.Controls.Add(Me.PreheatHighAirOpt)
        Me.PreheatAirFlowFrame.Controls.Add(Me.PreheatMedAirOpt)
        Me.PreheatAirFlowFrame.Controls.Add(Me.PreheatLowAirOpt)
        Me.PreheatAirFlowFrame.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PreheatAirFlowFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PreheatAirFlowFrame.Location = New System.Drawing.Point(300, 40)
        Me.PreheatAirFlowFrame.Name = "PreheatAirFlowFrame"
        Me.PreheatAirFlowFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PreheatAirFlowFrame.Size = New System.Drawing.Size(124, 39)
        Me.PreheatAirFlowFrame.TabIndex = 22
        Me.PreheatAirFlowFrame.TabStop = False
        Me.PreheatAirFlowFrame.Text = "Air Flow Rate"
        '
        'PreheatHighAirOpt
        '
        Me.PreheatHighAirOpt.Appearance = System.Windows.Forms.Appearance.Button
        Me.PreheatHighAirOpt.BackColor = System.Drawing.SystemColors.Control
        Me.PreheatHighAirOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.PreheatHighAirOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PreheatHighAirOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PreheatHighAirOpt.Location = New System.Drawing.Point(80, 14)
        Me.PreheatHighAirOpt.Name = "PreheatHighAirOpt"
        Me.PreheatHighAirOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PreheatHighAirOpt.Size = New System.Drawing.Size(37, 20)
        Me.PreheatHighAirOpt.TabIndex = 25
        Me.PreheatHighAirOpt.Text = "High"
        Me.PreheatHighAirOpt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PreheatMedAirOpt
        '
        Me.PreheatMedAirOpt.Appearance = System.Windows.Forms.Appearance.Button
        Me.PreheatMedAirOpt.BackColor = System.Drawing.SystemColors.Control
        Me.PreheatMedAirOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.PreheatMedAirOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PreheatMedAirOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PreheatMedAirOpt.Location = New System.Drawing.Point(44, 14)
        Me.PreheatMedAirOpt.Name = "PreheatMedAirOpt"
        Me.PreheatMedAirOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PreheatMedAirOpt.Size = New System.Drawing.Size(37, 20)
        Me.PreheatMedAirOpt.TabIndex = 24
        Me.PreheatMedAirOpt.Text = "Med"
        Me.PreheatMedAirOpt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PreheatLowAirOpt
        '
        Me.PreheatLowAirOpt.Appearance = System.Windows.Forms.Appearance.Button
        Me.PreheatLowAirOpt.BackColor = System.Drawing.Color.PaleTurquoise
        Me.PreheatLowAirOpt.Checked = True
        Me.PreheatLowAirOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.PreheatLowAirOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PreheatLowAirOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PreheatLowAirOpt.Location = New System.Drawing.Point(8, 14)
        Me.PreheatLowAirOpt.Name = "PreheatLowAirOpt"
        Me.PreheatLowAirOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PreheatLowAirOpt.Size = New System.Drawing.Size(37, 20)
        Me.PreheatLowAirOpt.TabIndex = 23
        Me.PreheatLowAirOpt.TabStop = True
        Me.PreheatLowAirOpt.Text = "Low"
        Me.PreheatLowAirOpt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PreheatPartTCTxt
        '
        Me.PreheatPartTCTxt.AcceptsReturn = True
        Me.PreheatPartTCTxt.AutoSize = False
        Me.PreheatPartTCTxt.BackColor = System.Drawing.SystemColors.Window
        Me.PreheatPartTCTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PreheatPartTCTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PreheatPartTCTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PreheatPartTCTxt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.PreheatPartTCTxt.Location = New System.Drawing.Point(112, 16)
        Me.PreheatPartTCTxt.MaxLength = 0
        Me.PreheatPartTCTxt.Name = "PreheatPartTCTxt"
        Me.PreheatPartTCTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PreheatPartTCTxt.Size = New System.Drawing.Size(45, 18)
        Me.PreheatPartTCTxt.TabIndex = 21
        Me.PreheatPartTCTxt.Text = "0"
        '
        'PreheatTempTxt
        '
        Me.PreheatTempTxt.AcceptsReturn = True
        Me.PreheatTempTxt.AutoSize = False
        Me.PreheatTempTxt.BackColor = System.Drawing.SystemColors.Window
        Me.PreheatTempTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PreheatTempTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PreheatTempTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PreheatTempTxt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.PreheatTempTxt.Location = New System.Drawing.Point(112, 36)
        Me.PreheatTempTxt.MaxLength = 0
        Me.PreheatTempTxt.Name = "PreheatTempTxt"
        Me.PreheatTempTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PreheatTempTxt.Size = New System.Drawing.Size(45, 18)
        Me.PreheatTempTxt.TabIndex = 20
        Me.PreheatTempTxt.Text = "0"
        '
        'PreheatTimeTxt
        '
        Me.PreheatTimeTxt.AcceptsReturn = True
        Me.PreheatTimeTxt.AutoSize = False
        Me.PreheatTimeTxt.BackColor = System.Drawing.SystemColors.Window
        Me.PreheatTimeTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PreheatTimeTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PreheatTimeTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PreheatTimeTxt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.PreheatTimeTxt.Location = New System.Drawing.Point(112, 56)
        Me.PreheatTimeTxt.MaxLength = 0
        Me.PreheatTimeTxt.Name = "PreheatTimeTxt"
        Me.PreheatTimeTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PreheatTimeTxt.Size = New System.Drawing.Size(45, 18)
        Me.PreheatTimeTxt.TabIndex = 19
        Me.PreheatTimeTxt.Text = "0"
        '
        'PreheatRateTxt
        '
        Me.PreheatRateTxt.AcceptsReturn = True
        Me.PreheatRateTxt.AutoSize = False
        Me.PreheatRateTxt.BackColor = System.Drawing.SystemColors.Window
        Me.PreheatRateTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PreheatRateTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PreheatRateTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PreheatRateTxt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.PreheatRateTxt.Location = New System.Drawing.Point(220, 56)
        Me.PreheatRateTxt.MaxLength = 0
        Me.PreheatRateTxt.Name = "PreheatRateTxt"
        Me.PreheatRateTxt.ReadOnly = True
        Me.PreheatRateTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PreheatRateTxt.Size = New System.Drawing.Size(45, 18)
        Me.PreheatRateTxt.TabIndex = 18
        Me.PreheatRateTxt.Text = "0"
        Me.PreheatRateTxt.Visible = False
        '
        'PreheatTimeLbl
        '
        Me.PreheatTimeLbl.BackColor = System.Drawing.SystemColors.Control
        Me.PreheatTimeLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.PreheatTimeLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PreheatTimeLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PreheatTimeLbl.Location = New System.Drawing.Point(8, 56)
        Me.PreheatTimeLbl.Name = "PreheatTimeLbl"
        Me.PreheatTimeLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PreheatTimeLbl.Size = New System.Drawing.Size(104, 17)
        Me.PreheatTimeLbl.TabIndex = 62
        Me.PreheatTimeLbl.Text = "Time (min:sec):"
        Me.PreheatTimeLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PreheatHeaterTCLbl
        '
        Me.PreheatHeaterTCLbl.BackColor = System.Drawing.SystemColors.Control
        Me.PreheatHeaterTCLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.PreheatHeaterTCLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PreheatHeaterTCLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PreheatHeaterTCLbl.Location = New System.Drawing.Point(8, 36)
        Me.PreheatHeaterTCLbl.Name = "PreheatHeaterTCLbl"
        Me.PreheatHeaterTCLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PreheatHeaterTCLbl.Size = New System.Drawing.Size(104, 17)
        Me.PreheatHeaterTCLbl.TabIndex = 61
        Me.PreheatHeaterTCLbl.Text = "Heater Temp. (°C):"
        Me.PreheatHeaterTCLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PreheatPartTCLbl
        '
        Me.PreheatPartTCLbl.BackColor = System.Drawing.SystemColors.Control
        Me.PreheatPartTCLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.PreheatPartTCLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PreheatPartTCLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PreheatPartTCLbl.Location = New System.Drawing.Point(8, 16)
        Me.PreheatPartTCLbl.Name = "PreheatPartTCLbl"
        Me.PreheatPartTCLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PreheatPartTCLbl.Size = New System.Drawing.Size(104, 17)
        Me.PreheatPartTCLbl.TabIndex = 60
        Me.PreheatPartTCLbl.Text = "Part TC Target (°C):"
        Me.PreheatPartTCLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PreheatRateLbl
        '
        Me.PreheatRateLbl.BackColor = System.Drawing.SystemColors.Control
        Me.PreheatRateLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.PreheatRateLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PreheatRateLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PreheatRateLbl.Location = New System.Drawing.Point(172, 56)
        Me.PreheatRateLbl.Name = "PreheatRateLbl"
        Me.PreheatRateLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PreheatRateLbl.Size = New System.Drawing.Size(116, 17)
        Me.PreheatRateLbl.TabIndex = 59
        Me.PreheatRateLbl.Text = "Heating Rate (°C/min):"
        Me.PreheatRateLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PreheatRateLbl.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(169, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(132, 17)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Board Heater Power (%):"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BoardHeatFrame
        '
        Me.BoardHeatFrame.BackColor = System.Drawing.SystemColors.Control
        Me.BoardHeatFrame.Controls.Add(Me.chkAlwaysUseBoardTC)
        Me.BoardHeatFrame.Controls.Add(Me.gbZones)
        Me.BoardHeatFrame.Controls.Add(Me.BoardPreheatTimeTxt)
        Me.BoardHeatFrame.Controls.Add(Me.Label4)
        Me.BoardHeatFrame.Controls.Add(Me.BoardTempTxt)
        Me.BoardHeatFrame.Controls.Add(Me.PreheatStartTempTxt)
        Me.BoardHeatFrame.Controls.Add(Me.BoardTempLbl)
        Me.BoardHeatFrame.Controls.Add(Me.StartPreheatLbl)
        Me.BoardHeatFrame.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoardHeatFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BoardHeatFrame.Location = New System.Drawing.Point(4, 120)
        Me.BoardHeatFrame.Name = "BoardHeatFrame"
        Me.BoardHeatFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BoardHeatFrame.Size = New System.Drawing.Size(432, 80)
        Me.BoardHeatFrame.TabIndex = 7
        Me.BoardHeatFrame.TabStop = False
        Me.BoardHeatFrame.Text = "Board Heater"
        '
        'chkAlwaysUseBoardTC
        '
        Me.chkAlwaysUseBoardTC.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkAlwaysUseBoardTC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAlwaysUseBoardTC.Location = New System.Drawing.Point(12, 28)
        Me.chkAlwaysUseBoardTC.Name = "chkAlwaysUseBoardTC"
        Me.chkAlwaysUseBoardTC.Size = New System.Drawing.Size(108, 28)
        Me.chkAlwaysUseBoardTC.TabIndex = 66
        Me.chkAlwaysUseBoardTC.Text = "Always Monitor Board TC"
        Me.chkAlwaysUseBoardTC.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'gbZones
        '
        Me.gbZones.Controls.Add(Me.BoardHeater3Chk)
        Me.gbZones.Controls.Add(Me.BoardHeater1Chk)
        Me.gbZones.Controls.Add(Me.BoardHeater2Chk)
        Me.gbZones.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbZones.Location = New System.Drawing.Point(144, 11)
        Me.gbZones.Name = "gbZones"
        Me.gbZones.Size = New System.Drawing.Size(80, 64)
        Me.gbZones.TabIndex = 65
        Me.gbZones.TabStop = False
        Me.gbZones.Text = "Zones"
        '
        'BoardHeater3Chk
        '
        Me.BoardHeater3Chk.Appearance = System.Windows.Forms.Appearance.Button
        Me.BoardHeater3Chk.BackColor = System.Drawing.SystemColors.Control
        Me.BoardHeater3Chk.Cursor = System.Windows.Forms.Cursors.Default
        Me.BoardHeater3Chk.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BoardHeater3Chk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BoardHeater3Chk.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BoardHeater3Chk.Location = New System.Drawing.Point(12, 20)
        Me.BoardHeater3Chk.Name = "BoardHeater3Chk"
        Me.BoardHeater3Chk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BoardHeater3Chk.Size = New System.Drawing.Size(56, 24)
        Me.BoardHeater3Chk.TabIndex = 15
        Me.BoardHeater3Chk.Text = "3"
        Me.BoardHeater3Chk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BoardHeater1Chk
        '
        Me.BoardHeater1Chk.Appearance = System.Windows.Forms.Appearance.Button
        Me.BoardHeater1Chk.BackColor = System.Drawing.Color.Orange
        Me.BoardHeater1Chk.Checked = True
        Me.BoardHeater1Chk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.BoardHeater1Chk.Cursor = System.Windows.Forms.Cursors.Default
        Me.BoardHeater1Chk.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoardHeater1Chk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BoardHeater1Chk.Location = New System.Drawing.Point(12, 15)
        Me.BoardHeater1Chk.Name = "BoardHeater1Chk"
        Me.BoardHeater1Chk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BoardHeater1Chk.Size = New System.Drawing.Size(28, 40)
        Me.BoardHeater1Chk.TabIndex = 11
        Me.BoardHeater1Chk.Text = "1"
        Me.BoardHeater1Chk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BoardHeater2Chk
        '
        Me.BoardHeater2Chk.Appearance = System.Windows.Forms.Appearance.Button
        Me.BoardHeater2Chk.BackColor = System.Drawing.SystemColors.Control
        Me.BoardHeater2Chk.Cursor = System.Windows.Forms.Cursors.Default
        Me.BoardHeater2Chk.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoardHeater2Chk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BoardHeater2Chk.Location = New System.Drawing.Point(40, 15)
        Me.BoardHeater2Chk.Name = "BoardHeater2Chk"
        Me.BoardHeater2Chk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BoardHeater2Chk.Size = New System.Drawing.Size(28, 40)
        Me.BoardHeater2Chk.TabIndex = 10
        Me.BoardHeater2Chk.Text = "2"
        Me.BoardHeater2Chk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BoardPreheatTimeTxt
        '
        Me.BoardPreheatTimeTxt.AcceptsReturn = True
        Me.BoardPreheatTimeTxt.AutoSize = False
        Me.BoardPreheatTimeTxt.BackColor = System.Drawing.SystemColors.Window
        Me.BoardPreheatTimeTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.BoardPreheatTimeTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoardPreheatTimeTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BoardPreheatTimeTxt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.BoardPreheatTimeTxt.Location = New System.Drawing.Point(376, 57)
        Me.BoardPreheatTimeTxt.MaxLength = 0
        Me.BoardPreheatTimeTxt.Name = "BoardPreheatTimeTxt"
        Me.BoardPreheatTimeTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BoardPreheatTimeTxt.Size = New System.Drawing.Size(45, 18)
        Me.BoardPreheatTimeTxt.TabIndex = 63
        Me.BoardPreheatTimeTxt.Text = "0"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(272, 57)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(104, 17)
        Me.Label4.TabIndex = 64
        Me.Label4.Text = "Time (min:sec):"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BoardTempTxt
        '
        Me.BoardTempTxt.AcceptsReturn = True
        Me.BoardTempTxt.AutoSize = False
        Me.BoardTempTxt.BackColor = System.Drawing.SystemColors.Window
        Me.BoardTempTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.BoardTempTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoardTempTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BoardTempTxt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.BoardTempTxt.Location = New System.Drawing.Point(376, 10)
        Me.BoardTempTxt.MaxLength = 0
        Me.BoardTempTxt.Name = "BoardTempTxt"
        Me.BoardTempTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BoardTempTxt.Size = New System.Drawing.Size(45, 18)
        Me.BoardTempTxt.TabIndex = 9
        Me.BoardTempTxt.Text = "0"
        '
        'PreheatStartTempTxt
        '
        Me.PreheatStartTempTxt.AcceptsReturn = True
        Me.PreheatStartTempTxt.AutoSize = False
        Me.PreheatStartTempTxt.BackColor = System.Drawing.SystemColors.Window
        Me.PreheatStartTempTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PreheatStartTempTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PreheatStartTempTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PreheatStartTempTxt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.PreheatStartTempTxt.Location = New System.Drawing.Point(376, 33)
        Me.PreheatStartTempTxt.MaxLength = 0
        Me.PreheatStartTempTxt.Name = "PreheatStartTempTxt"
        Me.PreheatStartTempTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PreheatStartTempTxt.Size = New System.Drawing.Size(45, 18)
        Me.PreheatStartTempTxt.TabIndex = 8
        Me.PreheatStartTempTxt.Text = "0"
        '
        'BoardTempLbl
        '
        Me.BoardTempLbl.BackColor = System.Drawing.SystemColors.Control
        Me.BoardTempLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.BoardTempLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoardTempLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BoardTempLbl.Location = New System.Drawing.Point(244, 11)
        Me.BoardTempLbl.Name = "BoardTempLbl"
        Me.BoardTempLbl.Size = New System.Drawing.Size(132, 17)
        Me.BoardTempLbl.TabIndex = 16
        Me.BoardTempLbl.Text = "Board Heater Power (%):"
        Me.BoardTempLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'StartPreheatLbl
        '
        Me.StartPreheatLbl.BackColor = System.Drawing.SystemColors.Control
        Me.StartPreheatLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.StartPreheatLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartPreheatLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StartPreheatLbl.Location = New System.Drawing.Point(260, 33)
        Me.StartPreheatLbl.Name = "StartPreheatLbl"
        Me.StartPreheatLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPreheatLbl.Size = New System.Drawing.Size(116, 17)
        Me.StartPreheatLbl.TabIndex = 15
        Me.StartPreheatLbl.Text = "Start Preheat at (°C):"
        Me.StartPreheatLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ProfDescTxt
        '
        Me.ProfDescTxt.AcceptsReturn = True
        Me.ProfDescTxt.AutoSize = False
        Me.ProfDescTxt.BackColor = System.Drawing.SystemColors.Window
        Me.ProfDescTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ProfDescTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProfDescTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ProfDescTxt.Location = New System.Drawing.Point(92, 36)
        Me.ProfDescTxt.MaxLength = 0
        Me.ProfDescTxt.Multiline = True
        Me.ProfDescTxt.Name = "ProfDescTxt"
        Me.ProfDescTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ProfDescTxt.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ProfDescTxt.Size = New System.Drawing.Size(340, 36)
        Me.ProfDescTxt.TabIndex = 3
        Me.ProfDescTxt.Text = ""
        '
        'ProfDescLbl
        '
        Me.ProfDescLbl.BackColor = System.Drawing.SystemColors.Control
        Me.ProfDescLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ProfDescLbl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProfDescLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ProfDescLbl.Location = New System.Drawing.Point(4, 36)
        Me.ProfDescLbl.Name = "ProfDescLbl"
        Me.ProfDescLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ProfDescLbl.Size = New System.Drawing.Size(84, 17)
        Me.ProfDescLbl.TabIndex = 1
        Me.ProfDescLbl.Text = "Description:"
        Me.ProfDescLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ProfNameLbl
        '
        Me.ProfNameLbl.BackColor = System.Drawing.SystemColors.Control
        Me.ProfNameLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ProfNameLbl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProfNameLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ProfNameLbl.Location = New System.Drawing.Point(4, 11)
        Me.ProfNameLbl.Name = "ProfNameLbl"
        Me.ProfNameLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ProfNameLbl.Size = New System.Drawing.Size(84, 17)
        Me.ProfNameLbl.TabIndex = 0
        Me.ProfNameLbl.Text = "File Name:"
        Me.ProfNameLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuEdit, Me.mnuHelp})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFileNew, Me.mnuFileOpen, Me.mnuFileBar1, Me.mnuFileSave, Me.mnuFileSaveAs, Me.mnuFileBar3, Me.mnuFilePrintSetup, Me.mnuFilePrint, Me.mnuFileBar4, Me.mnuFileExit})
        Me.mnuFile.Text = "&File"
        '
        'mnuFileNew
        '
        Me.mnuFileNew.Index = 0
        Me.mnuFileNew.Shortcut = System.Windows.Forms.Shortcut.CtrlN
        Me.mnuFileNew.Text = "&New"
        '
        'mnuFileOpen
        '
        Me.mnuFileOpen.Index = 1
        Me.mnuFileOpen.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Me.mnuFileOpen.Text = "&Open"
        '
        'mnuFileBar1
        '
        Me.mnuFileBar1.Index = 2
        Me.mnuFileBar1.Text = "-"
        '
        'mnuFileSave
        '
        Me.mnuFileSave.Index = 3
        Me.mnuFileSave.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.mnuFileSave.Text = "&Save"
        '
        'mnuFileSaveAs
        '
        Me.mnuFileSaveAs.Index = 4
        Me.mnuFileSaveAs.Text = "Save &As..."
        '
        'mnuFileBar3
        '
        Me.mnuFileBar3.Index = 5
        Me.mnuFileBar3.Text = "-"
        Me.mnuFileBar3.Visible = False
        '
        'mnuFilePrintSetup
        '
        Me.mnuFilePrintSetup.Index = 6
        Me.mnuFilePrintSetup.Text = "Print Set&up..."
        Me.mnuFilePrintSetup.Visible = False
        '
        'mnuFilePrint
        '
        Me.mnuFilePrint.Index = 7
        Me.mnuFilePrint.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.mnuFilePrint.Text = "&Print..."
        Me.mnuFilePrint.Visible = False
        '
        'mnuFileBar4
        '
        Me.mnuFileBar4.Index = 8
        Me.mnuFileBar4.Text = "-"
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Index = 9
        Me.mnuFileExit.Text = "&Close"
        '
        'mnuEdit
        '
        Me.mnuEdit.Index = 1
        Me.mnuEdit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEditCut, Me.mnuEditCopy, Me.mnuEditPaste})
        Me.mnuEdit.Text = "&Edit"
        Me.mnuEdit.Visible = False
        '
        'mnuEditCut
        '
        Me.mnuEditCut.Index = 0
        Me.mnuEditCut.Shortcut = System.Windows.Forms.Shortcut.CtrlX
        Me.mnuEditCut.Text = "Cu&t"
        '
        'mnuEditCopy
        '
        Me.mnuEditCopy.Index = 1
        Me.mnuEditCopy.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        Me.mnuEditCopy.Text = "&Copy"
        '
        'mnuEditPaste
        '
        Me.mnuEditPaste.Index = 2
        Me.mnuEditPaste.Shortcut = System.Windows.Forms.Shortcut.CtrlV
        Me.mnuEditPaste.Text = "&Paste"
        '
        'mnuHelp
        '
        Me.mnuHelp.Index = 2
        Me.mnuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHelpContents, Me.mnuHelpSearch, Me.mnuHelpBar1, Me.mnuHelpAbout})
        Me.mnuHelp.Text = "&Help"
        Me.mnuHelp.Visible = False
        '
        'mnuHelpContents
        '
        Me.mnuHelpContents.Index = 0
        Me.mnuHelpContents.Text = "&Contents"
        '
        'mnuHelpSearch
        '
        Me.mnuHelpSearch.Index = 1
        Me.mnuHelpSearch.Text = "&Search For Help On..."
        '
        'mnuHelpBar1
        '
        Me.mnuHelpBar1.Index = 2
        Me.mnuHelpBar1.Text = "-"
        '
        'mnuHelpAbout
        '
        Me.mnuHelpAbout.Index = 3
        Me.mnuHelpAbout.Text = "&About"
        '
        'ZMoveGroupBox
        '
        Me.ZMoveGroupBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ZMoveGroupBox.Controls.Add(Me.NestPlaceGoToCmd)
        Me.ZMoveGroupBox.Controls.Add(Me.NestPlaceSetCmd)
        Me.ZMoveGroupBox.Controls.Add(Me.NestPlaceLbl)
        Me.ZMoveGroupBox.Controls.Add(Me.NestplaceTxt)
        Me.ZMoveGroupBox.Controls.Add(Me.BoardPlaceGoToCmd)
        Me.ZMoveGroupBox.Controls.Add(Me.BoardPlaceSetCmd)
        Me.ZMoveGroupBox.Controls.Add(Me.BoardPosGoToCmd)
        Me.ZMoveGroupBox.Controls.Add(Me.BoardPosSetCmd)
        Me.ZMoveGroupBox.Controls.Add(Me.ReflowGoToCmd)
        Me.ZMoveGroupBox.Controls.Add(Me.ReflowSetCmd)
        Me.ZMoveGroupBox.Controls.Add(Me.SoakGoToCmd)
        Me.ZMoveGroupBox.Controls.Add(Me.SoakSetCmd)
        Me.ZMoveGroupBox.Controls.Add(Me.PreheatGoToCmd)
        Me.ZMoveGroupBox.Controls.Add(Me.PreheatSetCmd)
        Me.ZMoveGroupBox.Controls.Add(Me.NestGoToCmd)
        Me.ZMoveGroupBox.Controls.Add(Me.NestSetCmd)
        Me.ZMoveGroupBox.Controls.Add(Me.FocusGoToCmd)
        Me.ZMoveGroupBox.Controls.Add(Me.FocusSetCmd)
        Me.ZMoveGroupBox.Controls.Add(Me.BoardPlaceLbl)
        Me.ZMoveGroupBox.Controls.Add(Me.BoardPlaceTxt)
        Me.ZMoveGroupBox.Controls.Add(Me.BoardPosLbl)
        Me.ZMoveGroupBox.Controls.Add(Me.BoardPosTxt)
        Me.ZMoveGroupBox.Controls.Add(Me.ReflowPosLbl)
        Me.ZMoveGroupBox.Controls.Add(Me.ReflowPosTxt)
        Me.ZMoveGroupBox.Controls.Add(Me.SoakPosLbl)
        Me.ZMoveGroupBox.Controls.Add(Me.SoakPosTxt)
        Me.ZMoveGroupBox.Controls.Add(Me.PreheatPosLbl)
        Me.ZMoveGroupBox.Controls.Add(Me.PreheatPosTxt)
        Me.ZMoveGroupBox.Controls.Add(Me.NestPosLbl)
        Me.ZMoveGroupBox.Controls.Add(Me.NestPosTxt)
        Me.ZMoveGroupBox.Controls.Add(Me.FocusPosLbl)
        Me.ZMoveGroupBox.Controls.Add(Me.FocusPosTxt)
        Me.ZMoveGroupBox.Controls.Add(Me.CurZPosLbl)
        Me.ZMoveGroupBox.Controls.Add(Me.CurZPosTxt)
        Me.ZMoveGroupBox.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZMoveGroupBox.Location = New System.Drawing.Point(440, 260)
        Me.ZMoveGroupBox.Name = "ZMoveGroupBox"
        Me.ZMoveGroupBox.Size = New System.Drawing.Size(348, 280)
        Me.ZMoveGroupBox.TabIndex = 55
        Me.ZMoveGroupBox.TabStop = False
        Me.ZMoveGroupBox.Text = "Z Move Table"
        '
        'NestPlaceGoToCmd
        '
        Me.NestPlaceGoToCmd.BackColor = System.Drawing.SystemColors.Control
        Me.NestPlaceGoToCmd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NestPlaceGoToCmd.Location = New System.Drawing.Point(272, 100)
        Me.NestPlaceGoToCmd.Name = "NestPlaceGoToCmd"
        Me.NestPlaceGoToCmd.Size = New System.Drawing.Size(68, 20)
        Me.NestPlaceGoToCmd.TabIndex = 37
        Me.NestPlaceGoToCmd.Text = "Move To"
        '
        'NestPlaceSetCmd
        '
        Me.NestPlaceSetCmd.BackColor = System.Drawing.SystemColors.Control
        Me.NestPlaceSetCmd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NestPlaceSetCmd.Location = New System.Drawing.Point(192, 100)
        Me.NestPlaceSetCmd.Name = "NestPlaceSetCmd"
        Me.NestPlaceSetCmd.Size = New System.Drawing.Size(68, 20)
        Me.NestPlaceSetCmd.TabIndex = 36
        Me.NestPlaceSetCmd.Text = "Set"
        '
        'NestPlaceLbl
        '
        Me.NestPlaceLbl.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.NestPlaceLbl.AutoSize = True
        Me.NestPlaceLbl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NestPlaceLbl.Location = New System.Drawing.Point(58, 102)
        Me.NestPlaceLbl.Name = "NestPlaceLbl"
        Me.NestPlaceLbl.Size = New System.Drawing.Size(62, 16)
        Me.NestPlaceLbl.TabIndex = 35
        Me.NestPlaceLbl.Text = "Nest Place:"
        Me.NestPlaceLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NestplaceTxt
        '
        Me.NestplaceTxt.AutoSize = False
        Me.NestplaceTxt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NestplaceTxt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NestplaceTxt.Location = New System.Drawing.Point(128, 100)
        Me.NestplaceTxt.Name = "NestplaceTxt"
        Me.NestplaceTxt.Size = New System.Drawing.Size(52, 20)
        Me.NestplaceTxt.TabIndex = 34
        Me.NestplaceTxt.Text = "0"
        '
        'BoardPlaceGoToCmd
        '
        Me.BoardPlaceGoToCmd.BackColor = System.Drawing.SystemColors.Control
        Me.BoardPlaceGoToCmd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoardPlaceGoToCmd.Location = New System.Drawing.Point(272, 245)
        Me.BoardPlaceGoToCmd.Name = "BoardPlaceGoToCmd"
        Me.BoardPlaceGoToCmd.Size = New System.Drawing.Size(68, 20)
        Me.BoardPlaceGoToCmd.TabIndex = 29
        Me.BoardPlaceGoToCmd.Text = "Move To"
        '
        'BoardPlaceSetCmd
        '
        Me.BoardPlaceSetCmd.BackColor = System.Drawing.SystemColors.Control
        Me.BoardPlaceSetCmd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoardPlaceSetCmd.Location = New System.Drawing.Point(192, 245)
        Me.BoardPlaceSetCmd.Name = "BoardPlaceSetCmd"
        Me.BoardPlaceSetCmd.Size = New System.Drawing.Size(68, 20)
        Me.BoardPlaceSetCmd.TabIndex = 28
        Me.BoardPlaceSetCmd.Text = "Set"
        '
        'BoardPosGoToCmd
        '
        Me.BoardPosGoToCmd.BackColor = System.Drawing.SystemColors.Control
        Me.BoardPosGoToCmd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoardPosGoToCmd.Location = New System.Drawing.Point(272, 216)
        Me.BoardPosGoToCmd.Name = "BoardPosGoToCmd"
        Me.BoardPosGoToCmd.Size = New System.Drawing.Size(68, 20)
        Me.BoardPosGoToCmd.TabIndex = 27
        Me.BoardPosGoToCmd.Text = "Move To"
        '
        'BoardPosSetCmd
        '
        Me.BoardPosSetCmd.BackColor = System.Drawing.SystemColors.Control
        Me.BoardPosSetCmd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoardPosSetCmd.Location = New System.Drawing.Point(192, 216)
        Me.BoardPosSetCmd.Name = "BoardPosSetCmd"
        Me.BoardPosSetCmd.Size = New System.Drawing.Size(68, 20)
        Me.BoardPosSetCmd.TabIndex = 26
        Me.BoardPosSetCmd.Text = "Set"
        '
        'ReflowGoToCmd
        '
        Me.ReflowGoToCmd.BackColor = System.Drawing.SystemColors.Control
        Me.ReflowGoToCmd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReflowGoToCmd.Location = New System.Drawing.Point(272, 187)
        Me.ReflowGoToCmd.Name = "ReflowGoToCmd"
        Me.ReflowGoToCmd.Size = New System.Drawing.Size(68, 20)
        Me.ReflowGoToCmd.TabIndex = 25
        Me.ReflowGoToCmd.Text = "Move To"
        '
        'ReflowSetCmd
        '
        Me.ReflowSetCmd.BackColor = System.Drawing.SystemColors.Control
        Me.ReflowSetCmd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReflowSetCmd.Location = New System.Drawing.Point(192, 187)
        Me.ReflowSetCmd.Name = "ReflowSetCmd"
        Me.ReflowSetCmd.Size = New System.Drawing.Size(68, 20)
        Me.ReflowSetCmd.TabIndex = 24
        Me.ReflowSetCmd.Text = "Set"
        '
        'SoakGoToCmd
        '
        Me.SoakGoToCmd.BackColor = System.Drawing.SystemColors.Control
        Me.SoakGoToCmd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoakGoToCmd.Location = New System.Drawing.Point(272, 158)
        Me.SoakGoToCmd.Name = "SoakGoToCmd"
        Me.SoakGoToCmd.Size = New System.Drawing.Size(68, 20)
        Me.SoakGoToCmd.TabIndex = 23
        Me.SoakGoToCmd.Text = "Move To"
        '
        'SoakSetCmd
        '
        Me.SoakSetCmd.BackColor = System.Drawing.SystemColors.Control
        Me.SoakSetCmd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoakSetCmd.Location = New System.Drawing.Point(192, 158)
        Me.SoakSetCmd.Name = "SoakSetCmd"
        Me.SoakSetCmd.Size = New System.Drawing.Size(68, 20)
        Me.SoakSetCmd.TabIndex = 22
        Me.SoakSetCmd.Text = "Set"
        '
        'PreheatGoToCmd
        '
        Me.PreheatGoToCmd.BackColor = System.Drawing.SystemColors.Control
        Me.PreheatGoToCmd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PreheatGoToCmd.Location = New System.Drawing.Point(272, 129)
        Me.PreheatGoToCmd.Name = "PreheatGoToCmd"
        Me.PreheatGoToCmd.Size = New System.Drawing.Size(68, 20)
        Me.PreheatGoToCmd.TabIndex = 21
        Me.PreheatGoToCmd.Text = "Move To"
        '
        'PreheatSetCmd
        '
        Me.PreheatSetCmd.BackColor = System.Drawing.SystemColors.Control
        Me.PreheatSetCmd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PreheatSetCmd.Location = New System.Drawing.Point(192, 129)
        Me.PreheatSetCmd.Name = "PreheatSetCmd"
        Me.PreheatSetCmd.Size = New System.Drawing.Size(68, 20)
        Me.PreheatSetCmd.TabIndex = 20
        Me.PreheatSetCmd.Text = "Set"
        '
        'NestGoToCmd
        '
        Me.NestGoToCmd.BackColor = System.Drawing.SystemColors.Control
        Me.NestGoToCmd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NestGoToCmd.Location = New System.Drawing.Point(272, 71)
        Me.NestGoToCmd.Name = "NestGoToCmd"
        Me.NestGoToCmd.Size = New System.Drawing.Size(68, 20)
        Me.NestGoToCmd.TabIndex = 19
        Me.NestGoToCmd.Text = "Move To"
        '
        'NestSetCmd
        '
        Me.NestSetCmd.BackColor = System.Drawing.SystemColors.Control
        Me.NestSetCmd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NestSetCmd.Location = New System.Drawing.Point(192, 71)
        Me.NestSetCmd.Name = "NestSetCmd"
        Me.NestSetCmd.Size = New System.Drawing.Size(68, 20)
        Me.NestSetCmd.TabIndex = 18
        Me.NestSetCmd.Text = "Set"
        '
        'FocusGoToCmd
        '
        Me.FocusGoToCmd.BackColor = System.Drawing.SystemColors.Control
        Me.FocusGoToCmd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FocusGoToCmd.Location = New System.Drawing.Point(272, 42)
        Me.FocusGoToCmd.Name = "FocusGoToCmd"
        Me.FocusGoToCmd.Size = New System.Drawing.Size(68, 20)
        Me.FocusGoToCmd.TabIndex = 17
        Me.FocusGoToCmd.Text = "Move To"
        '
        'FocusSetCmd
        '
        Me.FocusSetCmd.BackColor = System.Drawing.SystemColors.Control
        Me.FocusSetCmd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FocusSetCmd.Location = New System.Drawing.Point(192, 42)
        Me.FocusSetCmd.Name = "FocusSetCmd"
        Me.FocusSetCmd.Size = New System.Drawing.Size(68, 20)
        Me.FocusSetCmd.TabIndex = 16
        Me.FocusSetCmd.Text = "Set"
        '
        'BoardPlaceLbl
        '
        Me.BoardPlaceLbl.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BoardPlaceLbl.AutoSize = True
        Me.BoardPlaceLbl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoardPlaceLbl.Location = New System.Drawing.Point(51, 247)
        Me.BoardPlaceLbl.Name = "BoardPlaceLbl"
        Me.BoardPlaceLbl.Size = New System.Drawing.Size(69, 16)
        Me.BoardPlaceLbl.TabIndex = 15
        Me.BoardPlaceLbl.Text = "Board Place:"
        Me.BoardPlaceLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BoardPlaceTxt
        '
        Me.BoardPlaceTxt.AutoSize = False
        Me.BoardPlaceTxt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoardPlaceTxt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.BoardPlaceTxt.Location = New System.Drawing.Point(128, 245)
        Me.BoardPlaceTxt.Name = "BoardPlaceTxt"
        Me.BoardPlaceTxt.Size = New System.Drawing.Size(52, 20)
        Me.BoardPlaceTxt.TabIndex = 14
        Me.BoardPlaceTxt.Text = "0"
        '
        'BoardPosLbl
        '
        Me.BoardPosLbl.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BoardPosLbl.AutoSize = True
        Me.BoardPosLbl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoardPosLbl.Location = New System.Drawing.Point(28, 218)
        Me.BoardPosLbl.Name = "BoardPosLbl"
        Me.BoardPosLbl.Size = New System.Drawing.Size(92, 16)
        Me.BoardPosLbl.TabIndex = 13
        Me.BoardPosLbl.Text = "Board Clearance:"
        Me.BoardPosLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BoardPosTxt
        '
        Me.BoardPosTxt.AutoSize = False
        Me.BoardPosTxt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoardPosTxt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.BoardPosTxt.Location = New System.Drawing.Point(128, 216)
        Me.BoardPosTxt.Name = "BoardPosTxt"
        Me.BoardPosTxt.Size = New System.Drawing.Size(52, 20)
        Me.BoardPosTxt.TabIndex = 12
        Me.BoardPosTxt.Text = "0"
        '
        'ReflowPosLbl
        '
        Me.ReflowPosLbl.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.ReflowPosLbl.AutoSize = True
        Me.ReflowPosLbl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReflowPosLbl.Location = New System.Drawing.Point(78, 189)
        Me.ReflowPosLbl.Name = "ReflowPosLbl"
        Me.ReflowPosLbl.Size = New System.Drawing.Size(42, 16)
        Me.ReflowPosLbl.TabIndex = 11
        Me.ReflowPosLbl.Text = "Reflow:"
        Me.ReflowPosLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ReflowPosTxt
        '
        Me.ReflowPosTxt.AutoSize = False
        Me.ReflowPosTxt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReflowPosTxt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.ReflowPosTxt.Location = New System.Drawing.Point(128, 187)
        Me.ReflowPosTxt.Name = "ReflowPosTxt"
        Me.ReflowPosTxt.Size = New System.Drawing.Size(52, 20)
        Me.ReflowPosTxt.TabIndex = 10
        Me.ReflowPosTxt.Text = "0"
        '
        'SoakPosLbl
        '
        Me.SoakPosLbl.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.SoakPosLbl.AutoSize = True
        Me.SoakPosLbl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoakPosLbl.Location = New System.Drawing.Point(87, 160)
        Me.SoakPosLbl.Name = "SoakPosLbl"
        Me.SoakPosLbl.Size = New System.Drawing.Size(33, 16)
        Me.SoakPosLbl.TabIndex = 9
        Me.SoakPosLbl.Text = "Soak:"
        Me.SoakPosLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SoakPosTxt
        '
        Me.SoakPosTxt.AutoSize = False
        Me.SoakPosTxt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoakPosTxt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.SoakPosTxt.Location = New System.Drawing.Point(128, 158)
        Me.SoakPosTxt.Name = "SoakPosTxt"
        Me.SoakPosTxt.Size = New System.Drawing.Size(52, 20)
        Me.SoakPosTxt.TabIndex = 8
        Me.SoakPosTxt.Text = "0"
        '
        'PreheatPosLbl
        '
        Me.PreheatPosLbl.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.PreheatPosLbl.AutoSize = True
        Me.PreheatPosLbl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PreheatPosLbl.Location = New System.Drawing.Point(73, 131)
        Me.PreheatPosLbl.Name = "PreheatPosLbl"
        Me.PreheatPosLbl.Size = New System.Drawing.Size(47, 16)
        Me.PreheatPosLbl.TabIndex = 7
        Me.PreheatPosLbl.Text = "Preheat:"
        Me.PreheatPosLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PreheatPosTxt
        '
        Me.PreheatPosTxt.AutoSize = False
        Me.PreheatPosTxt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PreheatPosTxt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.PreheatPosTxt.Location = New System.Drawing.Point(128, 129)
        Me.PreheatPosTxt.Name = "PreheatPosTxt"
        Me.PreheatPosTxt.Size = New System.Drawing.Size(52, 20)
        Me.PreheatPosTxt.TabIndex = 6
        Me.PreheatPosTxt.Text = "0"
        '
        'NestPosLbl
        '
        Me.NestPosLbl.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.NestPosLbl.AutoSize = True
        Me.NestPosLbl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NestPosLbl.Location = New System.Drawing.Point(35, 73)
        Me.NestPosLbl.Name = "NestPosLbl"
        Me.NestPosLbl.Size = New System.Drawing.Size(85, 16)
        Me.NestPosLbl.TabIndex = 5
        Me.NestPosLbl.Text = "Nest Clearance:"
        Me.NestPosLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NestPosTxt
        '
        Me.NestPosTxt.AutoSize = False
        Me.NestPosTxt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NestPosTxt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NestPosTxt.Location = New System.Drawing.Point(128, 71)
        Me.NestPosTxt.Name = "NestPosTxt"
        Me.NestPosTxt.Size = New System.Drawing.Size(52, 20)
        Me.NestPosTxt.TabIndex = 4
        Me.NestPosTxt.Text = "0"
        '
        'FocusPosLbl
        '
        Me.FocusPosLbl.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.FocusPosLbl.AutoSize = True
        Me.FocusPosLbl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FocusPosLbl.Location = New System.Drawing.Point(82, 44)
        Me.FocusPosLbl.Name = "FocusPosLbl"
        Me.FocusPosLbl.Size = New System.Drawing.Size(38, 16)
        Me.FocusPosLbl.TabIndex = 3
        Me.FocusPosLbl.Text = "Focus:"
        Me.FocusPosLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FocusPosTxt
        '
        Me.FocusPosTxt.AutoSize = False
        Me.FocusPosTxt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FocusPosTxt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.FocusPosTxt.Location = New System.Drawing.Point(128, 42)
        Me.FocusPosTxt.Name = "FocusPosTxt"
        Me.FocusPosTxt.Size = New System.Drawing.Size(52, 20)
        Me.FocusPosTxt.TabIndex = 2
        Me.FocusPosTxt.Text = "0"
        '
        'CurZPosLbl
        '
        Me.CurZPosLbl.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.CurZPosLbl.AutoSize = True
        Me.CurZPosLbl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CurZPosLbl.Location = New System.Drawing.Point(65, 17)
        Me.CurZPosLbl.Name = "CurZPosLbl"
        Me.CurZPosLbl.Size = New System.Drawing.Size(55, 16)
        Me.CurZPosLbl.TabIndex = 1
        Me.CurZPosLbl.Text = "Current Z:"
        Me.CurZPosLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CurZPosTxt
        '
        Me.CurZPosTxt.AutoSize = False
        Me.CurZPosTxt.BackColor = System.Drawing.SystemColors.Window
        Me.CurZPosTxt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CurZPosTxt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.CurZPosTxt.Location = New System.Drawing.Point(128, 16)
        Me.CurZPosTxt.Name = "CurZPosTxt"
        Me.CurZPosTxt.ReadOnly = True
        Me.CurZPosTxt.Size = New System.Drawing.Size(52, 20)
        Me.CurZPosTxt.TabIndex = 0
        Me.CurZPosTxt.Text = "0"
        '
        'ReflowTemperatureTxt
        '
        Me.ReflowTemperatureTxt.AutoSize = False
        Me.ReflowTemperatureTxt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReflowTemperatureTxt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.ReflowTemperatureTxt.Location = New System.Drawing.Point(387, 8)
        Me.ReflowTemperatureTxt.Name = "ReflowTemperatureTxt"
        Me.ReflowTemperatureTxt.Size = New System.Drawing.Size(44, 20)
        Me.ReflowTemperatureTxt.TabIndex = 56
        Me.ReflowTemperatureTxt.Text = "195.0"
        '
        'ReFloTempLbl
        '
        Me.ReFloTempLbl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReFloTempLbl.Location = New System.Drawing.Point(307, 8)
        Me.ReFloTempLbl.Name = "ReFloTempLbl"
        Me.ReFloTempLbl.Size = New System.Drawing.Size(76, 20)
        Me.ReFloTempLbl.TabIndex = 57
        Me.ReFloTempLbl.Text = "Reflow (°C):"
        Me.ReFloTempLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'VacSwitchFrame
        '
        Me.VacSwitchFrame.Controls.Add(Me.UseVacSwitchOpt)
        Me.VacSwitchFrame.Controls.Add(Me.PartDetectLbl)
        Me.VacSwitchFrame.Controls.Add(Me.NestBoardPlaceOpt)
        Me.VacSwitchFrame.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VacSwitchFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VacSwitchFrame.Location = New System.Drawing.Point(4, 81)
        Me.VacSwitchFrame.Name = "VacSwitchFrame"
        Me.VacSwitchFrame.Size = New System.Drawing.Size(432, 38)
        Me.VacSwitchFrame.TabIndex = 64
        Me.VacSwitchFrame.TabStop = False
        Me.VacSwitchFrame.Text = "Part Detect"
        '
        'UseVacSwitchOpt
        '
        Me.UseVacSwitchOpt.Appearance = System.Windows.Forms.Appearance.Button
        Me.UseVacSwitchOpt.BackColor = System.Drawing.Color.PaleTurquoise
        Me.UseVacSwitchOpt.Checked = True
        Me.UseVacSwitchOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UseVacSwitchOpt.Location = New System.Drawing.Point(88, 12)
        Me.UseVacSwitchOpt.Name = "UseVacSwitchOpt"
        Me.UseVacSwitchOpt.Size = New System.Drawing.Size(148, 20)
        Me.UseVacSwitchOpt.TabIndex = 66
        Me.UseVacSwitchOpt.TabStop = True
        Me.UseVacSwitchOpt.Text = "Use Vacuum Switch"
        Me.UseVacSwitchOpt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PartDetectLbl
        '
        Me.PartDetectLbl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartDetectLbl.Location = New System.Drawing.Point(8, 12)
        Me.PartDetectLbl.Name = "PartDetectLbl"
        Me.PartDetectLbl.Size = New System.Drawing.Size(80, 20)
        Me.PartDetectLbl.TabIndex = 65
        Me.PartDetectLbl.Text = "Method:"
        Me.PartDetectLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NestBoardPlaceOpt
        '
        Me.NestBoardPlaceOpt.Appearance = System.Windows.Forms.Appearance.Button
        Me.NestBoardPlaceOpt.BackColor = System.Drawing.SystemColors.Control
        Me.NestBoardPlaceOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NestBoardPlaceOpt.Location = New System.Drawing.Point(236, 12)
        Me.NestBoardPlaceOpt.Name = "NestBoardPlaceOpt"
        Me.NestBoardPlaceOpt.Size = New System.Drawing.Size(148, 20)
        Me.NestBoardPlaceOpt.TabIndex = 63
        Me.NestBoardPlaceOpt.Text = "Use Nest/Board Heights"
        Me.NestBoardPlaceOpt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        '
        'recipePlot
        '
        Me.recipePlot.Enabled = True
        Me.recipePlot.Location = New System.Drawing.Point(456, 12)
        Me.recipePlot.Name = "recipePlot"
        Me.recipePlot.OcxState = CType(resources.GetObject("recipePlot.OcxState"), System.Windows.Forms.AxHost.State)
        Me.recipePlot.Size = New System.Drawing.Size(320, 204)
        Me.recipePlot.TabIndex = 65
        '
        'FileNameTxt
        '
        Me.FileNameTxt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FileNameTxt.Cursor = System.Windows.Forms.Cursors.Default
        Me.FileNameTxt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FileNameTxt.Location = New System.Drawing.Point(96, 13)
        Me.FileNameTxt.Name = "FileNameTxt"
        Me.FileNameTxt.ReadOnly = True
        Me.FileNameTxt.Size = New System.Drawing.Size(216, 13)
        Me.FileNameTxt.TabIndex = 66
        Me.FileNameTxt.Text = ""
        Me.FileNameTxt.WordWrap = False
        '
        'N2CheckBox
        '
        Me.N2CheckBox.Location = New System.Drawing.Point(457, 228)
        Me.N2CheckBox.Name = "N2CheckBox"
        Me.N2CheckBox.Size = New System.Drawing.Size(87, 16)
        Me.N2CheckBox.TabIndex = 67
        Me.N2CheckBox.Text = "Nitrogen On"
        '
        'XSysRecipe
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(792, 545)
        Me.Controls.Add(Me.N2CheckBox)
        Me.Controls.Add(Me.FileNameTxt)
        Me.Controls.Add(Me.ReflowTemperatureTxt)
        Me.Controls.Add(Me.ProfDescTxt)
        Me.Controls.Add(Me.recipePlot)
        Me.Controls.Add(Me.VacSwitchFrame)
        Me.Controls.Add(Me.ReFloTempLbl)
        Me.Controls.Add(Me.ZMoveGroupBox)
        Me.Controls.Add(Me.CoolingFrame)
        Me.Controls.Add(Me.ReflowFrame)
        Me.Controls.Add(Me.SoakFrame)
        Me.Controls.Add(Me.PreheatFrame)
        Me.Controls.Add(Me.BoardHeatFrame)
        Me.Controls.Add(Me.ProfDescLbl)
        Me.Controls.Add(Me.ProfNameLbl)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(10, 48)
        Me.Menu = Me.MainMenu1
        Me.MinimumSize = New System.Drawing.Size(430, 360)
        Me.Name = "XSysRecipe"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Recipe Setup"
        Me.CoolingFrame.ResumeLayout(False)
        Me.CoolAirFlowFrame.ResumeLayout(False)
        Me.ReflowFrame.ResumeLayout(False)
        Me.ReflowAirFlowFrame.ResumeLayout(False)
        Me.SoakFrame.ResumeLayout(False)
        Me.SoakAirFlowFrame.ResumeLayout(False)
        Me.PreheatFrame.ResumeLayout(False)
        Me.PreheatAirFlowFrame.ResumeLayout(False)
        Me.BoardHeatFrame.ResumeLayout(False)
        Me.gbZones.ResumeLayout(False)
        Me.ZMoveGroupBox.ResumeLayout(False)
        Me.VacSwitchFrame.ResumeLayout(False)
        CType(Me.recipePlot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
