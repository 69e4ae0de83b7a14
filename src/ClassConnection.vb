''' <summary>
''' Bundles a name, connection and query strings with an editable flag, which stays False unless the
''' constructor receives True.
''' </summary>
Public Class ClassConnection
    Public Nome As String
    Public Connection As String
    Public Query As String
    Public isEditable As Boolean
    Public Sub New(ByVal m_Nome As String, ByVal m_Connection As String, ByVal m_Query As String, Optional ByVal m_isEditable As Boolean = False)
        Nome = m_Nome
        Connection = m_Connection
        Query = m_Query
        isEditable = m_isEditable
    End Sub
End Class
