Partial Public Class Configuration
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Controller1ComLbl As System.Windows.Forms.Label
    Friend WithEvents Controller2ComLbl As System.Windows.Forms.Label
    Friend WithEvents FullSpeedTxt As System.Windows.Forms.TextBox
    Friend WithEvents FullSpeedLbl As System.Windows.Forms.Label
    Friend WithEvents SlowSpeedTxt As System.Windows.Forms.TextBox
    Friend WithEvents SlowSpeedLbl As System.Windows.Forms.Label
    Friend WithEvents SeekSpeedTxt As System.Windows.Forms.TextBox
    Friend WithEvents SeekSpeedLbl As System.Windows.Forms.Label
    Friend WithEvents DefaultJogSpeedTxt As System.Windows.Forms.TextBox
    Friend WithEvents DefaultJogSpeedLbl As System.Windows.Forms.Label
    Friend WithEvents NestClearanceTxt As System.Windows.Forms.TextBox
    Friend WithEvents NestClearanceLbl As System.Windows.Forms.Label
    Friend WithEvents OpticsClearanceTxt As System.Windows.Forms.TextBox
    Friend WithEvents OpticsClearanceLbl As System.Windows.Forms.Label
    Friend WithEvents NestClearanceSetBtn As System.Windows.Forms.Button
    Friend WithEvents OpticsClearanceSetBtn As System.Windows.Forms.Button
    Friend WithEvents CancelBtn As System.Windows.Forms.Button
    Friend WithEvents OkBtn As System.Windows.Forms.Button
    Friend WithEvents cboCom1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCom2 As System.Windows.Forms.ComboBox
    Friend WithEvents HMIVersionLbl As System.Windows.Forms.Label
    Friend WithEvents Controller2VersionLbl As System.Windows.Forms.Label
    Friend WithEvents HMIVersion As System.Windows.Forms.Label
    Friend WithEvents Controller2Version As System.Windows.Forms.Label
    Friend WithEvents btnChangePassword As System.Windows.Forms.Button
    Friend WithEvents btnChangeEditPassword As System.Windows.Forms.Button
    Friend WithEvents btnChangeManualPassword As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnBackup As System.Windows.Forms.Button
    Friend WithEvents btnRestore As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Controller1ComLbl = New System.Windows.Forms.Label
        Me.Controller2ComLbl = New System.Windows.Forms.Label
        Me.FullSpeedTxt = New System.Windows.Forms.TextBox
        Me.FullSpeedLbl = New System.Windows.Forms.Label
        Me.SlowSpeedTxt = New System.Windows.Forms.TextBox
        Me.SlowSpeedLbl = New System.Windows.Forms.Label
        Me.SeekSpeedTxt = New System.Windows.Forms.TextBox
        Me.SeekSpeedLbl = New System.Windows.Forms.Label
        Me.DefaultJogSpeedTxt = New System.Windows.Forms.TextBox
        Me.DefaultJogSpeedLbl = New System.Windows.Forms.Label
        Me.NestClearanceTxt = New System.Windows.Forms.TextBox
        Me.NestClearanceLbl = New System.Windows.Forms.Label
        Me.OpticsClearanceTxt = New System.Windows.Forms.TextBox
        Me.OpticsClearanceLbl = New System.Windows.Forms.Label
        Me.CancelBtn = New System.Windows.Forms.Button
        Me.NestClearanceSetBtn = New System.Windows.Forms.Button
        Me.OpticsClearanceSetBtn = New System.Windows.Forms.Button
        Me.OkBtn = New System.Windows.Forms.Button
        Me.cboCom1 = New System.Windows.Forms.ComboBox
        Me.cboCom2 = New System.Windows.Forms.ComboBox
        Me.HMIVersionLbl = New System.Windows.Forms.Label
        Me.Controller2VersionLbl = New System.Windows.Forms.Label
        Me.HMIVersion = New System.Windows.Forms.Label
        Me.Controller2Version = New System.Windows.Forms.Label
        Me.btnChangePassword = New System.Windows.Forms.Button
        Me.btnChangeEditPassword = New System.Windows.Forms.Button
        Me.btnChangeManualPassword = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnBackup = New System.Windows.Forms.Button
        Me.btnRestore = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Controller1ComLbl
        '
        Me.Controller1ComLbl.AutoSize = True
        Me.Controller1ComLbl.Location = New System.Drawing.Point(16, 14)
        Me.Controller1ComLbl.Name = "Controller1ComLbl"
        Me.Controller1ComLbl.Size = New System.Drawing.Size(133, 16)
        Me.Controller1ComLbl.TabIndex = 1
        Me.Controller1ComLbl.Text = "Controller 1 (WRD) COM:"
        Me.Controller1ComLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Controller2ComLbl
        '
        Me.Controller2ComLbl.AutoSize = True
        Me.Controller2ComLbl.Location = New System.Drawing.Point(8, 43)
        Me.Controller2ComLbl.Name = "Controller2ComLbl"
        Me.Controller2ComLbl.Size = New System.Drawing.Size(141, 16)
        Me.Controller2ComLbl.TabIndex = 3
        Me.Controller2ComLbl.Text = "Controller 2 (TriPLC) COM:"
        Me.Controller2ComLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FullSpeedTxt
        '
        Me.FullSpeedTxt.Location = New System.Drawing.Point(160, 70)
        Me.FullSpeedTxt.Name = "FullSpeedTxt"
        Me.FullSpeedTxt.Size = New System.Drawing.Size(75, 20)
        Me.FullSpeedTxt.TabIndex = 8
        Me.FullSpeedTxt.Text = ""
        '
        'FullSpeedLbl
        '
        Me.FullSpeedLbl.AutoSize = True
        Me.FullSpeedLbl.Location = New System.Drawing.Point(59, 72)
        Me.FullSpeedLbl.Name = "FullSpeedLbl"
        Me.FullSpeedLbl.Size = New System.Drawing.Size(90, 16)
        Me.FullSpeedLbl.TabIndex = 7
        Me.FullSpeedLbl.Text = "Full Speed (IPS):"
        Me.FullSpeedLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SlowSpeedTxt
        '
        Me.SlowSpeedTxt.Location = New System.Drawing.Point(160, 98)
        Me.SlowSpeedTxt.Name = "SlowSpeedTxt"
        Me.SlowSpeedTxt.Size = New System.Drawing.Size(75, 20)
        Me.SlowSpeedTxt.TabIndex = 10
        Me.SlowSpeedTxt.Text = ""
        '
        'SlowSpeedLbl
        '
        Me.SlowSpeedLbl.AutoSize = True
        Me.SlowSpeedLbl.Location = New System.Drawing.Point(52, 100)
        Me.SlowSpeedLbl.Name = "SlowSpeedLbl"
        Me.SlowSpeedLbl.Size = New System.Drawing.Size(97, 16)
        Me.SlowSpeedLbl.TabIndex = 9
        Me.SlowSpeedLbl.Text = "Slow Speed (IPS):"
        Me.SlowSpeedLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SeekSpeedTxt
        '
        Me.SeekSpeedTxt.Location = New System.Drawing.Point(160, 126)
        Me.SeekSpeedTxt.Name = "SeekSpeedTxt"
        Me.SeekSpeedTxt.Size = New System.Drawing.Size(75, 20)
        Me.SeekSpeedTxt.TabIndex = 12
        Me.SeekSpeedTxt.Text = ""
        '
        'SeekSpeedLbl
        '
        Me.SeekSpeedLbl.AutoSize = True
        Me.SeekSpeedLbl.Location = New System.Drawing.Point(51, 128)
        Me.SeekSpeedLbl.Name = "SeekSpeedLbl"
        Me.SeekSpeedLbl.Size = New System.Drawing.Size(98, 16)
        Me.SeekSpeedLbl.TabIndex = 11
        Me.SeekSpeedLbl.Text = "Seek Speed (IPS):"
        Me.SeekSpeedLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DefaultJogSpeedTxt
        '
        Me.DefaultJogSpeedTxt.Location = New System.Drawing.Point(160, 154)
        Me.DefaultJogSpeedTxt.Name = "DefaultJogSpeedTxt"
        Me.DefaultJogSpeedTxt.Size = New System.Drawing.Size(75, 20)
        Me.DefaultJogSpeedTxt.TabIndex = 14
        Me.DefaultJogSpeedTxt.Text = ""
        '
        'DefaultJogSpeedLbl
        '
        Me.DefaultJogSpeedLbl.AutoSize = True
        Me.DefaultJogSpeedLbl.Location = New System.Drawing.Point(59, 156)
        Me.DefaultJogSpeedLbl.Name = "DefaultJogSpeedLbl"
        Me.DefaultJogSpeedLbl.Size = New System.Drawing.Size(90, 16)
        Me.DefaultJogSpeedLbl.TabIndex = 13
        Me.DefaultJogSpeedLbl.Text = "Jog Speed (IPS):"
        Me.DefaultJogSpeedLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NestClearanceTxt
        '
        Me.NestClearanceTxt.Location = New System.Drawing.Point(160, 182)
        Me.NestClearanceTxt.Name = "NestClearanceTxt"
        Me.NestClearanceTxt.Size = New System.Drawing.Size(75, 20)
        Me.NestClearanceTxt.TabIndex = 16
        Me.NestClearanceTxt.Text = ""
        '
        'NestClearanceLbl
        '
        Me.NestClearanceLbl.AutoSize = True
        Me.NestClearanceLbl.Location = New System.Drawing.Point(64, 184)
        Me.NestClearanceLbl.Name = "NestClearanceLbl"
        Me.NestClearanceLbl.Size = New System.Drawing.Size(85, 16)
        Me.NestClearanceLbl.TabIndex = 15
        Me.NestClearanceLbl.Text = "Nest Clearance:"
        Me.NestClearanceLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OpticsClearanceTxt
        '
        Me.OpticsClearanceTxt.Location = New System.Drawing.Point(160, 210)
        Me.OpticsClearanceTxt.Name = "OpticsClearanceTxt"
        Me.OpticsClearanceTxt.Size = New System.Drawing.Size(75, 20)
        Me.OpticsClearanceTxt.TabIndex = 18
        Me.OpticsClearanceTxt.Text = ""
        '
        'OpticsClearanceLbl
        '
        Me.OpticsClearanceLbl.AutoSize = True
        Me.OpticsClearanceLbl.Location = New System.Drawing.Point(55, 212)
        Me.OpticsClearanceLbl.Name = "OpticsClearanceLbl"
        Me.OpticsClearanceLbl.Size = New System.Drawing.Size(94, 16)
        Me.OpticsClearanceLbl.TabIndex = 17
        Me.OpticsClearanceLbl.Text = "Optics Clearance:"
        Me.OpticsClearanceLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CancelBtn
        '
        Me.CancelBtn.Location = New System.Drawing.Point(373, 49)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(94, 33)
        Me.CancelBtn.TabIndex = 19
        Me.CancelBtn.Text = "Cancel"
        '
        'NestClearanceSetBtn
        '
        Me.NestClearanceSetBtn.Location = New System.Drawing.Point(236, 180)
        Me.NestClearanceSetBtn.Name = "NestClearanceSetBtn"
        Me.NestClearanceSetBtn.Size = New System.Drawing.Size(96, 24)
        Me.NestClearanceSetBtn.TabIndex = 20
        Me.NestClearanceSetBtn.Text = "Apply Current Z"
        '
        'OpticsClearanceSetBtn
        '
        Me.OpticsClearanceSetBtn.Location = New System.Drawing.Point(236, 208)
        Me.OpticsClearanceSetBtn.Name = "OpticsClearanceSetBtn"
        Me.OpticsClearanceSetBtn.Size = New System.Drawing.Size(95, 24)
        Me.OpticsClearanceSetBtn.TabIndex = 21
        Me.OpticsClearanceSetBtn.Text = "Apply Current Z"
        '
        'OkBtn
        '
        Me.OkBtn.Location = New System.Drawing.Point(373, 8)
        Me.OkBtn.Name = "OkBtn"
        Me.OkBtn.Size = New System.Drawing.Size(95, 33)
        Me.OkBtn.TabIndex = 22
        Me.OkBtn.Text = "Ok"
        '
        'cboCom1
        '
        Me.cboCom1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCom1.Location = New System.Drawing.Point(160, 12)
        Me.cboCom1.Name = "cboCom1"
        Me.cboCom1.Size = New System.Drawing.Size(75, 21)
        Me.cboCom1.TabIndex = 23
        '
        'cboCom2
        '
        Me.cboCom2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCom2.Location = New System.Drawing.Point(160, 41)
        Me.cboCom2.Name = "cboCom2"
        Me.cboCom2.Size = New System.Drawing.Size(75, 21)
        Me.cboCom2.TabIndex = 24
        '
        'HMIVersionLbl
        '
        Me.HMIVersionLbl.AutoSize = True
        Me.HMIVersionLbl.Location = New System.Drawing.Point(79, 304)
        Me.HMIVersionLbl.Name = "HMIVersionLbl"
        Me.HMIVersionLbl.Size = New System.Drawing.Size(70, 16)
        Me.HMIVersionLbl.TabIndex = 25
        Me.HMIVersionLbl.Text = "HMI Version:"
        Me.HMIVersionLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Controller2VersionLbl
        '
        Me.Controller2VersionLbl.AutoSize = True
        Me.Controller2VersionLbl.Location = New System.Drawing.Point(42, 327)
        Me.Controller2VersionLbl.Name = "Controller2VersionLbl"
        Me.Controller2VersionLbl.Size = New System.Drawing.Size(107, 16)
        Me.Controller2VersionLbl.TabIndex = 26
        Me.Controller2VersionLbl.Text = "Controller 2 Version:"
        Me.Controller2VersionLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HMIVersion
        '
        Me.HMIVersion.AutoSize = True
        Me.HMIVersion.Location = New System.Drawing.Point(160, 304)
        Me.HMIVersion.Name = "HMIVersion"
        Me.HMIVersion.Size = New System.Drawing.Size(63, 16)
        Me.HMIVersion.TabIndex = 27
        Me.HMIVersion.Text = "HMIVersion"
        Me.HMIVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Controller2Version
        '
        Me.Controller2Version.AutoSize = True
        Me.Controller2Version.Location = New System.Drawing.Point(160, 327)
        Me.Controller2Version.Name = "Controller2Version"
        Me.Controller2Version.Size = New System.Drawing.Size(98, 16)
        Me.Controller2Version.TabIndex = 28
        Me.Controller2Version.Text = "Controller2Version"
        Me.Controller2Version.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnChangePassword
        '
        Me.btnChangePassword.Location = New System.Drawing.Point(5, 17)
        Me.btnChangePassword.Name = "btnChangePassword"
        Me.btnChangePassword.Size = New System.Drawing.Size(95, 34)
        Me.btnChangePassword.TabIndex = 29
        Me.btnChangePassword.Text = "Configuration Dialog"
        '
        'btnChangeEditPassword
        '
        Me.btnChangeEditPassword.Location = New System.Drawing.Point(201, 17)
        Me.btnChangeEditPassword.Name = "btnChangeEditPassword"
        Me.btnChangeEditPassword.Size = New System.Drawing.Size(95, 34)
        Me.btnChangeEditPassword.TabIndex = 30
        Me.btnChangeEditPassword.Text = "Recipe Edit"
        '
        'btnChangeManualPassword
        '
        Me.btnChangeManualPassword.Location = New System.Drawing.Point(103, 17)
        Me.btnChangeManualPassword.Name = "btnChangeManualPassword"
        Me.btnChangeManualPassword.Size = New System.Drawing.Size(95, 34)
        Me.btnChangeManualPassword.TabIndex = 31
        Me.btnChangeManualPassword.Text = "Manual Control"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnChangeEditPassword)
        Me.GroupBox1.Controls.Add(Me.btnChangeManualPassword)
        Me.GroupBox1.Controls.Add(Me.btnChangePassword)
        Me.GroupBox1.Location = New System.Drawing.Point(27, 236)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(304, 62)
        Me.GroupBox1.TabIndex = 32
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Passwords"
        '
        'btnBackup
        '
        Me.btnBackup.Location = New System.Drawing.Point(373, 276)
        Me.btnBackup.Name = "btnBackup"
        Me.btnBackup.Size = New System.Drawing.Size(95, 33)
        Me.btnBackup.TabIndex = 34
        Me.btnBackup.Text = "Backup"
        '
        'btnRestore
        '
        Me.btnRestore.Location = New System.Drawing.Point(373, 314)
        Me.btnRestore.Name = "btnRestore"
        Me.btnRestore.Size = New System.Drawing.Size(95, 33)
        Me.btnRestore.TabIndex = 35
        Me.btnRestore.Text = "Restore"
        '
        'Configuration
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(474, 354)
        Me.Controls.Add(Me.btnRestore)
        Me.Controls.Add(Me.btnBackup)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Controller2Version)
        Me.Controls.Add(Me.HMIVersion)
        Me.Controls.Add(Me.Controller2VersionLbl)
        Me.Controls.Add(Me.HMIVersionLbl)
        Me.Controls.Add(Me.cboCom2)
        Me.Controls.Add(Me.cboCom1)
        Me.Controls.Add(Me.OkBtn)
        Me.Controls.Add(Me.CancelBtn)
        Me.Controls.Add(Me.Controller2ComLbl)
        Me.Controls.Add(Me.Controller1ComLbl)
        Me.Controls.Add(Me.NestClearanceLbl)
        Me.Controls.Add(Me.NestClearanceTxt)
        Me.Controls.Add(Me.DefaultJogSpeedLbl)
        Me.Controls.Add(Me.DefaultJogSpeedTxt)
        Me.Controls.Add(Me.SeekSpeedLbl)
        Me.Controls.Add(Me.SeekSpeedTxt)
        Me.Controls.Add(Me.SlowSpeedLbl)
        Me.Controls.Add(Me.SlowSpeedTxt)
        Me.Controls.Add(Me.FullSpeedLbl)
        Me.Controls.Add(Me.FullSpeedTxt)
        Me.Controls.Add(Me.OpticsClearanceSetBtn)
        Me.Controls.Add(Me.NestClearanceSetBtn)
        Me.Controls.Add(Me.OpticsClearanceLbl)
        Me.Controls.Add(Me.OpticsClearanceTxt)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Configuration"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Configuration"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
