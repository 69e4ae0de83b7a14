Imports System.Data.Odbc

''' <summary>
''' What the tests share: a contacts database of their own, a SQLite file reached through ODBC.
''' </summary>
Public Module TestSupport
    Public Function NewContactsDatabase() As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "smsdesign-" & Guid.NewGuid().ToString("N") & ".db")
        Dim conn As String = "Driver=SQLite3;Database=" & path
        Using c As New OdbcConnection(conn)
            c.Open()
            For Each sql As String In {"CREATE TABLE contactos (id INTEGER PRIMARY KEY, nome TEXT, telemovel TEXT)",
                                       "INSERT INTO contactos VALUES (1, 'Ana', '912345678')",
                                       "INSERT INTO contactos VALUES (2, 'Rui', '12345')"}
                Using cmd As New OdbcCommand(sql, c)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
        Return conn
    End Function
End Module
