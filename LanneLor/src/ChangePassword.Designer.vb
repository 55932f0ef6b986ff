Partial Class ChangePassword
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblOldPassword = New System.Windows.Forms.Label
        Me.txtOldPassword = New System.Windows.Forms.TextBox
        Me.txtNewPassword = New System.Windows.Forms.TextBox
        Me.lblNewPassword = New System.Windows.Forms.Label
        Me.txtVerifyNewPassword = New System.Windows.Forms.TextBox
        Me.lblVerifyNewPassword = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnRemovePassword = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblOldPassword
        '
        Me.lblOldPassword.AutoSize = True
        Me.lblOldPassword.Location = New System.Drawing.Point(45, 15)
        Me.lblOldPassword.Name = "lblOldPassword"
        Me.lblOldPassword.Size = New System.Drawing.Size(78, 16)
        Me.lblOldPassword.TabIndex = 0
        Me.lblOldPassword.Text = "Old Password:"
        Me.lblOldPassword.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOldPassword
        '
        Me.txtOldPassword.Location = New System.Drawing.Point(128, 13)
        Me.txtOldPassword.Name = "txtOldPassword"
        Me.txtOldPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtOldPassword.Size = New System.Drawing.Size(80, 20)
        Me.txtOldPassword.TabIndex = 1
        Me.txtOldPassword.Text = ""
        '
        'txtNewPassword
        '
        Me.txtNewPassword.Location = New System.Drawing.Point(128, 44)
        Me.txtNewPassword.Name = "txtNewPassword"
        Me.txtNewPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNewPassword.Size = New System.Drawing.Size(80, 20)
        Me.txtNewPassword.TabIndex = 3
        Me.txtNewPassword.Text = ""
        '
        'lblNewPassword
        '
        Me.lblNewPassword.AutoSize = True
        Me.lblNewPassword.Location = New System.Drawing.Point(40, 45)
        Me.lblNewPassword.Name = "lblNewPassword"
        Me.lblNewPassword.Size = New System.Drawing.Size(83, 16)
        Me.lblNewPassword.TabIndex = 2
        Me.lblNewPassword.Text = "New Password:"
        Me.lblNewPassword.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtVerifyNewPassword
        '
        Me.txtVerifyNewPassword.Location = New System.Drawing.Point(128, 74)
        Me.txtVerifyNewPassword.Name = "txtVerifyNewPassword"
        Me.txtVerifyNewPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtVerifyNewPassword.Size = New System.Drawing.Size(80, 20)
        Me.txtVerifyNewPassword.TabIndex = 5
        Me.txtVerifyNewPassword.Text = ""
        '
        'lblVerifyNewPassword
        '
        Me.lblVerifyNewPassword.AutoSize = True
        Me.lblVerifyNewPassword.Location = New System.Drawing.Point(8, 76)
        Me.lblVerifyNewPassword.Name = "lblVerifyNewPassword"
        Me.lblVerifyNewPassword.Size = New System.Drawing.Size(115, 16)
        Me.lblVerifyNewPassword.TabIndex = 4
        Me.lblVerifyNewPassword.Text = "Verify New Password:"
        Me.lblVerifyNewPassword.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(153, 111)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(64, 30)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(9, 111)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(64, 30)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "OK"
        '
        'btnRemovePassword
        '
        Me.btnRemovePassword.Location = New System.Drawing.Point(81, 111)
        Me.btnRemovePassword.Name = "btnRemovePassword"
        Me.btnRemovePassword.Size = New System.Drawing.Size(64, 30)
        Me.btnRemovePassword.TabIndex = 8
        Me.btnRemovePassword.Text = "Remove Password"
        '
        'ChangePassword
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(226, 148)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnRemovePassword)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.txtVerifyNewPassword)
        Me.Controls.Add(Me.lblVerifyNewPassword)
        Me.Controls.Add(Me.txtNewPassword)
        Me.Controls.Add(Me.lblNewPassword)
        Me.Controls.Add(Me.txtOldPassword)
        Me.Controls.Add(Me.lblOldPassword)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "ChangePassword"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Change Password"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblOldPassword As System.Windows.Forms.Label
    Friend WithEvents txtOldPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtNewPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblNewPassword As System.Windows.Forms.Label
    Friend WithEvents txtVerifyNewPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblVerifyNewPassword As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnRemovePassword As System.Windows.Forms.Button
End Class
