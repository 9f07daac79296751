Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' Answers the modal dialogs and message boxes that the code under test opens, as a user would:
''' each new modal window is handed, in order, to the next answer.
''' </summary>
Public Module Dialogs

    Public Sub Answering(ByVal action As Action, ParamArray answers() As Action(Of Form))
        Dim pending As New Queue(Of Action(Of Form))(answers)
        Dim seen As New HashSet(Of Form)
        Dim unexpected As String = Nothing
        Dim timer As New Timer With {.Interval = 100}
        Dim deadline As Date = Date.Now.AddSeconds(30)
        AddHandler timer.Tick,
            Sub()
                If Date.Now > deadline Then
                    ' A dialog left open fails the test instead of hanging it.
                    For Each stuck In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso f.Visible).ToList()
                        unexpected = stuck.Text & " still open"
                        stuck.DialogResult = DialogResult.Cancel
                    Next
                End If
                Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not seen.Contains(f))
                If dialog Is Nothing Then Return
                seen.Add(dialog)
                Try
                    If pending.Count = 0 Then Throw New InvalidOperationException("no answer left")
                    pending.Dequeue()(dialog)
                Catch ex As Exception
                    ' Cancelled, so that the action comes back and the test fails instead of hanging.
                    unexpected = dialog.Text & ": " & MessageText(dialog) & " (" & ex.Message & ")"
                    dialog.DialogResult = DialogResult.Cancel
                End Try
            End Sub
        timer.Start()
        Try
            action()
            ' Lets a dialog that the action left to the message loop come up and be answered.
            WaitUntil(Function() pending.Count = 0 AndAlso Not Application.OpenForms.Cast(Of Form)().Any(Function(f) f.Modal AndAlso f.Visible), If(pending.Count > 0, 10, 0.3))
        Finally
            timer.Dispose()
        End Try
        Assert.True(unexpected Is Nothing, "Unexpected dialog " & unexpected)
        Assert.True(pending.Count = 0, pending.Count & " dialog(s) never opened")
    End Sub

    ''' <summary>Every control below root, at any depth.</summary>
    Public Function AllControls(ByVal root As Control) As IEnumerable(Of Control)
        Return root.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    ''' <summary>The text of a message box.</summary>
    Public Function MessageText(ByVal dialog As Form) As String
        Dim field = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return If(field Is Nothing, "", CStr(field.GetValue(dialog)))
    End Function

    ''' <summary>Clicks a button once the timer's turn is over, so that a dialog it opens is answered too.</summary>
    Public Sub Press(ByVal dialog As Form, ByVal button As String)
        Dim target = AllControls(dialog).OfType(Of Button)().First(Function(b) b.Visible AndAlso b.Text.Replace("&", "") = button)
        dialog.BeginInvoke(New Action(AddressOf target.PerformClick))
    End Sub

    ''' <summary>Presses a button of a message box, noting its text in said.</summary>
    Public Function Reply(ByVal button As String, Optional ByVal said As List(Of String) = Nothing) As Action(Of Form)
        Return Sub(dialog)
                   If said IsNot Nothing Then said.Add(MessageText(dialog))
                   Press(dialog, button)
               End Sub
    End Function

    ''' <summary>Types a file name into an open or save dialog and accepts it.</summary>
    Public Function ChooseFile(ByVal fileName As String) As Action(Of Form)
        Return Sub(dialog)
                   AllControls(dialog).OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                   Press(dialog, AllControls(dialog).OfType(Of Button)().First(Function(b) b.Visible AndAlso (b.Text = "Open" OrElse b.Text = "Save")).Text)
               End Sub
    End Function

    ''' <summary>Types text into the one text box of an input box and presses OK.</summary>
    Public Function Type(ByVal text As String) As Action(Of Form)
        Return Sub(dialog)
                   AllControls(dialog).OfType(Of TextBox)().First().Text = text
                   Press(dialog, "OK")
               End Sub
    End Function

    ''' <summary>Picks a font family and size in a font dialog and presses OK.</summary>
    Public Function ChooseFont(ByVal family As String, ByVal size As Integer) As Action(Of Form)
        Return Sub(dialog)
                   For Each wanted In {family, CStr(size)}
                       Dim list = AllControls(dialog).OfType(Of ListBox)().First(Function(l) l.Items.Cast(Of Object)().Any(Function(i) i.ToString() = wanted))
                       list.SelectedItem = list.Items.Cast(Of Object)().First(Function(i) i.ToString() = wanted)
                   Next
                   Press(dialog, "OK")
               End Sub
    End Function

    ''' <summary>Clicks one of the opaque colours of a colour dialog, notes it in chosen and presses OK.</summary>
    Public Function ChooseColor(ByVal index As Integer, ByVal chosen As List(Of Color)) As Action(Of Form)
        Return Sub(dialog)
                   Dim colorOf = Function(c As Control) CType(c.GetType().GetProperty("InternalColor", BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(c), Color)
                   Dim cell = AllControls(dialog).Where(Function(c) c.GetType().Name = "SmallColorControl" AndAlso colorOf(c).A = 255).ElementAt(index)
                   Raise(cell, "OnClick", EventArgs.Empty)
                   chosen.Add(colorOf(cell))
                   Press(dialog, "OK")
               End Sub
    End Function
End Module
