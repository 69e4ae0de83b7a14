' When the form loads with forShow set, it runs query against conn and binds the first table of
' the result to DataGridView1. Before each attempt, every "[IFFIRE]" in conn is replaced with a
' fixed value. ligarbd is tried first. If anything in that attempt throws, ligarbdODBC is tried
' with the same inputs. If both fail, one message box shows both error texts. conn and query must
' be set before the form is shown.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports ClassSmsSend

Public Class TestarLigacao
    Public conn As String
    Public query As String
    ''' <summary>
    ''' Defaults to True, so the grid fills on load; setting it False before showing skips the
    ''' query.
    ''' </summary>
    Public forShow As Boolean = True

    Private Sub TestarLigacao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If forShow = True Then
            Try
                Dim _ligacao As New IteSmsClass
                Dim ds As DataSet = _ligacao.ligarbd(ReplaceOnStr(conn, "[IFFIRE]", "ite115000"), query)
                ' Tables(0) throws when the DataSet has no tables, and that also sends control to
                ' the fallback.
                Dim dt As DataTable = ds.Tables(0)
                DataGridView1.DataSource = dt

            Catch ex As Exception
                'Senão, tenta-se outra forma de descarregar os dados...
                Try
                    Dim _ligacao As New IteSmsClass
                    Dim ds As DataSet = _ligacao.ligarbdODBC(ReplaceOnStr(conn, "[IFFIRE]", "ite115000"), query)
                    Dim dt As DataTable = ds.Tables(0)
                    DataGridView1.DataSource = dt

                Catch ex1 As Exception
                    'Senão dá erro...
                    MsgBox(String.Format("Erro1: {0}{1}{1}Erro2: {2}", ex.Message, Environment.NewLine, ex1.Message), , "Erro...")
                End Try
            End Try
        End If

    End Sub

    ''' <summary>
    ''' String.Replace is case-sensitive and replaces every occurrence; a Nothing strTextToReplace
    ''' throws.
    ''' </summary>
    Private Function ReplaceOnStr(ByVal strTextToReplace As String, ByVal oldTxtRep As String, ByVal newTxtRep As String) As String
        Return strTextToReplace.Replace(oldTxtRep, newTxtRep)
    End Function
End Class
