' Clicking the form types a sequence of keystrokes into TextBox1, while the button only shows a
' message box.
Imports System.Windows.Forms

Public Class SendKeysDemo

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        MsgBox("Button Click")
    End Sub

    Private Sub SendKeysDemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
        ' Focus moves first because Send delivers its keys to whichever control holds focus.
        TextBox1.Focus()
        SendKeys.Send("(7)")
        ' The plus holds Shift down while the grouped 8 is pressed.
        SendKeys.Send("+(8)")
        SendKeys.Send("(20)")
        SendKeys.Send("(=)")
        SendKeys.Send("(140)")
    End Sub

    Private Sub SendKeysDemo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

End Class
