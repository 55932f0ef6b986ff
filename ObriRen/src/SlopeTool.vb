' Draws a draggable slope-measuring tool on an iPlot control and keeps its displayed slope up to
' date. The constructor adds four annotations: a line, a small square at each end and a midpoint
' text label. It also hooks plot events. A left-button press inside one of three pixel hit-test
' boxes attaches mouse-move and mouse-up handlers for that part. Dragging then moves one endpoint
' or translates the whole line, and release detaches those handlers and re-syncs the hit-test
' boxes. Delete undoes the event hooks and annotations, and no other member may be used afterwards
' because it nulls every annotation field.
Imports iPlotLibrary
Friend Class SlopeTool
  ''' <summary>
  ''' Shared counter raised by each constructor; its value at construction makes this instance's
  ''' annotation names unique on the plot, which is how Delete finds them again.
  ''' </summary>
  Private Shared index As Integer
  Private myIndex As Integer
  Private plot As AxiPlotLibrary.AxiPlotX
  Private scale_x, scale_y As Double
  Private Line As iPlotAnnotationX
  Private EndRect As iPlotAnnotationX
  Private StartRect As iPlotAnnotationX
  Private Text As iPlotAnnotationX
  ''' <summary>
  ''' Records which part the current left-button drag is moving, so OnMouseUp knows which move
  ''' handler to detach and which positions to finalize.
  ''' </summary>
  Private Enum SelectedPart
    None
    StartRect
    EndRect
    SlopeText
  End Enum
  Private selected As SelectedPart
  ''' <summary>
  ''' Pixel-space 10x10 hit-test boxes centered on each endpoint and on the text. The drag handlers
  ''' don't refresh them; only mouse-up, the axis-span handlers and the constructor do.
  ''' </summary>
  Private StartRectTest As New Rectangle
  Private EndRectTest As New Rectangle
  Private TextRect As New Rectangle
  ''' <summary>
  ''' Divisors passed to CalcSlope: the x-distance is expressed as a count of this interval before
  ''' dividing rise by it.
  ''' </summary>
  Private Const ONE_MINUTE As Double = 0.0006944444444444444
  Private Const ONE_SECOND As Double = 1.1574074074074073E-05
  ''' <summary>
  ''' Requires the plot to already have channel 0 and axis 0 on both X and Y, since every annotation
  ''' is bound to them.
  ''' </summary>
  Public Sub New(ByRef PlotView As AxiPlotLibrary.AxiPlotX)
    SlopeTool.index += 1
    myIndex = index
    plot = PlotView

    'Create the red slope line
    Dim i As Integer
    ' AddAnnotation returns the new annotation's index, and Annotation(i) fetches it so it can be
    ' configured. The line starts from 40% to 60% of both axis ranges.
    i = plot.AddAnnotation()
    Line = plot.Annotation(i)
    With Line
      .Name = "Line" & index.ToString
      .Style = TxiPlotAnnotationStyle.aiaLine
      .Reference = TxiPlotReferenceType.aiReferToChannel
      .ChannelName = plot.Channel(0).Name
      .X = plot.XAxis(0).PercentToPosition(0.4)
      .Y = plot.YAxis(0).PercentToPosition(0.4)
      .X2 = plot.XAxis(0).PercentToPosition(0.6)
      .Y2 = plot.YAxis(0).PercentToPosition(0.6)
      .PenColor = System.Convert.ToUInt32(ColorTranslator.ToOle(Color.White))
    End With

    'start point indicatior
    i = plot.AddAnnotation()
    StartRect = plot.Annotation(i)
    With StartRect
      .Name = "StartRect" & index.ToString
      .Style = TxiPlotAnnotationStyle.aiaRectangle
      .Reference = TxiPlotReferenceType.aiReferToChannel
      .ChannelName = plot.Channel(0).Name
      .X = Line.X
      .Y = Line.Y
      ' Converts a 10-pixel span into axis units, so the endpoint squares keep a fixed on-screen
      ' size whatever the zoom.
      .Width = plot.XAxis(0).PixelsToPosition(50) - plot.XAxis(0).PixelsToPosition(40)
      ' The operands are reversed compared with the width so that the height comes out as a
      ' positive span, because pixel rows run opposite to the Y axis values.
      .Height = plot.YAxis(0).PixelsToPosition(40) - plot.YAxis(0).PixelsToPosition(50)
      .UserCanMove = False
      .UserCanSize = False
      .PenColor = System.Convert.ToUInt32(ColorTranslator.ToOle(Color.White))
      .BrushColor = .PenColor
    End With

    'end point indicator
    i = plot.AddAnnotation()
    EndRect = plot.Annotation(i)
    With EndRect
      .Name = "EndRect" & index.ToString
      .Style = TxiPlotAnnotationStyle.aiaRectangle
      .Reference = TxiPlotReferenceType.aiReferToChannel
      .ChannelName = plot.Channel(0).Name
      .X = Line.X2
      .Y = Line.Y2
      .Width = plot.XAxis(0).PixelsToPosition(50) - plot.XAxis(0).PixelsToPosition(40)
      .Height = plot.YAxis(0).PixelsToPosition(40) - plot.YAxis(0).PixelsToPosition(50)
      .UserCanMove = False
      .UserCanSize = False
      .PenColor = System.Convert.ToUInt32(ColorTranslator.ToOle(Color.White))
      .BrushColor = .PenColor
    End With

    'slope text
    i = plot.AddAnnotation()
    Text = plot.Annotation(i)
    With Text
      .Name = "SlopeText" & index.ToString
      .Style = TxiPlotAnnotationStyle.aiaText
      .Reference = TxiPlotReferenceType.aiReferToChannel
      .ChannelName = plot.Channel(0).Name
      .X = (Line.X + Line.X2)/2
      .Y = (Line.Y + Line.Y2)/2
      ' The initial label uses the same rise/run calculation that the drag handlers refresh later.
      .Text = String.Format("{0:0.00 deg/sec}", Me.CalcSlope(ONE_SECOND))
      .BrushStyle = TxBrushStyle.bsSolid
      .BrushColor = System.Convert.ToUInt32(ColorTranslator.ToOle(Color.Gray))
      .PenStyle = TxPenStyle.psSolid
      .PenColor = .BrushColor
      .FontColor = System.Convert.ToUInt32(ColorTranslator.ToOle(Color.White))
      .PenWidth = 3
      .TextHorzAlignment = TxiAlignmentHorizontal.aiaHCenter
      .TextVertAlignment = TxiAlignmentVertical.aiaVCenter
      .UserCanMove = False
      .UserCanSize = False
      .Layer = 101
    End With

    ' Each box is offset by 5 pixels so it is centered on the annotation's pixel position.
    StartRectTest.Size = New Size(10, 10)
    StartRectTest.Location = New Point(StartRect.PositionXToPixels(StartRect.X) - 5, StartRect.PositionYToPixels(StartRect.Y) - 5)
    EndRectTest.Size = New Size(10, 10)
    EndRectTest.Location = New Point(EndRect.PositionXToPixels(EndRect.X) - 5, EndRect.PositionYToPixels(EndRect.Y) - 5)
    TextRect.Size = New Size(10, 10)
    TextRect.Location = New Point(Text.PositionXToPixels(Text.X) - 5, Text.PositionYToPixels(Text.Y) - 5)
    ' These handlers stay attached until Delete. The mouse-move and mouse-up handlers are attached
    ' only while a drag is in progress.
    AddHandler plot.OnMouseDownDataView, AddressOf OnMouseDownDataView
    AddHandler plot.OnXAxisMinSpanChange, AddressOf XAxisMinSpanChange
    AddHandler plot.OnYAxisMinSpanChange, AddressOf YAxisMinSpanChange
  End Sub

  ''' <summary>
  ''' When the X span changes, the same data position lands on a different pixel. So the square
  ''' widths are recomputed in axis units and all three hit-test boxes are moved to the new pixels.
  ''' </summary>
  Private Sub XAxisMinSpanChange(ByVal sender As Object, ByVal e As AxiPlotLibrary.IiPlotXEvents_OnXAxisMinSpanChangeEvent)
    StartRect.Width = plot.XAxis(0).PixelsToPosition(50) - plot.XAxis(0).PixelsToPosition(40)
    EndRect.Width = plot.XAxis(0).PixelsToPosition(50) - plot.XAxis(0).PixelsToPosition(40)
    StartRectTest.Location = New Point(StartRect.PositionXToPixels(StartRect.X) - 5, StartRect.PositionYToPixels(StartRect.Y) - 5)
    EndRectTest.Location = New Point(EndRect.PositionXToPixels(EndRect.X) - 5, EndRect.PositionYToPixels(EndRect.Y) - 5)
    TextRect.Location = New Point(Text.PositionXToPixels(Text.X) - 5, Text.PositionYToPixels(Text.Y) - 5)
  End Sub

  ''' <summary>
  ''' Y counterpart of the X-span handler: it recomputes the square heights and re-places the
  ''' hit-test boxes.
  ''' </summary>
  Private Sub YAxisMinSpanChange(ByVal sender As Object, ByVal e As AxiPlotLibrary.IiPlotXEvents_OnYAxisMinSpanChangeEvent)
    StartRect.Height = plot.YAxis(0).PixelsToPosition(40) - plot.YAxis(0).PixelsToPosition(50)
    EndRect.Height = plot.YAxis(0).PixelsToPosition(40) - plot.YAxis(0).PixelsToPosition(50)
    StartRectTest.Location = New Point(StartRect.PositionXToPixels(StartRect.X) - 5, StartRect.PositionYToPixels(StartRect.Y) - 5)
    EndRectTest.Location = New Point(EndRect.PositionXToPixels(EndRect.X) - 5, EndRect.PositionYToPixels(EndRect.Y) - 5)
    TextRect.Location = New Point(Text.PositionXToPixels(Text.X) - 5, Text.PositionYToPixels(Text.Y) - 5)
  End Sub

  ''' <summary>
  ''' Divides the Y difference by the X difference counted in units of interval. Example: X2 - X =
  ''' 10 * ONE_SECOND gives run = 10, and with rise = 25 the result is 2.5, shown as "2.50 deg/sec".
  ''' </summary>
  Private Function CalcSlope(ByVal interval As Double) As Double
    Dim rise As Double = Line.Y2 - Line.Y
    Dim run As Double = (Line.X2 - Line.X)/interval
    ' A vertical or degenerate line has no finite slope, so positive infinity is returned instead
    ' of dividing.
    If Math.Abs(run) < Double.Epsilon Then
      Return Double.PositiveInfinity
    ElseIf Math.Abs(rise) < Double.Epsilon Then
      Return Double.Epsilon
    End If

    Try
      Return rise/run
    Catch ex As Exception
      Debug.WriteLine("Exception in slop calc: " & ex.Message)
      Debug.WriteLine("rise = " & rise.ToString & ", run = " & run.ToString)
      Return Double.Epsilon
    End Try
  End Function

  Public Property XScale As Double
    Get
      Return scale_x
    End Get
    Set(ByVal value As Double)
      scale_x = value
    End Set
  End Property

  Public Property YScale As Double
    Get
      Return scale_y
    End Get
    Set(ByVal value As Double)
      scale_y = value
    End Set
  End Property

  ''' <summary>
  ''' The boxes are tested in order start, end, then text, so where boxes overlap the start point
  ''' wins. Only button value 1 begins a drag, and the branches for button value 2 do nothing.
  ''' </summary>
  Private Sub OnMouseDownDataView(ByVal sender As Object, ByVal e As AxiPlotLibrary.IiPlotXEvents_OnMouseDownDataViewEvent)
    If StartRectTest.Contains(e.x, e.y) Then
      If e.button = 1 Then
        AddHandler plot.OnMouseMove, AddressOf MouseMoveStartRect
        AddHandler plot.OnMouseUp, AddressOf OnMouseUp
        selected = SelectedPart.StartRect
      ElseIf e.button = 2 Then

      End If
    ElseIf EndRectTest.Contains(e.x, e.y) Then
      If e.button = 1 Then
        AddHandler plot.OnMouseMove, AddressOf MouseMoveEndRect
        AddHandler plot.OnMouseUp, AddressOf OnMouseUp
        selected = SelectedPart.EndRect
      ElseIf e.button = 2 Then

      End If
    ElseIf TextRect.Contains(e.x, e.y) Then
      If e.button = 1 Then
        AddHandler plot.OnMouseMove, AddressOf MouseMoveSlopeText
        AddHandler plot.OnMouseUp, AddressOf OnMouseUp
        selected = SelectedPart.SlopeText
      ElseIf e.button = 2 Then

      End If
    End If
  End Sub

  ''' <summary>
  ''' Applies the release position one last time and then re-aligns the hit-test boxes with the new
  ''' pixel positions. It finishes by detaching itself and clearing the selection, so the next press
  ''' starts fresh.
  ''' </summary>
  Private Sub OnMouseUp(ByVal sender As Object, ByVal e As AxiPlotLibrary.IiPlotXEvents_OnMouseUpEvent)
    Select Case selected
      Case SelectedPart.EndRect
        RemoveHandler plot.OnMouseMove, AddressOf MouseMoveEndRect
        EndRect.X = plot.XAxis(0).PixelsToPosition(e.x)
        EndRect.Y = plot.YAxis(0).PixelsToPosition(e.y)
        EndRectTest.X = e.x - 5
        EndRectTest.Y = e.y - 5
        Line.X2 = EndRect.X
        Line.Y2 = EndRect.Y

        Text.X = (Line.X + Line.X2)/2
        Text.Y = (Line.Y + Line.Y2)/2
        Text.Text = String.Format("{0:0.00} deg/sec", Me.CalcSlope(ONE_SECOND))

        ' The text is redrawn at the new midpoint, so its hit-test box is recomputed from the data
        ' position rather than from the cursor.
        TextRect.X = plot.XAxis(0).PositionToPixels(Text.X) - 5
        TextRect.Y = plot.YAxis(0).PositionToPixels(Text.Y) - 5
      Case SelectedPart.StartRect
        RemoveHandler plot.OnMouseMove, AddressOf MouseMoveStartRect
        StartRect.X = plot.XAxis(0).PixelsToPosition(e.x)
        StartRect.Y = plot.YAxis(0).PixelsToPosition(e.y)
        StartRectTest.X = e.x - 5
        StartRectTest.Y = e.y - 5
        Line.X = StartRect.X
        Line.Y = StartRect.Y

        Text.X = (Line.X + Line.X2)/2
        Text.Y = (Line.Y + Line.Y2)/2
        Text.Text = String.Format("{0:0.00} deg/sec", Me.CalcSlope(ONE_SECOND))

        TextRect.X = plot.XAxis(0).PositionToPixels(Text.X) - 5
        TextRect.Y = plot.YAxis(0).PositionToPixels(Text.Y) - 5
      Case SelectedPart.SlopeText
        RemoveHandler plot.OnMouseMove, AddressOf MouseMoveSlopeText
        ' Same translation as MouseMoveSlopeText, using the release point, followed by a refresh
        ' of every hit-test box because both endpoints have moved.
        Dim xpos As Double = plot.XAxis(0).PixelsToPosition(e.x)
        Dim ypos As Double = plot.YAxis(0).PixelsToPosition(e.y)

        StartRect.X += (xpos - Text.X)
        StartRect.Y += (ypos - Text.Y)
        StartRectTest.X = plot.XAxis(0).PositionToPixels(StartRect.X) - 5
        StartRectTest.Y = plot.YAxis(0).PositionToPixels(StartRect.Y) - 5
        EndRect.X += (xpos - Text.X)
        EndRect.Y += (ypos - Text.Y)
        EndRectTest.X = plot.XAxis(0).PositionToPixels(EndRect.X) - 5
        EndRectTest.Y = plot.YAxis(0).PositionToPixels(EndRect.Y) - 5

        Line.X = StartRect.X
        Line.Y = StartRect.Y
        Line.X2 = EndRect.X
        Line.Y2 = EndRect.Y

        Text.X = xpos
        Text.Y = ypos

        TextRect.X = e.x - 5
        TextRect.Y = e.y - 5
    End Select

    ' Runs for every selection, so the mouse-up hook is always removed once per drag.
    RemoveHandler plot.OnMouseUp, AddressOf OnMouseUp
    selected = SelectedPart.None
  End Sub

  ''' <summary>
  ''' Moves only the start point to the cursor. The line start, the midpoint label and the slope
  ''' text follow, while the end point stays fixed.
  ''' </summary>
  Private Sub MouseMoveStartRect(ByVal sender As Object, ByVal e As AxiPlotLibrary.IiPlotXEvents_OnMouseMoveEvent)
    StartRect.X = plot.XAxis(0).PixelsToPosition(e.x)
    StartRect.Y = plot.YAxis(0).PixelsToPosition(e.y)

    Line.X = StartRect.X
    Line.Y = StartRect.Y

    Text.X = (Line.X + Line.X2)/2
    Text.Y = (Line.Y + Line.Y2)/2
    Text.Text = String.Format("{0:0.00} deg/sec", Me.CalcSlope(ONE_SECOND))
  End Sub

  ''' <summary>
  ''' Mirror of MouseMoveStartRect for the end point.
  ''' </summary>
  Private Sub MouseMoveEndRect(ByVal sender As Object, ByVal e As AxiPlotLibrary.IiPlotXEvents_OnMouseMoveEvent)
    EndRect.X = plot.XAxis(0).PixelsToPosition(e.x)
    EndRect.Y = plot.YAxis(0).PixelsToPosition(e.y)

    Line.X2 = EndRect.X
    Line.Y2 = EndRect.Y

    Text.X = (Line.X + Line.X2)/2
    Text.Y = (Line.Y + Line.Y2)/2
    Text.Text = String.Format("{0:0.00} deg/sec", Me.CalcSlope(ONE_SECOND))
  End Sub

  ''' <summary>
  ''' Translates the whole line by the cursor's offset from the current label position. The slope is
  ''' unchanged, so the text is not recomputed. Example: label at (5,5) and cursor at (6,4) give a
  ''' delta of (+1,-1), so start (4,4) becomes (5,3), end (6,6) becomes (7,5), and the label at
  ''' (6,4) is still the midpoint.
  ''' </summary>
  Private Sub MouseMoveSlopeText(ByVal sender As Object, ByVal e As AxiPlotLibrary.IiPlotXEvents_OnMouseMoveEvent)
    Dim xpos As Double = plot.XAxis(0).PixelsToPosition(e.x)
    Dim ypos As Double = plot.YAxis(0).PixelsToPosition(e.y)

    ' The delta is taken from Text.X/Text.Y before they are overwritten below, so the updates must
    ' keep this order.
    StartRect.X += (xpos - Text.X)
    StartRect.Y += (ypos - Text.Y)
    EndRect.X += (xpos - Text.X)
    EndRect.Y += (ypos - Text.Y)

    Line.X = StartRect.X
    Line.Y = StartRect.Y
    Line.X2 = EndRect.X
    Line.Y2 = EndRect.Y

    Text.X = xpos
    Text.Y = ypos
  End Sub

  ''' <summary>
  ''' Detaches the permanent event handlers before removing the annotations, so that no handler runs
  ''' against deleted annotations.
  ''' </summary>
  Public Sub Delete()
    RemoveHandler plot.OnMouseDownDataView, AddressOf OnMouseDownDataView
    RemoveHandler plot.OnXAxisMinSpanChange, AddressOf XAxisMinSpanChange
    RemoveHandler plot.OnYAxisMinSpanChange, AddressOf YAxisMinSpanChange
    ' Each index is looked up by name just before its deletion rather than kept from
    ' AddAnnotation.
    plot.DeleteAnnotation(plot.GetAnnotationIndexByName(Line.Name))
    plot.DeleteAnnotation(plot.GetAnnotationIndexByName(EndRect.Name))
    plot.DeleteAnnotation(plot.GetAnnotationIndexByName(StartRect.Name))
    plot.DeleteAnnotation(plot.GetAnnotationIndexByName(Text.Name))
    ' After this, any property of this instance throws on the now-null fields.
    Line = Nothing
    EndRect = Nothing
    StartRect = Nothing
    Text = Nothing
    plot = Nothing
  End Sub

  ''' <summary>
  ''' Uses myIndex, the counter value captured at construction, so the name matches the suffix of
  ''' this instance's annotation names.
  ''' </summary>
  Public ReadOnly Property Name As String
    Get
      Return "SlopeTool" & myIndex.ToString
    End Get
  End Property

  ''' <summary>
  ''' The getter reports only the line's visibility. The setter applies the value to all four
  ''' annotations, so they normally agree.
  ''' </summary>
  Public Property Visible As Boolean
    Get
      Return Line.Visible
    End Get
    Set(ByVal value As Boolean)
      Line.Visible = value
      EndRect.Visible = value
      StartRect.Visible = value
      Text.Visible = value
    End Set
  End Property

  ''' <summary>
  ''' True draws every shape in black with white label text. False draws them all in white with
  ''' black label text, which differs from the gray label box and white text set by the constructor.
  ''' </summary>
  Public WriteOnly Property BlackAndWhite As Boolean
    Set(ByVal value As Boolean)
      If value Then
        Line.PenColor = System.Convert.ToUInt32(ColorTranslator.ToOle(Color.Black))
        StartRect.PenColor = System.Convert.ToUInt32(ColorTranslator.ToOle(Color.Black))
        StartRect.BrushColor = System.Convert.ToUInt32(ColorTranslator.ToOle(Color.Black))
        EndRect.PenColor = System.Convert.ToUInt32(ColorTranslator.ToOle(Color.Black))
        EndRect.BrushColor = System.Convert.ToUInt32(ColorTranslator.ToOle(Color.Black))
        Text.PenColor = System.Convert.ToUInt32(ColorTranslator.ToOle(Color.Black))
        Text.BrushColor = System.Convert.ToUInt32(ColorTranslator.ToOle(Color.Black))
        Text.FontColor = System.Convert.ToUInt32(ColorTranslator.ToOle(Color.White))
      Else
        Line.PenColor = System.Convert.ToUInt32(ColorTranslator.ToOle(Color.White))
        StartRect.PenColor = System.Convert.ToUInt32(ColorTranslator.ToOle(Color.White))
        StartRect.BrushColor = System.Convert.ToUInt32(ColorTranslator.ToOle(Color.White))
        EndRect.PenColor = System.Convert.ToUInt32(ColorTranslator.ToOle(Color.White))
        EndRect.BrushColor = System.Convert.ToUInt32(ColorTranslator.ToOle(Color.White))
        Text.PenColor = System.Convert.ToUInt32(ColorTranslator.ToOle(Color.White))
        Text.BrushColor = System.Convert.ToUInt32(ColorTranslator.ToOle(Color.White))
        Text.FontColor = System.Convert.ToUInt32(ColorTranslator.ToOle(Color.Black))
      End If
    End Set
  End Property

End Class
