' Wraps a single plot annotation. The constructor keeps the given AxiPlotX control, asks it to add
' an annotation, and holds the new entry in a field.
Imports System

Friend Class Comment

	' ------------------------------------------------------------------
	'  Class constructor
	' ------------------------------------------------------------------
	Public Sub New(ByVal PlotControl As AxiPlotLibrary.AxiPlotX)

		' ------------------------------------------------------------------
		'  Initialization
		' ------------------------------------------------------------------
		plot = PlotControl
		Dim idx As Integer

		' ------------------------------------------------------------------
		'  Create comment handle
		' ------------------------------------------------------------------
		idx = plot.AddAnnotation
		' AddAnnotation returns the index of the entry it just created, so looking it up here
		' gives the field the annotation that belongs to this instance.
		text = plot.Annotation(idx)
		With text
		End With

	End Sub

		' ------------------------------------------------------------------
		'  Member variables
		' ------------------------------------------------------------------
		Private plot					As AxiPlotLibrary.AxiPlotX
		''' <summary>
		''' This is the plot's own annotation object, not a copy held by this class.
		''' </summary>
		Private text					As iPlotLibrary.iPlotAnnotationX

End Class
