''' <summary>
''' Checks Options against the registry. A valid save stores all four values, and a later Main obeys
''' them. A save with a missing sound file stores nothing and keeps the form open.
''' </summary>
Public Class OptionsTests
    Function Stored(ByVal Name As String) As String
        Return My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\GarviMex\Power Plug", Name, Nothing)
    End Function

    <Fact>
    Public Sub SaveStoresTheFourValuesThatMainUsesAtItsNextStart()
        ' GetTempFileName creates the file, so the existence check in Save passes for this path.
        Dim Sound As String = IO.Path.GetTempFileName()
        Settings("WarningLevel", "7", "TopLevel", "False", "PlayWarning", "False")
        Dim Form As New Options()
        Form.Show()
        ' NumericUpDown.Value is a Decimal, hence 7D.
        Assert.Equal(7D, Part(Of NumericUpDown)(Form, "WarningLevelBox").Value)
        Assert.False(Part(Of CheckBox)(Form, "TopLevelBox").Checked)
        Assert.Equal("", Part(Of TextBox)(Form, "WarningPathBox").Text)
        Part(Of NumericUpDown)(Form, "WarningLevelBox").Value = 30
        Part(Of CheckBox)(Form, "TopLevelBox").Checked = True
        Part(Of CheckBox)(Form, "PlayWarningBox").Checked = True
        Part(Of TextBox)(Form, "WarningPathBox").Text = Sound
        Click(Form, "SaveBtn")
        Assert.True(Form.IsDisposed)
        Assert.Equal({"30", "True", "True", Sound}, {Stored("WarningLevel"), Stored("TopLevel"), Stored("PlayWarning"), Stored("WarningPath")})

        ' 30 % is at the saved warning level of 30, so the new Main warns on its first RegCheck
        ' tick; TopLevel True shows as TopMost.
        Battery(30, "Discharging", False)
        Using Main As Main = StartMain()
            Assert.True(Main.TopMost)
            Tick(Main, "RegCheck")
            Assert.Equal("WARNING! Low Battery!", Part(Of NotifyIcon)(Main, "ToTray").BalloonTipText)
        End Using
    End Sub

    <Fact>
    Public Sub SaveRefusesASoundFileThatDoesNotExist()
        Settings("WarningLevel", "7")
        Dim Form As New Options()
        Form.Show()
        Part(Of CheckBox)(Form, "PlayWarningBox").Checked = True
        Part(Of TextBox)(Form, "WarningPathBox").Text = IO.Path.Combine(IO.Path.GetTempPath(), "no-such-sound.wav")
        ' Answers the refusal's message box (a form of its own under Mono) once it is up.
        Dim Answer As New Timer With {.Interval = 200, .Enabled = True}
        Dim Message As String = Nothing
        AddHandler Answer.Tick, Sub()
                                    For Each Open As Form In Application.OpenForms
                                        If Open.GetType().Name = "MessageBoxForm" Then Message = Open.Text : Open.Close() : Answer.Stop() : Exit For
                                    Next
                                End Sub
        ' The message box blocks inside the click, and its own message loop runs the timer that
        ' reads and closes it.
        Click(Form, "SaveBtn")
        Assert.NotNull(Message)
        Assert.False(Form.IsDisposed)
        ' The registry still holds only what Settings wrote, and Stored gives Nothing for the
        ' absent PlayWarning, so Save wrote nothing.
        Assert.Equal("7", Stored("WarningLevel"))
        Assert.Null(Stored("PlayWarning"))
        Form.Close()
    End Sub
End Class
