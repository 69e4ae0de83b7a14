Public Class TagClassTests
    ''' <summary>
    ''' The grid is filled as the main window fills it: the profile's rows bound through a BindingSource,
    ''' then the "All" tick column put first.
    ''' </summary>
    <Fact>
    Public Sub ReplaceTagFillsColumnTagsFromTheRowEmptiesThemWithoutRowDataAndFillsDateTags()
        Dim ds As DataSet = New ClassSmsSend.IteSmsClass().ligarbdODBC(NewContactsDatabase(), "SELECT * FROM contactos")
        Using f As New Form()
            Dim grid As New Telerik.WinControls.UI.RadGridView()
            f.Controls.Add(grid)
            f.Show()
            grid.DataSource = New BindingSource(ds, ds.Tables(0).TableName)
            grid.Columns.Insert(0, New SMS_Design.CustomCheckBoxColumn() With {.Name = "Select", .HeaderText = "All"})

            Dim texto As String = "Ola [nome] ([TELEMOVEL]), [DATA] [ano]"
            Dim datas As String = Date.Now.ToString("dd-MM-yyyy") & " " & Date.Now.ToString("yyyy")
            Assert.Equal("Ola Rui (12345), " & datas, SMS_Design.TagClass.ReplaceTag(texto, True, 1, grid, True))
            Assert.Equal("Ola  (), " & datas, SMS_Design.TagClass.ReplaceTag(texto, True, 1, grid, False))
        End Using
    End Sub
End Class
