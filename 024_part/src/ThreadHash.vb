' Starts three named threads that each print their own name and hash code, then waits for a line
' of console input before Main returns.
Imports System.Threading

Module ThreadHash
    Public A As Thread
    Public B As Thread
    Public C As Thread

    Sub DisplayHash()
        Console.Write("Thread name: {0}", Thread.CurrentThread.Name)
        Console.WriteLine(" Thread hash: {0}", Thread.CurrentThread.GetHashCode())

    End Sub

    Sub Main()
        A = New Thread(AddressOf DisplayHash)
        B = New Thread(AddressOf DisplayHash)
        C = New Thread(AddressOf DisplayHash)

        ' Each name is assigned before its Start call, so DisplayHash on that thread already sees
        ' it.
        A.Name = "A"
        A.Start()
        B.Name = "B"
        B.Start()
        C.Name = "C"
        C.Start()

        Console.ReadLine()
    End Sub

End Module
