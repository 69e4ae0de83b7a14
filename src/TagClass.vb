''' <summary>
''' Expands bracketed tags in a text into values from a grid row, a fixed literal and the current
''' clock, all through one shared function. Column tags come first: with UseDataSet each header tag
''' becomes the chosen row's cell text, and with only a grid each one is removed. After that come
''' [IFFIRE] when BaseDados is True, [APP_PATH], and date and time tags offset by days, months or
''' years from DateTime.Now. Replace matches ordinally and case-sensitively, so each tag is tried in
''' its upper and lower spelling, and mixed-case tags stay as written. Cell values go in first, so
''' tags inside cell text are expanded by the later passes.
''' </summary>
Public Class TagClass


    ''' <summary>
    ''' With UseDataSet True, grid must be given and indexTable must be a valid row of grid. Without a
    ''' grid only the fixed tags are replaced. The result is the text with every known tag replaced.
    ''' </summary>
    Public Shared Function ReplaceTag(ByVal TextToReplace As String, Optional ByVal BaseDados As Boolean = False, Optional ByVal indexTable As Integer = 0, Optional ByVal grid As Telerik.WinControls.UI.RadGridView = Nothing, Optional ByVal UseDataSet As Boolean = False) As String



        ' UseDataSet is checked first. The ElseIf runs only when it is False and a grid was
        ' passed, and with no grid both branches are skipped.
        If UseDataSet Then

            ''Colunas
            Dim colunas(grid.ColumnCount - 1) As String
            ' The loop starts at 1, so colunas(0) stays Nothing and the first column's header
            ' never becomes a tag. With 4 columns, only headers 1 to 3 are read.
            For x = 1 To grid.ColumnCount - 1
                colunas(x) = grid.Columns(x).HeaderText
            Next


            ' colunas.Length - 1 equals ColumnCount - 1, so this loop walks the same indexes, from
            ' 1 onward, as the fill loop.
            For x = 1 To colunas.Length - 1
                ' The cell in row indexTable is looked up by the header string. Convert.ToString
                ' turns a Nothing or DBNull value into an empty string.
                Dim repcoluna As String = Convert.ToString(grid.Rows(indexTable).Cells(colunas(x)).Value)
                ' Cell text is inserted before any date tag is handled, so a value holding, say,
                ' [ANO] is expanded by the passes below.
                TextToReplace = TextToReplace.Replace("[" & colunas(x) & "]", repcoluna)

                ' Only three spellings match. For header Nome, [Nome], [NOME] and [nome] are
                ' replaced but [nOME] is not, and ToUpper and ToLower follow the current culture.
                TextToReplace = TextToReplace.Replace("[" & colunas(x).ToUpper & "]", repcoluna)
                TextToReplace = TextToReplace.Replace("[" & colunas(x).ToLower & "]", repcoluna)

            Next

        ElseIf grid IsNot Nothing Then


            ''Colunas
            Dim colunas(grid.ColumnCount - 1) As String
            ' Same fill as above, again leaving index 0 empty.
            For x = 1 To grid.ColumnCount - 1
                colunas(x) = grid.Columns(x).HeaderText
            Next

            For x = 1 To colunas.Length - 1
                ' Without UseDataSet the grid only supplies tag names, and every such tag is
                ' removed from the text rather than filled.
                Dim repcoluna As String = ""
                TextToReplace = TextToReplace.Replace("[" & colunas(x) & "]", repcoluna)

                TextToReplace = TextToReplace.Replace("[" & colunas(x).ToUpper & "]", repcoluna)
                TextToReplace = TextToReplace.Replace("[" & colunas(x).ToLower & "]", repcoluna)

            Next


        End If

        ' [IFFIRE] becomes a fixed literal only when BaseDados is True. Otherwise it is left in
        ' the text.
        If BaseDados Then
            TextToReplace = TextToReplace.Replace("[IFFIRE]", "ite15000")
        End If


        ' The path is the base directory of the running AppDomain, not the current working
        ' directory.
        TextToReplace = TextToReplace.Replace("[APP_PATH]", System.AppDomain.CurrentDomain.BaseDirectory)

        ' códigos ano
        TextToReplace = TextToReplace.Replace("[ANO]", DateTime.Now.ToString("yyyy"))
        ' The closing bracket is part of each tag, so [ANO-1] never matches inside
        ' [ANO-1-MES-DIA], and the order of these lines does not matter. The output follows the
        ' word order of the tag: this one yields yyyy-MM-dd, while [DIA-MES-ANO-1] yields dd-MM-yyyy.
        TextToReplace = TextToReplace.Replace("[ANO-1]", DateTime.Now.AddYears(-1).ToString("yyyy"))
        TextToReplace = TextToReplace.Replace("[ANO-1-MES-DIA]", DateTime.Now.AddYears(-1).ToString("yyyy-MM-dd"))

        TextToReplace = TextToReplace.Replace("[ANO-2]", DateTime.Now.AddYears(-2).ToString("yyyy"))
        ' Month and day are kept two years back, so 2025-03-15 gives 2023-03-15.
        TextToReplace = TextToReplace.Replace("[ANO-2-MES-DIA]", DateTime.Now.AddYears(-2).ToString("yyyy-MM-dd"))

        TextToReplace = TextToReplace.Replace("[ANO-3]", DateTime.Now.AddYears(-3).ToString("yyyy"))
        TextToReplace = TextToReplace.Replace("[ANO-3-MES-DIA]", DateTime.Now.AddYears(-3).ToString("yyyy-MM-dd"))


        ' códigos mes
        TextToReplace = TextToReplace.Replace("[ANO-MES]", DateTime.Now.ToString("yyyy-MM"))
        ' AddMonths clamps to the last valid day. On 31 March 2025, one month back is 28 February
        ' 2025, so [ANO-MES-1] gives 2025-02.
        TextToReplace = TextToReplace.Replace("[ANO-MES-1]", DateTime.Now.AddMonths(-1).ToString("yyyy-MM"))
        ' The clamped day is kept here, so 31 March 2025 gives 2025-02-28.
        TextToReplace = TextToReplace.Replace("[ANO-MES-1-DIA]", DateTime.Now.AddMonths(-1).ToString("yyyy-MM-dd"))

        TextToReplace = TextToReplace.Replace("[ANO-MES-2]", DateTime.Now.AddMonths(-2).ToString("yyyy-MM"))
        TextToReplace = TextToReplace.Replace("[ANO-MES-2-DIA]", DateTime.Now.AddMonths(-2).ToString("yyyy-MM-dd"))

        ' Month offsets cross year ends. On 15 February 2025, three months back is 15 November
        ' 2024, so [ANO-MES-3] gives 2024-11.
        TextToReplace = TextToReplace.Replace("[ANO-MES-3]", DateTime.Now.AddMonths(-3).ToString("yyyy-MM"))
        TextToReplace = TextToReplace.Replace("[ANO-MES-3-DIA]", DateTime.Now.AddMonths(-3).ToString("yyyy-MM-dd"))


        ' códigos dia
        TextToReplace = TextToReplace.Replace("[ANO-MES-DIA]", DateTime.Now.ToString("yyyy-MM-dd"))
        ' Day offsets cross month ends. On 1 March 2024, [ANO-MES-DIA-1] gives 2024-02-29.
        TextToReplace = TextToReplace.Replace("[ANO-MES-DIA-1]", DateTime.Now.AddDays(-1).ToString("yyyy-MM-dd"))
        TextToReplace = TextToReplace.Replace("[ANO-MES-DIA-2]", DateTime.Now.AddDays(-2).ToString("yyyy-MM-dd"))
        TextToReplace = TextToReplace.Replace("[ANO-MES-DIA-3]", DateTime.Now.AddDays(-3).ToString("yyyy-MM-dd"))


        ' The dashes are literal characters, so this dd-MM-yyyy layout does not change with
        ' culture.
        TextToReplace = TextToReplace.Replace("[DATA]", DateTime.Now.ToString("dd-MM-yyyy"))
        ' The parameterless ToString uses the current culture's default date and time pattern, so
        ' this output varies between machines.
        TextToReplace = TextToReplace.Replace("[DATAHORA]", DateTime.Now.ToString())
        TextToReplace = TextToReplace.Replace("[DIA]", DateTime.Now.ToString("dd"))

        ' Only the day number is kept, so on 1 March 2024 [DIA-1] gives 29.
        TextToReplace = TextToReplace.Replace("[DIA-1]", DateTime.Now.AddDays(-1).ToString("dd"))
        TextToReplace = TextToReplace.Replace("[DIA-1-MES-ANO]", DateTime.Now.AddDays(-1).ToString("dd-MM-yyyy"))

        TextToReplace = TextToReplace.Replace("[DIA-2]", DateTime.Now.AddDays(-2).ToString("dd"))
        TextToReplace = TextToReplace.Replace("[DIA-2-MES-ANO]", DateTime.Now.AddDays(-2).ToString("dd-MM-yyyy"))

        TextToReplace = TextToReplace.Replace("[DIA-3]", DateTime.Now.AddDays(-3).ToString("dd"))
        TextToReplace = TextToReplace.Replace("[DIA-3-MES-ANO]", DateTime.Now.AddDays(-3).ToString("dd-MM-yyyy"))

        ' On 31 May 2025, one month back clamps to 30 April, giving 30-04-2025.
        TextToReplace = TextToReplace.Replace("[DIA-MES-1-ANO]", DateTime.Now.AddMonths(-1).ToString("dd-MM-yyyy"))
        TextToReplace = TextToReplace.Replace("[DIA-MES-2-ANO]", DateTime.Now.AddMonths(-2).ToString("dd-MM-yyyy"))
        TextToReplace = TextToReplace.Replace("[DIA-MES-3-ANO]", DateTime.Now.AddMonths(-3).ToString("dd-MM-yyyy"))

        ' AddYears moves 29 February to 28 February in a non-leap year, so on 29 February 2024
        ' [DIA-MES-ANO-1] gives 28-02-2023.
        TextToReplace = TextToReplace.Replace("[DIA-MES-ANO-1]", DateTime.Now.AddYears(-1).ToString("dd-MM-yyyy"))
        TextToReplace = TextToReplace.Replace("[DIA-MES-ANO-2]", DateTime.Now.AddYears(-2).ToString("dd-MM-yyyy"))
        TextToReplace = TextToReplace.Replace("[DIA-MES-ANO-3]", DateTime.Now.AddYears(-3).ToString("dd-MM-yyyy"))


        ' HH is the 24-hour clock, so 15:04:05 stays 15:04:05.
        TextToReplace = TextToReplace.Replace("[HORA]", DateTime.Now.ToString("HH:mm:ss"))
        ' Capital MM is the two-digit month, while lowercase mm would be minutes.
        TextToReplace = TextToReplace.Replace("[MES]", DateTime.Now.ToString("MM"))


        'códigos valores meses

        TextToReplace = TextToReplace.Replace("[MES-1]", DateTime.Now.AddMonths(-1).ToString("MM"))
        ' AddMonths also rolls the year back, so on 15 January 2025 [MES-1-ANO] gives 12-2024.
        TextToReplace = TextToReplace.Replace("[MES-1-ANO]", DateTime.Now.AddMonths(-1).ToString("MM-yyyy"))
        TextToReplace = TextToReplace.Replace("[MES-2]", DateTime.Now.AddMonths(-2).ToString("MM"))
        TextToReplace = TextToReplace.Replace("[MES-2-ANO]", DateTime.Now.AddMonths(-2).ToString("MM-yyyy"))
        TextToReplace = TextToReplace.Replace("[MES-3]", DateTime.Now.AddMonths(-3).ToString("MM"))
        TextToReplace = TextToReplace.Replace("[MES-3-ANO]", DateTime.Now.AddMonths(-3).ToString("MM-yyyy"))
        TextToReplace = TextToReplace.Replace("[MES-ANO]", DateTime.Now.ToString("MM-yyyy"))

        ''lower
        TextToReplace = TextToReplace.Replace("[ANO]".ToLower, DateTime.Now.ToString("yyyy"))

        ' From here each tag literal is lowercased, so [ANO-1] becomes [ano-1] and tags typed in
        ' lower case are replaced. A mixed spelling such as [Ano-1] matches neither pass.
        TextToReplace = TextToReplace.Replace("[ANO-1]".ToLower, DateTime.Now.AddYears(-1).ToString("yyyy"))
        TextToReplace = TextToReplace.Replace("[ANO-1-MES-DIA]".ToLower, DateTime.Now.AddYears(-1).ToString("dd-MM-yyyy"))

        TextToReplace = TextToReplace.Replace("[ANO-2]".ToLower, DateTime.Now.AddYears(-2).ToString("yyyy"))
        TextToReplace = TextToReplace.Replace("[ANO-2-MES-DIA]".ToLower, DateTime.Now.AddYears(-2).ToString("dd-MM-yyyy"))

        TextToReplace = TextToReplace.Replace("[ANO-3]".ToLower, DateTime.Now.AddYears(-3).ToString("yyyy"))
        TextToReplace = TextToReplace.Replace("[ANO-3-MES-DIA]".ToLower, DateTime.Now.AddYears(-3).ToString("dd-MM-yyyy"))


        ' códigos mes
        TextToReplace = TextToReplace.Replace("[ANO-MES]".ToLower, DateTime.Now.ToString("yyyy-MM"))
        TextToReplace = TextToReplace.Replace("[ANO-MES-1]".ToLower, DateTime.Now.AddMonths(-1).ToString("yyyy-MM"))
        TextToReplace = TextToReplace.Replace("[ANO-MES-1-DIA]".ToLower, DateTime.Now.AddMonths(-1).ToString("dd-MM-yyyy"))

        TextToReplace = TextToReplace.Replace("[ANO-MES-2]".ToLower, DateTime.Now.AddMonths(-2).ToString("yyyy-MM"))
        TextToReplace = TextToReplace.Replace("[ANO-MES-2-DIA]".ToLower, DateTime.Now.AddMonths(-2).ToString("dd-MM-yyyy"))

        TextToReplace = TextToReplace.Replace("[ANO-MES-3]".ToLower, DateTime.Now.AddMonths(-3).ToString("yyyy-MM"))
        TextToReplace = TextToReplace.Replace("[ANO-MES-3-DIA]".ToLower, DateTime.Now.AddMonths(-3).ToString("dd-MM-yyyy"))


        'códigos dia
        TextToReplace = TextToReplace.Replace("[ANO-MES-DIA]".ToLower, DateTime.Now.ToString("yyyy-MM-dd"))
        ' On 1 January 2025, [ano-mes-dia-1] gives 2024-12-31.
        TextToReplace = TextToReplace.Replace("[ANO-MES-DIA-1]".ToLower, DateTime.Now.AddDays(-1).ToString("yyyy-MM-dd"))
        TextToReplace = TextToReplace.Replace("[ANO-MES-DIA-2]".ToLower, DateTime.Now.AddDays(-2).ToString("yyyy-MM-dd"))
        TextToReplace = TextToReplace.Replace("[ANO-MES-DIA-3]".ToLower, DateTime.Now.AddDays(-3).ToString("yyyy-MM-dd"))


        ' Only the fully lowercase [data] matches here, so [Data] is left as written.
        TextToReplace = TextToReplace.Replace("[DATA]".ToLower, DateTime.Now.ToString("dd-MM-yyyy"))
        TextToReplace = TextToReplace.Replace("[DATAHORA]".ToLower, DateTime.Now.ToString())

        TextToReplace = TextToReplace.Replace("[DIA]".ToLower, DateTime.Now.ToString("dd"))

        TextToReplace = TextToReplace.Replace("[DIA-1]".ToLower, DateTime.Now.AddDays(-1).ToString("dd"))
        TextToReplace = TextToReplace.Replace("[DIA-1-MES-ANO]".ToLower, DateTime.Now.AddDays(-1).ToString("dd-MM-yyyy"))

        TextToReplace = TextToReplace.Replace("[DIA-2]".ToLower, DateTime.Now.AddDays(-2).ToString("dd"))
        TextToReplace = TextToReplace.Replace("[DIA-2-MES-ANO]".ToLower, DateTime.Now.AddDays(-2).ToString("dd-MM-yyyy"))

        TextToReplace = TextToReplace.Replace("[DIA-3]".ToLower, DateTime.Now.AddDays(-3).ToString("dd"))
        TextToReplace = TextToReplace.Replace("[DIA-3-MES-ANO]".ToLower, DateTime.Now.AddDays(-3).ToString("dd-MM-yyyy"))

        TextToReplace = TextToReplace.Replace("[DIA-MES-1-ANO]".ToLower, DateTime.Now.AddMonths(-1).ToString("yyyy-MM-dd"))
        TextToReplace = TextToReplace.Replace("[DIA-MES-2-ANO]".ToLower, DateTime.Now.AddMonths(-2).ToString("yyyy-MM-dd"))
        TextToReplace = TextToReplace.Replace("[DIA-MES-3-ANO]".ToLower, DateTime.Now.AddMonths(-3).ToString("yyyy-MM-dd"))

        TextToReplace = TextToReplace.Replace("[DIA-MES-ANO-1]".ToLower, DateTime.Now.AddYears(-1).ToString("yyyy-MM-dd"))
        TextToReplace = TextToReplace.Replace("[DIA-MES-ANO-2]".ToLower, DateTime.Now.AddYears(-2).ToString("yyyy-MM-dd"))
        TextToReplace = TextToReplace.Replace("[DIA-MES-ANO-3]".ToLower, DateTime.Now.AddYears(-3).ToString("yyyy-MM-dd"))


        ' hh is the 12-hour clock with no AM/PM marker, so at 15:04:05 [hora] gives 03:04:05.
        TextToReplace = TextToReplace.Replace("[HORA]".ToLower, DateTime.Now.ToString("hh:mm:ss"))
        ' The literal becomes [mes], and MM still gives the numeric month.
        TextToReplace = TextToReplace.Replace("[MES]".ToLower, DateTime.Now.ToString("MM"))


        'códigos valores meses

        TextToReplace = TextToReplace.Replace("[MES-1]".ToLower, DateTime.Now.AddMonths(-1).ToString("MM"))
        ' The literal is [mes-1-ano], and on 15 January 2025 it gives 12-2024.
        TextToReplace = TextToReplace.Replace("[MES-1-ANO]".ToLower, DateTime.Now.AddMonths(-1).ToString("MM-yyyy"))
        TextToReplace = TextToReplace.Replace("[MES-2]".ToLower, DateTime.Now.AddMonths(-2).ToString("MM"))
        TextToReplace = TextToReplace.Replace("[MES-2-ANO]".ToLower, DateTime.Now.AddMonths(-2).ToString("MM-yyyy"))
        TextToReplace = TextToReplace.Replace("[MES-3]".ToLower, DateTime.Now.AddMonths(-3).ToString("MM"))
        TextToReplace = TextToReplace.Replace("[MES-3-ANO]".ToLower, DateTime.Now.AddMonths(-3).ToString("MM-yyyy"))
        TextToReplace = TextToReplace.Replace("[MES-ANO]".ToLower, DateTime.Now.ToString("MM-yyyy"))


        ''upper
        TextToReplace = TextToReplace.Replace("[ANO]", DateTime.Now.ToString("yyyy"))

        TextToReplace = TextToReplace.Replace("[ANO-1]", DateTime.Now.AddYears(-1).ToString("yyyy"))
        TextToReplace = TextToReplace.Replace("[ANO-1-MES-DIA]", DateTime.Now.AddYears(-1).ToString("dd-MM-yyyy"))

        TextToReplace = TextToReplace.Replace("[ANO-2]", DateTime.Now.AddYears(-2).ToString("yyyy"))
        TextToReplace = TextToReplace.Replace("[ANO-2-MES-DIA]", DateTime.Now.AddYears(-2).ToString("dd-MM-yyyy"))

        TextToReplace = TextToReplace.Replace("[ANO-3]", DateTime.Now.AddYears(-3).ToString("yyyy"))
        TextToReplace = TextToReplace.Replace("[ANO-3-MES-DIA]", DateTime.Now.AddYears(-3).ToString("dd-MM-yyyy"))


        ' códigos mes
        TextToReplace = TextToReplace.Replace("[ANO-MES]", DateTime.Now.ToString("yyyy-MM"))
        TextToReplace = TextToReplace.Replace("[ANO-MES-1]", DateTime.Now.AddMonths(-1).ToString("yyyy-MM"))
        TextToReplace = TextToReplace.Replace("[ANO-MES-1-DIA]", DateTime.Now.AddMonths(-1).ToString("dd-MM-yyyy"))

        TextToReplace = TextToReplace.Replace("[ANO-MES-2]", DateTime.Now.AddMonths(-2).ToString("yyyy-MM"))
        TextToReplace = TextToReplace.Replace("[ANO-MES-2-DIA]", DateTime.Now.AddMonths(-2).ToString("dd-MM-yyyy"))

        TextToReplace = TextToReplace.Replace("[ANO-MES-3]", DateTime.Now.AddMonths(-3).ToString("yyyy-MM"))
        TextToReplace = TextToReplace.Replace("[ANO-MES-3-DIA]", DateTime.Now.AddMonths(-3).ToString("dd-MM-yyyy"))

        TextToReplace = TextToReplace.Replace("[ANO-MES-DIA]", DateTime.Now.ToString("yyyy-MM-dd"))
        ' On 1 January 2025, one day back gives 2024-12-31.
        TextToReplace = TextToReplace.Replace("[ANO-MES-DIA-1]", DateTime.Now.AddDays(-1).ToString("yyyy-MM-dd"))
        TextToReplace = TextToReplace.Replace("[ANO-MES-DIA-2]", DateTime.Now.AddDays(-2).ToString("yyyy-MM-dd"))
        TextToReplace = TextToReplace.Replace("[ANO-MES-DIA-3]", DateTime.Now.AddDays(-3).ToString("yyyy-MM-dd"))


        TextToReplace = TextToReplace.Replace("[DATA]", DateTime.Now.ToString("dd-MM-yyyy"))
        TextToReplace = TextToReplace.Replace("[DATAHORA]", DateTime.Now.ToString())

        TextToReplace = TextToReplace.Replace("[DIA]", DateTime.Now.ToString("dd"))

        TextToReplace = TextToReplace.Replace("[DIA-1]", DateTime.Now.AddDays(-1).ToString("dd"))
        TextToReplace = TextToReplace.Replace("[DIA-1-MES-ANO]", DateTime.Now.AddDays(-1).ToString("dd-MM-yyyy"))

        TextToReplace = TextToReplace.Replace("[DIA-2]", DateTime.Now.AddDays(-2).ToString("dd"))
        TextToReplace = TextToReplace.Replace("[DIA-2-MES-ANO]", DateTime.Now.AddDays(-2).ToString("dd-MM-yyyy"))

        TextToReplace = TextToReplace.Replace("[DIA-3]", DateTime.Now.AddDays(-3).ToString("dd"))
        TextToReplace = TextToReplace.Replace("[DIA-3-MES-ANO]", DateTime.Now.AddDays(-3).ToString("dd-MM-yyyy"))

        TextToReplace = TextToReplace.Replace("[DIA-MES-1-ANO]", DateTime.Now.AddMonths(-1).ToString("yyyy-MM-dd"))
        TextToReplace = TextToReplace.Replace("[DIA-MES-2-ANO]", DateTime.Now.AddMonths(-2).ToString("yyyy-MM-dd"))
        TextToReplace = TextToReplace.Replace("[DIA-MES-3-ANO]", DateTime.Now.AddMonths(-3).ToString("yyyy-MM-dd"))

        TextToReplace = TextToReplace.Replace("[DIA-MES-ANO-1]", DateTime.Now.AddYears(-1).ToString("yyyy-MM-dd"))
        TextToReplace = TextToReplace.Replace("[DIA-MES-ANO-2]", DateTime.Now.AddYears(-2).ToString("yyyy-MM-dd"))
        TextToReplace = TextToReplace.Replace("[DIA-MES-ANO-3]", DateTime.Now.AddYears(-3).ToString("yyyy-MM-dd"))


        ' With hh, 00:30:00 is shown as 12:30:00, since the 12-hour clock has no zero hour.
        TextToReplace = TextToReplace.Replace("[HORA]", DateTime.Now.ToString("hh:mm:ss"))
        TextToReplace = TextToReplace.Replace("[MES]", DateTime.Now.ToString("MM"))


        'códigos valores meses
        TextToReplace = TextToReplace.Replace("[MES-1]", DateTime.Now.AddMonths(-1).ToString("MM"))
        TextToReplace = TextToReplace.Replace("[MES-1-ANO]", DateTime.Now.AddMonths(-1).ToString("MM-yyyy"))
        TextToReplace = TextToReplace.Replace("[MES-2]", DateTime.Now.AddMonths(-2).ToString("MM"))
        TextToReplace = TextToReplace.Replace("[MES-2-ANO]", DateTime.Now.AddMonths(-2).ToString("MM-yyyy"))
        ' On 15 February 2025, [MES-3] gives 11, with the year dropped.
        TextToReplace = TextToReplace.Replace("[MES-3]", DateTime.Now.AddMonths(-3).ToString("MM"))
        TextToReplace = TextToReplace.Replace("[MES-3-ANO]", DateTime.Now.AddMonths(-3).ToString("MM-yyyy"))
        TextToReplace = TextToReplace.Replace("[MES-ANO]", DateTime.Now.ToString("MM-yyyy"))


        ' Tags not listed here stay in the text unchanged, including column tags whose header is
        ' not in grid.
        Return TextToReplace

    End Function


End Class
