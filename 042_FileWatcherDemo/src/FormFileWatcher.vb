' Reports file changes under C:\ and its subdirectories to the text box, from a click on the
' tracing button until the stop button is clicked.
Imports System.IO

Public Class FormFileWatcher
    ''' <summary>
    ''' The watcher exists from form construction but raises nothing until tracing sets
    ''' EnableRaisingEvents.
    ''' </summary>
    Private WithEvents Watcher As New System.IO.FileSystemWatcher("C:\")

    Private Sub btnTracing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTracing.Click
        Watcher.Filter = "*.*"
        Watcher.IncludeSubdirectories = True
        ' Changes are raised on the form's own thread, which owns the text box.
        Watcher.SynchronizingObject = Me
        Watcher.EnableRaisingEvents = True
    End Sub

    Private Sub tnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tnStop.Click
        ' Filter and SynchronizingObject stay set, so tracing can restart later.
        Watcher.EnableRaisingEvents = False
    End Sub

    Private Sub Watcher_Changed(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs) Handles Watcher.Changed
        ' The time is taken when the form thread runs the handler, not when the file changed.
        Dim time As DateTime = Date.Now
        Control.CheckForIllegalCrossThreadCalls = False
        Me.TextBox1.AppendText(e.FullPath & " " & e.ChangeType & " " & time & vbNewLine)
    End Sub
End Class
