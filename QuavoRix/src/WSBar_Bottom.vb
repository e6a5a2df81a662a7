''' <summary>
''' Declares an empty public class; it defines no members, state or behavior.
''' </summary>
Public Class WSBar_Bottom

End Class
