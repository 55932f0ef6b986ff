Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class XSysRecipe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loading runs in a fixed order. The recipe goes into the controls first. The profile is drawn
    ''' only when a recipe file is named, and the heating rates are always computed.
    ''' Machine-specific parts and the zone layout come last.
    ''' </summary>
    Private Sub XSysRecipe_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' PlotRecipe and ReCalcHeatingRates below both read CurrentRecipe directly, so this form
        ' assumes CurrentRecipe is already set when it opens.
        LoadRecipe(CurrentRecipe)

        If CurrentRecipeFile <> "" Then
            PlotRecipe()
        End If
        ReCalcHeatingRates()
        If config.MType = MachineType.A Then
            ' The position is read once here so the box is not empty before the first
            ' UpdateAxisPosition event arrives. F3 shows three decimals.
            CurZPosTxt.Text = Format(tplc.AxisPosition(TriPLC.AxisNumber.Axis1), "F3")
            ' XSysRecipe_Closed removes this handler under the same MType test. Without the
            ' removal, the controller object would keep calling UpdatePosition on a closed form.
            AddHandler tplc.UpdateAxisPosition, AddressOf UpdatePosition
        End If
        ' The N2 choice is offered only on machines whose config has the air/N2 solenoid. When
        ' hidden, the checkbox still holds whatever value LoadRecipe gave it.
        If config.AirN2Solenoid = True Then
            N2CheckBox.Visible = True
        Else
            N2CheckBox.Visible = False
        End If
        ' config.Zones picks the layout: 1 shows one heater box, 2 shows two, and any other count
        ' shows all three.
        LayoutZoneBox(config.Zones)

    End Sub

    Public Sub mnuHelpAbout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelpAbout.Click
    End Sub

    Public Sub mnuFileExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileExit.Click
        Close()

    End Sub

    ''' <summary>
    ''' A new recipe comes from a template (.rct) or from a blank Recipe. If the current recipe has
    ''' a file, the user can first save it, skip saving, or cancel the whole command.
    ''' </summary>
    Public Sub mnuFileNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileNew.Click

        Dim myFileStream As System.IO.FileStream
        Dim b As System.Runtime.Serialization.Formatters.Soap.SoapFormatter
        Dim result As MsgBoxResult

        ' An untitled recipe (empty CurrentRecipeFile) is not offered for saving and is replaced
        ' without a prompt.
        If CurrentRecipeFile <> "" Then
            Select Case MsgBox("Save current recipe?", MsgBoxStyle.YesNoCancel, "Save Recipe")
                Case MsgBoxResult.Yes

                    Try
                        ' FileMode.Create truncates an existing file, so the named recipe file is
                        ' overwritten with no further question.
                        myFileStream = New IO.FileStream(CurrentRecipeFile, IO.FileMode.Create)
                        ' Every load and save in this file builds the SoapFormatter with no
                        ' surrogate selector and a File streaming context. Reads and writes
                        ' therefore use the same settings.
                        Dim sc As New System.Runtime.Serialization.StreamingContext(Runtime.Serialization.StreamingContextStates.File)
                        b = New System.Runtime.Serialization.Formatters.Soap.SoapFormatter(Nothing, sc)

                        b.Serialize(myFileStream, CurrentRecipe)
                        myFileStream.Close()
                    Catch ex As Exception
                        ' After a failed save the user chooses between losing the unsaved changes
                        ' (Yes) and stopping here with the old recipe intact.
                        If myFileStream IsNot Nothing Then myFileStream.Close()
                        If MsgBox("Cannot save file " & CurrentRecipeFile & "!" & vbCrLf & "Create new file anyway?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
                            Exit Sub
                        End If
                    End Try

                Case MsgBoxResult.Cancel
                    Exit Sub
            End Select
        End If

        With openRecipeDialog
            .Title = "Select Recipe Template"
            .Filter = "Recipe Templates (*.rct)|*.rct"
            .FileName = ""
            ' Cancel leaves FileName empty, which offers a blank recipe below.
            .ShowDialog()

                If .FileName <> "" Then
                    Dim myNewTemplate As New IO.FileStream(.FileName, IO.FileMode.Open)
                    Try
                        Dim sc As New System.Runtime.Serialization.StreamingContext(Runtime.Serialization.StreamingContextStates.File)
                        Dim sp As New System.Runtime.Serialization.Formatters.Soap.SoapFormatter(Nothing, sc)
                        ' Templates are read through the same binder as recipes in mnuFileOpen, so
                        ' the same type mapping applies to both kinds of file.
                        sp.Binder = New RecipeClass.OldRecipeDeserializationBinder

                        ' CurrentRecipe is assigned only after Deserialize and the cast both
                        ' succeed. On failure the Catch exits, leaving the old recipe and file
                        ' name in place.
                        CurrentRecipe = CType(sp.Deserialize(myNewTemplate), RecipeClass.Recipe)
                        myNewTemplate.Close()
                    Catch ex As Exception
                        myNewTemplate.Close()
                        MsgBox("Cannot open file " & .FileName & "!")
                        Exit Sub
                    End Try

                    ' Clearing the file name makes the template's content an untitled recipe. A
                    ' later File Save then opens the save dialog instead of writing back over the
                    ' template.
                    CurrentRecipeFile = ""
                    ' Whenever CurrentRecipe is replaced, the same three calls refresh the
                    ' controls, the profile plot and the rate boxes.
                    LoadRecipe(CurrentRecipe)
                    PlotRecipe()
                    ReCalcHeatingRates()
                Else
                    result = MsgBox("No file selected.  Create blank recipe?", MsgBoxStyle.YesNo, "Create Recipe")
                    If result = MsgBoxResult.Yes Then
                        ' A blank recipe holds whatever defaults the Recipe constructor gives it.
                        ' Those values are then plotted like any loaded recipe.
                        CurrentRecipe = New RecipeClass.Recipe
                        CurrentRecipeFile = ""
                        LoadRecipe(CurrentRecipe)
                        PlotRecipe()
                        ReCalcHeatingRates()
                    End If
                End If
        End With

    End Sub

    ''' <summary>
    ''' Only .rcp recipes are offered here, starting in config.RecipePath. A successful load updates
    ''' the folder, the current file and LastRecipe.
    ''' </summary>
    Public Sub mnuFileOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileOpen.Click

        Dim myFile As String
        Dim myFileStream As IO.FileStream
        Dim b As System.Runtime.Serialization.Formatters.Soap.SoapFormatter

        With openRecipeDialog
            .InitialDirectory = config.RecipePath
            .Title = "Open Recipe"
            .Filter = "Recipes (*.rcp)|*.rcp"

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                myFile = .FileName
                ' Remembering the folder makes the next open or save dialog start where this one
                ' ended.
                config.RecipePath = IO.Path.GetDirectoryName(myFile)
            End If
        End With

        ' If the dialog is cancelled, myFile stays Nothing. VB compares a Nothing string as equal
        ' to "", so this test skips loading.
        If myFile <> "" Then
            myFileStream = New IO.FileStream(myFile, IO.FileMode.Open)
            Try
                Dim sc As New System.Runtime.Serialization.StreamingContext(Runtime.Serialization.StreamingContextStates.File)
                b = New System.Runtime.Serialization.Formatters.Soap.SoapFormatter(Nothing, sc)

                b.Binder = New RecipeClass.OldRecipeDeserializationBinder

                ' A file that fails to deserialize or is not a Recipe ends in the Catch before any
                ' state changes. The current recipe and file name are kept.
                CurrentRecipe = CType(b.Deserialize(myFileStream), RecipeClass.Recipe)
                myFileStream.Close()
            Catch ex As Exception
                myFileStream.Close()
                MsgBox("Cannot deserialize file " & myFile & "!")
                Exit Sub
            End Try

            CurrentRecipeFile = myFile
            ' Only the file name is stored in LastRecipe here. mnuFileSave and mnuFileSaveAs store
            ' different forms of the name in the same setting.
            config.LastRecipe = IO.Path.GetFileName(myFile)
            LoadRecipe(CurrentRecipe)
            PlotRecipe()
            ReCalcHeatingRates()
        End If
    End Sub

    Public Sub mnuFilePrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFilePrint.Click
    End Sub

    Public Sub mnuFilePrintSetup_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFilePrintSetup.Click
    End Sub

    ''' <summary>
    ''' The recipe is saved to its current file. An untitled recipe first asks for a name, and
    ''' cancelling that dialog writes nothing.
    ''' </summary>
    Public Sub mnuFileSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileSave.Click

        Dim myFileStream As IO.FileStream
        Dim b As Runtime.Serialization.Formatters.Soap.SoapFormatter

        ' ValidateChildren runs the pending Validating handlers. These copy text box entries into
        ' CurrentRecipe, so an edit still in focus is included in the saved file.
        Me.ValidateChildren()

        If CurrentRecipeFile = "" Then

            With saveRecipeDialog
                .Title = "Save Recipe"
                .InitialDirectory = config.RecipePath
                .Filter = "Recipes (*.rcp)|*.rcp"

                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    config.RecipePath = IO.Path.GetDirectoryName(.FileName)
                    CurrentRecipeFile = .FileName
                    ' Unlike mnuFileOpen and mnuFileSaveAs, this stores the full path in
                    ' LastRecipe.
                    config.LastRecipe = .FileName
                End If
            End With

        End If

        If CurrentRecipeFile <> "" Then
            Try
                ' A named file is overwritten with no confirmation. Only Save As checks whether
                ' the file exists.
                myFileStream = New IO.FileStream(CurrentRecipeFile, IO.FileMode.Create)
                Dim sc As New System.Runtime.Serialization.StreamingContext(Runtime.Serialization.StreamingContextStates.File)
                b = New System.Runtime.Serialization.Formatters.Soap.SoapFormatter(Nothing, sc)

                b.Serialize(myFileStream, CurrentRecipe)
                myFileStream.Close()
            Catch ex As Exception
                If myFileStream IsNot Nothing Then myFileStream.Close()
                MsgBox("Error while saving file: " & ex.Message)
                Exit Sub
            End Try
            ' The title box changes only after the write succeeds. After a failure it still shows
            ' the earlier name.
            FileNameTxt.Text = IO.Path.GetFileNameWithoutExtension(CurrentRecipeFile)
        End If
    End Sub

    ''' <summary>
    ''' Save As lets the user write either a recipe (.rcp) or a template (.rct). Templates are what
    ''' File New offers to start from.
    ''' </summary>
    Public Sub mnuFileSaveAs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileSaveAs.Click

        Dim myFileStream As IO.FileStream
        Dim myFile As String = ""
        Dim e As MsgBoxResult
        Dim b As Runtime.Serialization.Formatters.Soap.SoapFormatter

        Me.ValidateChildren()

        With saveRecipeDialog
            .Title = "Save Recipe As"
            .Filter = "Recipe (*.rcp)|*.rcp|Recipe Template (*.rct)|*.rct"
            ' The dialog opens with the current file as its default name.
            .FileName = CurrentRecipeFile
            .InitialDirectory = config.RecipePath
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                myFile = .FileName
                config.RecipePath = IO.Path.GetDirectoryName(.FileName)
            End If
        End With


        If myFile <> "" Then
            Try
                ' CreateNew fails when the file exists. The When filter sends only that case to
                ' the overwrite prompt, and every other failure takes the generic message. For
                ' example, picking an existing recipe and answering No exits with that file
                ' untouched.
                myFileStream = New IO.FileStream(myFile, IO.FileMode.CreateNew)
            Catch ex As IO.IOException When IO.File.Exists(myFile)
                e = MsgBox("File already exists. Overwrite?", MsgBoxStyle.YesNo)
                If e = MsgBoxResult.Yes Then
                    myFileStream = New IO.FileStream(myFile, IO.FileMode.Create)
                Else
                    Exit Sub
                End If
            Catch ex As Exception
                MsgBox("Could not save " & myFile & "!")
                Exit Sub
            End Try

            Try
                Dim sc As New System.Runtime.Serialization.StreamingContext(Runtime.Serialization.StreamingContextStates.File)
                b = New System.Runtime.Serialization.Formatters.Soap.SoapFormatter(Nothing, sc)

                b.Serialize(myFileStream, CurrentRecipe)
                myFileStream.Close()
            Catch ex As Exception
                myFileStream.Close()
                MsgBox("Could not save " & myFile & "!")
                Exit Sub
            End Try

            ' The new name becomes current only after a successful write. Saving as .rct therefore
            ' makes the template the target of later plain Saves.
            CurrentRecipeFile = myFile

            config.LastRecipe = System.IO.Path.GetFileName(myFile)
            FileNameTxt.Text = IO.Path.GetFileNameWithoutExtension(CurrentRecipeFile)
        End If
    End Sub

    Public Sub mnuEditCopy_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEditCopy.Click
    End Sub

    Public Sub mnuEditCut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEditCut.Click
    End Sub

    Public Sub mnuEditPaste_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEditPaste.Click
    End Sub

    ''' <summary>
    ''' This box sets and clears the Zone4 flag. BoardHeater1Chk and BoardHeater3Chk use Zone1 and
    ''' Zone3. Only this zone's bit changes.
    ''' </summary>
    Private Sub BoardHeater2Chk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BoardHeater2Chk.Click
        If BoardHeater2Chk.Checked = True Then
            BoardHeater2Chk.BackColor = Color.Orange
            CurrentRecipe.HeatingZones = CurrentRecipe.HeatingZones Or RecipeClass.HeatZone.Zone4
        Else
            BoardHeater2Chk.BackColor = SystemColors.Control
            CurrentRecipe.HeatingZones = CurrentRecipe.HeatingZones And (Not RecipeClass.HeatZone.Zone4)

        End If

    End Sub

    ''' <summary>
    ''' Each stage has three airflow buttons. The clicked one gets the PaleTurquoise highlight, the
    ''' other two return to Control, and the stage's AirFlow is set to match. The handlers run on
    ''' Click only, so setting the controls from code does not change the recipe.
    ''' </summary>
    Private Sub PreheatLowAirOpt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PreheatLowAirOpt.Click
        Me.PreheatLowAirOpt.BackColor = Color.PaleTurquoise
        Me.PreheatHighAirOpt.BackColor = SystemColors.Control
        Me.PreheatMedAirOpt.BackColor = SystemColors.Control
        CurrentRecipe.PreheatData.AirFlow = RecipeClass.AirFlowRate.Low
    End Sub

    Private Sub PreheatMedAirOpt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PreheatMedAirOpt.Click
        Me.PreheatMedAirOpt.BackColor = Color.PaleTurquoise
        Me.PreheatLowAirOpt.BackColor = SystemColors.Control
        Me.PreheatHighAirOpt.BackColor = SystemColors.Control
        CurrentRecipe.PreheatData.AirFlow = RecipeClass.AirFlowRate.Medium
    End Sub

    Private Sub PreheatHighAirOpt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PreheatHighAirOpt.Click
        Me.PreheatHighAirOpt.BackColor = Color.PaleTurquoise
        Me.PreheatLowAirOpt.BackColor = SystemColors.Control
        Me.PreheatMedAirOpt.BackColor = SystemColors.Control
        CurrentRecipe.PreheatData.AirFlow = RecipeClass.AirFlowRate.High
    End Sub

    ''' <summary>
    ''' The soak buttons follow the same pattern, writing SoakData.AirFlow.
    ''' </summary>
    Private Sub SoakLowAirOpt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SoakLowAirOpt.Click
        Me.SoakLowAirOpt.BackColor = Color.PaleTurquoise
        Me.SoakHighAirOpt.BackColor = SystemColors.Control
        Me.SoakMedAirOpt.BackColor = SystemColors.Control
        CurrentRecipe.SoakData.AirFlow = RecipeClass.AirFlowRate.Low
    End Sub

    Private Sub SoakMedAirOpt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SoakMedAirOpt.Click
        Me.SoakMedAirOpt.BackColor = Color.PaleTurquoise
        Me.SoakLowAirOpt.BackColor = SystemColors.Control
        Me.SoakHighAirOpt.BackColor = SystemColors.Control
        CurrentRecipe.SoakData.AirFlow = RecipeClass.AirFlowRate.Medium
    End Sub

    Private Sub SoakHighAirOpt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SoakHighAirOpt.Click
        Me.SoakHighAirOpt.BackColor = Color.PaleTurquoise
        Me.SoakLowAirOpt.BackColor = SystemColors.Control
        Me.SoakMedAirOpt.BackColor = SystemColors.Control
        CurrentRecipe.SoakData.AirFlow = RecipeClass.AirFlowRate.High
    End Sub

    ''' <summary>
    ''' The reflow buttons follow the same pattern, writing ReflowData.AirFlow.
    ''' </summary>
    Private Sub ReflowLowAirOpt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ReflowLowAirOpt.Click
        Me.ReflowLowAirOpt.BackColor = Color.PaleTurquoise
        Me.ReflowHighAirOpt.BackColor = SystemColors.Control
        Me.ReflowMedAirOpt.BackColor = SystemColors.Control
        CurrentRecipe.ReflowData.AirFlow = RecipeClass.AirFlowRate.Low
    End Sub

    Private Sub ReflowMedAirOpt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ReflowMedAirOpt.Click
        Me.ReflowMedAirOpt.BackColor = Color.PaleTurquoise
        Me.ReflowLowAirOpt.BackColor = SystemColors.Control
        Me.ReflowHighAirOpt.BackColor = SystemColors.Control
        CurrentRecipe.ReflowData.AirFlow = RecipeClass.AirFlowRate.Medium

    End Sub

    Private Sub ReflowHighAirOpt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ReflowHighAirOpt.Click
        Me.ReflowHighAirOpt.BackColor = Color.PaleTurquoise
        Me.ReflowLowAirOpt.BackColor = SystemColors.Control
        Me.ReflowMedAirOpt.BackColor = SystemColors.Control
        CurrentRecipe.ReflowData.AirFlow = RecipeClass.AirFlowRate.High
    End Sub

    ''' <summary>
    ''' The cooling buttons follow the same pattern, writing CoolingData.AirFlow.
    ''' </summary>
    Private Sub CoolLowAirOpt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CoolLowAirOpt.Click
        Me.CoolLowAirOpt.BackColor = Color.PaleTurquoise
        Me.CoolHighAirOpt.BackColor = SystemColors.Control
        Me.CoolMedAirOpt.BackColor = SystemColors.Control
        CurrentRecipe.CoolingData.AirFlow = RecipeClass.AirFlowRate.Low
    End Sub

    Private Sub CoolMedAirOpt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CoolMedAirOpt.Click
        Me.CoolMedAirOpt.BackColor = Color.PaleTurquoise
        Me.CoolLowAirOpt.BackColor = SystemColors.Control
        Me.CoolHighAirOpt.BackColor = SystemColors.Control
        CurrentRecipe.CoolingData.AirFlow = RecipeClass.AirFlowRate.Medium
    End Sub

    Private Sub CoolHighAirOpt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CoolHighAirOpt.Click
        Me.CoolHighAirOpt.BackColor = Color.PaleTurquoise
        Me.CoolLowAirOpt.BackColor = SystemColors.Control
        Me.CoolMedAirOpt.BackColor = SystemColors.Control
        CurrentRecipe.CoolingData.AirFlow = RecipeClass.AirFlowRate.High
    End Sub

    ''' <summary>
    ''' This undoes the subscription made in XSysRecipe_Load, using the same machine-type test, so
    ''' the controller stops calling this form after it closes.
    ''' </summary>
    Private Sub XSysRecipe_Closed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Closed
        If config.MType = MachineType.A Then
            RemoveHandler tplc.UpdateAxisPosition, AddressOf UpdatePosition
        End If

        ' This expects the form to have been shown with an Owner, which is brought back to the
        ' front when this form closes.
        Me.Owner.BringToFront()
    End Sub

End Class
