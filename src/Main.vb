''' <summary>
''' Keeps a tray icon that shows the battery level and power source, with a form that shows charge
''' status, percentage, time left and source. The current user's registry supplies the warning
''' level, topmost flag, sound flag and sound path, read once when the form is created. On load the
''' form minimizes to the tray and starts four timers: one refreshes readings and gives a
''' low-battery warning, one sets the tray tooltip, one swaps the tray icon by percentage, and one
''' keeps the minimized window out of the taskbar. UpdatePowerInfo fills the text boxes, and
''' handlers that read those boxes back call it first. Closing the window only hides it, except on
''' Windows shutdown, a Task Manager close, or a confirmed close from the tray menu.
''' </summary>
Public Class Main
    ''' <summary>
    ''' PowerStatus reads its values from the system each time a property is accessed, so this one
    ''' instance stays current for the form's life.
    ''' </summary>
    Dim ps As PowerStatus = SystemInformation.PowerStatus
    ''' <summary>
    ''' GetValue returns Nothing when the key itself is missing, so If falls back to "5" then too.
    ''' The default argument only covers a missing value.
    ''' </summary>
    Dim WarningLevelKey As String = If(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\GarviMex\Power Plug", "WarningLevel", "5"), "5")
    Dim TopLevelKey As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\GarviMex\Power Plug", "TopLevel", "False")
    Dim PlayWarningKey As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\GarviMex\Power Plug", "PlayWarning", "5")
    Dim WarningPathKey As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\GarviMex\Power Plug", "WarningPath", "False")
    ''' <summary>
    ''' Set only by the tray menu's close item. It tells FormClosing to ask for confirmation instead
    ''' of hiding to the tray.
    ''' </summary>
    Dim CompleteClose As Boolean = False

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Power mode changes, such as suspend, resume or a switch of power source, refresh the
        ' boxes at once rather than waiting for a timer tick.
        AddHandler Microsoft.Win32.SystemEvents.PowerModeChanged, AddressOf SystemEvents_PowerModeChanged
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If TopLevelKey = "True" Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If
        Me.WindowState = FormWindowState.Minimized
        UpdatePowerInfo()
        ' Only the initial tooltip is set here. BattCheck keeps it current from then on.
        If PowerSourceBox.Text = "AC" Then
            ToTray.Text = "Power Plug - Power Source: AC"
        End If
        If PowerSourceBox.Text = "Battery" Then
            ToTray.Text = "Power Plug - Battery Strength:" & BatteryLifePercentBox.Text
        End If
        RegCheck.Enabled = True
        BattCheck.Enabled = True
        LevelMonitor.Enabled = True
        TrayTimer.Enabled = True
        Me.WindowState = FormWindowState.Minimized
        ' The form is minimized just above, so this always hides the taskbar button and shows the
        ' tray icon.
        If Me.WindowState = FormWindowState.Minimized Then
            Me.ShowInTaskbar = False
            ToTray.Visible = True
        End If
        DetectPower()
    End Sub
    Private Sub Main_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Start of Custom Close Code.
        'Cancel Form Close if not a windows close event.
        If e.CloseReason = CloseReason.TaskManagerClosing Or e.CloseReason = CloseReason.WindowsShutDown Then Exit Sub
        ' When the user answers No, the flag resets so a later close from the window hides the
        ' form again instead of prompting.
        If CompleteClose = True Then
            Dim FCResult As MsgBoxResult = MsgBox("Are you sure you want to exit Power Plug?", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation, Nothing)
            If FCResult = MsgBoxResult.Yes Then
                ToTray.Visible = False

            Else
                e.Cancel = True
                CompleteClose = False
            End If
        ElseIf CompleteClose = False Then
            ' Closing from the window's own controls cancels the close and sends the form back to
            ' the tray.
            e.Cancel = True
            CompleteClose = False
            Me.WindowState = FormWindowState.Minimized
            If Me.WindowState = FormWindowState.Minimized Then
                Me.ShowInTaskbar = False
                ToTray.Visible = True
            End If

        End If
    End Sub
    Public Sub SystemEvents_PowerModeChanged(ByVal sender As Object, ByVal e As Microsoft.Win32.PowerModeChangedEventArgs)
        UpdatePowerInfo()
    End Sub
    Private Sub UpdatePowerInfo()
        Me.BatteryChargeStatusBox.Text = ps.BatteryChargeStatus.ToString()
        ' BatteryLifePercent is a fraction from 0 to 1, so 0.57 shows as "57%".
        Me.BatteryLifePercentBox.Text = CType(ps.BatteryLifePercent * 100, String) & "%"
        If ps.BatteryLifeRemaining > 0 Then
            Dim FindDot As Integer
            Dim SplitNum As String
            Dim LifeNum As Integer
            ' The "/" division gives a Double, which is rounded into the Integer. For example,
            ' 5400 seconds becomes 90. The string then has no dot, so LastIndexOf returns -1 and
            ' Remove(0, 0) keeps the whole number, giving "90 Minutes Left".
            LifeNum = ps.BatteryLifeRemaining / 60
            SplitNum = CType(LifeNum, String)
            FindDot = SplitNum.LastIndexOf(".")
            Me.BatteryLifeRemainingBox.Text = SplitNum.Remove(0, FindDot + 1) & " Minutes Left"
        Else
            Me.BatteryLifeRemainingBox.Text = "Unknown"
        End If
        ' Anything other than Online, including Unknown, shows as "Battery".
        Me.PowerSourceBox.Text = IIf(ps.PowerLineStatus = PowerLineStatus.Online, "AC", "Battery")
    End Sub
    Private Sub RefreshPower_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshPower.Click
        UpdatePowerInfo()
    End Sub
    Private Sub BattCheck_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BattCheck.Tick
        UpdatePowerInfo()
        ' The checks run in order, and later ones overwrite earlier ones. On AC at 80% while
        ' charging, the tooltip ends up as "Power Plug - Battery Charging:80%".
        If ps.PowerLineStatus = PowerLineStatus.Online Then
            ToTray.Text = "Power Plug - Power Source: AC"
        End If
        If ps.PowerLineStatus = PowerLineStatus.Offline Then
            ToTray.Text = "Power Plug - Battery Strength:" & BatteryLifePercentBox.Text
        End If
        If ps.BatteryChargeStatus = BatteryChargeStatus.Charging Then
            ToTray.Text = "Power Plug - Battery Charging:" & BatteryLifePercentBox.Text
        End If


    End Sub
    Private Sub LowBatteryWarn()
        ToTray.BalloonTipIcon = ToolTipIcon.Warning
        ToTray.BalloonTipTitle = "Battery Status"
        ToTray.BalloonTipText = "WARNING! Low Battery!"
        ' The balloon stays about ten seconds. RegCheck repeats it on every tick while the level
        ' stays low.
        ToTray.ShowBalloonTip(10000)
        ' The sound plays only when the stored value is exactly "True" and the file is there; a file
        ' that can't be played is skipped.
        If PlayWarningKey = "True" And IO.File.Exists(WarningPathKey) Then
            Try
                My.Computer.Audio.Play(WarningPathKey)
            Catch ex As Exception

            End Try
        End If
    End Sub
    Private Sub ShowStatusCM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowStatusCM.Click
        Me.WindowState = FormWindowState.Normal
        Me.Visible = True
        Me.ShowInTaskbar = True
    End Sub
    Private Sub AboutCM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutCM.Click
        About.Show()
    End Sub
    Private Sub CloseCM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCM.Click
        CompleteClose = True
        Me.Close()
    End Sub
    Private Sub OkBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkBtn.Click
        ' The window is hidden rather than minimized, so TrayTimer does not act on it.
        Me.Visible = False
        ToTray.Visible = True
        Me.ShowInTaskbar = True
    End Sub
    Private Sub RegCheck_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegCheck.Tick
        UpdatePowerInfo()
        If ps.PowerLineStatus = PowerLineStatus.Offline Then
            ' Val reads the leading digits, so "57%" becomes 57. With a stored level of "5", the
            ' warning fires at 5% or below, and only while running on battery.
            If Val(Me.BatteryLifePercentBox.Text) <= Val(Me.WarningLevelKey) Then
                Call LowBatteryWarn()
            End If
        Else
            ToTray.Text = "Power Plug - Power Source: AC"
        End If
    End Sub
    
    Private Sub DetectPower()
        ' Assigning to an Integer rounds the result, so 0.57 becomes 57 and selects the _60 icon.
        Dim PowerCheck As Integer = ps.BatteryLifePercent * 100
        Try
            ' Each upper bound is inclusive: 91 to 100 shows _100, 81 to 90 shows _90 … 1 to 10
            ' shows _10.
            If ps.PowerLineStatus = PowerLineStatus.Offline And PowerCheck <= 100 Then
                If PowerCheck > 90 And PowerCheck <= 100 Then
                    ToTray.Icon = My.Resources._100
                End If
                If PowerCheck > 80 And PowerCheck <= 90 Then
                    ToTray.Icon = My.Resources._90
                End If
                If PowerCheck > 70 And PowerCheck <= 80 Then
                    ToTray.Icon = My.Resources._80
                End If
                If PowerCheck > 60 And PowerCheck <= 70 Then
                    ToTray.Icon = My.Resources._70
                End If
                If PowerCheck > 50 And PowerCheck <= 60 Then
                    ToTray.Icon = My.Resources._60
                End If
                If PowerCheck > 40 And PowerCheck <= 50 Then
                    ToTray.Icon = My.Resources._50
                End If
                If PowerCheck > 30 And PowerCheck <= 40 Then
                    ToTray.Icon = My.Resources._40
                End If
                If PowerCheck > 20 And PowerCheck <= 30 Then
                    ToTray.Icon = My.Resources._30
                End If
                If PowerCheck > 10 And PowerCheck <= 20 Then
                    ToTray.Icon = My.Resources._20
                End If
                If PowerCheck > 0 And PowerCheck <= 10 Then
                    ToTray.Icon = My.Resources._10
                End If
                If PowerCheck = 0 Then
                    ToTray.Icon = My.Resources._0
                End If
            ElseIf ps.PowerLineStatus = PowerLineStatus.Online Or ps.BatteryChargeStatus = BatteryChargeStatus.Charging Then
                ToTray.Icon = My.Resources.AC3
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub LevelMonitor_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LevelMonitor.Tick
        DetectPower()
    End Sub
    Private Sub OptionsCM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsCM.Click
        Options.Show()
    End Sub
    Private Sub TrayTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrayTimer.Tick
        ' This runs on every tick, so a window that the user minimizes later also leaves the
        ' taskbar.
        If Me.WindowState = FormWindowState.Minimized Then
            Me.ShowInTaskbar = False
            ToTray.Visible = True
        End If
    End Sub
    Private Sub DelayTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelayTimer.Tick
        ' Disabling itself first makes this timer fire once, and then tray handling resumes.
        DelayTimer.Enabled = False
        TrayTimer.Enabled = True
    End Sub
End Class
