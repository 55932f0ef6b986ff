Imports System.Security.Cryptography
Imports System.Text
Public Class ChangePassword

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public password As String

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim md5 As New MD5CryptoServiceProvider
        Dim oldPwd() As Byte = md5.ComputeHash(Encoding.Unicode.GetBytes(txtOldPassword.Text))

        If Convert.ToBase64String(oldPwd) <> password Then
            MessageBox.Show("Old Password incorrect!")
        Else
            'compare the new passwords.  If the same, do it, otherwise show an error.
            If txtNewPassword.Text <> txtVerifyNewPassword.Text Then
                MessageBox.Show("New password mismatch!")
            Else
                'Change password here
                Dim newPwd() As Byte = md5.ComputeHash(Encoding.Unicode.GetBytes(txtNewPassword.Text))
                password = Convert.ToBase64String(newPwd)
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'Cancel the changes and get out of there
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub btnRemovePassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemovePassword.Click
        Dim md5 As New MD5CryptoServiceProvider
        Dim oldPwd() As Byte = md5.ComputeHash(Encoding.Unicode.GetBytes(txtOldPassword.Text))

        If Convert.ToBase64String(oldPwd) <> password Then
            MessageBox.Show("Old Password incorrect!")
        Else
            ' The old password is correct.  So we want to change it to "nopassword" and
            ' update the closing parameters
            Dim newPwd() As Byte = md5.ComputeHash(Encoding.Unicode.GetBytes("nopassword"))
            password = Convert.ToBase64String(newPwd)
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If

    End Sub

    Private Sub ChangePassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim md5 As New MD5CryptoServiceProvider
        'before we do anything, find out whether or not we want to be able to change the password
        Dim newPwd() As Byte = md5.ComputeHash(Encoding.Unicode.GetBytes("nopassword"))

        If password = Convert.ToBase64String(newPwd) Then
            ' Don't need to enter the old password
            Me.lblOldPassword.Visible = False
            Me.txtOldPassword.Visible = False
            Me.txtOldPassword.Text = "nopassword"
            Me.btnRemovePassword.Enabled = False
        End If
    End Sub
End Class
