Module ProducerConsumer
    Public Buffer As Integer
    Public BufferEmpty As Boolean = True
    Sub Producer()
        Dim Value As Integer = 0
        Do
            ' Writes only while the slot is empty; otherwise this loop spins without pausing.
            ' The value is stored before the slot is marked full, and the flag is read fresh each pass.
            If Threading.Volatile.Read(BufferEmpty) Then
                Buffer = Value
                Threading.Volatile.Write(BufferEmpty, False)
                ' Next value alternates 0, 1, 0, 1.
                If Value = 0 Then
                    Value = 1
                Else
                    Value = 0
                End If
                Console.WriteLine("Producer: " & Buffer)
                ' Sleeps only after a write, pacing about one value per second.
                Threading.Thread.Sleep(1000)
            End If
        Loop
    End Sub
    Sub Consumer()
        While True
            ' Spins without pausing until the slot is marked full.
            ' The value is taken before the slot is marked empty again.
            If Threading.Volatile.Read(BufferEmpty) = False Then
                Dim ToPrint As Integer = Buffer
                Threading.Volatile.Write(BufferEmpty, True)
                Console.WriteLine("Consumer: " & ToPrint)
            End If
        End While
    End Sub
    Sub Main()
        Dim ConsumerThread As Threading.Thread
        Dim ProducerThread As Threading.Thread = New Threading.Thread(AddressOf Producer)
        ConsumerThread = New Threading.Thread(AddressOf Consumer)
        ' Background threads end with the program when Enter is pressed.
        ProducerThread.IsBackground = True
        ConsumerThread.IsBackground = True
        ProducerThread.Start()
        ConsumerThread.Start()
        Console.ReadLine()
    End Sub
End Module
