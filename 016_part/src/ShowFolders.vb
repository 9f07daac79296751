Option Strict On
Imports System.IO

Module ShowFolders
Sub Main(ByVal args() As String)
    Dim folder As String

    If args.Length > 0 Then
        folder = args(0)
    Else
        folder = "C:\"
    End If

    DisplayTree(folder)

End Sub

Sub DisplayTree(ByVal Dir As String)
    Dim folder As String
    Dim files(), folders() As String

    ' A folder that may not be read is reported, and the listing goes on.
    Try
        files = Directory.GetFiles(Dir)
        folders = Directory.GetDirectories(Dir)
    Catch ex As UnauthorizedAccessException
        Console.WriteLine(ex.Message)
        Return
    End Try

    For Each file As String In files
	    Console.WriteLine(file)
	Next

    ' Recursing only after printing files keeps each folder's own files ahead of its subfolders'
    ' contents. A folder link is not followed, since it may lead back up the tree.
    For Each folder In folders
	    If (New DirectoryInfo(folder).Attributes And FileAttributes.ReparsePoint) = 0 Then DisplayTree(folder)
	Next

End Sub

End Module
