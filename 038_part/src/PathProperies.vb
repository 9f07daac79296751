' Prints the current platform's path separator characters and the characters not allowed in paths
' to the console, then waits for Enter.
Imports System.IO

Module PathProperies

 Sub Main()
  Console.WriteLine("dau phan cach {0}", Path.AltDirectorySeparatorChar)
  Console.WriteLine("Dau phan cach thu muc {0}", Path.DirectorySeparatorChar)

  Console.Write("Ky tu khong hop le:")

  Dim ch As Char
  For Each ch In Path.GetInvalidPathChars
   Console.Write(" {0}", ch)
  Next

  Console.WriteLine()

  Console.WriteLine("Phan cach duong dan {0}", Path.PathSeparator)

  Console.WriteLine("Phan cach o dia {0}", Path.VolumeSeparatorChar)
  ' Keeps the console window open until Enter is pressed.
  Console.ReadLine()
 End Sub

End Module
