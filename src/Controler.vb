''' <summary>
''' The small window that stands in for main while main is hidden. It shows the current image.
''' </summary>
Public Class Controler

End Class
