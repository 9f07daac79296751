Public Class Fraction
    Public Numerator As Integer 'allow either variables or readonly properties to be operator overloaded  
    Public Denominator As Integer
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal Num As Integer, ByVal Denom As Integer)
        MyClass.New()
        Numerator = Num
        Denominator = Denom
    End Sub

    ''' <summary>
    ''' Neither argument may be Nothing. A zero denominator is not rejected and carries into the
    ''' result.
    ''' </summary>
    Overloads Shared Operator +(ByVal X As Fraction, ByVal Y As Fraction) As Fraction
        Dim New1 As New Fraction
        'dont modify the input parameters but create new result object as  result is computed
        New1.Denominator = X.Denominator * Y. _
          Denominator
        ' Cross-multiplies over the product of denominators and never reduces: 1/3 + 7/4 gives
        ' (1*4 + 7*3)/(3*4) = 25/12.
        New1.Numerator = X.Numerator * Y. _
          Denominator + Y.Numerator * X. _
          Denominator
        ' never modify the input parameters!  
        Return New1
    End Operator 'define addition with this keyword

    Overloads Shared Operator *(ByVal X As Fraction, ByVal Y As Fraction) As Fraction
        Dim New1 As New Fraction
        'dont modify the input parameters but create new result object as  result is computed
        New1.Denominator = X.Denominator * Y. _
          Denominator
        New1.Numerator = X.Numerator * Y.Numerator
        Return New1
    End Operator 'define multiplication with this keyword
End Class
