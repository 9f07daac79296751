' Stand-in for the members of System.Windows.Forms.SystemInformation that 047 SystemInfoDemo
' reads, and for its PowerStatus, compiled into that part: its code resolves both names to these
' classes before the imported ones. Mono throws NotImplementedException for PowerStatus, so that
' is read from Linux's /sys/class/power_supply; every other member is handed on to the real one.
Imports System.IO

Public NotInheritable Class SystemInformation
    Public Shared ReadOnly Property UserName As String = System.Windows.Forms.SystemInformation.UserName
    Public Shared ReadOnly Property UserDomainName As String = System.Windows.Forms.SystemInformation.UserDomainName
    Public Shared ReadOnly Property Network As Boolean = System.Windows.Forms.SystemInformation.Network
    Public Shared ReadOnly Property ComputerName As String = System.Windows.Forms.SystemInformation.ComputerName
    Public Shared ReadOnly Property BootMode As System.Windows.Forms.BootMode = System.Windows.Forms.SystemInformation.BootMode
    Public Shared ReadOnly Property WorkingArea As System.Drawing.Rectangle = System.Windows.Forms.SystemInformation.WorkingArea

    Public Shared ReadOnly Property PowerStatus As PowerStatus
        Get
            Return New PowerStatus("/sys/class/power_supply")
        End Get
    End Property
End Class

''' <summary>
''' The power status as Windows reports it: no battery reads as NoSystemBattery with its figures
''' unknown (-1, and 255 for the percentage); the line status is the mains supply's online file.
''' </summary>
Public NotInheritable Class PowerStatus
    Public ReadOnly BatteryChargeStatus As System.Windows.Forms.BatteryChargeStatus = System.Windows.Forms.BatteryChargeStatus.NoSystemBattery
    Public ReadOnly BatteryFullLifetime As Integer = -1
    Public ReadOnly BatteryLifePercent As Single = 255 / 100.0F
    Public ReadOnly BatteryLifeRemaining As Integer = -1
    Public ReadOnly PowerLineStatus As System.Windows.Forms.PowerLineStatus = System.Windows.Forms.PowerLineStatus.Unknown

    Public Sub New(ByVal supplies As String)
        For Each supply In If(Directory.Exists(supplies), Directory.GetDirectories(supplies), {})
            Dim value = Function(name As String) If(File.Exists(Path.Combine(supply, name)), File.ReadAllText(Path.Combine(supply, name)).Trim(), "")
            Select Case value("type")
                Case "Mains"
                    PowerLineStatus = If(value("online") = "1", System.Windows.Forms.PowerLineStatus.Online, System.Windows.Forms.PowerLineStatus.Offline)
                Case "Battery"
                    Dim percent = CInt(Val(value("capacity")))
                    BatteryLifePercent = percent / 100.0F
                    BatteryChargeStatus = If(percent > 66, System.Windows.Forms.BatteryChargeStatus.High, If(percent < 5, System.Windows.Forms.BatteryChargeStatus.Critical, If(percent < 33, System.Windows.Forms.BatteryChargeStatus.Low, 0)))
                    If value("status") = "Charging" Then BatteryChargeStatus = BatteryChargeStatus Or System.Windows.Forms.BatteryChargeStatus.Charging
                    Dim power = Val(value("power_now"))
                    If value("status") = "Discharging" AndAlso power > 0 Then BatteryLifeRemaining = CInt(Val(value("energy_now")) / power * 3600)
            End Select
        Next
    End Sub
End Class
