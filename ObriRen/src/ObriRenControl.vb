' Wraps an iPlot chart (mainPlot) in a user control that fills its client area and passes data
' points, channel colours and channel visibility through to the chart's channels. Annotation
' objects live on the chart: slope tools and both kinds of target marker are held in keyed Visual
' Basic Collections, while the measure tool and the data cursor are single fields. The right-click
' menu and the public methods create, hide, recolour and delete these objects. Save, load, print
' and image export go through dialogs that open in mDataPath and update it after success. The
' collections are created in Load, so the marker, reset and clear methods need Load to have run
' first.
Imports System.ComponentModel
Imports System.Drawing.Printing

Public Class ObriRenControl

    ''' <summary>
    ''' Set only after InitializeComponent returns, so SizeChanged events raised while the designer
    ''' code sizes the plot do not run CalculateScales during construction.
    ''' </summary>
    Dim initDone As Boolean = False
    Public Sub New()
        MyBase.New()
        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()
        ' Add any initialization after the InitializeComponent() call
        initDone = True

    End Sub

    ''' <summary>
    ''' Last directory used. Load sets it to the startup folder, every dialog opens in it, and each
    ''' successful save, load or image export moves it to that file's folder.
    ''' </summary>
    Private mDataPath As String
    ''' <summary>
    ''' The three collections are created here rather than where they are declared. Calls to
    ''' AddTargetTempMarker, DeleteAllMarkers, Reset and similar members before Load would therefore
    ''' find them Nothing.
    ''' </summary>
    Private Sub ObriRenControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.mainPlot.Location = New System.Drawing.Point(0, 0)

        Me.mDataPath = System.Windows.Forms.Application.StartupPath
        Me.colTargetTempMarkers = New Microsoft.VisualBasic.Collection
        Me.colTargetTempTimeMarkers = New Microsoft.VisualBasic.Collection
        Me.colSlopeTools = New Microsoft.VisualBasic.Collection
        ' Clicks the plot's own Resume toolbar button, so the plot starts in that state; Reset
        ' does the same after clearing.
        Me.mainPlot.ToolBar(0).DoButtonClickResume()

        ' Runs after the plot has been moved to the origin, so the scales come from the plot's
        ' current layout.
        CalculateScales()

        Me.Invalidate()

    End Sub

    ''' <summary>
    ''' Channel is the plot's own channel index. The print code walks channels from 0 to
    ''' ChannelCount - 1, so indexes start at zero.
    ''' </summary>
    Public Sub AddXY(ByVal Channel As Integer, ByVal X As Double, ByVal Y As Double)
        Me.mainPlot.Channel(Channel).AddXY(X, Y)

    End Sub

    ''' <summary>
    ''' A cancelled dialog saves nothing and leaves mDataPath unchanged.
    ''' </summary>
    Public Sub SaveDataToFile()
        With Me.savePlotDataDialog
            .FileName = ""
            .Filter = "Plot Data (*.obriren)|*.obriren|All Files (*.*)|*.*"
            .AddExtension = True
            .InitialDirectory = Me.mDataPath
            .Title = "Save Plot Data"
            If .ShowDialog = DialogResult.OK Then
                Me.SaveDataToFile(.FileName)
            End If
        End With
    End Sub

    Public Sub SaveDataToFile(ByVal FileName As String)
        Me.mainPlot.SaveDataToFile(FileName)

        ' Updated only after the plot's save call returns, so an exception during saving leaves
        ' the previous folder in place.
        Me.mDataPath = System.IO.Path.GetDirectoryName(FileName)
    End Sub

    Private Sub DefaultMenuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaultMenuSave.Click
        Me.SaveDataToFile()
    End Sub

    ''' <summary>
    ''' Reset runs before loading, so annotations and old points are removed and the file's data is
    ''' not mixed with them. Cancelling leaves the plot untouched.
    ''' </summary>
    Private Sub DefaultMenuLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaultMenuLoad.Click
        With Me.loadPlotDataDialog
            .AddExtension = True
            .FileName = ""
            .Filter = "Plot Data (*.obriren)|*.obriren|All Files (*.*)|*.*"
            .InitialDirectory = Me.mDataPath

            .Title = "Load Plot Data"
            If .ShowDialog = DialogResult.OK Then
                Me.Reset()
                Me.mainPlot.LoadDataFromFile(.FileName)
                Me.mDataPath = System.IO.Path.GetDirectoryName(.FileName)
            End If
        End With
    End Sub

    Private Sub DefaultMenuCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaultMenuCopy.Click
        Me.mainPlot.CopyToClipBoard()
    End Sub

    ''' <summary>
    ''' The preview dialog raises printPlot's PrintPage, which draws the page through
    ''' printPlot_PrintPage using the page settings chosen here.
    ''' </summary>
    Private Sub DefaultMenuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaultMenuPrint.Click
        If Me.PageSetupDialog1.ShowDialog() = DialogResult.OK Then
            Me.printPlot.DefaultPageSettings = Me.PageSetupDialog1.PageSettings
            Me.printPlotPreview.Document = Me.printPlot
            Me.printPlotPreview.ShowDialog()
        End If

    End Sub

    Private Sub mainPlot_OnMouseDownDataView(ByVal sender As Object, ByVal e As AxiPlotLibrary.IiPlotXEvents_OnMouseDownDataViewEvent) Handles mainPlot.OnMouseDownDataView

        ' The plot reports buttons as 1, 2 and 4. Only the right button does anything.
        Select Case e.button
            Case 1       ' Left
            Case 2       ' Right
                ' The point is taken relative to this control. Load puts the plot at (0, 0), so
                ' the two share an origin. The menu opens once the plot's other handlers of this
                ' press have run, so a command picked in it (which may delete a tool) runs after
                ' them, as it does when the menu posts the command.
                Me.BeginInvoke(New MethodInvoker(Sub() Me.DefaultContextMenu.Show(Me, New Point(e.x, e.y))))
            Case 4   ' Middle

        End Select
    End Sub



    ''' <summary>
    ''' Each click adds another tool, keyed by its Name. Collection.Add raises an exception if that
    ''' key is already present.
    ''' </summary>
    Private Sub DefaultMenuToolsSlope_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaultMenuToolsSlope.Click
        Dim tempSlopeTool As SlopeTool
        tempSlopeTool = New SlopeTool(Me.mainPlot)
        Me.colSlopeTools.Add(tempSlopeTool, tempSlopeTool.Name)


    End Sub

