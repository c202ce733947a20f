''' <summary>
''' Declares an empty public class with no members, state or behavior.
''' </summary>
Public Class Class1

End Class
