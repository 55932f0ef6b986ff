' Provides a settings dialog for editing serial ports, motion speeds and Z-axis clearances,
' changing three passwords, and backing up or restoring the whole configuration file. On load the
' form fills the port lists, points configEdit at config and shows its values. Each edit box
' writes into configEdit as it loses focus, and OK assigns configEdit back to config and saves it
' to CONFIG_FILE. Password changes, backup and restore work on config directly rather than on
' configEdit.
Option Explicit On 

Imports System.ComponentModel
Imports System.IO

Partial Public Class Configuration

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Set after InitializeComponent so that the shared window icon replaces whatever icon the
        ' designer code assigns.
        icon = Module1.windowIcon

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Configuration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim comId As Integer

        ' Fill com port combo boxes
        For comId = 1 To 8
            Dim str As String

            str = "COM" + comId.ToString
            cboCom1.Items.Add(str)
            cboCom2.Items.Add(str)
        Next

        ' Copy config to edit structure
        configEdit = config

        ' Display current config values
        cboCom1.Text = configEdit.Controller1Comm
        ' Setting Text to a listed port selects that item, which raises SelectedValueChanged and
        ' writes the same value back into configEdit.
        cboCom2.Text = configEdit.Controller2Comm
        ShowSpeedsAndClearances()

        'Display the software version of Controller2 and the HMI
        HMIVersion.Text = Reflection.Assembly.GetExecutingAssembly.GetName.Version.ToString 'get HMI.exe version
        If (config.MType = MachineType.A) Then
            ' The controller version is read only on type A machines; on every other type the
            ' controller 2 labels and port list are hidden instead.
            Controller2Version.Text = tplc.Version.ToString  'get TriPLC axis controller version
        Else  'controller 2 does not exist on B machines, so don't display any version info
            Controller2Version.Visible = False
            Controller2VersionLbl.Visible = False
            Controller2ComLbl.Visible = False
            cboCom2.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Shows configEdit's speeds and clearances in the six number boxes.
    ''' </summary>
    Private Sub ShowSpeedsAndClearances()
        ' F3 formatting always shows three decimals, so a speed of 1.5 displays as "1.500".
        FullSpeedTxt.Text = configEdit.FullSpeed.ToString("F3")
        SlowSpeedTxt.Text = configEdit.SlowSpeed.ToString("F3")
        SeekSpeedTxt.Text = configEdit.SeekSpeed.ToString("F3")
        DefaultJogSpeedTxt.Text = configEdit.DefaultJogSpeed.ToString("F3")
        NestClearanceTxt.Text = configEdit.NestClearance.ToString("F3")
        OpticsClearanceTxt.Text = configEdit.OpticsClearance.ToString("F3")
    End Sub

    Private Sub CancelBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBtn.Click
        Close()
    End Sub

    Private Sub OkBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkBtn.Click
        ' Copy updated settings back and save
        config = configEdit
        ' The save happens only here, so closing with Cancel or the window's close box leaves the
        ' settings file as it was on disk.
        config.Save(CONFIG_FILE)
        Close()
    End Sub

    Private Sub FullSpeedTxt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles FullSpeedTxt.Validating
        ' CSng parses with the current culture. Text such as "abc" throws, which shows the
        ' message. Because e.Cancel is not set, focus still moves on, and configEdit keeps its
        ' earlier value while the box keeps the rejected text.
        Try
            configEdit.FullSpeed = CSng(FullSpeedTxt.Text)
        Catch ex As Exception
            MessageBox.Show("Invalid entry")
        End Try
    End Sub

    Private Sub SlowSpeedTxt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SlowSpeedTxt.Validating
        Try
            configEdit.SlowSpeed = CSng(SlowSpeedTxt.Text)
        Catch ex As Exception
            MessageBox.Show("Invalid entry")
        End Try
    End Sub

    Private Sub SeekSpeedTxt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SeekSpeedTxt.Validating
        Try
            configEdit.SeekSpeed = CSng(SeekSpeedTxt.Text)
        Catch ex As Exception
            MessageBox.Show("Invalid entry")
        End Try
    End Sub

    Private Sub DefaultJogSpeedTxt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles DefaultJogSpeedTxt.Validating
        Try
            configEdit.DefaultJogSpeed = CSng(DefaultJogSpeedTxt.Text)
        Catch ex As Exception
            MessageBox.Show("Invalid entry")
        End Try
    End Sub

    Private Sub NestClearanceTxt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NestClearanceTxt.Validating
        Try
            configEdit.NestClearance = CSng(NestClearanceTxt.Text)
        Catch ex As Exception
            MessageBox.Show("Invalid entry")
        End Try
    End Sub

    Private Sub OpticsClearanceTxt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpticsClearanceTxt.Validating
        Try
            configEdit.OpticsClearance = CSng(OpticsClearanceTxt.Text)
        Catch ex As Exception
            MessageBox.Show("Invalid entry")
        End Try
    End Sub

    Private Sub NestClearanceSetBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NestClearanceSetBtn.Click
        ' Axis1 is treated as the Z-axis here; its position is meaningless until it has been
        ' homed, so the button does nothing but warn in that case.
        If (Not tplc.IsAxisHomed(AxisNumber.Axis1)) Then
            MessageBox.Show("The Z-axis must be homed before proceeding.", "Unknown Z-axis Position")
        Else 'Update displayed value and new config param
            ' The box shows the position rounded to three decimals while configEdit gets the full
            ' value, so a position of 12.34567 displays as "12.346" but is stored unrounded.
            NestClearanceTxt.Text = tplc.AxisPosition(AxisNumber.Axis1).ToString("F3")
            configEdit.NestClearance = tplc.AxisPosition(AxisNumber.Axis1)
        End If
    End Sub

    Private Sub OpticsClearanceSetBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpticsClearanceSetBtn.Click
        If (Not tplc.IsAxisHomed(AxisNumber.Axis1)) Then
            MessageBox.Show("The Z-axis must be homed before proceeding.", "Unknown Z-axis Position")
        Else ' Update displayed value and new config param
            OpticsClearanceTxt.Text = tplc.AxisPosition(AxisNumber.Axis1).ToString("F3")
            configEdit.OpticsClearance = tplc.AxisPosition(AxisNumber.Axis1)
        End If
    End Sub

    Private Sub Configuration_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' The form must be shown with an owner, since Owner is used here without a check.
        Owner.BringToFront()
    End Sub

    Private Sub cboCom1_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCom1.SelectedValueChanged
        ' SelectedItem is one of the "COMn" strings added in Load, so the stored port name matches
        ' the list text.
        configEdit.Controller1Comm = cboCom1.SelectedItem
    End Sub

    Private Sub cboCom2_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCom2.SelectedValueChanged
        configEdit.Controller2Comm = cboCom2.SelectedItem
    End Sub

    Private Sub btnChangePassword_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnChangePassword.Click
        Dim dlg As ChangePassword
        dlg = New ChangePassword
        ' The current password is handed to the dialog, and it is replaced only when the dialog
        ' returns OK.
        dlg.password = config.OptionsPwd

        If dlg.ShowDialog = DialogResult.OK Then
            ' This writes straight into config rather than configEdit, and nothing is saved to
            ' disk at this point.
            config.OptionsPwd = dlg.password
        End If

    End Sub

    Private Sub btnChangeManualPassword_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnChangeManualPassword.Click
        Dim dlg As ChangePassword
        dlg = New ChangePassword
        dlg.password = config.ManualCtlPwd

        If dlg.ShowDialog = DialogResult.OK Then
            config.ManualCtlPwd = dlg.password
        End If

    End Sub

    Private Sub btnChangeEditPassword_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnChangeEditPassword.Click
        Dim dlg As ChangePassword
        dlg = New ChangePassword
        dlg.password = config.RecipePwd

        If dlg.ShowDialog = DialogResult.OK Then
            config.RecipePwd = dlg.password
        End If
    End Sub

    Private Sub btnBackup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBackup.Click
        Dim dlg As New SaveFileDialog
        With dlg
            .Title = "Backup Configuration"
            ' The Personal special folder is the user's documents folder.
            .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            ' With AddExtension and DefaultExt set, a name typed without an extension, such as
            ' "backup", is saved as "backup.config".
            .AddExtension = True
            .DefaultExt = "config"
            If (.ShowDialog() = DialogResult.OK) Then
                ' Saves config as it is in memory, so values typed into the form but not yet
                ' confirmed with OK are not part of the backup.
                config.Save(.FileName)
            End If
        End With
    End Sub

    Private Sub btnRestore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRestore.Click
        Dim dlg As New OpenFileDialog
        If (MessageBox.Show("Restoring a backup configuration file will overwrite any current settings.  Proceed?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes) Then
            With dlg
                .Title = "Restore Configuration"
                .DefaultExt = "config"
                ' The filter lists .config files first, with an All Files fallback for backups
                ' saved under other extensions.
                .Filter = "Config Files (*.config)|*.config|All Files (*.*)|*.*"
                .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
                If (.ShowDialog() = DialogResult.OK) Then
                    ' The settings file is replaced only once the backup has loaded; Load returns
                    ' Nothing for a file it cannot read.
                    Dim restored As MIRENOConfigSettings = MIRENOConfigSettings.Load(.FileName)
                    If restored Is Nothing Then
                        MessageBox.Show("Unable to restore the configuration from " & .FileName & ".", "Restore Configuration", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    ' The old settings file is deleted only after the backup has loaded, so a
                    ' backup that fails to load leaves CONFIG_FILE untouched.
                    File.Delete(CONFIG_FILE)
                    config = restored
                    config.Save(CONFIG_FILE)
                    ' config in memory is replaced, and OK now saves it again. The number boxes show
                    ' the restored values, so their Validating handlers write those back.
                    configEdit = config
                    ShowSpeedsAndClearances()
                    ' Settings already in use elsewhere in the program keep their old values until
                    ' restart, even though config has been replaced here.
                    MessageBox.Show("You must restart the software before these settings will take effect.", "Restart the Software", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End With
        End If
    End Sub

End Class
