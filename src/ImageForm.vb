''' <summary>
''' The borderless image window that splash places beside itself.
''' </summary>
Public Class ImageForm
End Class
