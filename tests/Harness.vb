Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's forms as the user and the timers do. The battery stand-in reads the folder
''' that Battery lays out; the registry lives under the test run's own HOME (tests.runsettings).
''' </summary>
Friend Module Harness
    ReadOnly Supplies As String = IO.Path.Combine(IO.Path.GetTempPath(), "powerplug-tests-" & Process.GetCurrentProcess().Id)

    ''' <summary>A battery at Percent with Status; SecondsLeft is the estimate while discharging.</summary>
    Sub Battery(ByVal Percent As Integer, ByVal Status As String, ByVal Online As Boolean, Optional ByVal SecondsLeft As Integer = 0)
        Environment.SetEnvironmentVariable("POWER_SUPPLY_PATH", Supplies)
        Dim Files As String(,) = {{"BAT0", "type", "Battery"}, {"BAT0", "capacity", Percent}, {"BAT0", "status", Status},
            {"BAT0", "energy_now", SecondsLeft * 1000}, {"BAT0", "power_now", 3600000}, {"AC", "type", "Mains"}, {"AC", "online", IIf(Online, 1, 0)}}
        For i As Integer = 0 To Files.GetUpperBound(0)
            IO.Directory.CreateDirectory(IO.Path.Combine(Supplies, Files(i, 0)))
            IO.File.WriteAllText(IO.Path.Combine(Supplies, Files(i, 0), Files(i, 1)), Files(i, 2) & vbLf)
        Next
    End Sub

    Sub Settings(ByVal ParamArray NamesAndValues As String())
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\GarviMex", False)
        For i As Integer = 0 To NamesAndValues.Length - 1 Step 2
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\GarviMex\Power Plug", NamesAndValues(i), NamesAndValues(i + 1))
        Next
    End Sub

    ''' <summary>Main, created and shown as My.Application does it, so that its Load runs.</summary>
    Function StartMain() As Main
        Dim Form As New Main()
        Form.Show()
        Application.DoEvents()
        Return Form
    End Function

    ''' <summary>A control or component of a form, by its designer name.</summary>
    Function Part(Of T)(ByVal Form As Form, ByVal Name As String) As T
        Return Form.GetType().GetProperty(Name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(Form, Nothing)
    End Function

    ''' <summary>Raises an event through its protected On… method, as Windows Forms does.</summary>
    Sub Raise(ByVal Source As Object, ByVal Method As String, ByVal Args As EventArgs)
        Source.GetType().GetMethod(Method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Source, {Args})
    End Sub

    Sub Tick(ByVal Form As Form, ByVal TimerName As String)
        Raise(Part(Of Timer)(Form, TimerName), "OnTick", EventArgs.Empty)
    End Sub

    Sub Click(ByVal Form As Form, ByVal Name As String)
        Raise(Part(Of Object)(Form, Name), "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>The placeholder icons are flat colours, one for each level.</summary>
    Function Colour(ByVal Icon As Drawing.Icon) As Drawing.Color
        Return Icon.ToBitmap().GetPixel(8, 8)
    End Function

    Function Colour(ByVal ResourceName As String) As Drawing.Color
        Return Colour(New Resources.ResourceManager("PowerPlug.Resources", GetType(Main).Assembly).GetObject(ResourceName))
    End Function
End Module
