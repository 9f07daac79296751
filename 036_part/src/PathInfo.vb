Imports System.IO
Module PathInfo
    Public Sub ShowPath(ByVal P As String)
        ' Any exception from a Path call prints only its message and skips the remaining lines for
        ' this path, so Main goes on to the next call.
        Try
            Console.WriteLine("Duong dan: {0}", P)
            Console.WriteLine("Ten thu muc: {0}", Path.GetDirectoryName(P))
            Console.WriteLine("Duoi mo rong: {0}", Path.GetExtension(P))
            Console.WriteLine("Ten file day du: {0}", Path.GetFileName(P))
            Console.WriteLine("Ten: {0}", Path.GetFileNameWithoutExtension(P))
            Console.WriteLine("Duong dan day du: {0}", Path.GetFullPath(P))
            Console.WriteLine("Thu muc goc: {0}", Path.GetPathRoot(P))
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub
    Sub Main()
        ShowPath("C:\Windows\Win.ini")
        ' A drive-relative path with no separator after "C:", so GetFullPath resolves it against
        ' the current directory of drive C.
        ShowPath("C:AUTOEXEC.BAT")
        ShowPath("C:\")
        ShowPath("\")
        ' Waits for Enter so the output stays visible.
        Console.ReadLine()

    End Sub
End Module
