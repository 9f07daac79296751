Module ShowRootFolder
 ' *****************************************************************************
 ' ** List the files and sub-folders found in the root folder
 ' *****************************************************************************
    Sub Main()
        Dim lstSub() As String
        Dim aSub As String
        Dim lstFiles() As String
        Dim aFile As String
        ' get a listing of all the files
        lstFiles = IO.Directory.GetFiles("C:\")
        ' get a listing of all the directories
        lstSub = IO.Directory.GetDirectories("C:\")
        ' Both listings are read before anything prints, so an exception from either stops the
        ' program before any heading appears.
        Console.WriteLine("Danh sach file trong thu muc goc")
        For Each aFile In lstFiles
            ' Entries are full paths beginning with C:\, not bare names.
            Console.WriteLine(aFile)
        Next
        Console.WriteLine("Danh sach thu muc con")
        For Each aSub In lstSub
            Console.WriteLine(aSub)
        Next
        Console.WriteLine("Nhan phim tiep tuc ...")
        ' Wait for Enter so the console window stays open.
        Console.ReadLine()

    End Sub ' Main

End Module
