' When the button is clicked, this reads login, domain, network, machine, boot, power and screen
' details from the Windows Forms SystemInformation class. Each detail goes to the text box as one
' line through Output. The power figures are written twice: first with labels, then as bare values
' from a stored PowerStatus.
Option Strict On
Option Explicit On

Imports System.Windows.Forms

Public Class SystemInfoDemo

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Output(String.Format("User Login: {0}", SystemInformation.UserName))
        Output(String.Format("Domain: {0}", SystemInformation.UserDomainName))

        If SystemInformation.Network Then
            Output("NetWork connected")
        Else
            Output("NetWork not connect")
        End If

        Output(String.Format("Computer Name: {0}", SystemInformation.ComputerName))
        Output(String.Format("Boot Mode: {0}", SystemInformation.BootMode.ToString))

        With SystemInformation.PowerStatus
            Output(String.Format("Power Status: {0}", .BatteryChargeStatus.ToString))
            ' Lifetime and remaining values are in seconds, and -1 means unknown;
            ' BatteryLifePercent is a fraction from 0 to 1, so three-quarters charge prints as
            ' 0.75.
            Output(String.Format("Battery life: {0}", .BatteryFullLifetime))
            Output(String.Format("Battery life %: {0}", .BatteryLifePercent))
            Output(String.Format("Battery remain: {0}", .BatteryLifeRemaining))
            Output(String.Format("Power line Status: {0}", .PowerLineStatus))
        End With

        ' WorkingArea leaves out taskbars and docked toolbars, so these sizes can be smaller than
        ' the full screen resolution.
        Dim areaSize As System.Drawing.Size = _
                  SystemInformation.WorkingArea.Size
        Output("Screen Size :")
        Output("Width: " + areaSize.Width.ToString())
        Output("Height: " + areaSize.Height.ToString())

        Dim status As PowerStatus = SystemInformation.PowerStatus
        Output("Power Status")
        Output(status.BatteryChargeStatus.ToString())
        Output(status.BatteryFullLifetime.ToString())
        Output(status.BatteryLifePercent.ToString())
        Output(status.BatteryLifeRemaining.ToString())
        Output(status.PowerLineStatus.ToString())

    End Sub

    Private Sub Output(ByVal s As String)
        ' Adding vbNewLine makes each call a separate line in the box.
        TextBox1.AppendText(s + vbNewLine)
    End Sub
End Class
