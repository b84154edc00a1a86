Public Class AboutTests
    <Fact>
    Public Sub LinkOpensTheStoredWebURL()
        ' A program in place of the web address shows that the stored value is what gets opened.
        Dim Marker As String = IO.Path.GetTempFileName()
        Dim Opener As String = Marker & ".sh"
        IO.File.WriteAllText(Opener, "#!/bin/sh" & vbLf & "echo opened > " & Marker & vbLf)
        Process.Start("chmod", "+x " & Opener).WaitForExit()
        Settings()
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\GarviMex", "WebURL", Opener)
        Using Form As New About()
            Form.Show()
            Dim Link As LinkLabel = Part(Of LinkLabel)(Form, "WebLink")
            Raise(Link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Link.Links(0)))
            Dim Waited As Integer = 0
            Do While IO.File.ReadAllText(Marker) = "" And Waited < 5000
                Threading.Thread.Sleep(50) : Waited += 50
            Loop
            Assert.Equal("opened", IO.File.ReadAllText(Marker).Trim())
        End Using
    End Sub
End Class
