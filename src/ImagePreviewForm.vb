''' <summary>
''' Shows one entry's image. MainForm2's View handler sets the picture and fits the window around
''' the auto-sized picture box.
''' </summary>
Public Class ImagePreviewForm

End Class
