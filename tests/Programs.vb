''' <summary>
''' Runs a part by the README's start command, in a working folder of the test's own, and gives
''' back what it printed.
''' </summary>
Public Module Programs
    Public ReadOnly Root As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))

    Public Function NewFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "vbparts-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>Feeds input, then waits; a program still running after that is killed.</summary>
    Public Function Start(ByVal part As String, ByVal folder As String, Optional ByVal args As String = "",
                          Optional ByVal input As String = vbLf, Optional ByVal seconds As Integer = 30, Optional ByRef id As Integer = 0,
                          Optional ByVal unprivileged As Boolean = False) As String
        Dim info As New ProcessStartInfo("sh", """" & Path.Combine(Root, "start") & """ " & part & " " & args)
        ' Where the tests run as root, who may read every folder, the start runs without that right.
        If unprivileged AndAlso Environment.UserName = "root" Then info = New ProcessStartInfo("setpriv", "--inh-caps=-dac_override,-dac_read_search --bounding-set=-dac_override,-dac_read_search -- sh " & info.Arguments)
        info.WorkingDirectory = folder
        info.UseShellExecute = False
        info.RedirectStandardInput = True
        info.RedirectStandardOutput = True
        info.RedirectStandardError = True
        Using p As Process = Process.Start(info)
            id = p.Id
            Dim output = p.StandardOutput.ReadToEndAsync()
            Dim errors = p.StandardError.ReadToEndAsync()
            p.StandardInput.Write(input)
            p.StandardInput.Flush()
            If Not p.WaitForExit(seconds * 1000) Then p.Kill()
            p.WaitForExit()
            Return output.Result & errors.Result
        End Using
    End Function

    ''' <summary>Writes an executable shell script.</summary>
    Public Sub WriteScript(ByVal file As String, ByVal body As String)
        IO.File.WriteAllText(file, "#!/bin/sh" & vbLf & body & vbLf)
        Process.Start("chmod", "+x """ & file & """").WaitForExit()
    End Sub

    ''' <summary>Lets the message loop run until condition holds or the seconds have passed.</summary>
    Public Sub WaitUntil(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Double = 10)
        Dim until = Date.Now.AddSeconds(seconds)
        While Not condition() AndAlso Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    ''' <summary>What a program writes into file, once it has written it.</summary>
    Public Function WaitForFile(ByVal file As String) As String
        WaitUntil(Function() IO.File.Exists(file))
        Threading.Thread.Sleep(100)
        Return IO.File.ReadAllText(file).Trim()
    End Function

    ''' <summary>Raises an event through the object's own protected On... method, as the system does.</summary>
    Public Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {e})
    End Sub

    ''' <summary>Runs action in folder, where the forms' own relative paths lead.</summary>
    Public Sub InFolder(ByVal folder As String, ByVal action As Action)
        Dim before As String = Environment.CurrentDirectory
        Environment.CurrentDirectory = folder
        Try
            action()
        Finally
            Environment.CurrentDirectory = before
        End Try
    End Sub
End Module
