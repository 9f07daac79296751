''' <summary>
''' Declares a public class that has no members, so it adds no behaviour.
''' </summary>
Public Class DOSForm

End Class
