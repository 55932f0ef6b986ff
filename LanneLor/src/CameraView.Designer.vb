<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CameraView
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents CurZPosLbl As System.Windows.Forms.Label
    Friend WithEvents JogZDownCmd As System.Windows.Forms.Button
    Friend WithEvents JogZUpCmd As System.Windows.Forms.Button
    Friend WithEvents picCapturePro As PegasusImaging.WinForms.CapturePro3.PICCapturePro
    Friend WithEvents pnlVideoArea As System.Windows.Forms.Panel
    Friend WithEvents SaveImageBtn As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents AlignDoneBtn As System.Windows.Forms.Button
    Friend WithEvents CancelBtn As System.Windows.Forms.Button
    Friend WithEvents svDlgCameraImage As System.Windows.Forms.SaveFileDialog
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CurZPosLbl = New System.Windows.Forms.Label
        Me.JogZDownCmd = New System.Windows.Forms.Button
        Me.JogZUpCmd = New System.Windows.Forms.Button
        Me.grpZAxis = New System.Windows.Forms.GroupBox
        Me.gbSpeed = New System.Windows.Forms.GroupBox
        Me.radSpeedJog = New System.Windows.Forms.RadioButton
        Me.radSpeedFull = New System.Windows.Forms.RadioButton
        Me.radSpeedSlow = New System.Windows.Forms.RadioButton
        Me.radSpeedSeek = New System.Windows.Forms.RadioButton
        Me.lblZAxisPosition = New System.Windows.Forms.Label
        Me.picCapturePro = New PegasusImaging.WinForms.CapturePro3.PICCapturePro
        Me.pnlVideoArea = New System.Windows.Forms.Panel
        Me.SaveImageBtn = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.AlignDoneBtn = New System.Windows.Forms.Button
        Me.CancelBtn = New System.Windows.Forms.Button
        Me.svDlgCameraImage = New System.Windows.Forms.SaveFileDialog
        Me.btnUpdateRecipe = New System.Windows.Forms.Button
        Me.grpZAxis.SuspendLayout()
        Me.gbSpeed.SuspendLayout()
        Me.pnlVideoArea.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'CurZPosLbl
        '
        Me.CurZPosLbl.AutoSize = True
        Me.CurZPosLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CurZPosLbl.Location = New System.Drawing.Point(25, 18)
        Me.CurZPosLbl.Name = "CurZPosLbl"
        Me.CurZPosLbl.Size = New System.Drawing.Size(48, 16)
        Me.CurZPosLbl.TabIndex = 11
        Me.CurZPosLbl.Text = "Position:"
        Me.CurZPosLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'JogZDownCmd
        '
        Me.JogZDownCmd.Location = New System.Drawing.Point(9, 113)
        Me.JogZDownCmd.Name = "JogZDownCmd"
        Me.JogZDownCmd.Size = New System.Drawing.Size(80, 35)
        Me.JogZDownCmd.TabIndex = 13
        Me.JogZDownCmd.TabStop = False
        Me.JogZDownCmd.Text = "Down"
        '
        'JogZUpCmd
        '
        Me.JogZUpCmd.Location = New System.Drawing.Point(9, 73)
        Me.JogZUpCmd.Name = "JogZUpCmd"
        Me.JogZUpCmd.Size = New System.Drawing.Size(80, 34)
        Me.JogZUpCmd.TabIndex = 12
        Me.JogZUpCmd.TabStop = False
        Me.JogZUpCmd.Text = "Up"
        '
        'grpZAxis
        '
        Me.grpZAxis.Controls.Add(Me.gbSpeed)
        Me.grpZAxis.Controls.Add(Me.JogZUpCmd)
        Me.grpZAxis.Controls.Add(Me.JogZDownCmd)
        Me.grpZAxis.Controls.Add(Me.CurZPosLbl)
        Me.grpZAxis.Controls.Add(Me.lblZAxisPosition)
        Me.grpZAxis.Location = New System.Drawing.Point(6, 234)
        Me.grpZAxis.Name = "grpZAxis"
        Me.grpZAxis.Size = New System.Drawing.Size(99, 282)
        Me.grpZAxis.TabIndex = 14
        Me.grpZAxis.TabStop = False
        Me.grpZAxis.Text = "Z Axis"
        '
        'gbSpeed
        '
        Me.gbSpeed.Controls.Add(Me.radSpeedJog)
        Me.gbSpeed.Controls.Add(Me.radSpeedFull)
        Me.gbSpeed.Controls.Add(Me.radSpeedSlow)
        Me.gbSpeed.Controls.Add(Me.radSpeedSeek)
        Me.gbSpeed.Location = New System.Drawing.Point(9, 152)
        Me.gbSpeed.Name = "gbSpeed"
        Me.gbSpeed.Size = New System.Drawing.Size(80, 120)
        Me.gbSpeed.TabIndex = 20
        Me.gbSpeed.TabStop = False
        Me.gbSpeed.Text = "Speed"
        '
        'radSpeedJog
        '
        Me.radSpeedJog.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radSpeedJog.Location = New System.Drawing.Point(16, 69)
        Me.radSpeedJog.Name = "radSpeedJog"
        Me.radSpeedJog.Size = New System.Drawing.Size(48, 17)
        Me.radSpeedJog.TabIndex = 3
        Me.radSpeedJog.Text = "Jog"
        '
        'radSpeedFull
        '
        Me.radSpeedFull.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radSpeedFull.Location = New System.Drawing.Point(16, 94)
        Me.radSpeedFull.Name = "radSpeedFull"
        Me.radSpeedFull.Size = New System.Drawing.Size(48, 17)
        Me.radSpeedFull.TabIndex = 2
        Me.radSpeedFull.Text = "Full"
        '
        'radSpeedSlow
        '
        Me.radSpeedSlow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radSpeedSlow.Location = New System.Drawing.Point(16, 44)
        Me.radSpeedSlow.Name = "radSpeedSlow"
        Me.radSpeedSlow.Size = New System.Drawing.Size(48, 17)
        Me.radSpeedSlow.TabIndex = 1
        Me.radSpeedSlow.Text = "Slow"
        '
        'radSpeedSeek
        '
        Me.radSpeedSeek.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radSpeedSeek.Location = New System.Drawing.Point(16, 19)
        Me.radSpeedSeek.Name = "radSpeedSeek"
        Me.radSpeedSeek.Size = New System.Drawing.Size(48, 17)
        Me.radSpeedSeek.TabIndex = 0
        Me.radSpeedSeek.Text = "Seek"
        '
        'lblZAxisPosition
        '
        Me.lblZAxisPosition.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZAxisPosition.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZAxisPosition.Location = New System.Drawing.Point(24, 39)
        Me.lblZAxisPosition.Name = "lblZAxisPosition"
        Me.lblZAxisPosition.Size = New System.Drawing.Size(51, 26)
        Me.lblZAxisPosition.TabIndex = 19
        Me.lblZAxisPosition.Text = "-13.123"
        Me.lblZAxisPosition.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picCapturePro
        '
        Me.picCapturePro.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.picCapturePro.AudioBits = PegasusImaging.WinForms.CapturePro3.AUDIOBITSTYPE.AUDIOBITSTYPE8
        Me.picCapturePro.AudioChannels = PegasusImaging.WinForms.CapturePro3.AUDIOCHANNELSTYPE.AUDIOCHANNELSMONO
        Me.picCapturePro.AudioSampleRate = 11025
        Me.picCapturePro.AutoIncrement = False
        Me.picCapturePro.AutoSave = False
        Me.picCapturePro.AutoStretch = PegasusImaging.WinForms.CapturePro3.AUTOSTRETCHTYPE.STRETCHALWAYS
        Me.picCapturePro.BorderVisible = True
        Me.picCapturePro.BorderWidth = 1
        Me.picCapturePro.Caption = ""
        Me.picCapturePro.CaptionHeight = 0
        Me.picCapturePro.CaptionLeft = 0
        Me.picCapturePro.CaptionTop = 0
        Me.picCapturePro.CaptionWidth = 0
        Me.picCapturePro.CaptureAudio = True
        Me.picCapturePro.ClipCaption = False
        Me.picCapturePro.EvalMode = PegasusImaging.WinForms.CapturePro3.EVALMODETYPE.EVALNORMAL
        Me.picCapturePro.FrameFile = ""
        Me.picCapturePro.FrameRate = 30
        Me.picCapturePro.FTPMode = PegasusImaging.WinForms.CapturePro3.FTPMODETYPE.FTPDONTUSE
        Me.picCapturePro.FTPPassword = ""
        Me.picCapturePro.FTPRename = False
        Me.picCapturePro.FTPUserName = ""
        Me.picCapturePro.HAlign = PegasusImaging.WinForms.CapturePro3.HALIGNTYPE.HALIGNCENTER
        Me.picCapturePro.Interval = 60000
        Me.picCapturePro.Location = New System.Drawing.Point(0, 0)
        Me.picCapturePro.LogFile = ""
        Me.picCapturePro.MonitorAudio = False
        Me.picCapturePro.Name = "picCapturePro"
        Me.picCapturePro.PICPassword = ""
        Me.picCapturePro.Preview = False
        Me.picCapturePro.ProxyServer = ""
        Me.picCapturePro.ResX = 0
        Me.picCapturePro.ResY = 0
        Me.picCapturePro.SaveJPGChromFactor = 36
        Me.picCapturePro.SaveJPGLumFactor = 32
        Me.picCapturePro.SaveJPGProgressive = False
        Me.picCapturePro.SaveJPGSubSampling = PegasusImaging.WinForms.CapturePro3.SUBSAMPLETYPE.SUBFILE2
        Me.picCapturePro.ScaleHeight = 0
        Me.picCapturePro.ScalePercent = 100
        Me.picCapturePro.ScaleWidth = 0
        Me.picCapturePro.ShadowText = True
        Me.picCapturePro.Size = New System.Drawing.Size(340, 118)
        Me.picCapturePro.SN = "YOUR-CAPTUREPRO-SERIAL-NUMBER"
        Me.picCapturePro.StreamFile = ""
        Me.picCapturePro.TabIndex = 0
        Me.picCapturePro.Text = "PicCapturePro1"
        Me.picCapturePro.TimeLimit = 0
        Me.picCapturePro.VAlign = PegasusImaging.WinForms.CapturePro3.VALIGNTYPE.VALIGNCENTER
        '
        'pnlVideoArea
        '
        Me.pnlVideoArea.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlVideoArea.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlVideoArea.Controls.Add(Me.picCapturePro)
        Me.pnlVideoArea.Location = New System.Drawing.Point(112, 0)
        Me.pnlVideoArea.Name = "pnlVideoArea"
        Me.pnlVideoArea.Size = New System.Drawing.Size(640, 526)
        Me.pnlVideoArea.TabIndex = 15
        '
        'SaveImageBtn
        '
        Me.SaveImageBtn.Location = New System.Drawing.Point(6, 166)
        Me.SaveImageBtn.Name = "SaveImageBtn"
        Me.SaveImageBtn.Size = New System.Drawing.Size(99, 26)
        Me.SaveImageBtn.TabIndex = 16
        Me.SaveImageBtn.Text = "Save Image"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.AlignDoneBtn)
        Me.GroupBox2.Controls.Add(Me.CancelBtn)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(99, 160)
        Me.GroupBox2.TabIndex = 18
        Me.GroupBox2.TabStop = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 61)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Click ""Continue"" when finished or ""Cancel"" to abort cycle"
        '
        'AlignDoneBtn
        '
        Me.AlignDoneBtn.Location = New System.Drawing.Point(9, 72)
        Me.AlignDoneBtn.Name = "AlignDoneBtn"
        Me.AlignDoneBtn.Size = New System.Drawing.Size(80, 35)
        Me.AlignDoneBtn.TabIndex = 3
        Me.AlignDoneBtn.Text = "Continue"
        '
        'CancelBtn
        '
        Me.CancelBtn.Location = New System.Drawing.Point(9, 112)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(80, 35)
        Me.CancelBtn.TabIndex = 4
        Me.CancelBtn.Text = "Cancel"
        '
        'btnUpdateRecipe
        '
        Me.btnUpdateRecipe.Location = New System.Drawing.Point(6, 200)
        Me.btnUpdateRecipe.Name = "btnUpdateRecipe"
        Me.btnUpdateRecipe.Size = New System.Drawing.Size(99, 26)
        Me.btnUpdateRecipe.TabIndex = 19
        Me.btnUpdateRecipe.Text = "Update Recipe"
        '
        'CameraView
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(752, 523)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnUpdateRecipe)
        Me.Controls.Add(Me.pnlVideoArea)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.SaveImageBtn)
        Me.Controls.Add(Me.grpZAxis)
        Me.KeyPreview = True
        Me.Name = "CameraView"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Camera View"
        Me.grpZAxis.ResumeLayout(False)
        Me.gbSpeed.ResumeLayout(False)
        Me.pnlVideoArea.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpZAxis As System.Windows.Forms.GroupBox
    Friend WithEvents lblZAxisPosition As System.Windows.Forms.Label
    Friend WithEvents gbSpeed As System.Windows.Forms.GroupBox
    Friend WithEvents radSpeedJog As System.Windows.Forms.RadioButton
    Friend WithEvents radSpeedFull As System.Windows.Forms.RadioButton
    Friend WithEvents radSpeedSlow As System.Windows.Forms.RadioButton
    Friend WithEvents radSpeedSeek As System.Windows.Forms.RadioButton
    Friend WithEvents btnUpdateRecipe As System.Windows.Forms.Button
End Class
