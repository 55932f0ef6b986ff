' Declares the main form's controls as fields: labels, check boxes, radio buttons, buttons, text
' boxes, panels, group boxes and one ObriRen plot control. Each is declared WithEvents, so
' handlers elsewhere in the partial class can attach through Handles clauses. Assigning a new
' control to a field moves those handlers to it.
#Region "Imports statements"

Imports System
Imports System.Data.SqlClient
Imports System.Security
Imports System.Drawing
Imports System.Drawing.Image
Imports System.Timers
Imports System.Data.Odbc
Imports System.Drawing.Imaging
Imports ObriRen
Imports System.Windows.Forms
Imports System.Runtime.Serialization.Formatters.Soap
Imports System.Runtime.Serialization.Formatters
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Math
Imports PegasusImaging.WinForms.CapturePro3
#End Region

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' None of these fields is created here. Each stays Nothing until another part of the class
	''' assigns it, and touching one before then throws a NullReferenceException.
	''' </summary>
	Friend WithEvents lblPercent As System.Windows.Forms.Label
	Friend WithEvents chkOptics As System.Windows.Forms.CheckBox
	Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
	Friend WithEvents chkNest As System.Windows.Forms.CheckBox
	Friend WithEvents chkMediumAir As System.Windows.Forms.CheckBox
	Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
	''' <summary>
	''' These are Public, unlike most of their neighbours, so code outside the assembly can reach
	''' the recipe description label and text box directly.
	''' </summary>
	Public WithEvents RecipeDescLbl As System.Windows.Forms.Label
	Public WithEvents RecipeDescTxt As System.Windows.Forms.TextBox
	Friend WithEvents gbZones As System.Windows.Forms.GroupBox
	Friend WithEvents gbSpeed As System.Windows.Forms.GroupBox
	''' <summary>
	''' WinForms radio buttons in the same container are mutually exclusive. Which container holds
	''' these is set where they are added, not by their declaration here.
	''' </summary>
	Friend WithEvents radSpeedJog As System.Windows.Forms.RadioButton
	Friend WithEvents radSpeedFull As System.Windows.Forms.RadioButton
	Friend WithEvents radSpeedSlow As System.Windows.Forms.RadioButton
	Friend WithEvents radSpeedSeek As System.Windows.Forms.RadioButton
	Friend WithEvents lblPLC1Lbl As System.Windows.Forms.Label
	Friend WithEvents lblPLC1Status As System.Windows.Forms.Label
	Friend WithEvents lblPLC2Lbl As System.Windows.Forms.Label
	Friend WithEvents chkLowAir As System.Windows.Forms.CheckBox
	Friend WithEvents lblPLC2Status As System.Windows.Forms.Label
	Friend WithEvents chkVacuum As System.Windows.Forms.CheckBox
	Friend WithEvents gbOutputs As System.Windows.Forms.GroupBox
	Friend WithEvents btnTurnOnBtmHeat As System.Windows.Forms.Button
	Friend WithEvents lblMessage As System.Windows.Forms.Label
	Friend WithEvents lblBtmHeatPower As System.Windows.Forms.Label
	Friend WithEvents txtBtmHeatPower As System.Windows.Forms.TextBox
	Friend WithEvents pnlStatus As System.Windows.Forms.Panel
	Friend WithEvents lblTempUnits As System.Windows.Forms.Label
	''' <summary>
	''' Declaration order has no effect on layout or tab order, so chkZone2 being declared further
	''' down changes nothing on screen.
	''' </summary>
	Public WithEvents chkZone1 As System.Windows.Forms.CheckBox
	Public WithEvents chkZone3 As System.Windows.Forms.CheckBox
	''' <summary>
	''' This field's type comes from the imported ObriRen namespace rather than from
	''' System.Windows.Forms.
	''' </summary>
	Friend WithEvents processPlot As ObriRen.ObriRenControl
	Friend WithEvents pnlRun As System.Windows.Forms.Panel
	Friend WithEvents pnlManualControl As System.Windows.Forms.Panel
	Friend WithEvents gbAirFlow As System.Windows.Forms.GroupBox
	Friend WithEvents pnlMain As System.Windows.Forms.Panel
	Public WithEvents chkZone2 As System.Windows.Forms.CheckBox
	Friend WithEvents btnMoveUp As System.Windows.Forms.Button
	Friend WithEvents radHighAir As System.Windows.Forms.RadioButton
	Friend WithEvents btnMoveDown As System.Windows.Forms.Button
	Friend WithEvents radMediumAir As System.Windows.Forms.RadioButton
	Friend WithEvents radLowAir As System.Windows.Forms.RadioButton
	Friend WithEvents lblTopHeatSP As System.Windows.Forms.Label
	Friend WithEvents txtTopHeatSP As System.Windows.Forms.TextBox
	Friend WithEvents btnTurnOnTopHeater As System.Windows.Forms.Button
	Friend WithEvents btnMoveTo As System.Windows.Forms.Button
	Friend WithEvents txtMoveTo As System.Windows.Forms.TextBox
	Friend WithEvents btnSelectRecipeLocation As System.Windows.Forms.Button
	Friend WithEvents gbZAxisControl As System.Windows.Forms.GroupBox
	Friend WithEvents chkNitrogen As System.Windows.Forms.CheckBox
End Class
