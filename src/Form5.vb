''' <summary>
''' Declares a public class that defines no members or behavior here.
''' </summary>
Public Class Form5

End Class
