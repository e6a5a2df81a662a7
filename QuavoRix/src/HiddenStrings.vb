' Stand-ins for the program's four hidden string tables (Ⴄ.Ⴜ, ႨႭ.ႨႣ, ႨႳ.ႨႥ and
' DS001DataSetTableAdapters.Ⴗ.Ⴐ). The real tables are missing and are not rebuilt: every index
' gives String.Empty, so whatever reads one of these strings runs with the empty string.

Friend NotInheritable Class Ⴄ
    Public Shared Function Ⴜ(ByVal index As Integer) As String
        Return String.Empty
    End Function
End Class

Friend NotInheritable Class ႨႭ
    Public Shared Function ႨႣ(ByVal index As Integer) As String
        Return String.Empty
    End Function
End Class

Friend NotInheritable Class ႨႳ
    Public Shared Function ႨႥ(ByVal index As Integer) As String
        Return String.Empty
    End Function
End Class

Namespace DS001DataSetTableAdapters
    Friend NotInheritable Class Ⴗ
        Public Shared Function Ⴐ(ByVal index As Integer) As String
            Return String.Empty
        End Function
    End Class
End Namespace
