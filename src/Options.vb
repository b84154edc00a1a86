''' <summary>
''' Shows and edits four options kept as strings under one registry key of the current user. Load
''' fills the controls from that key and gives each missing value a default. Save writes all four
''' back and closes the form. It first refuses, with a message and nothing written, when the warning
''' sound is on and its path names no existing file. Cancel closes without writing, so the stored
''' values change only through Save.
''' </summary>
Public Class Options
    Const OptionsKey As String = "HKEY_CURRENT_USER\Software\GarviMex\Power Plug"

    Private Sub Options_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        WarningLevelBox.Value = Val(My.Computer.Registry.GetValue(OptionsKey, "WarningLevel", "5"))
        ' Save stores CStr of a Boolean, "True" or "False", so this comparison restores what was
        ' saved; a missing or any other value leaves the box unchecked.
        TopLevelBox.Checked = My.Computer.Registry.GetValue(OptionsKey, "TopLevel", "False") = "True"
        PlayWarningBox.Checked = My.Computer.Registry.GetValue(OptionsKey, "PlayWarning", "False") = "True"
        WarningPathBox.Text = My.Computer.Registry.GetValue(OptionsKey, "WarningPath", "")
    End Sub
    Private Sub BrowseBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseBtn.Click
        If WarningFileDialog.ShowDialog() = DialogResult.OK Then
            WarningPathBox.Text = WarningFileDialog.FileName
        End If
    End Sub
    ''' <summary>
    ''' Main reads these values once, when it is created, so they take effect at its next start.
    ''' </summary>
    Private Sub SaveBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveBtn.Click
        ' Main would otherwise fail to play the file at every warning.
        If PlayWarningBox.Checked And Not My.Computer.FileSystem.FileExists(WarningPathBox.Text) Then
            MsgBox("The warning sound file does not exist.", MsgBoxStyle.Exclamation, "Options")
            Exit Sub
        End If
        My.Computer.Registry.SetValue(OptionsKey, "WarningLevel", CStr(WarningLevelBox.Value))
        My.Computer.Registry.SetValue(OptionsKey, "TopLevel", CStr(TopLevelBox.Checked))
        My.Computer.Registry.SetValue(OptionsKey, "PlayWarning", CStr(PlayWarningBox.Checked))
        My.Computer.Registry.SetValue(OptionsKey, "WarningPath", WarningPathBox.Text)
        Me.Close()
    End Sub
    Private Sub CancelBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBtn.Click
        Me.Close()
    End Sub
End Class
