Option Strict Off
Option Explicit On

Imports System
Imports System.Data.OleDb
Imports System.ComponentModel
Imports PegasusImaging.WinForms.CapturePro3
Imports System.Threading
Imports System.Runtime.InteropServices
Imports System.Math
Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Imports System.Net.Sockets

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.gbInputs = New System.Windows.Forms.GroupBox
		Me.lblAirSensor = New System.Windows.Forms.Label
		Me.lblVacSensor = New System.Windows.Forms.Label
		Me.NestSensorLbl = New System.Windows.Forms.Label
		Me.PrismSensorLbl = New System.Windows.Forms.Label
		Me.GroupBox2 = New System.Windows.Forms.GroupBox
		Me.SpareTemp = New System.Windows.Forms.Label
		Me.TopHeaterTemp = New System.Windows.Forms.Label
		Me.BoardTemp = New System.Windows.Forms.Label
		Me.PartTemp = New System.Windows.Forms.Label
		Me.chkSpare = New System.Windows.Forms.CheckBox
		Me.chkTopHeater = New System.Windows.Forms.CheckBox
		Me.chkBoard = New System.Windows.Forms.CheckBox
		Me.PartTempLbl = New System.Windows.Forms.Label
		Me.BoardTempLbl = New System.Windows.Forms.Label
		Me.TopHeaterTempLbl = New System.Windows.Forms.Label
		Me.SpareTempLbl = New System.Windows.Forms.Label
		Me.chkPart = New System.Windows.Forms.CheckBox
		Me.lblPartColor = New System.Windows.Forms.Label
		Me.lblBoardColor = New System.Windows.Forms.Label
		Me.lblTopHeaterColor = New System.Windows.Forms.Label
		Me.lblSpareColor = New System.Windows.Forms.Label
		Me.btnEnableGraph = New System.Windows.Forms.CheckBox
		Me.PictureLogo = New System.Windows.Forms.PictureBox
		Me.InitCmd = New System.Windows.Forms.Button
		Me.lblHomeSensor = New System.Windows.Forms.Label
		Me.lblCrashSensor = New System.Windows.Forms.Label
		Me.lblAxisBusy = New System.Windows.Forms.Label
		Me.lblCurrentZLocation = New System.Windows.Forms.Label
		Me.lblZAxisPosition = New System.Windows.Forms.Label
		Me.gbZAxis = New System.Windows.Forms.GroupBox
		Me.MainMenu1 = New System.Windows.Forms.MainMenu
		Me.mnuFile = New System.Windows.Forms.MenuItem
		Me.mnuFileOpen = New System.Windows.Forms.MenuItem
		Me.mnuFileBar0 = New System.Windows.Forms.MenuItem
		Me.mnuFileSave = New System.Windows.Forms.MenuItem
		Me.mnuFileSaveAs = New System.Windows.Forms.MenuItem
		Me.mnuFileBar1 = New System.Windows.Forms.MenuItem
		Me.mnuFileExit = New System.Windows.Forms.MenuItem
		Me.mnuView = New System.Windows.Forms.MenuItem
		Me.mnuViewBar0 = New System.Windows.Forms.MenuItem
		Me.mnuViewOptions = New System.Windows.Forms.MenuItem
		Me.mnuHelp = New System.Windows.Forms.MenuItem
		Me.mnuHelpContents = New System.Windows.Forms.MenuItem
		Me.mnuHelpSearchForHelpOn = New System.Windows.Forms.MenuItem
		Me.mnuHelpBar0 = New System.Windows.Forms.MenuItem
		Me.mnuHelpAbout = New System.Windows.Forms.MenuItem
		Me.ProcessTimer = New System.Windows.Forms.Timer(Me.components)
		Me.openRecipeDialog = New System.Windows.Forms.OpenFileDialog
		Me.saveRecipeDialog = New System.Windows.Forms.SaveFileDialog
		Me.graphTimer = New System.Windows.Forms.Timer(Me.components)
		Me.stageTimer = New System.Windows.Forms.Timer(Me.components)
		Me.pnlMain = New System.Windows.Forms.Panel
		Me.pnlManualControl = New System.Windows.Forms.Panel
		Me.GroupBox4 = New System.Windows.Forms.GroupBox
		Me.lblPercent = New System.Windows.Forms.Label
		Me.gbZones = New System.Windows.Forms.GroupBox
		Me.chkZone3 = New System.Windows.Forms.CheckBox
		Me.chkZone2 = New System.Windows.Forms.CheckBox
		Me.chkZone1 = New System.Windows.Forms.CheckBox
		Me.txtBtmHeatPower = New System.Windows.Forms.TextBox
		Me.lblBtmHeatPower = New System.Windows.Forms.Label
		Me.btnTurnOnBtmHeat = New System.Windows.Forms.Button
		Me.gbOutputs = New System.Windows.Forms.GroupBox
		Me.chkVacuum = New System.Windows.Forms.CheckBox
		Me.chkLowAir = New System.Windows.Forms.CheckBox
		Me.chkMediumAir = New System.Windows.Forms.CheckBox
		Me.chkNest = New System.Windows.Forms.CheckBox
		Me.chkOptics = New System.Windows.Forms.CheckBox
		Me.chkNitrogen = New System.Windows.Forms.CheckBox
		Me.GroupBox5 = New System.Windows.Forms.GroupBox
		Me.lblTempUnits = New System.Windows.Forms.Label
		Me.gbAirFlow = New System.Windows.Forms.GroupBox
		Me.radHighAir = New System.Windows.Forms.RadioButton
		Me.radMediumAir = New System.Windows.Forms.RadioButton
		Me.radLowAir = New System.Windows.Forms.RadioButton
		Me.lblTopHeatSP = New System.Windows.Forms.Label
		Me.txtTopHeatSP = New System.Windows.Forms.TextBox
		Me.btnTurnOnTopHeater = New System.Windows.Forms.Button
		Me.gbZAxisControl = New System.Windows.Forms.GroupBox
		Me.btnSelectRecipeLocation = New System.Windows.Forms.Button
		Me.txtMoveTo = New System.Windows.Forms.TextBox
		Me.btnMoveTo = New System.Windows.Forms.Button
		Me.gbSpeed = New System.Windows.Forms.GroupBox
		Me.radSpeedJog = New System.Windows.Forms.RadioButton
		Me.radSpeedFull = New System.Windows.Forms.RadioButton
		Me.radSpeedSlow = New System.Windows.Forms.RadioButton
		Me.radSpeedSeek = New System.Windows.Forms.RadioButton
		Me.btnMoveDown = New System.Windows.Forms.Button
		Me.btnMoveUp = New System.Windows.Forms.Button
		Me.pnlRun = New System.Windows.Forms.Panel
		Me.RecipeNameLbl = New System.Windows.Forms.Label
		Me.FileNameTxt = New System.Windows.Forms.TextBox
		Me.ChgEditCmd = New System.Windows.Forms.Button
		Me.RecipeDescTxt = New System.Windows.Forms.TextBox
		Me.RecipeDescLbl = New System.Windows.Forms.Label
		Me.RunTeachPanel = New System.Windows.Forms.Panel
		Me.TeachOpt = New System.Windows.Forms.RadioButton
		Me.RunOpt = New System.Windows.Forms.RadioButton
		Me.CameraCmd = New System.Windows.Forms.Button
		Me.InstallRemovePanel = New System.Windows.Forms.Panel
		Me.InstallOpt = New System.Windows.Forms.RadioButton
		Me.RemoveOpt = New System.Windows.Forms.RadioButton
		Me.ManualActionsCmd = New System.Windows.Forms.Button
		Me.StopCmd = New System.Windows.Forms.Button
		Me.StartCmd = New System.Windows.Forms.Button
		Me.StageLblCooling = New System.Windows.Forms.Label
		Me.StageLblAlignment = New System.Windows.Forms.Label
		Me.StageLblBoardPreheat = New System.Windows.Forms.Label
		Me.StageLblSoak = New System.Windows.Forms.Label
		Me.StageLblReflow = New System.Windows.Forms.Label
		Me.StageLblPreheat = New System.Windows.Forms.Label
		Me.lblCurrentStageTime = New System.Windows.Forms.Label
		Me.lblPartTargetTempLbl = New System.Windows.Forms.Label
		Me.lblPartTargetTemp = New System.Windows.Forms.Label
		Me.lblCurrentStageTimeLbl = New System.Windows.Forms.Label
		Me.lblTimeAboveReflow = New System.Windows.Forms.Label
		Me.lblTotalTimeElapsed = New System.Windows.Forms.Label
		Me.lblTopHeaterSP = New System.Windows.Forms.Label
		Me.lblTotalTimeElapsedLbl = New System.Windows.Forms.Label
		Me.lblTimeAboveReflowLbl = New System.Windows.Forms.Label
		Me.lblTopHeaterSPLbl = New System.Windows.Forms.Label
		Me.processPlot = New ObriRen.ObriRenControl
		Me.pnlStatus = New System.Windows.Forms.Panel
		Me.lblPLC1Lbl = New System.Windows.Forms.Label
		Me.lblPLC1Status = New System.Windows.Forms.Label
		Me.lblPLC2Lbl = New System.Windows.Forms.Label
		Me.lblPLC2Status = New System.Windows.Forms.Label
		Me.lblMessage = New System.Windows.Forms.Label
		Me.gbInputs.SuspendLayout()
		Me.GroupBox2.SuspendLayout()
		Me.gbZAxis.SuspendLayout()
		Me.pnlMain.SuspendLayout()
		Me.pnlManualControl.SuspendLayout()
		Me.GroupBox4.SuspendLayout()
		Me.gbZones.SuspendLayout()
		Me.gbOutputs.SuspendLayout()
		Me.GroupBox5.SuspendLayout()
		Me.gbAirFlow.SuspendLayout()
		Me.gbZAxisControl.SuspendLayout()
		Me.gbSpeed.SuspendLayout()
		Me.pnlRun.SuspendLayout()
		Me.RunTeachPanel.SuspendLayout()
		Me.InstallRemovePanel.SuspendLayout()
		Me.pnlStatus.SuspendLayout()
		Me.SuspendLayout()
		'
		'gbInputs
		'
		Me.gbInputs.Controls.Add(Me.lblAirSensor)
		Me.gbInputs.Controls.Add(Me.lblVacSensor)
		Me.gbInputs.Controls.Add(Me.NestSensorLbl)
		Me.gbInputs.Controls.Add(Me.PrismSensorLbl)
		Me.gbInputs.Location = New System.Drawing.Point(158, 178)
		Me.gbInputs.Name = "gbInputs"
		Me.gbInputs.Size = New System.Drawing.Size(94, 124)
		Me.gbInputs.TabIndex = 35
		Me.gbInputs.TabStop = False
		Me.gbInputs.Text = "Inputs"
		'
		'lblAirSensor
		'
		Me.lblAirSensor.BackColor = System.Drawing.Color.Red
		Me.lblAirSensor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblAirSensor.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblAirSensor.Location = New System.Drawing.Point(8, 19)
		Me.lblAirSensor.Name = "lblAirSensor"
		Me.lblAirSensor.Size = New System.Drawing.Size(80, 16)
		Me.lblAirSensor.TabIndex = 29
		Me.lblAirSensor.Text = "AIR SENSOR"
		Me.lblAirSensor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblVacSensor
		'
		Me.lblVacSensor.BackColor = System.Drawing.Color.Red
		Me.lblVacSensor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblVacSensor.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblVacSensor.Location = New System.Drawing.Point(8, 37)
		Me.lblVacSensor.Name = "lblVacSensor"
		Me.lblVacSensor.Size = New System.Drawing.Size(80, 16)
		Me.lblVacSensor.TabIndex = 28
		Me.lblVacSensor.Text = "VAC SENSOR"
		Me.lblVacSensor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'NestSensorLbl
		'
		Me.NestSensorLbl.BackColor = System.Drawing.Color.Red
		Me.NestSensorLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.NestSensorLbl.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.NestSensorLbl.Location = New System.Drawing.Point(8, 55)
		Me.NestSensorLbl.Name = "NestSensorLbl"
		Me.NestSensorLbl.Size = New System.Drawing.Size(80, 16)
		Me.NestSensorLbl.TabIndex = 26
		Me.NestSensorLbl.Text = "NEST OUT"
		Me.NestSensorLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'PrismSensorLbl
		'
		Me.PrismSensorLbl.BackColor = System.Drawing.Color.Red
		Me.PrismSensorLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.PrismSensorLbl.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.PrismSensorLbl.Location = New System.Drawing.Point(8, 73)
		Me.PrismSensorLbl.Name = "PrismSensorLbl"
		Me.PrismSensorLbl.Size = New System.Drawing.Size(80, 16)
		Me.PrismSensorLbl.TabIndex = 25
		Me.PrismSensorLbl.Text = "OPTICS OUT"
		Me.PrismSensorLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'GroupBox2
		'
		Me.GroupBox2.Controls.Add(Me.SpareTemp)
		Me.GroupBox2.Controls.Add(Me.TopHeaterTemp)
		Me.GroupBox2.Controls.Add(Me.BoardTemp)
		Me.GroupBox2.Controls.Add(Me.PartTemp)
		Me.GroupBox2.Controls.Add(Me.chkSpare)
		Me.GroupBox2.Controls.Add(Me.chkTopHeater)
		Me.GroupBox2.Controls.Add(Me.chkBoard)
		Me.GroupBox2.Controls.Add(Me.PartTempLbl)
		Me.GroupBox2.Controls.Add(Me.BoardTempLbl)
		Me.GroupBox2.Controls.Add(Me.TopHeaterTempLbl)
		Me.GroupBox2.Controls.Add(Me.SpareTempLbl)
		Me.GroupBox2.Controls.Add(Me.chkPart)
		Me.GroupBox2.Controls.Add(Me.lblPartColor)
		Me.GroupBox2.Controls.Add(Me.lblBoardColor)
		Me.GroupBox2.Controls.Add(Me.lblTopHeaterColor)
		Me.GroupBox2.Controls.Add(Me.lblSpareColor)
		Me.GroupBox2.Controls.Add(Me.btnEnableGraph)
		Me.GroupBox2.Location = New System.Drawing.Point(2, 178)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(152, 124)
		Me.GroupBox2.TabIndex = 108
		Me.GroupBox2.TabStop = False
		Me.GroupBox2.Text = "Thermocouples (°C)"
		'
		'SpareTemp
		'
		Me.SpareTemp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.SpareTemp.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.SpareTemp.Location = New System.Drawing.Point(65, 73)
		Me.SpareTemp.Name = "SpareTemp"
		Me.SpareTemp.Size = New System.Drawing.Size(44, 16)
		Me.SpareTemp.TabIndex = 114
		Me.SpareTemp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TopHeaterTemp
		'
		Me.TopHeaterTemp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.TopHeaterTemp.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.TopHeaterTemp.Location = New System.Drawing.Point(65, 55)
		Me.TopHeaterTemp.Name = "TopHeaterTemp"
		Me.TopHeaterTemp.Size = New System.Drawing.Size(44, 16)
		Me.TopHeaterTemp.TabIndex = 113
		Me.TopHeaterTemp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'BoardTemp
		'
		Me.BoardTemp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BoardTemp.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.BoardTemp.Location = New System.Drawing.Point(65, 37)
		Me.BoardTemp.Name = "BoardTemp"
		Me.BoardTemp.Size = New System.Drawing.Size(44, 16)
		Me.BoardTemp.TabIndex = 112
		Me.BoardTemp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PartTemp
		'
		Me.PartTemp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.PartTemp.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.PartTemp.Location = New System.Drawing.Point(65, 19)
		Me.PartTemp.Name = "PartTemp"
		Me.PartTemp.Size = New System.Drawing.Size(44, 16)
		Me.PartTemp.TabIndex = 111
		Me.PartTemp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'chkSpare
		'
		Me.chkSpare.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.chkSpare.Checked = True
		Me.chkSpare.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkSpare.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.chkSpare.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.chkSpare.Location = New System.Drawing.Point(132, 76)
		Me.chkSpare.Name = "chkSpare"
		Me.chkSpare.Size = New System.Drawing.Size(14, 11)
		Me.chkSpare.TabIndex = 110
		Me.chkSpare.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'chkTopHeater
		'
		Me.chkTopHeater.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.chkTopHeater.Checked = True
		Me.chkTopHeater.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkTopHeater.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.chkTopHeater.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.chkTopHeater.Location = New System.Drawing.Point(132, 58)
		Me.chkTopHeater.Name = "chkTopHeater"
		Me.chkTopHeater.Size = New System.Drawing.Size(14, 11)
		Me.chkTopHeater.TabIndex = 109
		'
		'chkBoard
		'
		Me.chkBoard.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.chkBoard.Checked = True
		Me.chkBoard.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkBoard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.chkBoard.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.chkBoard.Location = New System.Drawing.Point(132, 40)
		Me.chkBoard.Name = "chkBoard"
		Me.chkBoard.Size = New System.Drawing.Size(14, 11)
		Me.chkBoard.TabIndex = 108
		'
		'PartTempLbl
		'
		Me.PartTempLbl.AutoSize = True
		Me.PartTempLbl.BackColor = System.Drawing.SystemColors.Control
		Me.PartTempLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.PartTempLbl.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.PartTempLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PartTempLbl.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.PartTempLbl.Location = New System.Drawing.Point(38, 19)
		Me.PartTempLbl.Name = "PartTempLbl"
		Me.PartTempLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PartTempLbl.Size = New System.Drawing.Size(27, 16)
		Me.PartTempLbl.TabIndex = 59
		Me.PartTempLbl.Text = "Part:"
		Me.PartTempLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'BoardTempLbl
		'
		Me.BoardTempLbl.AutoSize = True
		Me.BoardTempLbl.BackColor = System.Drawing.SystemColors.Control
		Me.BoardTempLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.BoardTempLbl.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.BoardTempLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BoardTempLbl.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.BoardTempLbl.Location = New System.Drawing.Point(29, 37)
		Me.BoardTempLbl.Name = "BoardTempLbl"
		Me.BoardTempLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BoardTempLbl.Size = New System.Drawing.Size(36, 16)
		Me.BoardTempLbl.TabIndex = 60
		Me.BoardTempLbl.Text = "Board:"
		Me.BoardTempLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'TopHeaterTempLbl
		'
		Me.TopHeaterTempLbl.AutoSize = True
		Me.TopHeaterTempLbl.BackColor = System.Drawing.SystemColors.Control
		Me.TopHeaterTempLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.TopHeaterTempLbl.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.TopHeaterTempLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TopHeaterTempLbl.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.TopHeaterTempLbl.Location = New System.Drawing.Point(3, 55)
		Me.TopHeaterTempLbl.Name = "TopHeaterTempLbl"
		Me.TopHeaterTempLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TopHeaterTempLbl.Size = New System.Drawing.Size(62, 16)
		Me.TopHeaterTempLbl.TabIndex = 61
		Me.TopHeaterTempLbl.Text = "Top Heater:"
		Me.TopHeaterTempLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'SpareTempLbl
		'
		Me.SpareTempLbl.AutoSize = True
		Me.SpareTempLbl.BackColor = System.Drawing.SystemColors.Control
		Me.SpareTempLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.SpareTempLbl.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.SpareTempLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SpareTempLbl.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.SpareTempLbl.Location = New System.Drawing.Point(29, 73)
		Me.SpareTempLbl.Name = "SpareTempLbl"
		Me.SpareTempLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SpareTempLbl.Size = New System.Drawing.Size(36, 16)
		Me.SpareTempLbl.TabIndex = 91
		Me.SpareTempLbl.Text = "Spare:"
		Me.SpareTempLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'chkPart
		'
		Me.chkPart.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.chkPart.Checked = True
		Me.chkPart.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkPart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.chkPart.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.chkPart.Location = New System.Drawing.Point(132, 22)
		Me.chkPart.Name = "chkPart"
		Me.chkPart.Size = New System.Drawing.Size(14, 11)
		Me.chkPart.TabIndex = 103
		'
		'lblPartColor
		'
		Me.lblPartColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblPartColor.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblPartColor.Location = New System.Drawing.Point(113, 19)
		Me.lblPartColor.Name = "lblPartColor"
		Me.lblPartColor.Size = New System.Drawing.Size(15, 16)
		Me.lblPartColor.TabIndex = 104
		'
		'lblBoardColor
		'
		Me.lblBoardColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblBoardColor.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblBoardColor.Location = New System.Drawing.Point(113, 37)
		Me.lblBoardColor.Name = "lblBoardColor"
		Me.lblBoardColor.Size = New System.Drawing.Size(15, 16)
		Me.lblBoardColor.TabIndex = 105
		'
		'lblTopHeaterColor
		'
		Me.lblTopHeaterColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblTopHeaterColor.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblTopHeaterColor.Location = New System.Drawing.Point(113, 55)
		Me.lblTopHeaterColor.Name = "lblTopHeaterColor"
		Me.lblTopHeaterColor.Size = New System.Drawing.Size(15, 16)
		Me.lblTopHeaterColor.TabIndex = 106
		'
		'lblSpareColor
		'
		Me.lblSpareColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblSpareColor.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblSpareColor.Location = New System.Drawing.Point(113, 73)
		Me.lblSpareColor.Name = "lblSpareColor"
		Me.lblSpareColor.Size = New System.Drawing.Size(15, 16)
		Me.lblSpareColor.TabIndex = 107
		'
		'btnEnableGraph
		'
		Me.btnEnableGraph.Appearance = System.Windows.Forms.Appearance.Button
		Me.btnEnableGraph.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.btnEnableGraph.Location = New System.Drawing.Point(32, 95)
		Me.btnEnableGraph.Name = "btnEnableGraph"
		Me.btnEnableGraph.Size = New System.Drawing.Size(88, 24)
		Me.btnEnableGraph.TabIndex = 88
		Me.btnEnableGraph.Text = "Enable Graph"
		Me.btnEnableGraph.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'PictureLogo
		'
		Me.PictureLogo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.PictureLogo.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.PictureLogo.Location = New System.Drawing.Point(894, 4)
		Me.PictureLogo.Name = "PictureLogo"
		Me.PictureLogo.Size = New System.Drawing.Size(120, 120)
		Me.PictureLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.PictureLogo.TabIndex = 89
		Me.PictureLogo.TabStop = False
		'
		'InitCmd
		'
		Me.InitCmd.BackColor = System.Drawing.Color.Yellow
		Me.InitCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.InitCmd.Font = New System.Drawing.Font("Arial", 9.0!)
		Me.InitCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.InitCmd.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.InitCmd.Location = New System.Drawing.Point(21, 44)
		Me.InitCmd.Name = "InitCmd"
		Me.InitCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.InitCmd.Size = New System.Drawing.Size(80, 24)
		Me.InitCmd.TabIndex = 4
		Me.InitCmd.TabStop = False
		Me.InitCmd.Text = "Home"
		'
		'lblHomeSensor
		'
		Me.lblHomeSensor.BackColor = System.Drawing.Color.Red
		Me.lblHomeSensor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblHomeSensor.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblHomeSensor.Location = New System.Drawing.Point(11, 100)
		Me.lblHomeSensor.Name = "lblHomeSensor"
		Me.lblHomeSensor.Size = New System.Drawing.Size(49, 16)
		Me.lblHomeSensor.TabIndex = 30
		Me.lblHomeSensor.Text = "HOME"
		Me.lblHomeSensor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblCrashSensor
		'
		Me.lblCrashSensor.BackColor = System.Drawing.Color.Red
		Me.lblCrashSensor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblCrashSensor.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblCrashSensor.Location = New System.Drawing.Point(63, 100)
		Me.lblCrashSensor.Name = "lblCrashSensor"
		Me.lblCrashSensor.Size = New System.Drawing.Size(49, 16)
		Me.lblCrashSensor.TabIndex = 31
		Me.lblCrashSensor.Text = "LIMIT"
		Me.lblCrashSensor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblAxisBusy
		'
		Me.lblAxisBusy.BackColor = System.Drawing.Color.Red
		Me.lblAxisBusy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblAxisBusy.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblAxisBusy.Location = New System.Drawing.Point(11, 82)
		Me.lblAxisBusy.Name = "lblAxisBusy"
		Me.lblAxisBusy.Size = New System.Drawing.Size(49, 16)
		Me.lblAxisBusy.TabIndex = 27
		Me.lblAxisBusy.Text = "BUSY"
		Me.lblAxisBusy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblCurrentZLocation
		'
		Me.lblCurrentZLocation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblCurrentZLocation.Font = New System.Drawing.Font("Arial", 8.25!)
		Me.lblCurrentZLocation.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCurrentZLocation.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblCurrentZLocation.Location = New System.Drawing.Point(54, 15)
		Me.lblCurrentZLocation.Name = "lblCurrentZLocation"
		Me.lblCurrentZLocation.Size = New System.Drawing.Size(48, 16)
		Me.lblCurrentZLocation.TabIndex = 110
		Me.lblCurrentZLocation.Text = "-12.345"
		Me.lblCurrentZLocation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblZAxisPosition
		'
		Me.lblZAxisPosition.AutoSize = True
		Me.lblZAxisPosition.Font = New System.Drawing.Font("Arial", 8.25!)
		Me.lblZAxisPosition.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblZAxisPosition.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblZAxisPosition.Location = New System.Drawing.Point(6, 15)
		Me.lblZAxisPosition.Name = "lblZAxisPosition"
		Me.lblZAxisPosition.Size = New System.Drawing.Size(48, 16)
		Me.lblZAxisPosition.TabIndex = 109
		Me.lblZAxisPosition.Text = "Position:"
		Me.lblZAxisPosition.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'gbZAxis
		'
		Me.gbZAxis.Controls.Add(Me.lblHomeSensor)
		Me.gbZAxis.Controls.Add(Me.lblCrashSensor)
		Me.gbZAxis.Controls.Add(Me.lblAxisBusy)
		Me.gbZAxis.Controls.Add(Me.lblZAxisPosition)
		Me.gbZAxis.Controls.Add(Me.lblCurrentZLocation)
		Me.gbZAxis.Controls.Add(Me.InitCmd)
		Me.gbZAxis.Location = New System.Drawing.Point(256, 178)
		Me.gbZAxis.Name = "gbZAxis"
		Me.gbZAxis.Size = New System.Drawing.Size(124, 124)
		Me.gbZAxis.TabIndex = 111
		Me.gbZAxis.TabStop = False
		Me.gbZAxis.Text = "Z-Axis"
		'
		'MainMenu1
		'
		Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuView, Me.mnuHelp})
		'
		'mnuFile
		'
		Me.mnuFile.Index = 0
		Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFileOpen, Me.mnuFileBar0, Me.mnuFileSave, Me.mnuFileSaveAs, Me.mnuFileBar1, Me.mnuFileExit})
		Me.mnuFile.Text = "File"
		'
		'mnuFileOpen
		'
		Me.mnuFileOpen.Index = 0
		Me.mnuFileOpen.Text = "Open"
		'
		'mnuFileBar0
		'
		Me.mnuFileBar0.Index = 1
		Me.mnuFileBar0.Text = "-"
		'
		'mnuFileSave
		'
		Me.mnuFileSave.Index = 2
		Me.mnuFileSave.Text = "Save"
		'
		'mnuFileSaveAs
		'
		Me.mnuFileSaveAs.Index = 3
		Me.mnuFileSaveAs.Text = "Save As..."
		'
		'mnuFileBar1
		'
		Me.mnuFileBar1.Index = 4
		Me.mnuFileBar1.Text = "-"
		'
		'mnuFileExit
		'
		Me.mnuFileExit.Index = 5
		Me.mnuFileExit.Text = "Exit"
		'
		'mnuView
		'
		Me.mnuView.Index = 1
		Me.mnuView.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuViewBar0, Me.mnuViewOptions})
		Me.mnuView.Text = "View"
		'
		'mnuViewBar0
		'
		Me.mnuViewBar0.Index = 0
		Me.mnuViewBar0.Text = "-"
		'
		'mnuViewOptions
		'
		Me.mnuViewOptions.Index = 1
		Me.mnuViewOptions.Text = "Options"
		'
		'mnuHelp
		'
		Me.mnuHelp.Index = 2
		Me.mnuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHelpContents, Me.mnuHelpSearchForHelpOn, Me.mnuHelpBar0, Me.mnuHelpAbout})
		Me.mnuHelp.Text = "Help"
		'
		'mnuHelpContents
		'
		Me.mnuHelpContents.Index = 0
		Me.mnuHelpContents.Text = "Contents"
		'
		'mnuHelpSearchForHelpOn
		'
		Me.mnuHelpSearchForHelpOn.Index = 1
		Me.mnuHelpSearchForHelpOn.Text = "Search for Help On..."
		Me.mnuHelpSearchForHelpOn.Visible = False
		'
		'mnuHelpBar0
		'
		Me.mnuHelpBar0.Index = 2
		Me.mnuHelpBar0.Text = "-"
		Me.mnuHelpBar0.Visible = False
		'
		'mnuHelpAbout
		'
		Me.mnuHelpAbout.Index = 3
		Me.mnuHelpAbout.Text = "About"
		Me.mnuHelpAbout.Visible = False
		'
		'graphTimer
		'
		Me.graphTimer.Interval = 1000
		'
		'stageTimer
		'
		Me.stageTimer.Interval = 1000
		'
		'pnlMain
		'
		Me.pnlMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.pnlMain.Controls.Add(Me.pnlRun)
		Me.pnlMain.Controls.Add(Me.pnlManualControl)
		Me.pnlMain.Controls.Add(Me.gbInputs)
		Me.pnlMain.Controls.Add(Me.GroupBox2)
		Me.pnlMain.Controls.Add(Me.gbZAxis)
		Me.pnlMain.Controls.Add(Me.PictureLogo)
		Me.pnlMain.Location = New System.Drawing.Point(0, 0)
		Me.pnlMain.Name = "pnlMain"
		Me.pnlMain.Size = New System.Drawing.Size(1016, 304)
		Me.pnlMain.TabIndex = 113
		'
		'pnlManualControl
		'
		Me.pnlManualControl.Controls.Add(Me.GroupBox4)
		Me.pnlManualControl.Controls.Add(Me.gbOutputs)
		Me.pnlManualControl.Controls.Add(Me.GroupBox5)
		Me.pnlManualControl.Controls.Add(Me.gbZAxisControl)
		Me.pnlManualControl.Location = New System.Drawing.Point(384, 0)
		Me.pnlManualControl.Name = "pnlManualControl"
		Me.pnlManualControl.Size = New System.Drawing.Size(318, 304)
		Me.pnlManualControl.TabIndex = 134
		Me.pnlManualControl.Visible = False
		'
		'GroupBox4
		'
		Me.GroupBox4.Controls.Add(Me.lblPercent)
		Me.GroupBox4.Controls.Add(Me.gbZones)
		Me.GroupBox4.Controls.Add(Me.txtBtmHeatPower)
		Me.GroupBox4.Controls.Add(Me.lblBtmHeatPower)
		Me.GroupBox4.Controls.Add(Me.btnTurnOnBtmHeat)
		Me.GroupBox4.Location = New System.Drawing.Point(100, 96)
		Me.GroupBox4.Name = "GroupBox4"
		Me.GroupBox4.Size = New System.Drawing.Size(216, 81)
		Me.GroupBox4.TabIndex = 38
		Me.GroupBox4.TabStop = False
		Me.GroupBox4.Text = "Bottom Heaters"
		'
		'lblPercent
		'
		Me.lblPercent.AutoSize = True
		Me.lblPercent.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblPercent.Location = New System.Drawing.Point(105, 24)
		Me.lblPercent.Name = "lblPercent"
		Me.lblPercent.Size = New System.Drawing.Size(14, 16)
		Me.lblPercent.TabIndex = 19
		Me.lblPercent.Text = "%"
		'
		'gbZones
		'
		Me.gbZones.Controls.Add(Me.chkZone3)
		Me.gbZones.Controls.Add(Me.chkZone2)
		Me.gbZones.Controls.Add(Me.chkZone1)
		Me.gbZones.Location = New System.Drawing.Point(128, 8)
		Me.gbZones.Name = "gbZones"
		Me.gbZones.Size = New System.Drawing.Size(80, 64)
		Me.gbZones.TabIndex = 18
		Me.gbZones.TabStop = False
		Me.gbZones.Text = "Zones"
		'
		'chkZone3
		'
		Me.chkZone3.Appearance = System.Windows.Forms.Appearance.Button
		Me.chkZone3.BackColor = System.Drawing.SystemColors.Control
		Me.chkZone3.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkZone3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
		Me.chkZone3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkZone3.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.chkZone3.Location = New System.Drawing.Point(8, 16)
		Me.chkZone3.Name = "chkZone3"
		Me.chkZone3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkZone3.Size = New System.Drawing.Size(64, 24)
		Me.chkZone3.TabIndex = 14
		Me.chkZone3.Text = "3"
		Me.chkZone3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'chkZone2
		'
		Me.chkZone2.Appearance = System.Windows.Forms.Appearance.Button
		Me.chkZone2.BackColor = System.Drawing.SystemColors.Control
		Me.chkZone2.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkZone2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
		Me.chkZone2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkZone2.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.chkZone2.Location = New System.Drawing.Point(44, 32)
		Me.chkZone2.Name = "chkZone2"
		Me.chkZone2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkZone2.Size = New System.Drawing.Size(28, 24)
		Me.chkZone2.TabIndex = 12
		Me.chkZone2.Text = "2"
		Me.chkZone2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'chkZone1
		'
		Me.chkZone1.Appearance = System.Windows.Forms.Appearance.Button
		Me.chkZone1.BackColor = System.Drawing.SystemColors.Control
		Me.chkZone1.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkZone1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
		Me.chkZone1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkZone1.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.chkZone1.Location = New System.Drawing.Point(12, 32)
		Me.chkZone1.Name = "chkZone1"
		Me.chkZone1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkZone1.Size = New System.Drawing.Size(28, 24)
		Me.chkZone1.TabIndex = 13
		Me.chkZone1.Text = "1"
		Me.chkZone1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'txtBtmHeatPower
		'
		Me.txtBtmHeatPower.Location = New System.Drawing.Point(57, 22)
		Me.txtBtmHeatPower.Name = "txtBtmHeatPower"
		Me.txtBtmHeatPower.Size = New System.Drawing.Size(48, 20)
		Me.txtBtmHeatPower.TabIndex = 17
		Me.txtBtmHeatPower.Text = ""
		'
		'lblBtmHeatPower
		'
		Me.lblBtmHeatPower.AutoSize = True
		Me.lblBtmHeatPower.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblBtmHeatPower.Location = New System.Drawing.Point(18, 24)
		Me.lblBtmHeatPower.Name = "lblBtmHeatPower"
		Me.lblBtmHeatPower.Size = New System.Drawing.Size(39, 16)
		Me.lblBtmHeatPower.TabIndex = 1
		Me.lblBtmHeatPower.Text = "Power:"
		'
		'btnTurnOnBtmHeat
		'
		Me.btnTurnOnBtmHeat.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.btnTurnOnBtmHeat.Location = New System.Drawing.Point(25, 50)
		Me.btnTurnOnBtmHeat.Name = "btnTurnOnBtmHeat"
		Me.btnTurnOnBtmHeat.Size = New System.Drawing.Size(80, 24)
		Me.btnTurnOnBtmHeat.TabIndex = 15
		Me.btnTurnOnBtmHeat.Text = "Set"
		'
		'gbOutputs
		'
		Me.gbOutputs.Controls.Add(Me.chkVacuum)
		Me.gbOutputs.Controls.Add(Me.chkLowAir)
		Me.gbOutputs.Controls.Add(Me.chkMediumAir)
		Me.gbOutputs.Controls.Add(Me.chkNest)
		Me.gbOutputs.Controls.Add(Me.chkOptics)
		Me.gbOutputs.Controls.Add(Me.chkNitrogen)
		Me.gbOutputs.Location = New System.Drawing.Point(0, 0)
		Me.gbOutputs.Name = "gbOutputs"
		Me.gbOutputs.Size = New System.Drawing.Size(96, 177)
		Me.gbOutputs.TabIndex = 39
		Me.gbOutputs.TabStop = False
		Me.gbOutputs.Text = "Outputs"
		'
		'chkVacuum
		'
		Me.chkVacuum.Appearance = System.Windows.Forms.Appearance.Button
		Me.chkVacuum.AutoCheck = False
		Me.chkVacuum.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.chkVacuum.Location = New System.Drawing.Point(8, 70)
		Me.chkVacuum.Name = "chkVacuum"
		Me.chkVacuum.Size = New System.Drawing.Size(80, 24)
		Me.chkVacuum.TabIndex = 34
		Me.chkVacuum.Text = "Vacuum"
		Me.chkVacuum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'chkLowAir
		'
		Me.chkLowAir.Appearance = System.Windows.Forms.Appearance.Button
		Me.chkLowAir.AutoCheck = False
		Me.chkLowAir.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.chkLowAir.Location = New System.Drawing.Point(8, 22)
		Me.chkLowAir.Name = "chkLowAir"
		Me.chkLowAir.Size = New System.Drawing.Size(80, 24)
		Me.chkLowAir.TabIndex = 32
		Me.chkLowAir.Text = "Low Air"
		Me.chkLowAir.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'chkMediumAir
		'
		Me.chkMediumAir.Appearance = System.Windows.Forms.Appearance.Button
		Me.chkMediumAir.AutoCheck = False
		Me.chkMediumAir.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.chkMediumAir.Location = New System.Drawing.Point(8, 46)
		Me.chkMediumAir.Name = "chkMediumAir"
		Me.chkMediumAir.Size = New System.Drawing.Size(80, 24)
		Me.chkMediumAir.TabIndex = 33
		Me.chkMediumAir.Text = "Medium Air"
		Me.chkMediumAir.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'chkNest
		'
		Me.chkNest.Appearance = System.Windows.Forms.Appearance.Button
		Me.chkNest.AutoCheck = False
		Me.chkNest.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.chkNest.Location = New System.Drawing.Point(8, 118)
		Me.chkNest.Name = "chkNest"
		Me.chkNest.Size = New System.Drawing.Size(80, 24)
		Me.chkNest.TabIndex = 36
		Me.chkNest.Text = "Nest"
		Me.chkNest.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'chkOptics
		'
		Me.chkOptics.Appearance = System.Windows.Forms.Appearance.Button
		Me.chkOptics.AutoCheck = False
		Me.chkOptics.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.chkOptics.Location = New System.Drawing.Point(8, 94)
		Me.chkOptics.Name = "chkOptics"
		Me.chkOptics.Size = New System.Drawing.Size(80, 24)
		Me.chkOptics.TabIndex = 35
		Me.chkOptics.Text = "Optics"
		Me.chkOptics.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'chkNitrogen
		'
		Me.chkNitrogen.Appearance = System.Windows.Forms.Appearance.Button
		Me.chkNitrogen.AutoCheck = False
		Me.chkNitrogen.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.chkNitrogen.Location = New System.Drawing.Point(8, 142)
		Me.chkNitrogen.Name = "chkNitrogen"
		Me.chkNitrogen.Size = New System.Drawing.Size(80, 24)
		Me.chkNitrogen.TabIndex = 37
		Me.chkNitrogen.Text = "Nitrogen"
		Me.chkNitrogen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'GroupBox5
		'
		Me.GroupBox5.Controls.Add(Me.lblTempUnits)
		Me.GroupBox5.Controls.Add(Me.gbAirFlow)
		Me.GroupBox5.Controls.Add(Me.lblTopHeatSP)
		Me.GroupBox5.Controls.Add(Me.txtTopHeatSP)
		Me.GroupBox5.Controls.Add(Me.btnTurnOnTopHeater)
		Me.GroupBox5.Location = New System.Drawing.Point(100, 0)
		Me.GroupBox5.Name = "GroupBox5"
		Me.GroupBox5.Size = New System.Drawing.Size(216, 96)
		Me.GroupBox5.TabIndex = 37
		Me.GroupBox5.TabStop = False
		Me.GroupBox5.Text = "Top Heater"
		'
		'lblTempUnits
		'
		Me.lblTempUnits.AutoSize = True
		Me.lblTempUnits.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblTempUnits.Location = New System.Drawing.Point(105, 24)
		Me.lblTempUnits.Name = "lblTempUnits"
		Me.lblTempUnits.Size = New System.Drawing.Size(17, 16)
		Me.lblTempUnits.TabIndex = 18
		Me.lblTempUnits.Text = "°C"
		'
		'gbAirFlow
		'
		Me.gbAirFlow.Controls.Add(Me.radHighAir)
		Me.gbAirFlow.Controls.Add(Me.radMediumAir)
		Me.gbAirFlow.Controls.Add(Me.radLowAir)
		Me.gbAirFlow.Location = New System.Drawing.Point(128, 8)
		Me.gbAirFlow.Name = "gbAirFlow"
		Me.gbAirFlow.Size = New System.Drawing.Size(80, 80)
		Me.gbAirFlow.TabIndex = 17
		Me.gbAirFlow.TabStop = False
		Me.gbAirFlow.Text = "Air Flow"
		'
		'radHighAir
		'
		Me.radHighAir.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.radHighAir.Location = New System.Drawing.Point(8, 60)
		Me.radHighAir.Name = "radHighAir"
		Me.radHighAir.Size = New System.Drawing.Size(56, 16)
		Me.radHighAir.TabIndex = 2
		Me.radHighAir.Text = "High"
		'
		'radMediumAir
		'
		Me.radMediumAir.Checked = True
		Me.radMediumAir.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.radMediumAir.Location = New System.Drawing.Point(8, 39)
		Me.radMediumAir.Name = "radMediumAir"
		Me.radMediumAir.Size = New System.Drawing.Size(64, 16)
		Me.radMediumAir.TabIndex = 1
		Me.radMediumAir.TabStop = True
		Me.radMediumAir.Text = "Medium"
		'
		'radLowAir
		'
		Me.radLowAir.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.radLowAir.Location = New System.Drawing.Point(8, 18)
		Me.radLowAir.Name = "radLowAir"
		Me.radLowAir.Size = New System.Drawing.Size(56, 16)
		Me.radLowAir.TabIndex = 0
		Me.radLowAir.Text = "Low"
		'
		'lblTopHeatSP
		'
		Me.lblTopHeatSP.AutoSize = True
		Me.lblTopHeatSP.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblTopHeatSP.Location = New System.Drawing.Point(8, 24)
		Me.lblTopHeatSP.Name = "lblTopHeatSP"
		Me.lblTopHeatSP.Size = New System.Drawing.Size(49, 16)
		Me.lblTopHeatSP.TabIndex = 0
		Me.lblTopHeatSP.Text = "Setpoint:"
		'
		'txtTopHeatSP
		'
		Me.txtTopHeatSP.Location = New System.Drawing.Point(57, 22)
		Me.txtTopHeatSP.Name = "txtTopHeatSP"
		Me.txtTopHeatSP.Size = New System.Drawing.Size(48, 20)
		Me.txtTopHeatSP.TabIndex = 16
		Me.txtTopHeatSP.Text = ""
		'
		'btnTurnOnTopHeater
		'
		Me.btnTurnOnTopHeater.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.btnTurnOnTopHeater.Location = New System.Drawing.Point(25, 50)
		Me.btnTurnOnTopHeater.Name = "btnTurnOnTopHeater"
		Me.btnTurnOnTopHeater.Size = New System.Drawing.Size(80, 24)
		Me.btnTurnOnTopHeater.TabIndex = 14
		Me.btnTurnOnTopHeater.Text = "Set"
		'
		'gbZAxisControl
		'
		Me.gbZAxisControl.Controls.Add(Me.btnSelectRecipeLocation)
		Me.gbZAxisControl.Controls.Add(Me.txtMoveTo)
		Me.gbZAxisControl.Controls.Add(Me.btnMoveTo)
		Me.gbZAxisControl.Controls.Add(Me.gbSpeed)
		Me.gbZAxisControl.Controls.Add(Me.btnMoveDown)
		Me.gbZAxisControl.Controls.Add(Me.btnMoveUp)
		Me.gbZAxisControl.Location = New System.Drawing.Point(0, 178)
		Me.gbZAxisControl.Name = "gbZAxisControl"
		Me.gbZAxisControl.Size = New System.Drawing.Size(316, 124)
		Me.gbZAxisControl.TabIndex = 40
		Me.gbZAxisControl.TabStop = False
		Me.gbZAxisControl.Text = "Z-Axis Control"
		'
		'btnSelectRecipeLocation
		'
		Me.btnSelectRecipeLocation.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.btnSelectRecipeLocation.Location = New System.Drawing.Point(232, 16)
		Me.btnSelectRecipeLocation.Name = "btnSelectRecipeLocation"
		Me.btnSelectRecipeLocation.Size = New System.Drawing.Size(20, 20)
		Me.btnSelectRecipeLocation.TabIndex = 12
		Me.btnSelectRecipeLocation.Text = "R"
		Me.btnSelectRecipeLocation.Visible = False
		'
		'txtMoveTo
		'
		Me.txtMoveTo.Location = New System.Drawing.Point(160, 16)
		Me.txtMoveTo.Name = "txtMoveTo"
		Me.txtMoveTo.Size = New System.Drawing.Size(72, 20)
		Me.txtMoveTo.TabIndex = 9
		Me.txtMoveTo.Text = ""
		'
		'btnMoveTo
		'
		Me.btnMoveTo.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.btnMoveTo.Location = New System.Drawing.Point(160, 40)
		Me.btnMoveTo.Name = "btnMoveTo"
		Me.btnMoveTo.Size = New System.Drawing.Size(72, 24)
		Me.btnMoveTo.TabIndex = 6
		Me.btnMoveTo.Text = "Move To"
		'
		'gbSpeed
		'
		Me.gbSpeed.Controls.Add(Me.radSpeedJog)
		Me.gbSpeed.Controls.Add(Me.radSpeedFull)
		Me.gbSpeed.Controls.Add(Me.radSpeedSlow)
		Me.gbSpeed.Controls.Add(Me.radSpeedSeek)
		Me.gbSpeed.Location = New System.Drawing.Point(88, 8)
		Me.gbSpeed.Name = "gbSpeed"
		Me.gbSpeed.Size = New System.Drawing.Size(64, 112)
		Me.gbSpeed.TabIndex = 2
		Me.gbSpeed.TabStop = False
		Me.gbSpeed.Text = "Speed"
		'
		'radSpeedJog
		'
		Me.radSpeedJog.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.radSpeedJog.Location = New System.Drawing.Point(8, 64)
		Me.radSpeedJog.Name = "radSpeedJog"
		Me.radSpeedJog.Size = New System.Drawing.Size(48, 16)
		Me.radSpeedJog.TabIndex = 3
		Me.radSpeedJog.Text = "Jog"
		'
		'radSpeedFull
		'
		Me.radSpeedFull.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.radSpeedFull.Location = New System.Drawing.Point(8, 88)
		Me.radSpeedFull.Name = "radSpeedFull"
		Me.radSpeedFull.Size = New System.Drawing.Size(48, 16)
		Me.radSpeedFull.TabIndex = 2
		Me.radSpeedFull.Text = "Full"
		'
		'radSpeedSlow
		'
		Me.radSpeedSlow.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.radSpeedSlow.Location = New System.Drawing.Point(8, 40)
		Me.radSpeedSlow.Name = "radSpeedSlow"
		Me.radSpeedSlow.Size = New System.Drawing.Size(48, 16)
		Me.radSpeedSlow.TabIndex = 1
		Me.radSpeedSlow.Text = "Slow"
		'
		'radSpeedSeek
		'
		Me.radSpeedSeek.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.radSpeedSeek.Location = New System.Drawing.Point(8, 16)
		Me.radSpeedSeek.Name = "radSpeedSeek"
		Me.radSpeedSeek.Size = New System.Drawing.Size(48, 16)
		Me.radSpeedSeek.TabIndex = 0
		Me.radSpeedSeek.Text = "Seek"
		'
		'btnMoveDown
		'
		Me.btnMoveDown.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.btnMoveDown.Location = New System.Drawing.Point(8, 80)
		Me.btnMoveDown.Name = "btnMoveDown"
		Me.btnMoveDown.Size = New System.Drawing.Size(64, 40)
		Me.btnMoveDown.TabIndex = 1
		Me.btnMoveDown.Text = "Jog Down"
		'
		'btnMoveUp
		'
		Me.btnMoveUp.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.btnMoveUp.Location = New System.Drawing.Point(8, 19)
		Me.btnMoveUp.Name = "btnMoveUp"
		Me.btnMoveUp.Size = New System.Drawing.Size(64, 40)
		Me.btnMoveUp.TabIndex = 0
		Me.btnMoveUp.Text = "Jog Up"
		'
		'pnlRun
		'
		Me.pnlRun.Controls.Add(Me.RecipeNameLbl)
		Me.pnlRun.Controls.Add(Me.FileNameTxt)
		Me.pnlRun.Controls.Add(Me.ChgEditCmd)
		Me.pnlRun.Controls.Add(Me.RecipeDescTxt)
		Me.pnlRun.Controls.Add(Me.RecipeDescLbl)
		Me.pnlRun.Controls.Add(Me.RunTeachPanel)
		Me.pnlRun.Controls.Add(Me.CameraCmd)
		Me.pnlRun.Controls.Add(Me.InstallRemovePanel)
		Me.pnlRun.Controls.Add(Me.ManualActionsCmd)
		Me.pnlRun.Controls.Add(Me.StopCmd)
		Me.pnlRun.Controls.Add(Me.StartCmd)
		Me.pnlRun.Controls.Add(Me.StageLblCooling)
		Me.pnlRun.Controls.Add(Me.StageLblAlignment)
		Me.pnlRun.Controls.Add(Me.StageLblBoardPreheat)
		Me.pnlRun.Controls.Add(Me.StageLblSoak)
		Me.pnlRun.Controls.Add(Me.StageLblReflow)
		Me.pnlRun.Controls.Add(Me.StageLblPreheat)
		Me.pnlRun.Controls.Add(Me.lblCurrentStageTime)
		Me.pnlRun.Controls.Add(Me.lblPartTargetTempLbl)
		Me.pnlRun.Controls.Add(Me.lblPartTargetTemp)
		Me.pnlRun.Controls.Add(Me.lblCurrentStageTimeLbl)
		Me.pnlRun.Controls.Add(Me.lblTimeAboveReflow)
		Me.pnlRun.Controls.Add(Me.lblTotalTimeElapsed)
		Me.pnlRun.Controls.Add(Me.lblTopHeaterSP)
		Me.pnlRun.Controls.Add(Me.lblTotalTimeElapsedLbl)
		Me.pnlRun.Controls.Add(Me.lblTimeAboveReflowLbl)
		Me.pnlRun.Controls.Add(Me.lblTopHeaterSPLbl)
		Me.pnlRun.Location = New System.Drawing.Point(0, 0)
		Me.pnlRun.Name = "pnlRun"
		Me.pnlRun.Size = New System.Drawing.Size(708, 178)
		Me.pnlRun.TabIndex = 133
		'
		'RecipeNameLbl
		'
		Me.RecipeNameLbl.BackColor = System.Drawing.SystemColors.Control
		Me.RecipeNameLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.RecipeNameLbl.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.RecipeNameLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RecipeNameLbl.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.RecipeNameLbl.Location = New System.Drawing.Point(384, 10)
		Me.RecipeNameLbl.Name = "RecipeNameLbl"
		Me.RecipeNameLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RecipeNameLbl.Size = New System.Drawing.Size(60, 17)
		Me.RecipeNameLbl.TabIndex = 133
		Me.RecipeNameLbl.Text = "File Name:"
		Me.RecipeNameLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'FileNameTxt
		'
		Me.FileNameTxt.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.FileNameTxt.Cursor = System.Windows.Forms.Cursors.Default
		Me.FileNameTxt.Location = New System.Drawing.Point(444, 12)
		Me.FileNameTxt.Name = "FileNameTxt"
		Me.FileNameTxt.ReadOnly = True
		Me.FileNameTxt.Size = New System.Drawing.Size(164, 13)
		Me.FileNameTxt.TabIndex = 137
		Me.FileNameTxt.Text = ""
		Me.FileNameTxt.WordWrap = False
		'
		'ChgEditCmd
		'
		Me.ChgEditCmd.BackColor = System.Drawing.SystemColors.Control
		Me.ChgEditCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChgEditCmd.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.ChgEditCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChgEditCmd.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.ChgEditCmd.Location = New System.Drawing.Point(612, 8)
		Me.ChgEditCmd.Name = "ChgEditCmd"
		Me.ChgEditCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ChgEditCmd.Size = New System.Drawing.Size(89, 20)
		Me.ChgEditCmd.TabIndex = 136
		Me.ChgEditCmd.Text = "Edit Recipe"
		'
		'RecipeDescTxt
		'
		Me.RecipeDescTxt.AcceptsReturn = True
		Me.RecipeDescTxt.AutoSize = False
		Me.RecipeDescTxt.BackColor = System.Drawing.SystemColors.Window
		Me.RecipeDescTxt.Cursor = System.Windows.Forms.Cursors.Default
		Me.RecipeDescTxt.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.RecipeDescTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.RecipeDescTxt.Location = New System.Drawing.Point(444, 31)
		Me.RecipeDescTxt.MaxLength = 0
		Me.RecipeDescTxt.Multiline = True
		Me.RecipeDescTxt.Name = "RecipeDescTxt"
		Me.RecipeDescTxt.ReadOnly = True
		Me.RecipeDescTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RecipeDescTxt.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.RecipeDescTxt.Size = New System.Drawing.Size(256, 54)
		Me.RecipeDescTxt.TabIndex = 134
		Me.RecipeDescTxt.Text = ""
		'
		'RecipeDescLbl
		'
		Me.RecipeDescLbl.BackColor = System.Drawing.SystemColors.Control
		Me.RecipeDescLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.RecipeDescLbl.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.RecipeDescLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RecipeDescLbl.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.RecipeDescLbl.Location = New System.Drawing.Point(376, 31)
		Me.RecipeDescLbl.Name = "RecipeDescLbl"
		Me.RecipeDescLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RecipeDescLbl.Size = New System.Drawing.Size(68, 17)
		Me.RecipeDescLbl.TabIndex = 135
		Me.RecipeDescLbl.Text = "Description:"
		Me.RecipeDescLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'RunTeachPanel
		'
		Me.RunTeachPanel.Controls.Add(Me.TeachOpt)
		Me.RunTeachPanel.Controls.Add(Me.RunOpt)
		Me.RunTeachPanel.Location = New System.Drawing.Point(-2, 88)
		Me.RunTeachPanel.Name = "RunTeachPanel"
		Me.RunTeachPanel.Size = New System.Drawing.Size(122, 32)
		Me.RunTeachPanel.TabIndex = 115
		'
		'TeachOpt
		'
		Me.TeachOpt.Appearance = System.Windows.Forms.Appearance.Button
		Me.TeachOpt.BackColor = System.Drawing.SystemColors.Control
		Me.TeachOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.TeachOpt.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.TeachOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TeachOpt.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.TeachOpt.Location = New System.Drawing.Point(61, 6)
		Me.TeachOpt.Name = "TeachOpt"
		Me.TeachOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TeachOpt.Size = New System.Drawing.Size(55, 20)
		Me.TeachOpt.TabIndex = 12
		Me.TeachOpt.TabStop = True
		Me.TeachOpt.Text = "Teach"
		Me.TeachOpt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'RunOpt
		'
		Me.RunOpt.Appearance = System.Windows.Forms.Appearance.Button
		Me.RunOpt.BackColor = System.Drawing.Color.PaleTurquoise
		Me.RunOpt.Checked = True
		Me.RunOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.RunOpt.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.RunOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RunOpt.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.RunOpt.Location = New System.Drawing.Point(7, 6)
		Me.RunOpt.Name = "RunOpt"
		Me.RunOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RunOpt.Size = New System.Drawing.Size(55, 20)
		Me.RunOpt.TabIndex = 11
		Me.RunOpt.TabStop = True
		Me.RunOpt.Text = "Run"
		Me.RunOpt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'CameraCmd
		'
		Me.CameraCmd.BackColor = System.Drawing.SystemColors.Control
		Me.CameraCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.CameraCmd.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.CameraCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CameraCmd.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.CameraCmd.Location = New System.Drawing.Point(4, 150)
		Me.CameraCmd.Name = "CameraCmd"
		Me.CameraCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CameraCmd.Size = New System.Drawing.Size(110, 24)
		Me.CameraCmd.TabIndex = 116
		Me.CameraCmd.Text = "Camera View"
		'
		'InstallRemovePanel
		'
		Me.InstallRemovePanel.Controls.Add(Me.InstallOpt)
		Me.InstallRemovePanel.Controls.Add(Me.RemoveOpt)
		Me.InstallRemovePanel.Location = New System.Drawing.Point(-2, 60)
		Me.InstallRemovePanel.Name = "InstallRemovePanel"
		Me.InstallRemovePanel.Size = New System.Drawing.Size(122, 32)
		Me.InstallRemovePanel.TabIndex = 114
		'
		'InstallOpt
		'
		Me.InstallOpt.Appearance = System.Windows.Forms.Appearance.Button
		Me.InstallOpt.BackColor = System.Drawing.Color.PaleTurquoise
		Me.InstallOpt.Checked = True
		Me.InstallOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.InstallOpt.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.InstallOpt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.InstallOpt.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.InstallOpt.Location = New System.Drawing.Point(7, 6)
		Me.InstallOpt.Name = "InstallOpt"
		Me.InstallOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.InstallOpt.Size = New System.Drawing.Size(55, 20)
		Me.InstallOpt.TabIndex = 8
		Me.InstallOpt.TabStop = True
		Me.InstallOpt.Text = "Install"
		Me.InstallOpt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'RemoveOpt
		'
		Me.RemoveOpt.Appearance = System.Windows.Forms.Appearance.Button
		Me.RemoveOpt.BackColor = System.Drawing.SystemColors.Control
		Me.RemoveOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.RemoveOpt.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.RemoveOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RemoveOpt.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.RemoveOpt.Location = New System.Drawing.Point(61, 6)
		Me.RemoveOpt.Name = "RemoveOpt"
		Me.RemoveOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RemoveOpt.Size = New System.Drawing.Size(55, 20)
		Me.RemoveOpt.TabIndex = 9
		Me.RemoveOpt.TabStop = True
		Me.RemoveOpt.Text = "Remove"
		Me.RemoveOpt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'ManualActionsCmd
		'
		Me.ManualActionsCmd.BackColor = System.Drawing.SystemColors.Control
		Me.ManualActionsCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.ManualActionsCmd.Font = New System.Drawing.Font("Arial", 8.25!)
		Me.ManualActionsCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ManualActionsCmd.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.ManualActionsCmd.Location = New System.Drawing.Point(4, 122)
		Me.ManualActionsCmd.Name = "ManualActionsCmd"
		Me.ManualActionsCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ManualActionsCmd.Size = New System.Drawing.Size(110, 24)
		Me.ManualActionsCmd.TabIndex = 113
		Me.ManualActionsCmd.Text = "Manual Control"
		'
		'StopCmd
		'
		Me.StopCmd.BackColor = System.Drawing.Color.Red
		Me.StopCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.StopCmd.Font = New System.Drawing.Font("Arial", 12.0!)
		Me.StopCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.StopCmd.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.StopCmd.Location = New System.Drawing.Point(4, 34)
		Me.StopCmd.Name = "StopCmd"
		Me.StopCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StopCmd.Size = New System.Drawing.Size(110, 24)
		Me.StopCmd.TabIndex = 112
		Me.StopCmd.TabStop = False
		Me.StopCmd.Text = "Stop"
		'
		'StartCmd
		'
		Me.StartCmd.BackColor = System.Drawing.Color.LimeGreen
		Me.StartCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.StartCmd.Font = New System.Drawing.Font("Arial", 12.0!)
		Me.StartCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.StartCmd.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.StartCmd.Location = New System.Drawing.Point(4, 4)
		Me.StartCmd.Name = "StartCmd"
		Me.StartCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartCmd.Size = New System.Drawing.Size(110, 24)
		Me.StartCmd.TabIndex = 111
		Me.StartCmd.TabStop = False
		Me.StartCmd.Text = "Start"
		'
		'StageLblCooling
		'
		Me.StageLblCooling.BackColor = System.Drawing.Color.Transparent
		Me.StageLblCooling.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.StageLblCooling.Font = New System.Drawing.Font("Arial", 9.0!)
		Me.StageLblCooling.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.StageLblCooling.Location = New System.Drawing.Point(126, 144)
		Me.StageLblCooling.Name = "StageLblCooling"
		Me.StageLblCooling.Size = New System.Drawing.Size(92, 25)
		Me.StageLblCooling.TabIndex = 122
		Me.StageLblCooling.Text = "Cooling"
		Me.StageLblCooling.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'StageLblAlignment
		'
		Me.StageLblAlignment.BackColor = System.Drawing.Color.Transparent
		Me.StageLblAlignment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.StageLblAlignment.Font = New System.Drawing.Font("Arial", 9.0!)
		Me.StageLblAlignment.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.StageLblAlignment.Location = New System.Drawing.Point(126, 9)
		Me.StageLblAlignment.Name = "StageLblAlignment"
		Me.StageLblAlignment.Size = New System.Drawing.Size(92, 25)
		Me.StageLblAlignment.TabIndex = 125
		Me.StageLblAlignment.Text = "Alignment"
		Me.StageLblAlignment.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'StageLblBoardPreheat
		'
		Me.StageLblBoardPreheat.BackColor = System.Drawing.Color.Transparent
		Me.StageLblBoardPreheat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.StageLblBoardPreheat.Font = New System.Drawing.Font("Arial", 9.0!)
		Me.StageLblBoardPreheat.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.StageLblBoardPreheat.Location = New System.Drawing.Point(126, 36)
		Me.StageLblBoardPreheat.Name = "StageLblBoardPreheat"
		Me.StageLblBoardPreheat.Size = New System.Drawing.Size(92, 25)
		Me.StageLblBoardPreheat.TabIndex = 118
		Me.StageLblBoardPreheat.Text = "Board Preheat"
		Me.StageLblBoardPreheat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'StageLblSoak
		'
		Me.StageLblSoak.BackColor = System.Drawing.Color.Transparent
		Me.StageLblSoak.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.StageLblSoak.Font = New System.Drawing.Font("Arial", 9.0!)
		Me.StageLblSoak.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.StageLblSoak.Location = New System.Drawing.Point(126, 90)
		Me.StageLblSoak.Name = "StageLblSoak"
		Me.StageLblSoak.Size = New System.Drawing.Size(92, 25)
		Me.StageLblSoak.TabIndex = 120
		Me.StageLblSoak.Text = "Soak"
		Me.StageLblSoak.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'StageLblReflow
		'
		Me.StageLblReflow.BackColor = System.Drawing.Color.Transparent
		Me.StageLblReflow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.StageLblReflow.Font = New System.Drawing.Font("Arial", 9.0!)
		Me.StageLblReflow.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.StageLblReflow.Location = New System.Drawing.Point(126, 117)
		Me.StageLblReflow.Name = "StageLblReflow"
		Me.StageLblReflow.Size = New System.Drawing.Size(92, 25)
		Me.StageLblReflow.TabIndex = 121
		Me.StageLblReflow.Text = "Reflow"
		Me.StageLblReflow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'StageLblPreheat
		'
		Me.StageLblPreheat.BackColor = System.Drawing.Color.Transparent
		Me.StageLblPreheat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.StageLblPreheat.Font = New System.Drawing.Font("Arial", 9.0!)
		Me.StageLblPreheat.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.StageLblPreheat.Location = New System.Drawing.Point(126, 63)
		Me.StageLblPreheat.Name = "StageLblPreheat"
		Me.StageLblPreheat.Size = New System.Drawing.Size(92, 25)
		Me.StageLblPreheat.TabIndex = 119
		Me.StageLblPreheat.Text = "Preheat"
		Me.StageLblPreheat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblCurrentStageTime
		'
		Me.lblCurrentStageTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblCurrentStageTime.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblCurrentStageTime.Location = New System.Drawing.Point(334, 28)
		Me.lblCurrentStageTime.Name = "lblCurrentStageTime"
		Me.lblCurrentStageTime.Size = New System.Drawing.Size(40, 18)
		Me.lblCurrentStageTime.TabIndex = 129
		Me.lblCurrentStageTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblPartTargetTempLbl
		'
		Me.lblPartTargetTempLbl.AutoSize = True
		Me.lblPartTargetTempLbl.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblPartTargetTempLbl.Location = New System.Drawing.Point(234, 50)
		Me.lblPartTargetTempLbl.Name = "lblPartTargetTempLbl"
		Me.lblPartTargetTempLbl.Size = New System.Drawing.Size(96, 16)
		Me.lblPartTargetTempLbl.TabIndex = 127
		Me.lblPartTargetTempLbl.Text = "Part Target Temp:"
		Me.lblPartTargetTempLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblPartTargetTemp
		'
		Me.lblPartTargetTemp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblPartTargetTemp.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblPartTargetTemp.Location = New System.Drawing.Point(334, 48)
		Me.lblPartTargetTemp.Name = "lblPartTargetTemp"
		Me.lblPartTargetTemp.Size = New System.Drawing.Size(40, 18)
		Me.lblPartTargetTemp.TabIndex = 132
		Me.lblPartTargetTemp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblCurrentStageTimeLbl
		'
		Me.lblCurrentStageTimeLbl.AutoSize = True
		Me.lblCurrentStageTimeLbl.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblCurrentStageTimeLbl.Location = New System.Drawing.Point(226, 30)
		Me.lblCurrentStageTimeLbl.Name = "lblCurrentStageTimeLbl"
		Me.lblCurrentStageTimeLbl.Size = New System.Drawing.Size(106, 16)
		Me.lblCurrentStageTimeLbl.TabIndex = 124
		Me.lblCurrentStageTimeLbl.Text = "Current Stage Time:"
		Me.lblCurrentStageTimeLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblTimeAboveReflow
		'
		Me.lblTimeAboveReflow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblTimeAboveReflow.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblTimeAboveReflow.Location = New System.Drawing.Point(334, 88)
		Me.lblTimeAboveReflow.Name = "lblTimeAboveReflow"
		Me.lblTimeAboveReflow.Size = New System.Drawing.Size(40, 18)
		Me.lblTimeAboveReflow.TabIndex = 130
		Me.lblTimeAboveReflow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblTotalTimeElapsed
		'
		Me.lblTotalTimeElapsed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblTotalTimeElapsed.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblTotalTimeElapsed.Location = New System.Drawing.Point(334, 8)
		Me.lblTotalTimeElapsed.Name = "lblTotalTimeElapsed"
		Me.lblTotalTimeElapsed.Size = New System.Drawing.Size(40, 18)
		Me.lblTotalTimeElapsed.TabIndex = 128
		Me.lblTotalTimeElapsed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblTopHeaterSP
		'
		Me.lblTopHeaterSP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblTopHeaterSP.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblTopHeaterSP.Location = New System.Drawing.Point(334, 68)
		Me.lblTopHeaterSP.Name = "lblTopHeaterSP"
		Me.lblTopHeaterSP.Size = New System.Drawing.Size(40, 18)
		Me.lblTopHeaterSP.TabIndex = 131
		Me.lblTopHeaterSP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblTotalTimeElapsedLbl
		'
		Me.lblTotalTimeElapsedLbl.AutoSize = True
		Me.lblTotalTimeElapsedLbl.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblTotalTimeElapsedLbl.Location = New System.Drawing.Point(226, 10)
		Me.lblTotalTimeElapsedLbl.Name = "lblTotalTimeElapsedLbl"
		Me.lblTotalTimeElapsedLbl.Size = New System.Drawing.Size(105, 16)
		Me.lblTotalTimeElapsedLbl.TabIndex = 123
		Me.lblTotalTimeElapsedLbl.Text = "Total Time Elapsed:"
		Me.lblTotalTimeElapsedLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblTimeAboveReflowLbl
		'
		Me.lblTimeAboveReflowLbl.AutoSize = True
		Me.lblTimeAboveReflowLbl.BackColor = System.Drawing.SystemColors.Control
		Me.lblTimeAboveReflowLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTimeAboveReflowLbl.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.lblTimeAboveReflowLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTimeAboveReflowLbl.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblTimeAboveReflowLbl.Location = New System.Drawing.Point(228, 90)
		Me.lblTimeAboveReflowLbl.Name = "lblTimeAboveReflowLbl"
		Me.lblTimeAboveReflowLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTimeAboveReflowLbl.Size = New System.Drawing.Size(102, 16)
		Me.lblTimeAboveReflowLbl.TabIndex = 117
		Me.lblTimeAboveReflowLbl.Text = "Time Above Reflow:"
		Me.lblTimeAboveReflowLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblTopHeaterSPLbl
		'
		Me.lblTopHeaterSPLbl.AutoSize = True
		Me.lblTopHeaterSPLbl.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lblTopHeaterSPLbl.Location = New System.Drawing.Point(244, 70)
		Me.lblTopHeaterSPLbl.Name = "lblTopHeaterSPLbl"
		Me.lblTopHeaterSPLbl.Size = New System.Drawing.Size(86, 16)
		Me.lblTopHeaterSPLbl.TabIndex = 126
		Me.lblTopHeaterSPLbl.Text = "Heater Setpoint:"
		Me.lblTopHeaterSPLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'processPlot
		'
		Me.processPlot.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.processPlot.DataPath = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE"
		Me.processPlot.Location = New System.Drawing.Point(0, 306)
		Me.processPlot.Name = "processPlot"
		Me.processPlot.Size = New System.Drawing.Size(1016, 406)
		Me.processPlot.TabIndex = 114
		'
		'pnlStatus
		'
		Me.pnlStatus.Controls.Add(Me.lblPLC1Lbl)
		Me.pnlStatus.Controls.Add(Me.lblPLC1Status)
		Me.pnlStatus.Controls.Add(Me.lblPLC2Lbl)
		Me.pnlStatus.Controls.Add(Me.lblPLC2Status)
		Me.pnlStatus.Controls.Add(Me.lblMessage)
		Me.pnlStatus.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.pnlStatus.Location = New System.Drawing.Point(0, 689)
		Me.pnlStatus.Name = "pnlStatus"
		Me.pnlStatus.Size = New System.Drawing.Size(1016, 24)
		Me.pnlStatus.TabIndex = 116
		Me.pnlStatus.Visible = False
		'
		'lblPLC1Lbl
		'
		Me.lblPLC1Lbl.Anchor = System.Windows.Forms.AnchorStyles.Right
		Me.lblPLC1Lbl.Location = New System.Drawing.Point(789, 3)
		Me.lblPLC1Lbl.Name = "lblPLC1Lbl"
		Me.lblPLC1Lbl.Size = New System.Drawing.Size(36, 18)
		Me.lblPLC1Lbl.TabIndex = 6
		Me.lblPLC1Lbl.Text = "PLC1:"
		Me.lblPLC1Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblPLC1Status
		'
		Me.lblPLC1Status.Anchor = System.Windows.Forms.AnchorStyles.Right
		Me.lblPLC1Status.BackColor = System.Drawing.Color.Lime
		Me.lblPLC1Status.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblPLC1Status.Location = New System.Drawing.Point(825, 3)
		Me.lblPLC1Status.Name = "lblPLC1Status"
		Me.lblPLC1Status.Size = New System.Drawing.Size(75, 18)
		Me.lblPLC1Status.TabIndex = 5
		Me.lblPLC1Status.Text = "Online"
		Me.lblPLC1Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblPLC2Lbl
		'
		Me.lblPLC2Lbl.Anchor = System.Windows.Forms.AnchorStyles.Right
		Me.lblPLC2Lbl.Location = New System.Drawing.Point(902, 3)
		Me.lblPLC2Lbl.Name = "lblPLC2Lbl"
		Me.lblPLC2Lbl.Size = New System.Drawing.Size(36, 18)
		Me.lblPLC2Lbl.TabIndex = 3
		Me.lblPLC2Lbl.Text = "PLC2:"
		Me.lblPLC2Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblPLC2Status
		'
		Me.lblPLC2Status.Anchor = System.Windows.Forms.AnchorStyles.Right
		Me.lblPLC2Status.BackColor = System.Drawing.Color.Lime
		Me.lblPLC2Status.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblPLC2Status.Location = New System.Drawing.Point(938, 3)
		Me.lblPLC2Status.Name = "lblPLC2Status"
		Me.lblPLC2Status.Size = New System.Drawing.Size(75, 18)
		Me.lblPLC2Status.TabIndex = 2
		Me.lblPLC2Status.Text = "Online"
		Me.lblPLC2Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblMessage
		'
		Me.lblMessage.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.lblMessage.Location = New System.Drawing.Point(3, 3)
		Me.lblMessage.Name = "lblMessage"
		Me.lblMessage.Size = New System.Drawing.Size(783, 18)
		Me.lblMessage.TabIndex = 0
		Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'frmMain
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(1016, 713)
		Me.Controls.Add(Me.pnlStatus)
		Me.Controls.Add(Me.processPlot)
		Me.Controls.Add(Me.pnlMain)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.25!)
		Me.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Location = New System.Drawing.Point(8, 27)
		Me.Menu = Me.MainMenu1
		Me.MinimumSize = New System.Drawing.Size(440, 380)
		Me.Name = "frmMain"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Rework HMI"
		Me.gbInputs.ResumeLayout(False)
		Me.GroupBox2.ResumeLayout(False)
		Me.gbZAxis.ResumeLayout(False)
		Me.pnlMain.ResumeLayout(False)
		Me.pnlManualControl.ResumeLayout(False)
		Me.GroupBox4.ResumeLayout(False)
		Me.gbZones.ResumeLayout(False)
		Me.gbOutputs.ResumeLayout(False)
		Me.GroupBox5.ResumeLayout(False)
		Me.gbAirFlow.ResumeLayout(False)
		Me.gbZAxisControl.ResumeLayout(False)
		Me.gbSpeed.ResumeLayout(False)
		Me.pnlRun.ResumeLayout(False)
		Me.RunTeachPanel.ResumeLayout(False)
		Me.InstallRemovePanel.ResumeLayout(False)
		Me.pnlStatus.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
#End Region
End Class
