' Creates every directory named on the command line, then reports completion.
Imports System.IO
Module MakeDir2
   Sub Main(ByVal args() As String)
      Dim i As Integer
      For i = 0 To args.Length - 1
         ' Missing parent folders are created too; existing directories are left unchanged.
         Directory.CreateDirectory(args(i))
      Next
      Console.WriteLine("Thu muc da tao xong")
   End Sub
End Module
