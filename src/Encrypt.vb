''' <summary>
''' Builds the token that the service receives: each part is turned into UTF-8 and Base64, and the
''' parts are joined with ".". The service splits on "." and decodes each part in the same order.
''' </summary>
Public Module Encrypt
    Public Function getTextEncrypted(ByVal ParamArray parts() As String) As String
        Return String.Join(".", parts.Select(Function(p) Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(If(p, "")))))
    End Function
End Module
