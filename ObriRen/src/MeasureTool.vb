' Draws a two-point measuring cursor on an iPlot chart out of eight annotations. Each point has a
' vertical line from the bottom of the channel's Y axis up to the curve, a horizontal line from
' the left edge of the X axis across to the same value, and a text label for each line showing the
' time as minutes:seconds or the value. The start set follows the mouse until the first click in
' the data view, which freezes it and shows the end set; the end set then follows the mouse until
' the next click. Channel focus and axis span events keep the lines tied to the selected channel
' and the axis edges, and Delete must be called to detach the handlers and remove the annotations
' from the plot.
Option Strict Off

Imports iPlotLibrary

Friend Class MeasureTool
    ''' <summary>
    ''' Host control on which every annotation is created and from which Delete removes them.
    ''' </summary>
    Private plot As AxiPlotLibrary.AxiPlotX
    ''' <summary>
    ''' Vertical line at the start time: X and X2 both hold the time, Y is the bottom of the
    ''' channel's Y axis and Y2 the interpolated channel value, so it runs from the axis up to the
    ''' curve.
    ''' </summary>
    Private XStart As iPlotAnnotationX
    ''' <summary>
    ''' Horizontal line at the start value, running from the left edge of the X axis (X) to the
    ''' start time (X2), with Y equal to Y2.
    ''' </summary>
    Private YStart As iPlotAnnotationX
    Private XStartLabel As iPlotAnnotationX
    Private YStartLabel As iPlotAnnotationX
    ''' <summary>
    ''' The end set mirrors the start set and stays hidden until the first mouse-down.
    ''' </summary>
    Private XEnd As iPlotAnnotationX
    Private YEnd As iPlotAnnotationX
    Private XEndLabel As iPlotAnnotationX
    Private YEndLabel As iPlotAnnotationX
    ''' <summary>
    ''' Index into plot.Channel whose data and Y axis the lines follow; it starts at 0, so the plot
    ''' must already have a channel when the constructor runs.
    ''' </summary>
    Private selectedChannel As Integer = 0
    ''' <summary>
    ''' True until the first mouse-down; OnMouseDownDataView uses it to decide whether a click
    ''' freezes the start point or the end point.
    ''' </summary>
    Private firstMark As Boolean = True
    ''' <summary>
    ''' Colour of channel 0 at construction; BlackAndWhite(False) restores this colour, not the
    ''' colour of a channel focused later.
    ''' </summary>
    Private mColor As UInteger

    ''' <summary>
    ''' Creates the eight annotations in a fixed order, because each line and label reads
    ''' coordinates from the one made before it. It then attaches only the start move handler, so
    ''' the start set alone tracks the mouse at first.
    ''' </summary>
    Public Sub New(ByVal PlotView As AxiPlotLibrary.AxiPlotX)
        plot = PlotView

        mColor = plot.Channel(selectedChannel).Color

        With plot
            Dim ann1 As Integer = .AddAnnotation()
            XStart = .Annotation(ann1)
            With XStart
                .Name = "TimeBetweenXStart"
                .Style = TxiPlotAnnotationStyle.ipaSE_None
                .Reference = TxiPlotReferenceType.iprtRelation
                .ChannelName = plot.Channel(selectedChannel).Name
                ' 50% of the X axis places the start point in the middle of the visible time
                ' range; 0% on the Y axis is its bottom.
                .X = plot.XAxis(0).PercentToPosition(50.0 / 100)
                .X2 = .X
                .Y = plot.GetYAxisByName(plot.Channel(selectedChannel).YAxisName).PercentToPosition(0.0 / 100)
                ' .Y2 is passed to receive the channel's interpolated value at .X, which YStart
                ' copies below as its height.
                plot.Channel(selectedChannel).GetYInterpolated(.X, .Y2)
                .PenColor = mColor
            End With
            Dim ann2 As Integer = .AddAnnotation()
            XStartLabel = .Annotation(ann2)
            With XStartLabel
                .Name = "TimeBetweenXStartLabel"
                .Style = TxiPlotAnnotationStyle.ipaSE_SingleText
                .Reference = TxiPlotReferenceType.iprtAbsolute
                .ChannelName = plot.Channel(selectedChannel).Name
                .X = XStart.X
                ' The bottom edge of the data view is converted to pixels, offset by 10 pixels and
                ' converted back, so the label sits at a fixed pixel distance from the edge
                ' whatever the zoom; the end label uses 30 so the two time labels do not overlap.
                .Y = plot.DataView(0).PixelsYToPositionPercent(plot.DataView(0).PositionPercentToPixelsY(0.0 / 100) - 10)
                .Layer = 101
                ' Shows the minutes and seconds of the OLE date, hours counted in the minutes. For
                ' example, 0.000694444 days is one minute and reads "1:00", and 65 minutes "65:00".
                .Text = String.Format("{0}:{1:ss}", Int(TimeSpan.FromDays(.X).TotalMinutes), TimeSpan.FromDays(.X))
                .BrushColor = mColor
                .PenColor = .BrushColor
                .PenWidth = 3
                .FontColor = ColorTranslator.ToOle(Color.Black)
            End With
            Dim ann3 As Integer = .AddAnnotation()
            YStart = .Annotation(ann3)
            With YStart
                .Name = "TimeBetweenYStart"
                .Style = TxiPlotAnnotationStyle.ipaSE_None
                .Reference = TxiPlotReferenceType.iprtRelation
                .ChannelName = plot.Channel(selectedChannel).Name
                ' Starts at the left edge of the X axis and ends at the start time, at the height
                ' of the curve found for XStart.
                .X = plot.XAxis(0).PercentToPosition(0.0 / 100)
                .X2 = XStart.X
                .Y = XStart.Y2
                .Y2 = XStart.Y2
                .PenColor = mColor
            End With
            Dim ann4 As Integer = .AddAnnotation()
            YStartLabel = .Annotation(ann4)
            With YStartLabel
                .Name = "TimeBetweenYStartLabel"
                .Style = TxiPlotAnnotationStyle.ipaSE_SingleText
                .Reference = TxiPlotReferenceType.iprtManual
                .ChannelName = plot.Channel(selectedChannel).Name
                ' Offset 10 pixels from the left edge of the data view; the end value label uses
                ' 40 so the two value labels sit side by side.
                .X = plot.DataView(0).PixelsXToPositionPercent(plot.DataView(0).PositionPercentToPixelsX(0.0 / 100) + 10)
                .Y = YStart.Y
                .Layer = 101
                ' "{0:0}" rounds to a whole number, so a value of 12.6 reads "13".
                .Text = String.Format("{0:0}", YStart.Y)
                .BrushColor = mColor
                .PenColor = .BrushColor
                .PenWidth = 3
                .FontColor = ColorTranslator.ToOle(Color.Black)
                .TextHorzAlignment = TxiAlignmentHorizontal.ipahLeft
            End With
            Dim ann5 As Integer = .AddAnnotation()
            XEnd = .Annotation(ann5)
            With XEnd
                .Name = "TimeBetweenXEnd"
                .Style = TxiPlotAnnotationStyle.ipaSE_None
                .Reference = TxiPlotReferenceType.iprtRelation
                .ChannelName = plot.Channel(selectedChannel).Name
                .X = plot.XAxis(0).PercentToPosition(50.0 / 100)
                .X2 = .X
                .Y = plot.GetYAxisByName(plot.Channel(selectedChannel).YAxisName).PercentToPosition(0.0 / 100)
                plot.Channel(selectedChannel).GetYInterpolated(.X, .Y2)
                .PenColor = mColor
                ' The end set is built at the same place as the start set but stays hidden until
                ' the first click copies the start geometry into it.
                .Visible = False
            End With
            Dim ann6 As Integer = .AddAnnotation()
            XEndLabel = .Annotation(ann6)
            With XEndLabel
                .Name = "TimeBetweenXEndLabel"
                .Style = TxiPlotAnnotationStyle.ipaSE_SingleText
                .Reference = TxiPlotReferenceType.iprtAbsolute
                .ChannelName = plot.Channel(selectedChannel).Name
                .X = XEnd.X
                .Y = plot.DataView(0).PixelsYToPositionPercent(plot.DataView(0).PositionPercentToPixelsY(0.0 / 100) - 30)
                .Layer = 101
                .Text = String.Format("{0}:{1:ss}", Int(TimeSpan.FromDays(.X).TotalMinutes), TimeSpan.FromDays(.X))
                .BrushColor = mColor
                .PenColor = .BrushColor
                .PenWidth = 3
                .FontColor = ColorTranslator.ToOle(Color.Black)
                .Visible = False
            End With
            Dim ann7 As Integer = .AddAnnotation()
            YEnd = .Annotation(ann7)
            With YEnd
                .Name = "TimeBetweenYEnd"
                .Style = TxiPlotAnnotationStyle.ipaSE_None
                .Reference = TxiPlotReferenceType.iprtRelation
                .ChannelName = plot.Channel(selectedChannel).Name
                .X = plot.XAxis(0).PercentToPosition(0.0 / 100)
                .X2 = XEnd.X
                .Y = XEnd.Y2
                .Y2 = XEnd.Y2
                .PenColor = mColor
                .Visible = False
            End With
            Dim ann8 As Integer = .AddAnnotation()
            YEndLabel = .Annotation(ann8)
            With YEndLabel
                .Name = "TimeBetweenYEndLabel"
                .Style = TxiPlotAnnotationStyle.ipaSE_SingleText
                .Reference = TxiPlotReferenceType.iprtManual
                .ChannelName = plot.Channel(selectedChannel).Name
                .X = plot.DataView(0).PixelsXToPositionPercent(plot.DataView(0).PositionPercentToPixelsX(0.0 / 100) + 40)
                .Y = YEnd.Y
                .Layer = 101
                .Text = String.Format("{0:0}", YEnd.Y)
                .BrushColor = mColor
                .PenColor = .BrushColor
                .PenWidth = 3
                .FontColor = ColorTranslator.ToOle(Color.Black)
                .TextHorzAlignment = TxiAlignmentHorizontal.ipahLeft
                .Visible = False
            End With
        End With
        ' OnMouseMoveDataViewEnd is not attached here; OnMouseDownDataView swaps it in on the
        ' first click.
        AddHandler plot.OnGotFocusChannel, AddressOf OnGotFocusChannel
        AddHandler plot.OnMouseMoveDataView, AddressOf OnMouseMoveDataViewStart
        AddHandler plot.OnMouseDownDataView, AddressOf OnMouseDownDataView
        AddHandler plot.OnXAxisMinSpanChange, AddressOf OnXAxisMinSpanChange
        AddHandler plot.OnYAxisMinSpanChange, AddressOf OnYAxisMinSpanChange
    End Sub
    Public Sub Delete()
        'Remove Event Handlers..
        RemoveHandler plot.OnMouseDownDataView, AddressOf OnMouseDownDataView
        RemoveHandler plot.OnGotFocusChannel, AddressOf OnGotFocusChannel
        RemoveHandler plot.OnMouseMoveDataView, AddressOf OnMouseMoveDataViewStart
        ' Depending on how many clicks have happened, either move handler may be attached here, so
        ' both are removed.
        RemoveHandler plot.OnMouseMoveDataView, AddressOf OnMouseMoveDataViewEnd
        RemoveHandler plot.OnXAxisMinSpanChange, AddressOf OnXAxisMinSpanChange
        RemoveHandler plot.OnYAxisMinSpanChange, AddressOf OnYAxisMinSpanChange

        'Remove All of the annotations from iPlotX..
        plot.DeleteAnnotation(plot.GetAnnotationIndexByName(XStart.Name))
        plot.DeleteAnnotation(plot.GetAnnotationIndexByName(YStart.Name))
        plot.DeleteAnnotation(plot.GetAnnotationIndexByName(XStartLabel.Name))
        plot.DeleteAnnotation(plot.GetAnnotationIndexByName(YStartLabel.Name))
        plot.DeleteAnnotation(plot.GetAnnotationIndexByName(XEnd.Name))
        plot.DeleteAnnotation(plot.GetAnnotationIndexByName(YEnd.Name))
        plot.DeleteAnnotation(plot.GetAnnotationIndexByName(XEndLabel.Name))
        plot.DeleteAnnotation(plot.GetAnnotationIndexByName(YEndLabel.Name))

        'Set annotation pointers to nothing..
        XStart = Nothing
        YStart = Nothing
        XStartLabel = Nothing
        YStartLabel = Nothing
        XEnd = Nothing
        YEnd = Nothing
        XEndLabel = Nothing
        YEndLabel = Nothing
        ' After this the instance cannot be used again, because every member dereferences plot or
        ' an annotation.
        plot = Nothing
    End Sub
    ''' <summary>
    ''' Converts the mouse pixel X to a position on the first X axis and moves the whole start set
    ''' there. For example, if the channel's interpolated value at that time is 42.3, XStart.Y2,
    ''' YStart.Y and YStart.Y2 all become 42.3 and the value label reads "42". mouseY is computed
    ''' but not used.
    ''' </summary>
    Private Sub OnMouseMoveDataViewStart(ByVal Sender As Object, ByVal e As AxiPlotLibrary.IiPlotXEvents_OnMouseMoveDataViewEvent)
        Dim mouseX As Double = plot.XAxis(0).PixelsToPosition(e.x)
        Dim mouseY As Double = plot.GetYAxisByName(plot.Channel(selectedChannel).YAxisName).PixelsToPosition(e.y)

        XStart.X = mouseX
        XStart.X2 = mouseX
        plot.Channel(selectedChannel).GetYInterpolated(XStart.X, XStart.Y2)

        XStartLabel.X = mouseX
        XStartLabel.Text = String.Format("{0}:{1:ss}", Int(TimeSpan.FromDays(mouseX).TotalMinutes), TimeSpan.FromDays(mouseX))

        ' Only the right end of the horizontal line moves; its left end stays on the axis edge
        ' kept by OnXAxisMinSpanChange.
        YStart.X2 = mouseX
        YStart.Y = XStart.Y2
        YStart.Y2 = YStart.Y

        YStartLabel.Y = YStart.Y
        YStartLabel.Text = String.Format("{0:0}", YStart.Y)

    End Sub
    ''' <summary>
    ''' Same update as OnMouseMoveDataViewStart but for the end set; it is attached only between the
    ''' first and second mouse-down.
    ''' </summary>
    Private Sub OnMouseMoveDataViewEnd(ByVal Sender As Object, ByVal e As AxiPlotLibrary.IiPlotXEvents_OnMouseMoveDataViewEvent)
        Dim mouseX As Double = plot.XAxis(0).PixelsToPosition(e.x)
        Dim mouseY As Double = plot.GetYAxisByName(plot.Channel(selectedChannel).YAxisName).PixelsToPosition(e.y)

        XEnd.X = mouseX
        XEnd.X2 = mouseX
        plot.Channel(selectedChannel).GetYInterpolated(XEnd.X, XEnd.Y2)

        XEndLabel.X = mouseX
        XEndLabel.Text = String.Format("{0}:{1:ss}", Int(TimeSpan.FromDays(mouseX).TotalMinutes), TimeSpan.FromDays(mouseX))

        YEnd.X2 = mouseX
        YEnd.Y = XEnd.Y2
        YEnd.Y2 = YEnd.Y

        YEndLabel.Y = YEnd.Y
        YEndLabel.Text = String.Format("{0:0}", YEnd.Y)

    End Sub
    ''' <summary>
    ''' The first click freezes the start point by swapping the move handlers and makes the end set
    ''' visible. A later click detaches the end handler and freezes the end point. Any further click
    ''' removes a handler that is already gone and changes nothing.
    ''' </summary>
    Private Sub OnMouseDownDataView(ByVal Sender As Object, ByVal e As AxiPlotLibrary.IiPlotXEvents_OnMouseDownDataViewEvent)
        If firstMark Then
            RemoveHandler plot.OnMouseMoveDataView, AddressOf OnMouseMoveDataViewStart
            AddHandler plot.OnMouseMoveDataView, AddressOf OnMouseMoveDataViewEnd
            ' Copying the start geometry makes the end set appear exactly on top of the frozen
            ' start point, rather than where it was built, until the mouse moves.
            XEnd.X = XStart.X
            XEnd.X2 = XStart.X2
            XEnd.Y = XStart.Y
            XEnd.Y2 = XStart.Y2
            YEnd.X = YStart.X
            YEnd.X2 = YStart.X2
            YEnd.Y = YStart.Y
            YEnd.Y2 = YStart.Y2
            XEndLabel.X = XStartLabel.X
            XEndLabel.Text = XStartLabel.Text
            YEndLabel.Y = YStartLabel.Y
            YEndLabel.Text = YStartLabel.Text

            XEnd.Visible = True
            YEnd.Visible = True
            XEndLabel.Visible = True
            YEndLabel.Visible = True

            firstMark = False
        Else
            RemoveHandler plot.OnMouseMoveDataView, AddressOf OnMouseMoveDataViewEnd
        End If
    End Sub
    ''' <summary>
    ''' Retargets all eight annotations to the newly focused channel and its colour, then recomputes
    ''' both points' heights on that channel at their current times. The X positions are kept, and
    ''' mColor is left unchanged.
    ''' </summary>
    Private Sub OnGotFocusChannel(ByVal Sender As Object, ByVal e As AxiPlotLibrary.IiPlotXEvents_OnGotFocusChannelEvent)
        Dim sChan As String = plot.Channel(e.index).Name
        selectedChannel = e.index
        Dim curColor As UInteger = plot.Channel(selectedChannel).Color

        XStart.ChannelName = sChan
        XStart.PenColor = curColor
        YStart.ChannelName = sChan
        YStart.PenColor = curColor

        XStartLabel.ChannelName = sChan
        XStartLabel.PenColor = curColor
        XStartLabel.BrushColor = curColor

        YStartLabel.ChannelName = sChan
        YStartLabel.PenColor = curColor
        YStartLabel.BrushColor = curColor

        XEnd.ChannelName = sChan
        XEnd.PenColor = curColor
        YEnd.ChannelName = sChan
        YEnd.PenColor = curColor

        XEndLabel.ChannelName = sChan
        XEndLabel.PenColor = curColor
        XEndLabel.BrushColor = curColor

        YEndLabel.ChannelName = sChan
        YEndLabel.PenColor = curColor
        YEndLabel.BrushColor = curColor

        ' Channels may use different Y axes, so the bottom of the vertical line is re-pinned to
        ' the new channel's axis before the value is interpolated again.
        XStart.Y = plot.GetYAxisByName(plot.Channel(selectedChannel).YAxisName).PercentToPosition(0.0 / 100)
        plot.Channel(selectedChannel).GetYInterpolated(XStart.X, XStart.Y2)
        XStartLabel.X = XStart.X
        XStartLabel.Text = String.Format("{0}:{1:ss}", Int(TimeSpan.FromDays(XStart.X).TotalMinutes), TimeSpan.FromDays(XStart.X))

        YStart.X2 = XStart.X
        YStart.Y = XStart.Y2
        YStart.Y2 = YStart.Y

        YStartLabel.Y = YStart.Y
        YStartLabel.Text = String.Format("{0:0}", YStart.Y)

        ' Both vertical lines share the same axis bottom; the end set is recomputed even while it
        ' is still hidden, so it is correct when it appears.
        XEnd.Y = XStart.Y
        plot.Channel(selectedChannel).GetYInterpolated(XEnd.X, XEnd.Y2)
        XEndLabel.X = XEnd.X
        XEndLabel.Text = String.Format("{0}:{1:ss}", Int(TimeSpan.FromDays(XEnd.X).TotalMinutes), TimeSpan.FromDays(XEnd.X))

        YEnd.X2 = XEnd.X
        YEnd.Y = XEnd.Y2
        YEnd.Y2 = YEnd.Y

        YEndLabel.Y = YEnd.Y
        YEndLabel.Text = String.Format("{0:0}", YEnd.Y)
    End Sub
    ''' <summary>
    ''' After the X axis scrolls or zooms, the horizontal lines are re-anchored to the new left
    ''' edge; the vertical lines keep their times.
    ''' </summary>
    Private Sub OnXAxisMinSpanChange(ByVal sender As Object, ByVal e As AxiPlotLibrary.IiPlotXEvents_OnXAxisMinSpanChangeEvent)
        YStart.X = plot.XAxis(0).PercentToPosition(0.0 / 100)
        YEnd.X = plot.XAxis(0).PercentToPosition(0.0 / 100)
    End Sub
    Private Sub OnYAxisMinSpanChange(ByVal sender As Object, ByVal e As AxiPlotLibrary.IiPlotXEvents_OnYAxisMinSpanChangeEvent)
        ' Only a change to the Y axis used by the selected channel matters; the vertical lines'
        ' bottoms are then re-pinned to that axis's new lower edge.
        If plot.YAxis(e.index).Name = plot.Channel(selectedChannel).YAxisName Then
            XStart.Y = plot.YAxis(e.index).PercentToPosition(0.0 / 100)
            XEnd.Y = plot.YAxis(e.index).PercentToPosition(0.0 / 100)
        End If
    End Sub
    ''' <summary>
    ''' The getter reports XStart alone. Setting True shows all eight annotations, including the end
    ''' set before the first click.
    ''' </summary>
    Property Visible() As Boolean
        Get
            Return (XStart.Visible)
        End Get
        Set(ByVal Value As Boolean)
            XStart.Visible = Value
            YStart.Visible = Value
            XEnd.Visible = Value
            YEnd.Visible = Value
            XStartLabel.Visible = Value
            YStartLabel.Visible = Value
            XEndLabel.Visible = Value
            YEndLabel.Visible = Value
        End Set
    End Property
    ''' <summary>
    ''' True draws lines and label boxes black with white text. False restores mColor with black
    ''' text, which is the construction-time colour even if another channel has since been focused.
    ''' </summary>
    WriteOnly Property BlackAndWhite() As Boolean
        Set(ByVal BW As Boolean)
            Dim bColor As UInteger = ColorTranslator.ToOle(Color.Black)
            Dim wColor As UInteger = ColorTranslator.ToOle(Color.White)
            If BW = True Then
                XStart.PenColor = bColor
                YStart.PenColor = bColor
                XEnd.PenColor = bColor
                YEnd.PenColor = bColor

                XStartLabel.PenColor = bColor
                XStartLabel.BrushColor = bColor
                XStartLabel.FontColor = wColor

                YStartLabel.PenColor = bColor
                YStartLabel.BrushColor = bColor
                YStartLabel.FontColor = wColor

                XEndLabel.PenColor = bColor
                XEndLabel.BrushColor = bColor
                XEndLabel.FontColor = wColor

                YEndLabel.PenColor = bColor
                YEndLabel.BrushColor = bColor
                YEndLabel.FontColor = wColor
            Else
                XStart.PenColor = mColor
                YStart.PenColor = mColor
                XEnd.PenColor = mColor
                YEnd.PenColor = mColor

                XStartLabel.PenColor = mColor
                XStartLabel.BrushColor = mColor
                XStartLabel.FontColor = bColor

                YStartLabel.PenColor = mColor
                YStartLabel.BrushColor = mColor
                YStartLabel.FontColor = bColor

                XEndLabel.PenColor = mColor
                XEndLabel.BrushColor = mColor
                XEndLabel.FontColor = bColor

                YEndLabel.PenColor = mColor
                YEndLabel.BrushColor = mColor
                YEndLabel.FontColor = bColor
            End If
        End Set
    End Property
End Class
