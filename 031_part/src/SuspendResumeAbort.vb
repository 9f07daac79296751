' Main starts three threads that print letters: A suspends itself first, and C aborts B if it is
' still running, waits until A is suspended, then resumes it while printing.
Imports System.Threading

Module SuspendResumeAbort
    Public A, B, C As Thread
    Sub DisplayA()
        Try
            ' A's letters appear only after C calls Resume.
            A.Suspend()
            For i As Integer = 0 To 100
                Console.Write("A")
            Next
        Catch E As ThreadStateException
            Console.WriteLine(e.Message)
        End Try
    End Sub
    Sub DisplayB()
        Try
            For i As Integer = 0 To 100
                Console.Write("B")
            Next
        Catch E As ThreadAbortException
            ' The runtime rethrows the abort after this handler, so B still ends.
            Console.Write("Thread B Cham dut")
        End Try
    End Sub
    Sub DisplayC()
        Try
            If (B.IsAlive) Then
                B.Abort()
            End If
            ' A may not have suspended itself yet; it can be resumed only once it has.
            Do Until A.ThreadState = ThreadState.Suspended
                Thread.Sleep(1)
            Loop
            For i As Integer = 0 To 100
                ' Resume on a thread that is not suspended throws ThreadStateException, so the
                ' state is checked on each pass.
                If A.ThreadState = ThreadState.Suspended Then
                    A.Resume()
                End If
                Console.Write("C")
            Next
        Catch E As ThreadStateException
            Console.WriteLine(e.Message)
        End Try
    End Sub
    Sub Main()
        A = New Thread(AddressOf DisplayA)
        B = New Thread(AddressOf DisplayB)
        C = New Thread(AddressOf DisplayC)
        A.Start()
        B.Start()
        C.Start()
        ' Keeps Main waiting for Enter while the threads run.
        Console.ReadLine()
    End Sub
End Module
