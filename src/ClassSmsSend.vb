Imports System.Data.Common

Namespace Global.ClassSmsSend
    ''' <summary>
    ''' Loads a profile's query into a DataSet and writes the grid's edits back through the adapter
    ''' of the last load.
    ''' </summary>
    Public Class IteSmsClass
        Public _temValores As Boolean
        Private adapter As DbDataAdapter

        Public Function ligarbd(ByVal connection As String, ByVal query As String) As DataSet
            Dim da As New OleDb.OleDbDataAdapter(query, connection)
            Dim cb As New OleDb.OleDbCommandBuilder(da)
            Return Carregar(da)
        End Function

        Public Function ligarbdODBC(ByVal connection As String, ByVal query As String) As DataSet
            Dim da As New Odbc.OdbcDataAdapter(query, connection)
            Dim cb As New Odbc.OdbcCommandBuilder(da)
            Return Carregar(da)
        End Function

        Private Function Carregar(ByVal da As DbDataAdapter) As DataSet
            Dim ds As New DataSet()
            _temValores = False
            da.Fill(ds)
            _temValores = ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0
            adapter = da
            Return ds
        End Function

        Public Sub UpdateDataSet(ByVal ds As DataSet)
            adapter.Update(ds)
        End Sub
    End Class

    ''' <summary>
    ''' One message to send: the number, its text with the tags filled, and its type.
    ''' </summary>
    Public Class ClassSmsSend
        Public Numero As String
        Public Mensagem As String
        Public TipoMensagem As Integer

        Public Sub New(ByVal numero As String, ByVal mensagem As String, ByVal tipo As Integer)
            Me.Numero = numero
            Me.Mensagem = mensagem
            TipoMensagem = tipo
        End Sub
    End Class
End Namespace
