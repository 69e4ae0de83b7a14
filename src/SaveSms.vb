''' <summary>
''' Holds a named SMS message, keeping both constructor arguments in public, writable fields.
''' </summary>
Public Class SaveSms
    Public nomeSms As String
    Public msg As String

    Public Sub New(ByVal nomeSms As String, ByVal msg As String)
        Me.nomeSms = nomeSms
        Me.msg = msg
    End Sub
End Class
