' Deletes every file matching *.tmp under a fixed root folder and its subfolders, printing one
' console line per deleted file and two per failure.
Imports System.IO

Module DeleteTmpFiles

    '------------------------------------------------------------------
    '   Goi de quy xoa file trong thu muc Dir
    Sub ProcessFolder(ByVal Dir As String)
        Dim SubDir As DirectoryInfo
        Dim ADirectory As DirectoryInfo = New DirectoryInfo(Dir)
        Dim Files() As FileInfo = ADirectory.GetFiles("*.tmp")
        Dim Dirs() As DirectoryInfo = ADirectory.GetDirectories("*.*")

        For Each AFile As FileInfo In Files
            Try
                ' File.Delete refuses read-only files, so that one attribute bit is cleared first
                ' and the other attributes are kept.
                If ((AFile.Attributes And FileAttributes.ReadOnly) <> 0) Then
                    AFile.Attributes = (AFile.Attributes And Not FileAttributes.ReadOnly)
                End If
                System.IO.File.Delete(AFile.FullName)
                Console.WriteLine("Xoa {0}", AFile.FullName)
            Catch ex As Exception
                ' A failure on one file is reported and the loop carries on with the remaining
                ' files.
                Console.WriteLine("Loi khi xoa file {0}", AFile.FullName)
                Console.WriteLine("Error: {0}", ex.Message)
            End Try
        Next

        ' Xu ly thu muc con
        For Each SubDir In Dirs
            Try
                ' An error while listing a subfolder is caught here, so only that branch is
                ' skipped; the root folder has no such guard.
                ProcessFolder(SubDir.FullName)
            Catch ex As Exception
                Console.WriteLine("Loi khi xoa thu muc {0}", SubDir.FullName)
                Console.WriteLine("Error: {0}", ex.Message)
            End Try
        Next

    End Sub

    '-------------------------------------------------------------------------
    ' Ham main
    Sub Main()
        ProcessFolder("C:\Tmp")
    End Sub

End Module
