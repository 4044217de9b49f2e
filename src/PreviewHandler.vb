''' <summary>
''' Holds the picture box in which the main window shows a person's pictures.
''' </summary>
Public Class PreviewHandler
    Public Property PreviewWindow As PictureBox
End Class
