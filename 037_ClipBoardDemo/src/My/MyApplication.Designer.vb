Option Strict On
Option Explicit On


Namespace My

    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = false
            Me.EnableVisualStyles = true
            Me.SaveMySettingsOnExit = true
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            ' The first command-line argument, where given, names the form to open.
            If Me.CommandLineArgs.Count > 0 Then
                Me.MainForm = CType(CallByName(My.Forms, Me.CommandLineArgs(0), CallType.Get), Form)
            Else
                Me.MainForm = Global.ClipBoardDemo.ClipboardDemo
            End If
        End Sub
    End Class
End Namespace
