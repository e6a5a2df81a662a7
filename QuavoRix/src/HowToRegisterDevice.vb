' Declares an empty HowToRegisterDevice class that adds no members or behaviour.
Imports System.Windows.Forms

Public Class HowToRegisterDevice

End Class
