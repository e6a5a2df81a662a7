' Stand-in for System.Data.SqlServerCe.SqlCeParameterCollection (SQL Server Compact): the parameters of a
' SqlCeCommand, in order, found by index or by name.
Public Class SqlCeParameterCollection
    Inherits DbParameterCollection

    Private ReadOnly _items As New List(Of SqlCeParameter)

    Public Overloads Function Add(ByVal value As SqlCeParameter) As SqlCeParameter
        If value Is Nothing Then Throw New ArgumentNullException("value")
        _items.Add(value)
        Return value
    End Function

    Public Overloads Overrides Function Add(ByVal value As Object) As Integer
        Add(CType(value, SqlCeParameter))
        Return _items.Count - 1
    End Function

    Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As SqlCeParameter
        Return Add(New SqlCeParameter(parameterName, value))
    End Function

    Default Public Shadows Property Item(ByVal index As Integer) As SqlCeParameter
        Get
            Return _items(index)
        End Get
        Set(ByVal value As SqlCeParameter)
            _items(index) = value
        End Set
    End Property

    Default Public Shadows Property Item(ByVal parameterName As String) As SqlCeParameter
        Get
            Return CType(GetParameter(parameterName), SqlCeParameter)
        End Get
        Set(ByVal value As SqlCeParameter)
            SetParameter(parameterName, value)
        End Set
    End Property

    Public Overrides Sub AddRange(ByVal values As Array)
        For Each v As Object In values
            Add(v)
        Next
    End Sub

    Public Overrides Sub Clear()
        _items.Clear()
    End Sub

    Public Overloads Overrides Function Contains(ByVal value As Object) As Boolean
        Return IndexOf(value) >= 0
    End Function

    Public Overloads Overrides Function Contains(ByVal value As String) As Boolean
        Return IndexOf(value) >= 0
    End Function

    Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
        CType(_items, ICollection).CopyTo(array, index)
    End Sub

    Public Overrides ReadOnly Property Count() As Integer
        Get
            Return _items.Count
        End Get
    End Property

    Public Overrides Function GetEnumerator() As IEnumerator
        Return _items.GetEnumerator()
    End Function

    Public Overloads Overrides Function IndexOf(ByVal value As Object) As Integer
        Return _items.IndexOf(TryCast(value, SqlCeParameter))
    End Function

    ' Names match with or without the leading @, ignoring case.
    Public Overloads Overrides Function IndexOf(ByVal parameterName As String) As Integer
        Dim name As String = If(parameterName, "").TrimStart("@"c)
        Return _items.FindIndex(Function(p) String.Equals(p.ParameterName.TrimStart("@"c), name, StringComparison.OrdinalIgnoreCase))
    End Function

    Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
        _items.Insert(index, CType(value, SqlCeParameter))
    End Sub

    Public Overrides Sub Remove(ByVal value As Object)
        _items.Remove(CType(value, SqlCeParameter))
    End Sub

    Public Overloads Overrides Sub RemoveAt(ByVal index As Integer)
        _items.RemoveAt(index)
    End Sub

    Public Overloads Overrides Sub RemoveAt(ByVal parameterName As String)
        _items.RemoveAt(Found(parameterName))
    End Sub

    Protected Overloads Overrides Function GetParameter(ByVal index As Integer) As DbParameter
        Return _items(index)
    End Function

    Protected Overloads Overrides Function GetParameter(ByVal parameterName As String) As DbParameter
        Return _items(Found(parameterName))
    End Function

    Protected Overloads Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
        _items(index) = CType(value, SqlCeParameter)
    End Sub

    Protected Overloads Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As DbParameter)
        _items(Found(parameterName)) = CType(value, SqlCeParameter)
    End Sub

    Public Overrides ReadOnly Property SyncRoot() As Object
        Get
            Return CType(_items, ICollection).SyncRoot
        End Get
    End Property

    Private Function Found(ByVal parameterName As String) As Integer
        Dim i As Integer = IndexOf(parameterName)
        If i < 0 Then Throw New IndexOutOfRangeException("No parameter named " & parameterName & ".")
        Return i
    End Function
End Class
