' Declares the controls of a Windows Forms recipe window and builds it. The constructor creates
' the controls, arranges them with one of two layout routines chosen by machine type, and then
' sets the window icon. Dispose releases the designer's component container before the base form
' cleans up. Option Strict Off permits late binding and implicit narrowing conversions throughout
' the class.
Option Strict Off
Option Explicit On

Imports System.Xml.Serialization
Imports System.Drawing.Printing

Partial Public Class XSysRecipe
    Inherits System.Windows.Forms.Form
    Private Const RecipeChannel As Integer = 0
    Private Const ReflowChannel As Integer = 1

#Region "Designer Created Code"
    ''' <summary>
    ''' Container for designer-created non-visual components such as the tooltip; it stays Nothing
    ''' if the designer adds none.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public MainMenu1 As System.Windows.Forms.MainMenu
    Public WithEvents ReflowRateTxt As System.Windows.Forms.TextBox
    Public WithEvents ReflowAirFlowFrame As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Radio buttons inside one GroupBox are mutually exclusive, so each airflow frame holds
    ''' exactly one checked level.
    ''' </summary>
    Public WithEvents ReflowLowAirOpt As System.Windows.Forms.RadioButton
    Public WithEvents ReflowMedAirOpt As System.Windows.Forms.RadioButton
    Public WithEvents ReflowHighAirOpt As System.Windows.Forms.RadioButton
    Public WithEvents CoolingFrame As System.Windows.Forms.GroupBox
    Public WithEvents CoolTimeLbl As System.Windows.Forms.Label
    Public WithEvents CoolTimeTxt As System.Windows.Forms.TextBox
    Public WithEvents CoolAirFlowFrame As System.Windows.Forms.GroupBox
    Public WithEvents CoolLowAirOpt As System.Windows.Forms.RadioButton
    Public WithEvents CoolMedAirOpt As System.Windows.Forms.RadioButton
    Public WithEvents CoolHighAirOpt As System.Windows.Forms.RadioButton
    Friend WithEvents gbZones As System.Windows.Forms.GroupBox
    Friend WithEvents recipePlot As AxiPlotLibrary.AxiPlotX
    Friend WithEvents saveRecipeDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents NestPlaceGoToCmd As System.Windows.Forms.Button
    Friend WithEvents NestPlaceSetCmd As System.Windows.Forms.Button
    Friend WithEvents NestPlaceLbl As System.Windows.Forms.Label
    Friend WithEvents NestplaceTxt As System.Windows.Forms.TextBox
    Friend WithEvents printRecipe As System.Drawing.Printing.PrintDocument
    Friend WithEvents N2CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents FileNameTxt As System.Windows.Forms.TextBox
    Friend WithEvents chkAlwaysUseBoardTC As System.Windows.Forms.CheckBox

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Only MachineType.A gets LayoutMIRENO. Every other value of config.MType falls through to
        ' LayoutDaltelio. The choice is made once, here, so a form built before config.MType
        ' changes keeps the layout it started with.
        If Module1.config.MType = MachineType.A Then
            LayoutMIRENO()
        Else
            LayoutDaltelio()
        End If
        Icon = Module1.windowIcon
    End Sub

    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' When Disposing is False, the call comes from finalization, so other managed objects are
        ' left alone.
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' Runs on both paths so the form's own handle and resources are always released.
        MyBase.Dispose(Disposing)
    End Sub
#End Region
End Class
