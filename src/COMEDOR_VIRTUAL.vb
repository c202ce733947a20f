''' <summary>
''' Declares an empty public class with no fields, methods or behavior.
''' </summary>
Public Class COMEDOR_VIRTUAL

End Class
