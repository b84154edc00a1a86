''' <summary>
''' Checks that About's web link opens the WebURL stored under the GarviMex key when one is set, and
''' the link's own text when none is.
''' </summary>
Public Class AboutTests
    <Fact>
    Public Sub LinkOpensTheStoredWebURLOrElseTheShownAddress()
        ' A program in place of the web address shows what gets opened.
        Dim Marker As String = IO.Path.GetTempFileName()
        Dim Opener As String = Marker & ".sh"
        IO.File.WriteAllText(Opener, "#!/bin/sh" & vbLf & "echo opened >> " & Marker & vbLf)
        Process.Start("chmod", "+x " & Opener).WaitForExit()
        For Each Stored As Boolean In {True, False}
            Settings()
            If Stored Then My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\GarviMex", "WebURL", Opener)
            Using Form As New About()
                Form.Show()
                Dim Link As LinkLabel = Part(Of LinkLabel)(Form, "WebLink")
                If Not Stored Then Link.Text = Opener
                Raise(Link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Link.Links(0)))
                Dim Waited As Integer = 0
                ' The marker keeps its lines across both passes, so the stored pass waits for 1
                ' line and the other for 2. It polls every 50 ms for up to 5000 ms because the
                ' script runs in its own process.
                Do While IO.File.ReadAllLines(Marker).Length < IIf(Stored, 1, 2) And Waited < 5000
                    Threading.Thread.Sleep(50) : Waited += 50
                Loop
                Assert.Equal(IIf(Stored, 1, 2), IO.File.ReadAllLines(Marker).Length)
            End Using
        Next
    End Sub
End Class
