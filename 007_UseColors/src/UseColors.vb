' Two buttons open one shared color dialog and apply its chosen color to TextBox1's text or
' background, only when the user confirms with OK.
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Public Class UseColors
    Private Sub BtnForeColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnForeColor.Click
        ' Reset on every foreground click; the background button reuses whatever custom colors
        ' this left.
        ColorDB.CustomColors = New Int32() {&HFF00FF, &HFF0000, &HF0F0F0, &HF0F0F0, &HAAAAAA, &HBBBBBB, &HCCCCCC, &HDDDDDD, &HEEEEEE, &HAAA0A0, &HBBB0B0, &HCCC0C0, &HDDD0D0, &H111111, &H333333, &H888888}
        If ColorDB.ShowDialog = Windows.Forms.DialogResult.OK Then _
                TextBox1.ForeColor = ColorDB.Color
    End Sub

    Private Sub BtnBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackColor.Click
        If ColorDB.ShowDialog() = Windows.Forms.DialogResult.OK Then _
        TextBox1.BackColor = ColorDB.Color
    End Sub

    Dim ColorDB As New ColorDialog()
End Class
