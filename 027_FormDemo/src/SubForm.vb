''' <summary>
''' Declares a public class with no members, so it carries no behaviour or state.
''' </summary>
Public Class SubForm

End Class
