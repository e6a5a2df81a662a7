''' <summary>
''' Declares an empty public class with no fields, methods or events of its own.
''' </summary>
Public Class WSBar_top

End Class
