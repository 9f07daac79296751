''' <summary>
''' Two threads pass a single integer back and forth through Buffer, with BufferEmpty showing whose
''' turn it is and MonitorLock guarding both fields. Each thread loops forever and tries the lock
''' without waiting; when the lock is taken, the thread prints a letter instead of blocking.
''' </summary>
Module MonitorTryEnter
    Public Buffer As Integer
    Public BufferEmpty As Boolean = True
    Public MonitorLock As Object = New Object()
    Sub Main()
        Dim t1 As New System.Threading.Thread(AddressOf Producer)
        Dim t2 As New System.Threading.Thread(AddressOf Consumer)
        t1.Start()
        t2.Start()
    End Sub

    Sub Producer()
        Dim index As Integer = 0
        While 1
            If Threading.Monitor.TryEnter(MonitorLock) = True Then
                If BufferEmpty Then
                    BufferEmpty = False
                    Buffer = index
                    ' Flips the next value, so the producer writes 0, 1, 0, 1 and so on.
                    If index = 0 Then
                        index = 1
                    Else
                        index = 0
                    End If
                    Console.WriteLine("Producer: " & Buffer)
                End If
                Threading.Monitor.Exit(MonitorLock)
            Else
                Console.Write("P")
            End If
        End While
    End Sub

    Sub Consumer()
        While 1
            If Threading.Monitor.TryEnter(MonitorLock) = True Then
                Dim temp As Integer
                If BufferEmpty = False Then
                    BufferEmpty = True
                    ' The lock stays held during this 10 ms sleep, so meanwhile the producer's
                    ' TryEnter fails and prints P.
                    Threading.Thread.Sleep(10)
                    temp = Buffer

                    Console.WriteLine("Consumer: " & temp)
                End If
                Threading.Monitor.Exit(MonitorLock)
            Else
                Console.Write("C")
            End If
        End While
    End Sub
End Module
