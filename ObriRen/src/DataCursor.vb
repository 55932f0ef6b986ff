' Draws a crosshair data cursor on a plot. It uses a vertical line, a horizontal line and one
' text-rectangle label for each. The constructor adds the four annotations and subscribes to the
' plot's mouse-move and Y-axis focus events. OnMouseMove moves the lines and labels to the pointer
' and writes the values read from the X axis and from the selected Y axis. OnGotFocusYAxis changes
' which Y axis is selected, recolours the cursor and moves the grid. Delete unhooks both handlers
' and removes the annotations by name.
Imports System
Imports System.Data
Imports System.Runtime.InteropServices

Friend Class DataCursor

	' ------------------------------------------------------------------
	'  Class constructor
	' ------------------------------------------------------------------
	Public Sub New(ByVal PlotView As AxiPlotLibrary.AxiPlotX)

		' ------------------------------------------------------------------
		'  Initialization
		' ------------------------------------------------------------------
		plot = PlotView
		Dim idx As Integer

		' ------------------------------------------------------------------
		'  Create X line
		' ------------------------------------------------------------------
		idx = plot.AddAnnotation
		X = plot.Annotation(idx)
		With X
			' Delete finds each annotation by this name, so the four names must stay distinct.
			.Name = "DataCursorX"
			.Style = iPlotLibrary.TxiPlotAnnotationStyle.iPlotAnnotation_Line_Vert
			.Reference = iPlotLibrary.TxiPlotReferenceType.iPlotReference_ByAxes
			' Lines and labels are placed in the same position-percent units that OnMouseMove
			' writes later, so the cursor starts at 50 until the pointer first moves.
			.X = 50
			.PenColor = plot.YAxis(0).LabelsFontColor
		End With

		' ------------------------------------------------------------------
		'  Create X label
		' ------------------------------------------------------------------
		idx = plot.AddAnnotation
		XLabel = plot.Annotation(idx)
		With XLabel
			.Name = "DataCursorXLabel"
			.Style = iPlotLibrary.TxiPlotAnnotationStyle.iPlotAnnotation_Text_Rectangle
			.Reference = iPlotLibrary.TxiPlotReferenceType.iPlotReference_ByAxes
			.X = 50
			' Converts percent 0 to pixels, moves it 10 pixels, and converts back, so the label
			' sits a fixed pixel distance from that edge whatever the plot size.
			.Y = plot.DataView(0).PixelsYToPositionPercent(plot.DataView(0).PositionPercentToPixelsY(0) - 10)
			.Layer = 102
			' This text is replaced with a minutes:seconds value on the first mouse move.
			.Text = String.Format("{0:0.00}", X.X)
			.BrushColor = plot.YAxis(0).LabelsFontColor
			.PenColor = .BrushColor
			.PenWidth = 3
			' ColorTranslator.ToOle returns an Integer, so it is converted to the unsigned type
			' the colour property takes.
			.FontColor = Convert.ToUInt32(ColorTranslator.ToOle(Color.Black))
		End With

		' ------------------------------------------------------------------
		'  Create Y line
		' ------------------------------------------------------------------
		idx = plot.AddAnnotation
		Y = plot.Annotation(idx)
		With Y
			.Name = "DataCursorY"
			.Style = iPlotLibrary.TxiPlotAnnotationStyle.iPlotAnnotation_Line_Hor
			.Reference = iPlotLibrary.TxiPlotReferenceType.iPlotReference_ByAxes
			.Y = 50
			.PenColor = plot.YAxis(0).LabelsFontColor
		End With

		' ------------------------------------------------------------------
		'  Create Y label
		' ------------------------------------------------------------------
		idx = plot.AddAnnotation
		YLabel = plot.Annotation(idx)
		With YLabel
			.Name = "DataCursorYLabel"
			.Style = iPlotLibrary.TxiPlotAnnotationStyle.iPlotAnnotation_Text_Rectangle
			.Reference = iPlotLibrary.TxiPlotReferenceType.iPlotReference_ByAxes
			' Uses the same pixel round trip as the X label, but shifted 10 pixels along X.
			.X = plot.DataView(0).PixelsXToPositionPercent(plot.DataView(0).PositionPercentToPixelsX(0) + 10)
			.Y = 50
			.Layer = 102
			.Text = String.Format("{0:0.00}", Y.Y)
			.BrushColor = plot.YAxis(0).LabelsFontColor
			.PenColor = .BrushColor
			.PenWidth = 3
			.FontColor = Convert.ToUInt32(ColorTranslator.ToOle(Color.Black))
			.TextHorzAlignment = iPlotLibrary.TxiAlignmentHorizontal.iPlotTextAlignmentHorzLeft
		End With

		' ------------------------------------------------------------------
		'  Add event handler
		' ------------------------------------------------------------------
		AddHandler plot.OnMouseMove, AddressOf OnMouseMove
		' Delete removes these exact handlers, so it must be called before the cursor is dropped.
		' Otherwise the plot keeps calling into this object.
		AddHandler plot.OnGotFocusYAxis, AddressOf OnGotFocusYAxis

	End Sub

	' ----------------------------------------------------------------------
	' Delete annotations
	' ----------------------------------------------------------------------
	Public Sub Delete()
		RemoveHandler plot.OnMouseMove, AddressOf OnMouseMove
		RemoveHandler plot.OnGotFocusYAxis, AddressOf OnGotFocusYAxis
		' Each index is looked up again rather than stored, because deleting one annotation may
		' shift the indexes of the others.
		plot.DeleteAnnotation(plot.GetAnnotationIndexByName(X.Name))
		plot.DeleteAnnotation(plot.GetAnnotationIndexByName(Y.Name))
		plot.DeleteAnnotation(plot.GetAnnotationIndexByName(XLabel.Name))
		plot.DeleteAnnotation(plot.GetAnnotationIndexByName(YLabel.Name))
		' The fields are cleared only after both handlers are removed. This means no event can
		' reach a handler that uses them.
		X = Nothing
		Y = Nothing
		XLabel = Nothing
		YLabel = Nothing
	End Sub

	Private Sub OnGotFocusYAxis(ByVal sender As Object, _
				ByVal e As AxiPlotLibrary.IiPlotXEvents_OnGotFocusYAxisEvent)
		' e.index is the axis that gained focus. Its label colour is applied to all four
		' annotations, so the cursor matches that axis.
		Dim color As UInteger = plot.YAxis(e.index).LabelsFontColor
		plot.DataView(0).GridYAxisName = plot.YAxis(e.index).Name
		X.PenColor = color
		Y.PenColor = color
		XLabel.BrushColor = color
		XLabel.PenColor = color
		YLabel.BrushColor = color
		YLabel.PenColor = color
		' Until this first runs, selectedAxis is 0, which matches the colour taken from YAxis(0)
		' in the constructor.
		selectedAxis = e.index
	End Sub

	Private Sub OnMouseMove(ByVal sender As Object, _
				ByVal e As AxiPlotLibrary.IiPlotXEvents_OnMouseMoveEvent)
		' Pixel coordinates from the mouse event are converted to the percent units set in the
		' constructor.
		X.X = plot.DataView(0).PixelsXToPositionPercent(e.x)
		Y.Y = plot.DataView(0).PixelsYToPositionPercent(e.y)
		XLabel.X = X.X
		' The axis value is read as an OLE date and shown as minutes and seconds. For example,
		' 0.001 days (86.4 s) gives "1:26", and hours count in the minutes ("65:00").
		XLabel.Text = String.Format("{0}:{1:ss}", Int(TimeSpan.FromDays(plot.XAxis(0).PixelsToPosition(e.x)).TotalMinutes), TimeSpan.FromDays(plot.XAxis(0).PixelsToPosition(e.x)))
		YLabel.Y = Y.Y
		' The value is read from the selected Y axis and rounded to a whole number, so 12.6 shows
		' as "13".
		YLabel.Text = String.Format("{0:0}", plot.YAxis(selectedAxis).PixelsToPosition(e.y))
	End Sub

		' ------------------------------------------------------------------
		'  Member variables
		' ------------------------------------------------------------------
		Private plot					As AxiPlotLibrary.AxiPlotX
		Private X						As iPlotLibrary.iPlotAnnotationX
		Private XLabel					As iPlotLibrary.iPlotAnnotationX
		Private Y						As iPlotLibrary.iPlotAnnotationX
		Private YLabel					As iPlotLibrary.iPlotAnnotationX
		''' <summary>
		''' Holds the index of the Y axis whose scale the Y label reports.
		''' </summary>
		Private selectedAxis			As Integer

End Class
