' Three threads print 101 letters each, and A's thread joins B and C first, so every A comes after
' all B and C letters.
Imports System.Threading
Module JoinMultipleThreads
    Public A As Thread
    Public B As Thread
    Public C As Thread
    Public Sub DisplayA()
        B.Join()
        C.Join()

        For i = 0 To 100

            Console.Write("A")
        Next


    End Sub
    Public Sub DisplayB()
        For i = 0 To 100

            Console.Write("B")
        Next
    End Sub
    Public Sub DisplayC()
        For i = 0 To 100

            Console.Write("C")
        Next
    End Sub

    Sub Main()
        ' All three fields must be set before A starts, because DisplayA joins B and C.
        A = New Thread(AddressOf DisplayA)
        B = New Thread(AddressOf DisplayB)
        C = New Thread(AddressOf DisplayC)
        C.Start()
        B.Start()
        A.Start()
        Console.ReadLine()
    End Sub

End Module
