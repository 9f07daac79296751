' Runs three thread-pool work items that each write one letter 101 times, sleep three seconds,
' then signal the AutoResetEvent passed as their state, while Main reports available worker
' threads and blocks on the events in A, B, C order.
Imports System.Threading

Module ThreadPoolDemo

    Sub DisplayA(ByVal state As Object)
        For index As Integer = 0 To 100
            Console.Write("A")
        Next
        Thread.Sleep(3000)
        ' The cast assumes the queued state is this item's event; Set releases Main's matching
        ' WaitOne.
        CType(state, AutoResetEvent).Set()
    End Sub
    Sub DisplayB(ByVal state As Object)
        For index As Integer = 0 To 100
            Console.Write("B")
        Next
        Thread.Sleep(3000)
        CType(state, AutoResetEvent).Set()
    End Sub
    Sub DisplayC(ByVal state As Object)
        For index As Integer = 0 To 100
            Console.Write("C")
        Next
        Thread.Sleep(3000)
        CType(state, AutoResetEvent).Set()
    End Sub
    Sub Main()
        ' Created unsignaled, so each WaitOne blocks until its worker calls Set.
        Dim isA As New AutoResetEvent(False)
        Dim isB As New AutoResetEvent(False)
        Dim isC As New AutoResetEvent(False)
        Dim workerA As New WaitCallback(AddressOf DisplayA)
        Dim workerB As New WaitCallback(AddressOf DisplayB)
        Dim workerC As New WaitCallback(AddressOf DisplayC)
        ThreadPool.QueueUserWorkItem(workerA, isA)
        ThreadPool.QueueUserWorkItem(workerB, isB)
        ThreadPool.QueueUserWorkItem(workerC, isC)

        Dim workerThreads As Integer
        Dim completionPortThreads As Integer
        ' Reports threads currently free, not the pool's maximum, despite the printed label.
        ThreadPool.GetAvailableThreads(workerThreads, _
                                       completionPortThreads)
        Console.WriteLine("Thread pool size {0}", workerThreads)
        Console.WriteLine()

        Console.WriteLine("Dang cho cac thread bat dong bo hoan tat.")
        ' Waits run in fixed order, so an item finishing early is still reported after earlier
        ' ones.
        isA.WaitOne()
        Console.WriteLine()
        Console.WriteLine("A Xong")
        isB.WaitOne()
        Console.WriteLine()
        Console.WriteLine("B Xong")
        isC.WaitOne()
        Console.WriteLine()
        Console.WriteLine("C Xong")
        Console.ReadLine()
    End Sub

End Module
