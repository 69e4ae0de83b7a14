''' <summary>
''' Reads and writes the text of the .cfg and .sms files.
''' </summary>
Namespace Global.ClassFile
    Public Class FileClass
        Public Shared Function ReadConfigFile(ByVal path As String) As String
            Return System.IO.File.ReadAllText(path)
        End Function

        Public Shared Sub WriteConfigFile(ByVal path As String, ByVal text As String)
            System.IO.File.WriteAllText(path, text)
        End Sub
    End Class
End Namespace
