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

    files = Directory.GetFiles(Dir)
    folders = Directory.GetDirectories(Dir)

    For Each file As String In files
	    Console.WriteLine(file)
	Next

    ' Recursing only after printing files keeps each folder's own files ahead of its subfolders'
    ' contents.
    For Each folder In folders
	    DisplayTree(folder)
	Next

End Sub

End Module
