Imports System.Reflection

''' <summary>
''' The program as it joins itself: the default instances of its own My.Forms, its handlers, and
''' the files that it saves.
''' </summary>
Module Program

    Public ReadOnly Wallpaper As String = IO.Path.Combine(IO.Path.GetTempPath(), "Wallpaper.bmp")
    Public ReadOnly SettingsFile As String = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData, "settings.txt")

    Function Window() As main
        Return WindowsApplication1.My.MyProject.Forms.main
    End Function

    Function Small() As Controler
        Return WindowsApplication1.My.MyProject.Forms.Controler
    End Function

    ''' <summary>
    ''' This starts a new main window through its own Load, with or without what was saved before.
    ''' </summary>
    Function Fresh(Optional ByVal keepSaved As Boolean = False) As main
        WindowsApplication1.My.MyProject.Forms.main = Nothing
        If Not keepSaved Then IO.File.Delete(SettingsFile)
        Window().Show()
        Return Window()
    End Function

    Sub Handle(ByVal name As String, ByVal ParamArray args() As Object)
        GetType(main).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Window(), args)
    End Sub

    ''' <summary>
    ''' This makes a new folder with one image of each name, each of its own size.
    ''' </summary>
    Function Images(ByVal ParamArray names() As String) As String
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        For i = 0 To names.Length - 1
            Using picture As New Bitmap(40 + 10 * i, 30 + 10 * i)
                picture.Save(IO.Path.Combine(folder, names(i)))
            End Using
        Next
        Return folder
    End Function

    Function Listed() As String()
        Return Window().dirList.Items.Cast(Of String).ToArray()
    End Function
End Module
