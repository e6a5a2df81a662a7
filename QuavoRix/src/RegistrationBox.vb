''' <summary>
''' Declares the RegistrationBox class, whose body here holds no members.
''' </summary>
Public Class RegistrationBox

End Class
