''' <summary>
''' Pairs a column name with an alias, both stored exactly as passed to the constructor.
''' </summary>
Public Class ClassColumnName
    Public columnName As String
    Public columnAlias As String
    Public Sub New(_columnName As String, _columnAlias As String)
        columnName = _columnName
        columnAlias = _columnAlias

    End Sub
End Class
