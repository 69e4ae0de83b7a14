''' <summary>
''' Confirmation dialog listing phone, message and SMS count per row before sending.
''' </summary>
Public Class VerificaSMS

End Class
