' Starts four named threads that each sleep a random time, then print their name while holding one
' shared lock, so the print order changes from run to run.
Imports System
Imports System.Threading

Module MonitorOrder

    Public MonitorLock = New Object()
    Sub UseResource()


        Call Randomize()
        ' Rnd returns a value below 1, so each delay is 0 to 999 milliseconds.
        Thread.Sleep(Int(1000 * Rnd()))


        System.Threading.Monitor.Enter(MonitorLock)
        Console.WriteLine("Thread: " & Thread.CurrentThread.Name)
        System.Threading.Monitor.Exit(MonitorLock)

    End Sub

    Sub Main()
        ' Each variable gets its own new Thread running UseResource.
        Dim A, B, C, D As New Thread(AddressOf UseResource)


        A.Name = "A"
        B.Name = "B"
        C.Name = "C"
        D.Name = "D"

        A.Start()
        B.Start()
        C.Start()
        D.Start()


        Console.ReadLine()

    End Sub

End Module
