''' <summary>
''' Declares a public class with no members, so it holds no state and defines no behavior.
''' </summary>
Public Class my_github

End Class
