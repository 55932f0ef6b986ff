''' <summary>
''' Exposes the dialog's save-plot checkbox as a Boolean property, read and written straight
''' through.
''' </summary>
Public Class SaveTeachDialog

    Public Property SavePlotData() As Boolean
        Get
            Return chkSavePlot.Checked
        End Get
        Set(ByVal Value As Boolean)
            chkSavePlot.Checked = Value
        End Set
    End Property
End Class
