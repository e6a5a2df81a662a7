''' <summary>
''' Borderless strip with no control box; unlike the other screens, it is not TopMost.
''' </summary>
Public Class DisableCtls

End Class
