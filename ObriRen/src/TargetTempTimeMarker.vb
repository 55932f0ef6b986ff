''' Summary
''' The class creates two marker lines with their labels.
''' One marker is a vertical line indicating the time a target temperature was achieved.
''' The other marker is a horizontal marker indicating the target temperature.
''' The two markers intersect at the point of the detected temperature and time.
''' 
''' <summary>
''' Each instance owns four annotations on the shared plot: a vertical time line, a horizontal
''' temperature segment and one label for each.
''' </summary>
Class TargetTempTimeMarker

    ''' <summary>
    ''' Shared across all instances and bumped once per constructor, so every marker's annotation
    ''' names stay unique on the plot. Delete depends on that uniqueness.
    ''' </summary>
    Private Shared id As Integer
    Private myId As Integer
    Private plot As AxiPlotLibrary.AxiPlotX
    Private TimeMarker As iPlotLibrary.iPlotAnnotationX
    Private TempMarker As iPlotLibrary.iPlotAnnotationX
    Private TimeLabel As iPlotLibrary.iPlotAnnotationX
    Private TempLabel As iPlotLibrary.iPlotAnnotationX
    Private mColor As UInteger

    Sub New(ByVal PlotView As AxiPlotLibrary.AxiPlotX, ByVal Temperature As Double, ByVal Time As Double, _
            ByVal Channel As Integer, ByVal LabelText As String, ByVal MarkerColor As System.Drawing.Color)
        plot = PlotView
        ' Known system colors translate to negative OLE values, which Convert.ToUInt32 rejects
        ' with an OverflowException, so MarkerColor must be an RGB color.
        mColor = Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(MarkerColor))
        id += 1
        myId = id
        
        Dim index As Integer = plot.AddAnnotation()
        TimeMarker = plot.Annotation(index)
        With TimeMarker
            .Name = "TargetTempTimeX" & id.ToString()
            .Style = iPlotLibrary.TxiPlotAnnotationStyle.iptasSeries
            .Reference = iPlotLibrary.TxiPlotReferenceType.iprtChannelY
            .ChannelName = plot.Channel(Channel).Name
            .X = Time
            .X2 = .X
            ' The line runs from the bottom of the visible Y range up to Temperature, ending at
            ' the intersection with the temperature segment.
            .Y = plot.YAxis(0).PercentToPosition(0)
            .Y2 = Temperature
            .PenColor = mColor
        End With

        index = plot.AddAnnotation()
        TimeLabel = plot.Annotation(index)
        With TimeLabel
            .Name = "TargetTempTimeXLabel" & id.ToString()
            .Style = iPlotLibrary.TxiPlotAnnotationStyle.iptasRectangle
            .Reference = iPlotLibrary.TxiPlotReferenceType.iprtView
            .ChannelName = plot.Channel(Channel).Name
            .X = TimeMarker.X
            ' Pixel Y grows downward, so subtracting 10 places the label 10 pixels above the
            ' bottom edge of the data view, expressed as a percentage.
            .Y = plot.DataView(0).PixelsYToPositionPercent(plot.DataView(0).PositionPercentToPixelsY(0) - 10)
            .Layer = 101
            ' X is read as an OLE date in days. For example, 0.00125 days is 108 s and shows as
            ' "1:48". Hours count in the minutes, so 65 minutes displays as "65:00".
            .Text = LabelText + " " + String.Format("{0}:{1:ss}", Int(TimeSpan.FromDays(.X).TotalMinutes), TimeSpan.FromDays(.X))
            .BrushColor = mColor
            .PenColor = .BrushColor
            .PenWidth = 3
            .FontColor = Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(Color.Black))
        End With

        index = plot.AddAnnotation()
        TempMarker = plot.Annotation(index)
        With TempMarker
            .Name = "TargetTempTimeY" & id.ToString()
            ' X and X2 bound the segment and Y equals Y2, so it is horizontal from the left edge
            ' to the time line instead of spanning the whole plot.
            .Style = iPlotLibrary.TxiPlotAnnotationStyle.iptasSeries
            .Reference = iPlotLibrary.TxiPlotReferenceType.iprtChannelY
            .ChannelName = plot.Channel(Channel).Name
            .X = plot.XAxis(0).PercentToPosition(0)
            .X2 = TimeMarker.X
            .Y = TimeMarker.Y2
            .Y2 = TimeMarker.Y2
            .PenColor = mColor
        End With

        index = plot.AddAnnotation()
        TempLabel = plot.Annotation(index)
        With TempLabel
            .Name = "TargetTempTimeYLabel" & id.ToString()
            .Style = iPlotLibrary.TxiPlotAnnotationStyle.iptasRectangle
            .Reference = iPlotLibrary.TxiPlotReferenceType.iprtViewLeft
            .ChannelName = plot.Channel(Channel).Name
            .X = plot.DataView(0).PixelsXToPositionPercent(plot.DataView(0).PositionPercentToPixelsX(0) + 10)
            .Y = TempMarker.Y
            .Layer = 101
            ' The temperature is rounded to a whole number, so 37.6 shows as "38".
            .Text = LabelText + " " + String.Format("{0:0}", TempMarker.Y)
            .BrushColor = mColor
            .PenColor = .BrushColor
            .PenWidth = 3
            .FontColor = Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(Color.Black))
            .TextHorzAlignment = iPlotLibrary.TxiAlignmentHorizontal.iptahLeft
        End With
        ' These handlers keep the segment's left end and the time line's lower end pinned to the
        ' axis edges while the axes scroll.
        AddHandler plot.OnXAxisMinSpanChange, AddressOf Me.OnXAxisMinSpanChange
        AddHandler plot.OnYAxisMinSpanChange, AddressOf Me.OnYAxisMinSpanChange
    End Sub

    ReadOnly Property Name() As String
        Get
            Return "TargetTempTime" & myId.ToString()
        End Get
    End Property

    Sub Delete()
        ' The handlers are removed before the fields are cleared; otherwise a later scroll event
        ' would dereference Nothing.
        RemoveHandler plot.OnXAxisMinSpanChange, AddressOf Me.OnXAxisMinSpanChange
        RemoveHandler plot.OnYAxisMinSpanChange, AddressOf Me.OnYAxisMinSpanChange

        ' Indexes are looked up by name at delete time instead of being stored.
        plot.DeleteAnnotation(plot.GetAnnotationIndexByName(TimeMarker.Name))
        plot.DeleteAnnotation(plot.GetAnnotationIndexByName(TempMarker.Name))
        plot.DeleteAnnotation(plot.GetAnnotationIndexByName(TimeLabel.Name))
        plot.DeleteAnnotation(plot.GetAnnotationIndexByName(TempLabel.Name))
        TimeMarker = Nothing
        TempMarker = Nothing
        TempLabel = Nothing
        TimeLabel = Nothing
        plot = Nothing
    End Sub

    Private Sub OnXAxisMinSpanChange(ByVal sender As System.Object, ByVal e As AxiPlotLibrary.IiPlotXEvents_OnXAxisMinSpanChangeEvent)
        ' Assume Dest axis is the axis to which this annotation is attached
        ' Assume that it is the only axis that exists
        TempMarker.X = plot.XAxis(0).PercentToPosition(0)
    End Sub

    Private Sub OnYAxisMinSpanChange(ByVal sender As System.Object, ByVal e As AxiPlotLibrary.IiPlotXEvents_OnYAxisMinSpanChangeEvent)
        ' Assume Dest axis is the axis to which this annotation is attached
        ' Assume that it is the left Y axis since this is the only time line to be plotted (not on a specific channel)
        If plot.YAxis(e.index).Name = plot.Channel(0).YAxisName Then
            TimeMarker.Y = plot.YAxis(e.index).PercentToPosition(0)
        End If
    End Sub

    Property Visible() As Boolean
        Get
            ' Only the time line is read, because the setter always keeps all four annotations in
            ' step.
            Return TimeMarker.Visible
        End Get
        Set(ByVal value As Boolean)
            TimeMarker.Visible = value
            TempMarker.Visible = value
            TimeLabel.Visible = value
            TempLabel.Visible = value
        End Set
    End Property

    WriteOnly Property BlackAndWhite() As Boolean
        Set(ByVal value As Boolean)
            ' The labels invert to white text on black so they stay readable. False restores the
            ' constructor colors.
            If value = True Then
                TimeMarker.PenColor = Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(Color.Black))
                TempMarker.PenColor = Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(Color.Black))
                TimeLabel.PenColor = Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(Color.Black))
                TimeLabel.BrushColor = Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(Color.Black))
                TimeLabel.FontColor = Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(Color.White))
                TempLabel.PenColor = Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(Color.Black))
                TempLabel.BrushColor = Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(Color.Black))
                TempLabel.FontColor = Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(Color.White))
            Else
                TimeMarker.PenColor = mColor
                TempMarker.PenColor = mColor
                TimeLabel.PenColor = mColor
                TimeLabel.BrushColor = mColor
                TimeLabel.FontColor = Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(Color.Black))
                TempLabel.PenColor = mColor
                TempLabel.BrushColor = mColor
                TempLabel.FontColor = Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(Color.Black))
            End If
        End Set
    End Property

End Class
