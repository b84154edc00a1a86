Public Class About
    Dim WebPath As String
    Sub New()
        WebPath = CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\GarviMex", "WebURL", ""))
        InitializeComponent()
    End Sub
    Private Sub WebLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles WebLink.LinkClicked
        ' Opens the registry URL read at construction, or the displayed link text when none is stored.
        Process.Start(If(WebPath = "", WebLink.Text, WebPath))
    End Sub
End Class
