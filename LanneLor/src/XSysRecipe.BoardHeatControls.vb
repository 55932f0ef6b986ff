' Declares part of the XSysRecipe form's controls, the labels, three board power text boxes, a
' preheat time text box and a heater 3 check box, as WithEvents fields so Handles clauses can bind
' to their events.
#Region "Imports"

Imports System.ComponentModel
#End Region

Partial Public Class XSysRecipe
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "

    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' Public fields let code outside the form read and set these values directly.
    ''' </summary>
    Public WithEvents BoardPowerHeat1Txt As System.Windows.Forms.TextBox
    Public WithEvents BoardPowerHeat3Txt As System.Windows.Forms.TextBox
    Public WithEvents BoardPowerHeat2Txt As System.Windows.Forms.TextBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents BoardPreheatTimeTxt As System.Windows.Forms.TextBox
    Public WithEvents BoardHeater3Chk As System.Windows.Forms.CheckBox
#End Region
End Class
