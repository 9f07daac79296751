' Creates or overwrites a fixed file and writes an Integer, a Double and a String to it in binary,
' reporting failure or success on the console.
Option Strict On

Imports System.IO

Module WriteBinaryData
    Sub Main()
        Dim stream As FileStream = Nothing
        Try
            stream = _
             New FileStream("C:\File.dat", FileMode.Create)
        Catch e As Exception
            Console.WriteLine("Loi tao file  File.Dat")
            Console.WriteLine("Error {0}", e.Message)
            Console.ReadLine()
            ' Returning here keeps the writer from wrapping a stream that was never opened.
            Return
        End Try

        Dim writer As _
         New BinaryWriter(stream)

        Dim i As Integer = 21
        Dim dbl As Double = 100000.0
        Dim s As String = "Nha sach Hoa Sen"

        Try
            writer.Write(i)
            writer.Write(dbl)
            ' The String is written with a length prefix, so a reader must read the Integer,
            ' Double and String in this same order.
            writer.Write(s)

            writer.Close()
            Console.WriteLine("Du lieu da ghi xong")
        Catch e As Exception
            Console.WriteLine("Loi ghi du lieu")
            Console.WriteLine("Error {0}", e.Message)
        End Try
        Console.ReadLine()
    End Sub
End Module
