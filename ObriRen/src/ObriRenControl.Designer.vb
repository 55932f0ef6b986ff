Partial Class ObriRenControl
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DefaultContextMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents mainPlot As AxiPlotLibrary.AxiPlotX
    Friend WithEvents DefaultMenuSave As System.Windows.Forms.MenuItem
    Friend WithEvents DefaultMenuLoad As System.Windows.Forms.MenuItem
    Friend WithEvents DefaultMenuCopy As System.Windows.Forms.MenuItem
    Friend WithEvents DefaultMenuPrint As System.Windows.Forms.MenuItem
    Friend WithEvents DefaultMenuTools As System.Windows.Forms.MenuItem
    Friend WithEvents DefaultMenuHideMarks As System.Windows.Forms.MenuItem
    Friend WithEvents loadPlotDataDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents DefaultMenuToolsSlope As System.Windows.Forms.MenuItem
    Friend WithEvents DefaultMenuToolsAddNote As System.Windows.Forms.MenuItem
    Friend WithEvents DefaultMenuToolsDataCursor As System.Windows.Forms.MenuItem
    Friend WithEvents txtAddComment As System.Windows.Forms.TextBox
    Friend WithEvents DefaultMenuToolsTimeBetween As System.Windows.Forms.MenuItem
    Friend WithEvents DefaultMenuSaveImage As System.Windows.Forms.MenuItem
    Friend WithEvents savePlotDataDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents printPlot As System.Drawing.Printing.PrintDocument
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents printPlotPreview As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents DefaultMenuToolsClearMarks As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ObriRenControl))
        Me.DefaultContextMenu = New System.Windows.Forms.ContextMenu
        Me.DefaultMenuSave = New System.Windows.Forms.MenuItem
        Me.DefaultMenuLoad = New System.Windows.Forms.MenuItem
        Me.DefaultMenuCopy = New System.Windows.Forms.MenuItem
        Me.DefaultMenuSaveImage = New System.Windows.Forms.MenuItem
        Me.DefaultMenuPrint = New System.Windows.Forms.MenuItem
        Me.DefaultMenuTools = New System.Windows.Forms.MenuItem
        Me.DefaultMenuToolsSlope = New System.Windows.Forms.MenuItem
        Me.DefaultMenuToolsDataCursor = New System.Windows.Forms.MenuItem
        Me.DefaultMenuToolsTimeBetween = New System.Windows.Forms.MenuItem
        Me.DefaultMenuToolsAddNote = New System.Windows.Forms.MenuItem
        Me.DefaultMenuHideMarks = New System.Windows.Forms.MenuItem
        Me.DefaultMenuToolsClearMarks = New System.Windows.Forms.MenuItem
        Me.mainPlot = New AxiPlotLibrary.AxiPlotX
        Me.savePlotDataDialog = New System.Windows.Forms.SaveFileDialog
        Me.loadPlotDataDialog = New System.Windows.Forms.OpenFileDialog
        Me.printPlot = New System.Drawing.Printing.PrintDocument
        Me.printPlotPreview = New System.Windows.Forms.PrintPreviewDialog
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.txtAddComment = New System.Windows.Forms.TextBox
        CType(Me.mainPlot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DefaultContextMenu
        '
        Me.DefaultContextMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.DefaultMenuSave, Me.DefaultMenuLoad, Me.DefaultMenuCopy, Me.DefaultMenuSaveImage, Me.DefaultMenuPrint, Me.DefaultMenuTools, Me.DefaultMenuHideMarks, Me.DefaultMenuToolsClearMarks})
        '
        'DefaultMenuSave
        '
        Me.DefaultMenuSave.Index = 0
        Me.DefaultMenuSave.Text = "Save..."
        '
        'DefaultMenuLoad
        '
        Me.DefaultMenuLoad.Index = 1
        Me.DefaultMenuLoad.Text = "Load..."
        '
        'DefaultMenuCopy
        '
        Me.DefaultMenuCopy.Index = 2
        Me.DefaultMenuCopy.Text = "Copy"
        '
        'DefaultMenuSaveImage
        '
        Me.DefaultMenuSaveImage.Index = 3
        Me.DefaultMenuSaveImage.Text = "Save Image"
        '
        'DefaultMenuPrint
        '
        Me.DefaultMenuPrint.Index = 4
        Me.DefaultMenuPrint.Text = "Print"
        '
        'DefaultMenuTools
        '
        Me.DefaultMenuTools.Index = 5
        Me.DefaultMenuTools.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.DefaultMenuToolsSlope, Me.DefaultMenuToolsDataCursor, Me.DefaultMenuToolsTimeBetween, Me.DefaultMenuToolsAddNote})
        Me.DefaultMenuTools.Text = "Tools"
        '
        'DefaultMenuToolsSlope
        '
        Me.DefaultMenuToolsSlope.Index = 0
        Me.DefaultMenuToolsSlope.Text = "Slope"
        '
        'DefaultMenuToolsDataCursor
        '
        Me.DefaultMenuToolsDataCursor.Index = 1
        Me.DefaultMenuToolsDataCursor.Text = "Data Cursor"
        '
        'DefaultMenuToolsTimeBetween
        '
        Me.DefaultMenuToolsTimeBetween.Index = 2
        Me.DefaultMenuToolsTimeBetween.Text = "Mark Points"
        '
        'DefaultMenuToolsAddNote
        '
        Me.DefaultMenuToolsAddNote.Index = 3
        Me.DefaultMenuToolsAddNote.Text = "Add Note"
        Me.DefaultMenuToolsAddNote.Visible = False
        '
        'DefaultMenuHideMarks
        '
        Me.DefaultMenuHideMarks.Index = 6
        Me.DefaultMenuHideMarks.Text = "Hide Annotations"
        '
        'DefaultMenuToolsClearMarks
        '
        Me.DefaultMenuToolsClearMarks.Index = 7
        Me.DefaultMenuToolsClearMarks.Text = "Delete Annotations"
        '
        'mainPlot
        '
        Me.mainPlot.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mainPlot.Enabled = True
        Me.mainPlot.Location = New System.Drawing.Point(9, 59)
        Me.mainPlot.Name = "mainPlot"
        Me.mainPlot.OcxState = CType(resources.GetObject("mainPlot.OcxState"), System.Windows.Forms.AxHost.State)
        Me.mainPlot.Size = New System.Drawing.Size(649, 373)
        Me.mainPlot.TabIndex = 0
        '
        'printPlotPreview
        '
        Me.printPlotPreview.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.printPlotPreview.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.printPlotPreview.ClientSize = New System.Drawing.Size(400, 300)
        Me.printPlotPreview.Enabled = True
        Me.printPlotPreview.Icon = CType(resources.GetObject("printPlotPreview.Icon"), System.Drawing.Icon)
        Me.printPlotPreview.Location = New System.Drawing.Point(154, 203)
        Me.printPlotPreview.MinimumSize = New System.Drawing.Size(375, 250)
        Me.printPlotPreview.Name = "printPlotPreview"
        Me.printPlotPreview.TransparencyKey = System.Drawing.Color.Empty
        Me.printPlotPreview.Visible = False
        '
        'PageSetupDialog1
        '
        Me.PageSetupDialog1.Document = Me.printPlot
        '
        'txtAddComment
        '
        Me.txtAddComment.Location = New System.Drawing.Point(455, 122)
        Me.txtAddComment.Multiline = True
        Me.txtAddComment.Name = "txtAddComment"
        Me.txtAddComment.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtAddComment.Size = New System.Drawing.Size(168, 56)
        Me.txtAddComment.TabIndex = 1
        Me.txtAddComment.Text = ""
        Me.txtAddComment.Visible = False
        '
        'ObriRenControl
        '
        Me.Controls.Add(Me.txtAddComment)
        Me.Controls.Add(Me.mainPlot)
        Me.Name = "ObriRenControl"
        Me.Size = New System.Drawing.Size(681, 460)
        CType(Me.mainPlot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
