' Stand-in for the laptop battery, compiled in only where the OS is not Windows: Mono has no
' SystemInformation.PowerStatus on Linux. Being in the root namespace, it is found before
' System.Windows.Forms.SystemInformation, so Main needs no change. Every member reads afresh,
' as Windows does, from a folder laid out like /sys/class/power_supply, or from the folder that
' the environment variable POWER_SUPPLY_PATH names.
Public Class SystemInformation
    Public Shared ReadOnly Property PowerStatus() As PowerStatus
        Get
            Return New PowerStatus()
        End Get
    End Property
End Class

Public Class PowerStatus
    ''' <summary>Windows' rules: Charging while charging, else High above 66 %, Low below 33 %,
    ''' Critical below 5 %.</summary>
    Public ReadOnly Property BatteryChargeStatus() As BatteryChargeStatus
        Get
            Dim Battery As String = Supply("Battery")
            If Battery Is Nothing Then Return BatteryChargeStatus.NoSystemBattery
            If Read(Battery, "status") = "Charging" Then Return BatteryChargeStatus.Charging
            Dim Percent As Integer = Val(Read(Battery, "capacity"))
            If Percent > 66 Then Return BatteryChargeStatus.High
            If Percent < 5 Then Return BatteryChargeStatus.Critical
            If Percent < 33 Then Return BatteryChargeStatus.Low
            Return 0
        End Get
    End Property

    ''' <summary>From 0.0 to 1.0; Windows' unknown value 255 % without a battery.</summary>
    Public ReadOnly Property BatteryLifePercent() As Single
        Get
            Dim Battery As String = Supply("Battery")
            If Battery Is Nothing Then Return 2.55F
            Return CSng(Val(Read(Battery, "capacity")) / 100)
        End Get
    End Property

    ''' <summary>Seconds left while discharging, else -1: stored energy (µWh) over power (µW), or
    ''' charge (µAh) over current (µA), is in hours.</summary>
    Public ReadOnly Property BatteryLifeRemaining() As Integer
        Get
            Dim Battery As String = Supply("Battery")
            If Battery Is Nothing OrElse Read(Battery, "status") <> "Discharging" Then Return -1
            Dim Stored As Double = Val(Read(Battery, "energy_now"))
            Dim Drain As Double = Val(Read(Battery, "power_now"))
            If Stored = 0 Then
                Stored = Val(Read(Battery, "charge_now"))
                Drain = Val(Read(Battery, "current_now"))
            End If
            If Stored <= 0 Or Drain <= 0 Then Return -1
            Return CInt(Stored / Drain * 3600)
        End Get
    End Property

    Public ReadOnly Property PowerLineStatus() As PowerLineStatus
        Get
            Dim Mains As String = Supply("Mains")
            If Mains Is Nothing Then Return PowerLineStatus.Unknown
            Return IIf(Read(Mains, "online") = "1", PowerLineStatus.Online, PowerLineStatus.Offline)
        End Get
    End Property

    ' The first folder whose file "type" reads SupplyType, or Nothing.
    Private Function Supply(ByVal SupplyType As String) As String
        Dim Root As String = Environment.GetEnvironmentVariable("POWER_SUPPLY_PATH")
        If String.IsNullOrEmpty(Root) Then Root = "/sys/class/power_supply"
        If Not IO.Directory.Exists(Root) Then Return Nothing
        For Each Folder As String In IO.Directory.GetDirectories(Root)
            If Read(Folder, "type") = SupplyType Then Return Folder
        Next
        Return Nothing
    End Function

    Private Function Read(ByVal Folder As String, ByVal Name As String) As String
        Dim File As String = IO.Path.Combine(Folder, Name)
        If Not IO.File.Exists(File) Then Return ""
        Return IO.File.ReadAllText(File).Trim()
    End Function
End Class
