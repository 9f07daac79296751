' Two threads pass alternating 0 and 1 values through a one-slot buffer. A shared lock guards both
' the value and its empty flag, so each value the producer writes is read and printed by the
' consumer before the next is written.
Imports System.Threading

Module SyncLockDemo

    Public Buffer As Integer
    ''' <summary>
    ''' Starts True so the producer acts first and the consumer waits.
    ''' </summary>
    Public BufferEmpty As Boolean = True
    Public ProducerConsumerLock As New Object()

    Public Sub Producer()
        Dim Value As Integer = 0
        While True
            SyncLock ProducerConsumerLock
                If BufferEmpty Then
                    BufferEmpty = False
                    Buffer = Value
                    ' Toggles the next value, so the writes go 0, 1, 0, 1 and so on.
                    If Value = 0 Then
                        Value = 1
                    Else
                        Value = 0
                    End If
                    Console.WriteLine("Producer: " & Buffer)
                    ' The producer sleeps while still holding the lock, so the consumer is also
                    ' blocked for that second.
                    Thread.Sleep(1000)
                End If
            End SyncLock
        End While
    End Sub

    Public Sub Consumer()
        Dim Result As Integer
        While True
            SyncLock ProducerConsumerLock
                If Not (BufferEmpty) Then
                    BufferEmpty = True
                    Result = Buffer
                    Console.WriteLine("Consumer: " & Result)
                End If
            End SyncLock
        End While
    End Sub

    ''' <summary>
    ''' Main returns right after starting both threads, but they are foreground threads that loop
    ''' forever, so the process keeps running.
    ''' </summary>
    Sub Main()

        Dim ProducerThread As New Thread(AddressOf Producer)
        Dim ConsumerThread As New Thread(AddressOf Consumer)

        ProducerThread.Start()
        ConsumerThread.Start()

    End Sub

End Module
