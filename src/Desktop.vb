Imports System.Drawing.Imaging

Public Class Desktop

    Private Declare Auto Function SystemParametersInfo Lib "user32" (ByVal uAction As Integer, ByVal uParam As Integer, ByVal lpvParam As String, ByVal fuWinIni As Integer) As Integer
    Private Const SPI_SETDESKWALLPAPER As Integer = 20
    Private Const SPIF_UPDATEINIFILE As Integer = 1
    Private Const SPIF_SENDWININICHANGE As Integer = 2

    ''' <summary>
    ''' This writes the image as a BMP at path and makes that file the desktop wallpaper. The file
    ''' is written through a stream, so the path goes through System.IO as it is given. With no
    ''' image, the wallpaper stays as it is.
    ''' </summary>
    Public Sub changeWallpaper(ByVal image As Image, ByVal path As String)
        If image Is Nothing Then Return
        Using file As New System.IO.FileStream(path, System.IO.FileMode.Create)
            image.Save(file, ImageFormat.Bmp)
        End Using
        SystemParametersInfo(SPI_SETDESKWALLPAPER, 0, path, SPIF_UPDATEINIFILE Or SPIF_SENDWININICHANGE)
    End Sub
End Class
