Namespace My 
  Public Class Business 
    Public Shared Function AddNums(ByVal X As Integer, ByVal Y As Integer) As Integer 
      Return X + Y 
    End Function 
    ''' <summary>
    ''' The tick count is appended with no separator, so two calls that read the same clock value
    ''' return the same label.
    ''' </summary>
    Public Shared Function NewCustomer(ByVal name As String) As String 
      'typically add new customer to underlying database or other collection 
      Return name & Now.Ticks 'make customer string unique 
    End Function 
  End Class 
End Namespace