#Region "Data Cursor - zoomer"
    ''' <summary>
    ''' Read only by CalculateScales, which copies the pixel scales into it when it is not Nothing.
    ''' </summary>
    Private currentSlopeTool As SlopeTool
    ''' <summary>
    ''' Exists only while the DataCursor menu item is checked. The check mark is the only record of
    ''' that state.
    ''' </summary>
    Private dCursor As DataCursor
    ''' <summary>
    ''' At most one measure tool is kept; TimeBetween replaces it and ClearAllAnnotations removes
    ''' it.
    ''' </summary>
    Private measureTool As MeasureTool
    Private Sub DefaultMenuToolsDataCursor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaultMenuToolsDataCursor.Click
        ' The check mark toggles on every click. Checking creates a new cursor, and unchecking
        ' deletes the current one and drops the reference.
        If Me.DefaultMenuToolsDataCursor.Checked = False Then
            Me.DefaultMenuToolsDataCursor.Checked = True

            Me.dCursor = New DataCursor(Me.mainPlot)

        Else
            Me.DefaultMenuToolsDataCursor.Checked = False
            Me.dCursor.Delete()
            Me.dCursor = Nothing
        End If
    End Sub
    Private Sub DefaultMenuToolsTimeBetween_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaultMenuToolsTimeBetween.Click
        ' The old tool is deleted from the plot before the new one is made, so clicking again
        ' moves the measurement instead of stacking a second one.
        If Me.measureTool IsNot Nothing Then
            measureTool.Delete()
        End If

        Me.measureTool = New MeasureTool(Me.mainPlot)
    End Sub

    Private Sub DefaultMenuToolsClearMarks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaultMenuToolsClearMarks.Click
        Me.ClearAllAnnotations()
    End Sub
    Private Sub DefaultMenuHideMarks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaultMenuHideMarks.Click
        ' Every hideable object is set from the new check state. For example, checking the item
        ' sets Visible = False on the measure tool, on each slope tool and on both marker kinds.
        ' The data cursor is not affected.
        Me.DefaultMenuHideMarks.Checked = Not Me.DefaultMenuHideMarks.Checked
        If measureTool IsNot Nothing Then
            measureTool.Visible = Not Me.DefaultMenuHideMarks.Checked
        End If
        Dim i As Integer
        ' Visual Basic Collections are 1-based, hence the loops run from 1 to Count.
        For i = 1 To Me.colSlopeTools.Count()
            DirectCast(Me.colSlopeTools.Item(i), SlopeTool).Visible = Not Me.DefaultMenuHideMarks.Checked
        Next i
        For i = 1 To Me.colTargetTempMarkers.Count
            DirectCast(Me.colTargetTempMarkers.Item(i), TargetTempMarker).Visible = Not Me.DefaultMenuHideMarks.Checked
        Next i

        For i = 1 To Me.colTargetTempTimeMarkers.Count
            DirectCast(Me.colTargetTempTimeMarkers.Item(i), TargetTempTimeMarker).Visible = Not Me.DefaultMenuHideMarks.Checked
        Next i

    End Sub
#End Region

#Region "Calculate Dataspace ranges..."
    Private Sub mainPlot_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mainPlot.SizeChanged
        ' Without this guard a resize during InitializeComponent would query the axes before
        ' construction has finished.
        If Me.initDone = True Then
            Me.CalculateScales()
        End If
    End Sub
    Private Sub ObriRenControl_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles MyBase.Layout
        ' Layout keeps the plot the same size as the control and its top at 0. This matches the
        ' (0, 0) placement made in Load that the context-menu position relies on.
        Me.mainPlot.Width = Me.Width
        Me.mainPlot.Height = Me.Height
        Me.mainPlot.Top = 0
    End Sub
    Private xScale As Double
    Private yScale As Double
    ''' <summary>
    ''' Finds the data span of one pixel on each primary axis by converting pixels 50 and 49 to
    ''' positions and taking the absolute difference. Abs keeps the value positive even when an
    ''' axis's positions decrease as the pixel number rises. On a linear axis spanning 100 units
    ''' across 400 pixels, the result is 0.25.
    ''' </summary>
    Private Sub CalculateScales()

        xScale = Math.Abs(Me.mainPlot.XAxis(0).PixelsToPosition(50) - Me.mainPlot.XAxis(0).PixelsToPosition(49))
        yScale = Math.Abs(Me.mainPlot.YAxis(0).PixelsToPosition(50) - Me.mainPlot.YAxis(0).PixelsToPosition(49))
        If Me.currentSlopeTool IsNot Nothing Then
            Me.currentSlopeTool.XScale = xScale
            Me.currentSlopeTool.YScale = yScale

        End If
    End Sub
#End Region

    Public Sub ClearChannel(ByVal Channel As Integer)
        Me.mainPlot.Channel(Channel).Clear()
    End Sub

    Private Sub mainPlot_OnPopupMenuChannel(ByVal sender As Object, ByVal e As AxiPlotLibrary.IiPlotXEvents_OnPopupMenuChannelEvent) Handles mainPlot.OnPopupMenuChannel
        ' Cancelling the plot's built-in channel popup leaves the control's own context menu as
        ' the only right-click menu.
        e.cancel = True
    End Sub

#Region "Target/Temp Markers"
    ''' <summary>
    ''' The three collections are keyed by each object's Name and indexed from 1. The key is what
    ''' callers pass back to delete an item.
    ''' </summary>
    Private colTargetTempMarkers As Microsoft.VisualBasic.Collection
    Private colTargetTempTimeMarkers As Microsoft.VisualBasic.Collection
    Private colSlopeTools As Microsoft.VisualBasic.Collection
    ''' <summary>
    ''' Builds the marker on the plot and returns its Name, which is the key DeleteTargetTempMarker
    ''' expects. A duplicate name makes Collection.Add raise an exception.
    ''' </summary>
    Public Function AddTargetTempMarker(ByVal Temperature As Double, ByVal Channel As Integer, ByVal Label As String, ByVal Color As System.Drawing.Color) As String
        Dim marker As TargetTempMarker
        marker = New TargetTempMarker(Me.mainPlot, Temperature, Channel, Label, Color)

        Me.colTargetTempMarkers.Add(marker, marker.Name)
        AddTargetTempMarker = marker.Name
    End Function
    Public Sub DeleteTargetTempMarker(ByVal Name As String)
        Dim marker As TargetTempMarker
        ' An unknown name makes Collection.Item raise an exception before anything is deleted.
        marker = Me.colTargetTempMarkers.Item(Name)
        ' The marker is removed from the plot first and then from the collection, so an exception
        ' in Delete leaves it still listed.
        marker.Delete()
        Me.colTargetTempMarkers.Remove(Name)

    End Sub
    ''' <summary>
    ''' Each loop removes the last item, so the index passed to Item and Remove is always valid and
    ''' Count falls by one on every pass. Slope tools and the measure tool are not touched here.
    ''' </summary>
    Public Sub DeleteAllMarkers()
        While (colTargetTempMarkers.Count > 0)
            Dim marker As TargetTempMarker
            marker = Me.colTargetTempMarkers.Item(colTargetTempMarkers.Count)
            marker.Delete()
            Me.colTargetTempMarkers.Remove(colTargetTempMarkers.Count)
        End While
        While (colTargetTempTimeMarkers.Count > 0)
            Dim marker As TargetTempTimeMarker
            marker = Me.colTargetTempTimeMarkers.Item(colTargetTempTimeMarkers.Count)
            marker.Delete()
            Me.colTargetTempTimeMarkers.Remove(colTargetTempTimeMarkers.Count)
        End While
    End Sub

    ''' <summary>
    ''' Works like AddTargetTempMarker, but the marker also takes a time. The name it returns is the
    ''' key in colTargetTempTimeMarkers.
    ''' </summary>
    Public Function AddTargetTempTimeMarker(ByVal Temperature As Double, ByVal Time As Double, ByVal channel As Integer, ByVal Label As String, ByVal Color As System.Drawing.Color) As String
        Dim marker As TargetTempTimeMarker
        marker = New TargetTempTimeMarker(Me.mainPlot, Temperature, Time, channel, Label, Color)

        Me.colTargetTempTimeMarkers.Add(marker, marker.Name)
        AddTargetTempTimeMarker = marker.Name

    End Function
#End Region

    ''' <summary>
    ''' Renders a print copy of the plot. Current colours and styles are stored by key, the plot is
    ''' switched to black on white, a snapshot is drawn onto the page, and the stored values are
    ''' restored. BeginUpdate and EndUpdate enclose the whole change.
    ''' </summary>
    Private Sub printPlot_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles printPlot.PrintPage

        Dim savedColors As New Collection
        Dim i As Integer
        Dim j As Integer
        Me.mainPlot.BeginUpdate()

        savedColors.Add(Me.mainPlot.BackGroundGradientEnabled, "BackGroundGradientEnabled")
        savedColors.Add(Me.mainPlot.BackGroundColor, "BackGroundColor")
        savedColors.Add(Me.mainPlot.BorderStyle, "BorderStyle")
        ' Channels 0 to 3 are read by fixed index here, so the plot needs at least four channels.
        ' Channels above 3 are saved inside the loop below.
        savedColors.Add(Me.mainPlot.Channel(0).Color, "Channel_0Color")
        savedColors.Add(Me.mainPlot.Channel(1).Color, "Channel_1Color")
        savedColors.Add(Me.mainPlot.Channel(2).Color, "Channel_2Color")
        savedColors.Add(Me.mainPlot.Channel(3).Color, "Channel_3Color")
        savedColors.Add(Me.mainPlot.XAxis(0).LabelsFontColor, "XAxis_LabelsFontColor")
        savedColors.Add(Me.mainPlot.XAxis(0).ScaleLinesColor, "XAxis_ScaleLinesColor")
        savedColors.Add(Me.mainPlot.XAxis(0).TitleFontColor, "XAxis_TitleFontColor")
        savedColors.Add(Me.mainPlot.YAxis(0).LabelsFontColor, "YAxis0_LabelsFontColor")
        savedColors.Add(Me.mainPlot.YAxis(0).ScaleLinesColor, "YAxis0_ScaleLinesColor")
        savedColors.Add(Me.mainPlot.YAxis(0).TitleFontColor, "YAxis0_TitleFontColor")
        savedColors.Add(Me.mainPlot.YAxis(1).LabelsFontColor, "YAxis1_LabelsFontColor")
        savedColors.Add(Me.mainPlot.YAxis(1).ScaleLinesColor, "YAxis1_ScaleLinesColor")
        savedColors.Add(Me.mainPlot.YAxis(1).TitleFontColor, "YAxis1_TitleFontColor")
        savedColors.Add(Me.mainPlot.Legend(0).FontColor, "Legend_FontColor")
        savedColors.Add(Me.mainPlot.DataView(0).GridLineColor, "DataView_GridLineColor")
        savedColors.Add(Me.mainPlot.DataView(0).GridLineXMinorColor, "DataView_GridLineXMinorColor")
        savedColors.Add(Me.mainPlot.DataView(0).GridLineYMinorColor, "DataView_GridLineYMinorColor")


        ' White background, no gradient, no border, toolbar hidden and legend shown, so the
        ' snapshot has only the chart and its key.
        Me.mainPlot.BackGroundColor = Color.White
        Me.mainPlot.BackGroundGradientEnabled = False
        Me.mainPlot.BorderStyle = iPlotLibrary.TxiBevelStyle.bsNone
        Me.mainPlot.ToolBar(0).Visible = False
        Me.mainPlot.Legend(0).Visible = True
        Me.SetMarkersBlackAndWhite(True)
        For i = 0 To Me.mainPlot.ChannelCount - 1
            If i > 3 Then savedColors.Add(Me.mainPlot.Channel(i).Color, "Channel_" & i.ToString & "Color")
            ' ToOle gives an Integer BGR value, and it is converted to UInt32 because that is the
            ' type the plot's colour properties take here. The same conversion is used for every
            ' colour set below.
            Me.mainPlot.Channel(i).Color = System.Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Black))
            Me.mainPlot.Channel(i).MarkersVisible = True
            For j = 0 To Me.mainPlot.Channel(i).Count - 1
                ' Shows data markers at points 0, 30, 60 and so on of each channel. The restore
                ' loop clears exactly the same indexes.
                If (j Mod 30) = 0 Then Me.mainPlot.Channel(i).DataMarkerShow(j) = True

            Next j


        Next i

        Me.mainPlot.XAxis(0).LabelsFontColor = System.Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(Color.Black))
        Me.mainPlot.XAxis(0).ScaleLinesColor = System.Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(Color.Black))
        Me.mainPlot.XAxis(0).TitleFontColor = System.Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(Color.Black))

        Me.mainPlot.YAxis(0).LabelsFontColor = System.Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(Color.Black))
        Me.mainPlot.YAxis(0).ScaleLinesColor = System.Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(Color.Black))
        Me.mainPlot.YAxis(0).TitleFontColor = System.Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(Color.Black))

        Me.mainPlot.YAxis(1).LabelsFontColor = System.Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(Color.Black))
        Me.mainPlot.YAxis(1).ScaleLinesColor = System.Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(Color.Black))
        Me.mainPlot.YAxis(1).TitleFontColor = System.Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(Color.Black))

        Me.mainPlot.Legend(0).FontColor = System.Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(Color.Black))

        Me.mainPlot.DataView(0).GridLineColor = System.Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(Color.LightGray))
        Me.mainPlot.DataView(0).GridLineXMinorColor = System.Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(Color.LightGray))
        Me.mainPlot.DataView(0).GridLineYMinorColor = System.Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(Color.LightGray))
        ' The snapshot is scaled to fit the page's margin rectangle.
        e.Graphics.DrawImage(Me.mainPlot.GetSnapShotPicture, e.MarginBounds)
        Me.mainPlot.ToolBar(0).Visible = True
        ' The toolbar and legend are set to fixed values rather than restored from saved ones, so
        ' the legend always ends up hidden whatever its state before printing.
        Me.mainPlot.Legend(0).Visible = False
        Me.mainPlot.BackGroundColor = CType(savedColors.Item("BackGroundColor"), System.Drawing.Color)
        Me.mainPlot.BackGroundGradientEnabled = CType(savedColors.Item("BackGroundGradientEnabled"), Boolean)
        ' The saved values come back as Object and are assigned through late-bound conversion,
        ' apart from the two CType calls above.
        Me.mainPlot.BorderStyle = savedColors.Item("BorderStyle")

        Me.mainPlot.Channel(0).Color = savedColors.Item("Channel_0Color")
        Me.mainPlot.Channel(1).Color = savedColors.Item("Channel_1Color")
        Me.mainPlot.Channel(2).Color = savedColors.Item("Channel_2Color")
        Me.mainPlot.Channel(3).Color = savedColors.Item("Channel_3Color")


        ' MarkersVisible is set to False for every channel, not put back to its value before
        ' printing.
        Me.SetMarkersBlackAndWhite(False)
        For i = 0 To Me.mainPlot.ChannelCount - 1
            If i > 3 Then Me.mainPlot.Channel(i).Color = savedColors.Item("Channel_" & i.ToString & "Color")
            Me.mainPlot.Channel(i).MarkersVisible = False
            For j = 0 To Me.mainPlot.Channel(i).Count - 1
                If (j Mod 30) = 0 Then Me.mainPlot.Channel(i).DataMarkerShow(j) = False

            Next j

        Next i


        Me.mainPlot.XAxis(0).LabelsFontColor = savedColors.Item("XAxis_LabelsFontColor")
        Me.mainPlot.XAxis(0).ScaleLinesColor = savedColors.Item("XAxis_ScaleLinesColor")
        Me.mainPlot.XAxis(0).TitleFontColor = savedColors.Item("XAxis_TitleFontColor")

        Me.mainPlot.YAxis(0).LabelsFontColor = savedColors.Item("YAxis0_LabelsFontColor")
        Me.mainPlot.YAxis(0).ScaleLinesColor = savedColors.Item("YAxis0_ScaleLinesColor")
        Me.mainPlot.YAxis(0).TitleFontColor = savedColors.Item("YAxis0_TitleFontColor")

        Me.mainPlot.YAxis(1).LabelsFontColor = savedColors.Item("YAxis1_LabelsFontColor")
        Me.mainPlot.YAxis(1).ScaleLinesColor = savedColors.Item("YAxis1_ScaleLinesColor")
        Me.mainPlot.YAxis(1).TitleFontColor = savedColors.Item("YAxis1_TitleFontColor")

        Me.mainPlot.Legend(0).FontColor = savedColors.Item("Legend_FontColor")

        Me.mainPlot.DataView(0).GridLineColor = savedColors.Item("DataView_GridLineColor")
        Me.mainPlot.DataView(0).GridLineXMinorColor = savedColors.Item("DataView_GridLineXMinorColor")
        Me.mainPlot.DataView(0).GridLineYMinorColor = savedColors.Item("DataView_GridLineYMinorColor")
        Me.mainPlot.EndUpdate()
        ' The whole plot fits on one page, so printing always ends after this page.
        e.HasMorePages = False

    End Sub

    Public Property DataPath() As String
        Get
            Return Me.mDataPath
        End Get
        Set(ByVal Value As String)
            ' A path that is not an existing directory is ignored without error, and the previous
            ' value stays.
            If System.IO.Directory.Exists(Value) = True Then Me.mDataPath = Value
        End Set
    End Property

    ''' <summary>
    ''' This is the default property, so for a control c, c(1) = Color.Red sets channel 1's colour.
    ''' Colours pass through OLE form, so alpha is not kept: reading back gives an opaque colour.
    ''' </summary>
    Default Public Property ChannelColor(ByVal Index As Integer) As System.Drawing.Color
        Get
            Return System.Drawing.ColorTranslator.FromOle(System.Convert.ToInt32(Me.mainPlot.Channel(Index).Color))
        End Get
        Set(ByVal Value As System.Drawing.Color)
            Me.mainPlot.Channel(Index).Color = System.Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(Value))
        End Set
    End Property

    Public Property ChannelVisible(ByVal index As Integer) As Boolean
        Get
            Return Me.mainPlot.Channel(index).Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.mainPlot.Channel(index).Visible = Value
            ' Channel 2 is tied to the second Y axis, so hiding or showing it also hides or shows
            ' YAxis(1).
            If index = 2 Then
                Me.mainPlot.YAxis(1).Visible = Value
            End If
        End Set
    End Property

    Private Sub DefaultMenuSaveImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaultMenuSaveImage.Click
        Dim extension As String

        ' The data-save dialog is reused with an image filter. Because this code sets Filter each
        ' time, the next data save gets its own filter back.
        With Me.savePlotDataDialog
            .FileName = ""
            .Filter = "JPG Image (*.jpg)|*.jpg|PNG Image (*.png)|*.png|BMP Image (*.bmp)|*.bmp|Enhanced Metafile (*.emf)|*.emf"
            .FilterIndex = 0
            .AddExtension = True
            .InitialDirectory = Me.mDataPath
            .Title = "Save Plot As Image"
            If .ShowDialog = DialogResult.OK Then
                ' The format follows the typed extension, compared in lower case, not the selected
                ' filter. Any other extension writes no file, but mDataPath is still moved to that
                ' folder.
                extension = System.IO.Path.GetExtension(.FileName).ToLower
                If (extension = ".jpg") Then
                    Me.mainPlot.SaveImageToJPEG(.FileName, 100, False)
                ElseIf (extension = ".png") Then
                    Me.mainPlot.SaveImageToPNG(.FileName, 9)
                ElseIf (extension = ".bmp") Then
                    Me.mainPlot.SaveImageToBitmap(.FileName)
                ElseIf (extension = ".emf") Then
                    Me.mainPlot.SaveImageToMetaFile(.FileName)

                End If
                Me.mDataPath = System.IO.Path.GetDirectoryName(.FileName)

            End If
        End With
    End Sub

    Private Sub mainPlot_OnToolBarButtonClick(ByVal sender As Object, ByVal e As AxiPlotLibrary.IiPlotXEvents_OnToolBarButtonClickEvent) Handles mainPlot.OnToolBarButtonClick
        ' Toolbar clicks are only written to debug output. The plot carries out the button's
        ' action itself.
        Select Case e.buttonType
            Case iPlotLibrary.TxiPlotToolBarButtonType.bsResume
                System.Diagnostics.Debug.WriteLine("Resume")
            Case iPlotLibrary.TxiPlotToolBarButtonType.bsPause
                System.Diagnostics.Debug.WriteLine("Pause")
            Case iPlotLibrary.TxiPlotToolBarButtonType.bsZoomBox
                System.Diagnostics.Debug.WriteLine("Zoom Box")
            Case iPlotLibrary.TxiPlotToolBarButtonType.bsZoomIn
                System.Diagnostics.Debug.WriteLine("Zoom In")
            Case iPlotLibrary.TxiPlotToolBarButtonType.bsZoomOut
                System.Diagnostics.Debug.WriteLine("Zoom Out")

        End Select

    End Sub
    ''' <summary>
    ''' Removes the measure tool, every slope tool (last first, so indexes stay valid) and all
    ''' target markers. The data cursor and its menu check are left as they are.
    ''' </summary>
    Private Sub ClearAllAnnotations()
        If Me.measureTool IsNot Nothing Then
            measureTool.Delete()
            measureTool = Nothing
        End If

        Do While (colSlopeTools.Count > 0)
            Dim tool As SlopeTool
            tool = Me.colSlopeTools.Item(Me.colSlopeTools.Count)
            tool.Delete()
            Me.colSlopeTools.Remove(Me.colSlopeTools.Count)
        Loop
        Me.DeleteAllMarkers()
    End Sub
    Public Sub Reset()
        Me.ClearAllAnnotations()
        ' Annotations go first, then all plotted points.
        Me.mainPlot.ClearAllData()

        ' Sets the X span to 360 divided by the 86,400 seconds in a day, about 0.0041667. That is
        ' 360 seconds when X is measured in days.
        Me.mainPlot.XAxis(0).Span = (360.0# / (60.0# * 60.0# * 24.0#))
        Me.mainPlot.ToolBar(0).DoButtonClickResume()
    End Sub

    ''' <summary>
    ''' Switches the measure tool, every slope tool and both kinds of target marker between print
    ''' and screen colours. Printing calls it with True before the snapshot and False afterwards.
    ''' The data cursor is not included.
    ''' </summary>
    Private Sub SetMarkersBlackAndWhite(ByVal BlackAndWhite As Boolean)
        If measureTool IsNot Nothing Then
            measureTool.BlackAndWhite = BlackAndWhite
        End If

        Dim i As Integer
        For i = 1 To Me.colSlopeTools.Count
            Dim slopetool As SlopeTool = DirectCast(Me.colSlopeTools.Item(i), SlopeTool)

            slopetool.BlackAndWhite = BlackAndWhite

        Next i


        For i = 1 To Me.colTargetTempMarkers.Count
            DirectCast(Me.colTargetTempMarkers.Item(i), TargetTempMarker).BlackAndWhite = BlackAndWhite

        Next i

        For i = 1 To Me.colTargetTempTimeMarkers.Count
            DirectCast(Me.colTargetTempTimeMarkers.Item(i), TargetTempTimeMarker).BlackAndWhite = BlackAndWhite

        Next i
    End Sub


End Class
