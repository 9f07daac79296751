' Reads an integer, a double and a length-prefixed string from a binary file, prints them, and
' reports any read error.
Imports System.IO
Module ReadBinaryData
    Sub Main()
        Dim f As New FileStream("C:\File.dat", FileMode.Open)
        Dim reader As New BinaryReader(f)
        Try
            ' Values must be read in the order they were written, since the bytes carry no field
            ' markers.
            Dim Tuoi As Integer = reader.ReadInt32()
            Dim Luong As Double = reader.ReadDouble()
            Dim Ten As String = reader.ReadString()
            Console.WriteLine("Age: {0}", Tuoi)
            Console.WriteLine("Salary: {0}", Luong)
            Console.WriteLine("Name: {0}", Ten)
        Catch ex As Exception
            Console.WriteLine("Loi doc du lieu")
            Console.WriteLine("Error {0}", ex.Message)
        Finally
            ' Closing the reader also closes the underlying FileStream.
            reader.Close()
        End Try
        Console.ReadLine()
    End Sub

End Module
