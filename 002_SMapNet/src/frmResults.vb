''' <summary>
''' Declares a public class with no members, state or behavior.
''' </summary>
Public Class frmResults

End Class
