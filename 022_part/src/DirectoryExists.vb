' Creates MyFolder in the current working directory unless it already exists, and prints the
' message of any exception raised.
Imports System.IO

Module DirectoryExists
    Sub Main()
        Console.WriteLine("Bat dau tao thu muïc...")
        Try
            If Directory.Exists("MyFolder") Then
                Console.WriteLine("Thu muc da ton tai")
            Else
                Directory.CreateDirectory("MyFolder")
            End If
            ' Runs after both branches, so it also prints when the folder already existed.
            Console.WriteLine("Thu muc tao xong roi !")
        Catch e As Exception
            Console.WriteLine("Loi tao thu muc")
            Console.WriteLine(e.Message)
        End Try
    End Sub
End Module
