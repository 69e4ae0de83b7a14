''' <summary>
''' Checks the program's ODBC path to the contacts database in three ways: the TestarLigacao form
''' showing a query's rows in its grid, the same form putting both connection errors into one
''' message when the driver named in the connection string cannot be reached, and an edit to a
''' DataSet from ligarbdODBC being written back by UpdateDataSet and then found by a fresh query.
''' </summary>
Public Class ContactsDatabaseTests
    <Fact>
    Public Sub TestarLigacaoShowsTheRowsOfTheQueryThroughOdbc()
        Dim f As New SMS_Design.TestarLigacao()
        f.conn = NewContactsDatabase()
        f.query = "SELECT nome, telemovel FROM contactos"
        f.Show()
        ' The DataTable is taken after Show and before Close, so it is whatever the form bound
        ' while it was shown.
        Dim dt As DataTable = CType(f.DataGridView1.DataSource, DataTable)
        f.Close()
        Assert.Equal({"Ana", "Rui"}, dt.Rows.Cast(Of DataRow).Select(Function(r) r("nome").ToString()).ToArray())
    End Sub

    <Fact>
    Public Sub TestarLigacaoShowsBothErrorsWhenNeitherWayReachesTheDatabase()
        Dim ui As New UiRun()
        ui.Run(Sub()
                   Dim f As New SMS_Design.TestarLigacao()
                   f.conn = "Driver=NoSuchDriver;Database=x"
                   f.query = "SELECT 1"
                   f.Show()
               End Sub)
        Assert.Single(ui.Shown)
        Assert.StartsWith("Erro...: Erro1: ", ui.Shown(0))
        Assert.Contains("Erro2: ", ui.Shown(0))
    End Sub

    <Fact>
    Public Sub AnEditWrittenBackByUpdateDataSetIsReadAgain()
        Dim conn As String = NewContactsDatabase()
        Dim ligacao As New ClassSmsSend.IteSmsClass()
        Dim ds As DataSet = ligacao.ligarbdODBC(conn, "SELECT * FROM contactos")
        Assert.True(ligacao._temValores)
        ' The second row is edited, and the check below reads it back by id = 2.
        ds.Tables(0).Rows(1)("telemovel") = "961111111"
        ligacao.UpdateDataSet(ds)

        ' A new IteSmsClass instance is used, so the value comes from the database and not from
        ' the first instance's DataSet.
        Dim lido As DataSet = New ClassSmsSend.IteSmsClass().ligarbdODBC(conn, "SELECT telemovel FROM contactos WHERE id = 2")
        Assert.Equal("961111111", lido.Tables(0).Rows(0)(0).ToString())
    End Sub
End Class
