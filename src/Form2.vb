''' <summary>
''' Declares a public class whose body holds no members.
''' </summary>
Public Class Form2
End Class
