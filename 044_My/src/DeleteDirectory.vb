' Deletes a fixed folder tree and prints either success or the exception's message to the console.
Imports System.IO

Module DeleteDirectory
    Sub Main()
        Console.WriteLine("Xoa thu muc...")
        Try
            ' Passing True removes nested files and subfolders; otherwise a non-empty folder
            ' throws.
            Directory.Delete("C:\Folder1", True)
            Console.WriteLine("Da xoa thu muc")
        Catch ex As Exception
            Console.WriteLine("Loi xoa thu muc")
            Console.WriteLine(ex.Message)
        End Try
    End Sub
End Module
