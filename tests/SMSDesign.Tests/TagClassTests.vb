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
        ' With no grid at all, and dates in the order that their tags name, the hour of a 24-hour clock last.
        Assert.StartsWith(String.Join(" ", Date.Now.AddYears(-1).ToString("yyyy-MM-dd"), Date.Now.AddMonths(-1).ToString("yyyy-MM-dd"), Date.Now.AddMonths(-1).ToString("dd-MM-yyyy"), Date.Now.AddYears(-1).ToString("dd-MM-yyyy"), Date.Now.ToString("HH:")),
                          SMS_Design.TagClass.ReplaceTag("[ANO-1-MES-DIA] [ANO-MES-1-DIA] [DIA-MES-1-ANO] [DIA-MES-ANO-1] [HORA]"))
    End Sub
End Class
