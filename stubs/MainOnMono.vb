' Mono only: Mono raises Load again each time a property such as ShowInTaskbar recreates the
' window handle, and the second Load hangs in the new window's map. Windows raises it once.
Partial Class Main
    Dim Loaded As Boolean
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        If Loaded Then Return
        Loaded = True
        MyBase.OnLoad(e)
    End Sub
End Class
