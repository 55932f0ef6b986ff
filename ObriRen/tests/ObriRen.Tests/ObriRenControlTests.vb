Imports System.Drawing.Printing
Imports System.IO
Imports System.Reflection
Imports AxiPlotLibrary
Imports ObriRen

''' <summary>
''' ObriRenControl hosted on a shown form, as frmMain hosts processPlot. The plot's events are
''' raised through an AxiPlotXEventMulticaster, as the component raises them.
''' </summary>
Public Class ObriRenControlTests
    Implements IDisposable

    ''' <summary>
    ''' Plot X values are in days, so one second is 1/86400; for example 90 * ONE_SECOND puts a
    ''' point at 1:30.
    ''' </summary>
    Private Const ONE_SECOND As Double = 1.0 / 86400
    Private ReadOnly host As New Form With {.Size = New Size(700, 500)}
    Private ReadOnly processPlot As New ObriRenControl
    Private ReadOnly plot As AxiPlotX
    Private ReadOnly events As AxiPlotXEventMulticaster
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "obriren-tests-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(folder)
        processPlot.Dock = DockStyle.Fill
        host.Controls.Add(processPlot)
        ' The control is placed on a shown form, as frmMain hosts it, before its plot is found by
        ' the control name mainPlot and wrapped for raising events.
        host.Show()
        plot = DirectCast(processPlot.Controls("mainPlot"), AxiPlotX)
        events = New AxiPlotXEventMulticaster(plot)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        host.Dispose()
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>A part the designer made (menu items, the print document), as the operator reaches it.</summary>
    Private Function Part(Of T)(name As String) As T
        ' The member is read by reflection as a non-public instance property; a name with no such
        ' property makes GetProperty return Nothing and GetValue then throws.
        Return DirectCast(GetType(ObriRenControl).GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(processPlot), T)
    End Function

    ''' <summary>Types fileName into the file dialog that opens next and presses its OK button.</summary>
    Private Sub AnswerNextFileDialog(fileName As String)
        ' Call this before the click that opens the dialog, since that click does not return until
        ' the dialog closes; meanwhile the ticks retry every 100 ms while the newest open form is
        ' still the host.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim dialog As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                               If dialog Is host Then Return
                               t.Stop()
                               dialog.ActiveControl.Text = fileName
                               dialog.AcceptButton.PerformClick()
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Presses a button on the data view and, when the menu opens, picks itemName (if any) in it.
    ''' Returns whether the menu opened.
    ''' </summary>
    Private Function PressAndPick(button As Short, itemName As String) As Boolean
        Dim menu = Part(Of ContextMenu)("DefaultContextMenu")
        Dim opened = False
        ' This handler is never removed, and it records that the menu opened and clicks the chosen
        ' item while the menu is popping up.
        AddHandler menu.Popup, Sub()
                                   opened = True
                                   If itemName IsNot Nothing Then Part(Of MenuItem)(itemName).PerformClick()
                                   ' Without items Show returns at once instead of waiting for the operator.
                                   menu.MenuItems.Clear()
                               End Sub
        events.OnMouseDownDataView(0, button, 0, 100, 100)
        ' DoEvents lets queued messages run before the flag is read.
        Application.DoEvents()
        Return opened
    End Function

    Private Function Ann(name As String) As iPlotLibrary.iPlotAnnotationX
        ' A name not on the plot gives index -1, as the deletion checks assert, so call this only
        ' for names that exist.
        Return plot.Annotation(plot.GetAnnotationIndexByName(name))
    End Function

    Private Function PixelX(percent As Double) As Integer
        ' Converts a fraction of the visible X range to a pixel, so tests place the mouse relative
        ' to the axis rather than at fixed pixels; PixelY does the same on Y axis 0.
        Return plot.XAxis(0).PositionToPixels(plot.XAxis(0).PercentToPosition(percent))
    End Function

    Private Function PixelY(percent As Double) As Integer
        Return plot.YAxis(0).PositionToPixels(plot.YAxis(0).PercentToPosition(percent))
    End Function

    Private Sub Drag(fromX As Integer, fromY As Integer, toX As Integer, toY As Integer)
        ' A full drag with button code 1: press at the start, one move, release at the end, each
        ' raised through the multicaster.
        events.OnMouseDownDataView(0, 1, 0, fromX, fromY)
        events.OnMouseMove(0, toX, toY)
        events.OnMouseUp(1, 0, toX, toY)
    End Sub

    <Fact>
    Public Sub LivePlottingAddsPointsSetsColoursAndHidesTheSecondAxis()
        For ch = 0 To 3
            processPlot.AddXY(ch, 10 * ONE_SECOND, 20 + ch)
            processPlot.AddXY(ch, 20 * ONE_SECOND, 40 + ch)
        Next
        ' Each channel got two points and channel 3 is then cleared, so the counts expected are 2,
        ' 2, 2 and 0.
        processPlot.ClearChannel(3)
        processPlot.ChannelColor(1) = Color.FromArgb(0, 128, 255)
        processPlot.ChannelVisible(2) = False

        Assert.Equal({2, 2, 2, 0}, Enumerable.Range(0, 4).Select(Function(ch) plot.Channel(ch).Count).ToArray())
        Assert.Equal(Color.FromArgb(0, 128, 255).ToArgb(), processPlot.ChannelColor(1).ToArgb())
        Assert.False(plot.Channel(2).Visible)
        ' Only channel 2 is hidden, yet Y axis 1 is expected hidden as well.
        Assert.False(plot.YAxis(1).Visible)
    End Sub

    <Fact>
    Public Sub ResetClearsAnnotationsAndDataAndShowsSixMinutes()
        processPlot.AddXY(0, 30 * ONE_SECOND, 100)
        Dim marker = processPlot.AddTargetTempMarker(150, 0, "PH", Color.White)
        ' A span of 0.5 is half a day, far from the six minutes Reset must restore.
        plot.XAxis(0).Span = 0.5

        processPlot.Reset()

        Assert.Equal(0, plot.Channel(0).Count)
        Assert.Equal(-1, plot.GetAnnotationIndexByName(marker))
        ' The span must come back as 360 seconds, compared to 9 decimals because second counts in
        ' days are not exact in binary.
        Assert.Equal(360 * ONE_SECOND, plot.XAxis(0).Span, 9)
        processPlot.AddXY(0, 400 * ONE_SECOND, 100)
        ' A point at 400 s, past the six-minute span, must still fall inside the visible range.
        Assert.True(plot.XAxis(0).Min + plot.XAxis(0).Span >= 400 * ONE_SECOND)
    End Sub

    <Fact>
    Public Sub DataPathKeepsTheOldFolderWhenTheNewOneDoesNotExist()
        processPlot.DataPath = folder
        processPlot.DataPath = Path.Combine(folder, "missing")
        Assert.Equal(folder, processPlot.DataPath)
    End Sub

    <Fact>
    Public Sub TargetMarkersFollowTheAxesAndAreDeleted()
        Dim marker = processPlot.AddTargetTempMarker(150, 0, "PH", Color.White)
        Dim timeMarker = processPlot.AddTargetTempTimeMarker(180, 90 * ONE_SECOND, 0, "SK", Color.White)
        ' The returned name is "TargetTempTime" followed by the marker's id, the same id that ends
        ' each of its four annotation names.
        Dim id = timeMarker.Substring("TargetTempTime".Length)

        ' Moving the X minimum to 30 s is expected to carry the temperature segment's left end to
        ' the new minimum through the marker's axis handler.
        plot.XAxis(0).Min = 30 * ONE_SECOND
        Assert.Equal(30 * ONE_SECOND, Ann("TargetTempTimeY" & id).X, 9)

        processPlot.DeleteTargetTempMarker(marker)
        Assert.Equal(-1, plot.GetAnnotationIndexByName(marker))
        processPlot.DeleteAllMarkers()
        Assert.Equal(-1, plot.GetAnnotationIndexByName("TargetTempTimeX" & id))
    End Sub

    <Fact>
    Public Sub TimeMarkerReachedAfterAnHourLabelsTheWholeTime()
        ' 3690 s is 61 minutes 30 seconds; minutes are counted whole with the hour included, so
        ' the label reads "SK 61:30".
        Dim id = processPlot.AddTargetTempTimeMarker(180, 3690 * ONE_SECOND, 0, "SK", Color.White).Substring("TargetTempTime".Length)
        Assert.Equal("SK 61:30", Ann("TargetTempTimeXLabel" & id).Text)
    End Sub

    <Fact>
    Public Sub OnlyTheRightButtonOnTheDataViewOpensTheMenu()
        Assert.False(PressAndPick(1, Nothing))
        Assert.True(PressAndPick(2, Nothing))

        Dim cancel As Boolean = False
        ' cancel goes in False and is expected back True, so the plot's own channel menu is
        ' suppressed.
        events.OnPopupMenuChannel(0, cancel, 100, 100)
        Assert.True(cancel)
    End Sub

    <Fact>
    Public Sub SavedPlotDataLoadsBackAfterAReset()
        processPlot.AddXY(0, 10 * ONE_SECOND, 25)
        processPlot.AddXY(0, 20 * ONE_SECOND, 50)
        Dim file = Path.Combine(folder, "run.obriren")
        processPlot.SaveDataToFile(file)
        processPlot.ClearChannel(0)
        Dim marker = processPlot.AddTargetTempMarker(150, 0, "PH", Color.White)

        ' The dialog answer is armed before the click, since the Load item opens the dialog and
        ' waits on it.
        AnswerNextFileDialog(file)
        Part(Of MenuItem)("DefaultMenuLoad").PerformClick()

        ' Loading must bring back the two saved points and remove the marker added after the save;
        ' DataPath is expected to become the loaded file's folder.
        Assert.Equal(2, plot.Channel(0).Count)
        Assert.Equal(-1, plot.GetAnnotationIndexByName(marker))
        Assert.Equal(folder, processPlot.DataPath)
    End Sub

    <Fact>
    Public Sub CopyPutsThePlotOnTheClipboard()
        ' The clipboard is cleared first, so an image found afterwards can only come from the Copy
        ' item.
        Clipboard.Clear()
        Part(Of MenuItem)("DefaultMenuCopy").PerformClick()
        Assert.True(Clipboard.ContainsImage())
    End Sub

    <Fact>
    Public Sub SaveImageWritesTheFormatOfTheTypedExtension()
        Dim signatures As New Dictionary(Of String, Byte()) From {
            {"a.jpg", {&HFF, &HD8}}, {"a.png", {&H89, &H50}}, {"a.bmp", {&H42, &H4D}}}
        For Each name In signatures.Keys
            AnswerNextFileDialog(Path.Combine(folder, name))
            Part(Of MenuItem)("DefaultMenuSaveImage").PerformClick()
            ' Only the first two bytes of each file are compared with the pair listed for its
            ' extension, so the typed name must decide the format.
            Assert.Equal(signatures(name), File.ReadAllBytes(Path.Combine(folder, name)).Take(2).ToArray())
        Next
    End Sub

    <Fact>
    Public Sub PrintPreviewsABlackAndWhiteSnapshotAndRestoresTheScreenColours()
        processPlot.Reset()
        For i = 0 To 40
            processPlot.AddXY(0, i * ONE_SECOND, 20 + i)
        Next
        Dim colour = processPlot.ChannelColor(0)
        ' The preview asks the document for its page; Mono needs an installed printer for that,
        ' so the page is asked for here as the preview would, onto a bitmap.
        Dim page As New Bitmap(850, 1100)
        Dim args As New PrintPageEventArgs(Graphics.FromImage(page), New Rectangle(100, 100, 650, 900), New Rectangle(0, 0, 850, 1100), New PageSettings)
        GetType(PrintDocument).GetMethod("OnPrintPage", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Part(Of PrintDocument)("printPlot"), {args})

        Dim printed As New HashSet(Of Integer)
        ' Every second pixel inside the margin rectangle (x 100 to 749, y 100 to 999) is sampled;
        ' black must be present and the channel's screen colour absent.
        For x = 100 To 749 Step 2
            For y = 100 To 999 Step 2
                printed.Add(page.GetPixel(x, y).ToArgb())
            Next
        Next
        Assert.Contains(Color.Black.ToArgb(), printed)
        Assert.DoesNotContain(colour.ToArgb(), printed)
        ' After printing, the screen colour, the data marker state and the toolbar are checked on
        ' the control itself.
        Assert.Equal(colour.ToArgb(), processPlot.ChannelColor(0).ToArgb())
        Assert.False(plot.Channel(0).DataMarkerShow(30))
        Assert.True(plot.ToolBar(0).Visible)
    End Sub

    <Fact>
    Public Sub SlopeEndSquareDraggedWithTheLeftButtonUpdatesTheLabel()
        Part(Of MenuItem)("DefaultMenuToolsSlope").PerformClick()
        ' The slope tool's line and label are taken by position, 0 and 3.
        Dim line = plot.Annotation(0)
        Dim label = plot.Annotation(3)
        Dim x2 = line.X2

        events.OnMouseDownDataView(0, 4, 0, PixelX(0.6), PixelY(0.6))
        events.OnMouseMove(0, PixelX(0.9), PixelY(0.9))
        events.OnMouseUp(4, 0, PixelX(0.9), PixelY(0.9))
        ' A press and release with button code 4 must leave the line's end where it was.
        Assert.Equal(x2, line.X2)
        Drag(PixelX(0.6), PixelY(0.6), PixelX(0.9), PixelY(0.9))

        ' The drag with button code 1 moves X2 to the position of the drop pixel.
        Assert.Equal(plot.XAxis(0).PixelsToPosition(PixelX(0.9)), line.X2, 9)
        Assert.EndsWith(" deg/sec", label.Text)
    End Sub

    <Fact>
    Public Sub SlopeOfAFlatLineReadsZeroAndOfAVerticalLineInfinity()
        Part(Of MenuItem)("DefaultMenuToolsSlope").PerformClick()
        Dim label = plot.Annotation(3)
        ' Both ends are dragged to Y 0.5, at X 0.3 and 0.7, making the line flat.
        Drag(PixelX(0.4), PixelY(0.4), PixelX(0.3), PixelY(0.5))
        Drag(PixelX(0.6), PixelY(0.6), PixelX(0.7), PixelY(0.5))
        ' The expected texts are formatted in the current culture, as the label is, so the decimal
        ' separator and infinity symbol match.
        Assert.Equal((0.0).ToString("0.00") & " deg/sec", label.Text)

        ' The second end moves to X 0.3, the first end's X, so the run is zero and the slope is
        ' infinite.
        Drag(PixelX(0.7), PixelY(0.5), PixelX(0.3), PixelY(0.8))
        Assert.Equal(Double.PositiveInfinity.ToString("0.00") & " deg/sec", label.Text)
    End Sub

    <Fact>
    Public Sub DataCursorFollowsTheMouseUntilSwitchedOff()
        Dim item = Part(Of MenuItem)("DefaultMenuToolsDataCursor")
        item.PerformClick()
        events.OnMouseMove(0, PixelX(0.25), PixelY(0.5))

        ' The cursor line's X is expected in data-view percent, as PixelsXToPositionPercent gives
        ' it.
        Assert.Equal(plot.DataView(0).PixelsXToPositionPercent(PixelX(0.25)), Ann("DataCursorX").X, 9)
        ' The time label reads minutes and two-digit seconds, and the value label a whole number,
        ' possibly negative.
        Assert.Matches("^\d+:\d\d$", Ann("DataCursorXLabel").Text)
        Assert.Matches("^-?\d+$", Ann("DataCursorYLabel").Text)

        ' A second click on the same item switches the cursor off, unchecks it and removes its
        ' line.
        item.PerformClick()
        Assert.False(item.Checked)
        Assert.Equal(-1, plot.GetAnnotationIndexByName("DataCursorX"))
    End Sub

    <Fact>
    Public Sub MarkPointsFirstClickFixesTheStartAndTheEndCursorFollows()
        Part(Of MenuItem)("DefaultMenuToolsTimeBetween").PerformClick()
        events.OnMouseMoveDataView(0, 0, PixelX(0.2), PixelY(0.5))
        Dim startX = Ann("TimeBetweenXStart").X
        Assert.Equal(plot.XAxis(0).PixelsToPosition(PixelX(0.2)), startX, 9)
        Assert.False(Ann("TimeBetweenXEnd").Visible)

        ' The first click fixes the start where the mouse is; from then on only the end cursor
        ' follows.
        events.OnMouseDownDataView(0, 1, 0, PixelX(0.2), PixelY(0.5))
        events.OnMouseMoveDataView(0, 0, PixelX(0.7), PixelY(0.5))

        Assert.Equal(startX, Ann("TimeBetweenXStart").X)
        Assert.True(Ann("TimeBetweenXEnd").Visible)
        Assert.Equal(plot.XAxis(0).PixelsToPosition(PixelX(0.7)), Ann("TimeBetweenXEnd").X, 9)
    End Sub

    <Fact>
    Public Sub MarkPointsLaterClickFixesTheEndCursor()
        Part(Of MenuItem)("DefaultMenuToolsTimeBetween").PerformClick()
        events.OnMouseDownDataView(0, 1, 0, PixelX(0.2), PixelY(0.5))
        events.OnMouseMoveDataView(0, 0, PixelX(0.7), PixelY(0.5))
        Dim endX = Ann("TimeBetweenXEnd").X

        ' A click at the end cursor's position fixes it, so the later move to 0.9 leaves it at
        ' 0.7.
        events.OnMouseDownDataView(0, 1, 0, PixelX(0.7), PixelY(0.5))
        events.OnMouseMoveDataView(0, 0, PixelX(0.9), PixelY(0.5))

        Assert.Equal(endX, Ann("TimeBetweenXEnd").X)
    End Sub

    <Fact>
    Public Sub HideAnnotationsTogglesAndDeleteAnnotationsRemovesThem()
        Part(Of MenuItem)("DefaultMenuToolsSlope").PerformClick()
        Dim marker = processPlot.AddTargetTempMarker(150, 0, "PH", Color.White)
        Part(Of MenuItem)("DefaultMenuToolsTimeBetween").PerformClick()
        Dim hide = Part(Of MenuItem)("DefaultMenuHideMarks")

        ' One click hides the slope line, the target marker and the time-between cursors; a second
        ' click shows them again.
        hide.PerformClick()
        Assert.False(Ann(marker).Visible)
        Assert.False(plot.Annotation(0).Visible)
        Assert.False(Ann("TimeBetweenXStart").Visible)
        hide.PerformClick()
        Assert.True(Ann(marker).Visible)

        PressAndPick(2, "DefaultMenuToolsClearMarks")
        ' The X minimum is moved after the clear, so an exception from any axis-change handler
        ' would fail the test here.
        plot.XAxis(0).Min = 30 * ONE_SECOND
        Assert.Equal(-1, plot.GetAnnotationIndexByName(marker))
        Assert.Equal(-1, plot.GetAnnotationIndexByName("TimeBetweenXStart"))
    End Sub

    <Fact>
    Public Sub ToolBarResumeClickIsLogged()
        Dim log As New StringWriter
        Dim listener As New TextWriterTraceListener(log)
        Trace.Listeners.Add(listener)
        ' The listener is removed in Finally so it never stays on the process-wide Trace.Listeners
        ' after this test.
        Try
            events.OnToolBarButtonClick(0, iPlotLibrary.TxiPlotToolBarButtonType.bsResume)
        Finally
            Trace.Listeners.Remove(listener)
        End Try
        Assert.Contains("Resume", log.ToString())
    End Sub

End Class
