Imports System.Console

Module OperatorDemo
    Sub Main()
        Dim F1 As New Fraction(1, 3)
        Dim F2 As New Fraction(7, 4)

        Dim F3 As Fraction = F1 + F2  'read F3 as add fractions 1 and 2
        ' Prints C=25/12, since the sum is left unreduced.
        WriteLine("C={0}/{1}", F3.Numerator, F3.Denominator)
        Console.ReadLine()
    End Sub
End Module
