''' <summary>
''' Starts Main against battery files and registry options that the harness writes, then drives its
''' timers and clicks. It checks the tray tooltip, tray icon, status fields and low-battery balloon.
''' Each test first clears the options with Settings. The power readings come afresh from the files
''' on each access, so a Battery call between ticks changes what the next tick sees.
''' </summary>
Public Class MainTests
    ''' <summary>
    ''' Returns the four status boxes in the order the tests' expected arrays use: charge status,
    ''' percent, time left, power source.
    ''' </summary>
    Function Fields(ByVal Form As Main) As String()
        Return {Part(Of TextBox)(Form, "BatteryChargeStatusBox").Text, Part(Of TextBox)(Form, "BatteryLifePercentBox").Text,
                Part(Of TextBox)(Form, "BatteryLifeRemainingBox").Text, Part(Of TextBox)(Form, "PowerSourceBox").Text}
    End Function

    <Fact>
    Public Sub StartShowsTooltipAndIconByPowerSource()
        Settings()
        ' Battery writes energy_now as SecondsLeft×1000 against a power_now of 3600000, so the
        ' remaining time comes back as exactly 5400 seconds.
        Battery(45, "Discharging", False, 5400)
        Using Form As Main = StartMain()
            Dim Tray As NotifyIcon = Part(Of NotifyIcon)(Form, "ToTray")
            Assert.True(Tray.Visible)
            Assert.Equal("Power Plug - Battery Strength:45%", Tray.Text)
            ' 45 % lies above the 10 bound and at most 50, so the icon of the 50 range is shown.
            Assert.Equal(Colour("_50"), Colour(Tray.Icon))
        End Using
        Battery(100, "Full", True)
        Using Form As Main = StartMain()
            Dim Tray As NotifyIcon = Part(Of NotifyIcon)(Form, "ToTray")
            Assert.Equal("Power Plug - Power Source: AC", Tray.Text)
            Assert.Equal(Colour("AC3"), Colour(Tray.Icon))
        End Using
    End Sub

    <Fact>
    Public Sub ShowStatusShowsTheBatteryFields()
        Settings()
        Battery(70, "Discharging", False, 5400)
        Using Form As Main = StartMain()
            Click(Form, "ShowStatusCM")
            Assert.True(Form.Visible)
            Assert.Equal(FormWindowState.Normal, Form.WindowState)
            ' 70 is above 66, so the charge status is High, and 5400 seconds show as 90 minutes.
            Assert.Equal({"High", "70%", "90 Minutes Left", "Battery"}, Fields(Form))
        End Using
    End Sub

    <Fact>
    Public Sub RefreshReadsTheBatteryAgainAndOkHidesToTheTray()
        Settings()
        Battery(70, "Discharging", False, 5400)
        Using Form As Main = StartMain()
            Click(Form, "ShowStatusCM")
            Battery(80, "Charging", True)
            Click(Form, "RefreshPower")
            ' While charging, the remaining time is -1 because it is computed only when
            ' discharging, and it shows as Unknown.
            Assert.Equal({"Charging", "80%", "Unknown", "AC"}, Fields(Form))
            Click(Form, "OkBtn")
            Assert.False(Form.Visible)
            Assert.True(Part(Of NotifyIcon)(Form, "ToTray").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub TooltipFollowsPowerAndChargingOverridesAC()
        Settings()
        Battery(100, "Full", True)
        Using Form As Main = StartMain()
            Dim Tray As NotifyIcon = Part(Of NotifyIcon)(Form, "ToTray")
            Battery(60, "Discharging", False)
            Tick(Form, "BattCheck")
            Assert.Equal("Power Plug - Battery Strength:60%", Tray.Text)
            Battery(100, "Full", True)
            Tick(Form, "BattCheck")
            Assert.Equal("Power Plug - Power Source: AC", Tray.Text)
            Battery(61, "Charging", True)
            Tick(Form, "BattCheck")
            ' AC is online here too, yet the tooltip shows charging and the percent rather than
            ' the power source.
            Assert.Equal("Power Plug - Battery Charging:61%", Tray.Text)
        End Using
    End Sub

    ' Each level is the upper bound of its icon's range, reached from the icon above it.
    <Fact>
    Public Sub IconFollowsLevelAtEachUpperBound()
        Settings()
        Battery(100, "Full", True)
        Using Form As Main = StartMain()
            Dim Tray As NotifyIcon = Part(Of NotifyIcon)(Form, "ToTray")
            Assert.Equal(Colour("AC3"), Colour(Tray.Icon))
            For Each Level As Integer In {100, 90, 60, 50, 10, 0}
                Battery(Level, "Discharging", False)
                Tick(Form, "LevelMonitor")
                Assert.Equal(Colour("_" & Level), Colour(Tray.Icon))
            Next
            ' Even at 5 %, charging on AC brings back the same AC3 icon as a full battery on AC.
            Battery(5, "Charging", True)
            Tick(Form, "LevelMonitor")
            Assert.Equal(Colour("AC3"), Colour(Tray.Icon))
        End Using
    End Sub

    <Fact>
    Public Sub LowBatteryWarnsAtOrBelowTheLevelOnBatteryOnly()
        Dim Sound As String = IO.Path.GetTempFileName()
        IO.File.WriteAllBytes(Sound, {82, 73, 70, 70, 36, 0, 0, 0, 87, 65, 86, 69, 102, 109, 116, 32, 16, 0, 0, 0, 1, 0, 1, 0, 64, 31, 0, 0, 64, 31, 0, 0, 1, 0, 8, 0, 100, 97, 116, 97, 0, 0, 0, 0})
        Settings("WarningLevel", "20", "PlayWarning", "True", "WarningPath", Sound)
        ' 21 is one above the warning level of 20, so no balloon appears yet; 20 while charging on
        ' AC then still gives none.
        Battery(21, "Discharging", False)
        Using Form As Main = StartMain()
            Dim Tray As NotifyIcon = Part(Of NotifyIcon)(Form, "ToTray")
            Tick(Form, "RegCheck")
            Assert.Equal("", Tray.BalloonTipText)
            Battery(20, "Charging", True)
            Tick(Form, "RegCheck")
            Assert.Equal("", Tray.BalloonTipText)
            Battery(20, "Discharging", False)
            Tick(Form, "RegCheck")
            Assert.Equal("WARNING! Low Battery!", Tray.BalloonTipText)
        End Using
    End Sub

    <Fact>
    Public Sub WindowCloseGoesBackToTheTray()
        Settings()
        Battery(45, "Discharging", False)
        Using Form As Main = StartMain()
            Click(Form, "ShowStatusCM")
            Form.Close()
            Application.DoEvents()
            ' Without a window manager the minimizing that follows can't be seen here.
            Assert.False(Form.IsDisposed)
            ' After Close, the form is not disposed and the tray icon is still visible.
            Assert.True(Part(Of NotifyIcon)(Form, "ToTray").Visible)
        End Using
    End Sub
End Class
