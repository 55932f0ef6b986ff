' Draws a target-temperature marker on an iPlot chart using two annotations: a horizontal line at
' the temperature on the given channel's Y scale, and a filled rectangle label near the left edge
' of the data view that shows the label text and the temperature. The constructor creates and
' configures both annotations. Visible and BlackAndWhite always change the two annotations
' together. Delete removes both annotations by name and clears every reference, so it must be the
' last call made on an instance.
Option Strict On
Option Explicit On 

Imports Microsoft.VisualBasic
Imports System

''' <summary>
''' The class creates target temperature markers.
''' Each marker is comprised of two lines.
''' One line indicates the target temperature and has no label.
''' The other marker is a short vertical line indicating the time
''' at which the target temperature was achieved and has a label with the target temperature.
''' </summary>
class TargetTempMarker

	Private plot As AxiPlotLibrary.AxiPlotX
	''' <summary>
	''' Shared across all instances and incremented once per construction, so every marker gets
	''' distinct annotation names; Name and Delete rely on those names to find the annotations.
	''' </summary>
	Private Shared mID As Integer
	Private Line As iPlotLibrary.iPlotAnnotationX
    Private Label As iPlotLibrary.iPlotAnnotationX
    Private mColor As UInteger

	sub new (ByVal PlotView As AxiPlotLibrary.AxiPlotX, _
				ByVal Temperature As Double, _
				ByVal Channel As integer, ByVal LabelText As String, ByVal MarkerColor As System.Drawing.Color)
		MyBase.new()
		mID += 1
		plot = PlotView
        mColor = Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(MarkerColor))
		
        Dim index As Integer = plot.AddAnnotation()
        Line = plot.Annotation(index)
		With Line
            .Name = "TargetTemp" & mID.ToString()
			.Style = iPlotLibrary.TxiPlotAnnotationStyle.iptasHorizontalLine
			.Reference = iPlotLibrary.TxiPlotReferenceType.iprtChannelY
			.ChannelName = plot.Channel(Channel).Name
			.Y = Temperature
            .PenWidth = 1
            .PenColor = mColor
		End With

        index = plot.AddAnnotation()
        Label = plot.Annotation(index)
		With Label
            .Name = "TargetTempLabel" & mID.ToString()
			.Style = iPlotLibrary.TxiPlotAnnotationStyle.iptasRectangle
            .Reference = iPlotLibrary.TxiPlotReferenceType.iprtViewLeft
			.ChannelName = plot.Channel(Channel).Name
            ' Converts the view's left edge (0 percent) to pixels, adds 10 pixels and converts
            ' back to percent, which places the label 10 pixels inside the left edge at any view
            ' width; it is computed only once, at construction.
            .X = plot.DataView(0).PixelsXToPositionPercent(plot.DataView(0).PositionPercentToPixelsX(0) + 10)
            .Y = Temperature
            .Layer = 101
			.Text = LabelText + " " + Temperature.ToString()
            .BrushColor = mColor
            .PenColor = .BrushColor
			.PenWidth = 3
            .FontColor = Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(Color.Black))
            .TextHorzAlignment = iPlotLibrary.TxiAlignmentHorizontal.iptahLeft
        End With
	End sub

    ReadOnly Property Name() As String
        Get
            Return Line.Name
        End Get
    End Property

	Sub Delete()
        ' Each annotation's index is looked up by name when Delete runs, rather than being kept
        ' from the constructor.
        plot.DeleteAnnotation(plot.GetAnnotationIndexByName(Line.Name))
        plot.DeleteAnnotation(plot.GetAnnotationIndexByName(Label.Name))
		Line = Nothing
		Label = Nothing
		plot = Nothing
	End Sub

    Property Visible() As Boolean
        Get
            Return Line.Visible
        End Get
        Set(ByVal value As Boolean)
            Line.Visible = value
            Label.Visible = value
        End Set
    End Property

    WriteOnly Property BlackAndWhite() As Boolean
        Set(ByVal value As Boolean)
            ' True gives a black line and a black label box with white text, so the label stays
            ' readable; False restores the color stored at construction and black text, as the
            ' constructor set them.
            If value = True Then
                Line.PenColor = Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(Color.Black))
                Label.PenColor = Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(Color.Black))
                Label.BrushColor = Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(Color.Black))
                Label.FontColor = Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(Color.White))
            Else
                Line.PenColor = mColor
                Label.PenColor = mColor
                Label.BrushColor = mColor
                Label.FontColor = Convert.ToUInt32(System.Drawing.ColorTranslator.ToOle(Color.Black))
            End If
        End Set
    End Property


End Class
