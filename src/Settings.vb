''' <summary>
''' This keeps the choices and the image list of the main window in one file under the user's
''' application data folder: the interval, the seven boxes, then one line for each image.
''' </summary>
Public Class Settings

    Private Const runKey As String = "Software\Microsoft\Windows\CurrentVersion\Run"
    Private Const runName As String = "Desktop Slideshow"
    Private file As String = System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData, "settings.txt")

    Public Sub save()
        write(New String() {main.intervalComboBox.Text, main.changeCKB.Checked, main.loopCKB.Checked, main.startupCKB.Checked, main.jpgCheck.Checked, main.bmpCheck.Checked, main.pngCheck.Checked, main.gifCheck.Checked})
    End Sub

    ''' <summary>
    ''' This keeps the saved choices and writes the list. With nothing saved yet, it saves all.
    ''' </summary>
    Public Sub saveList()
        If System.IO.File.Exists(file) Then
            write(System.IO.File.ReadAllLines(file).Take(8))
        Else
            save()
        End If
    End Sub

    Private Sub write(ByVal choices As IEnumerable(Of String))
        System.IO.File.WriteAllLines(file, choices.Concat(main.dirList.Items.Cast(Of String)))
    End Sub

    ''' <summary>
    ''' The interval comes back before the boxes, since their handlers read it.
    ''' </summary>
    Public Sub load()
        If Not System.IO.File.Exists(file) Then Return
        Dim lines As String() = System.IO.File.ReadAllLines(file)
        main.intervalComboBox.Text = lines(0)
        main.changeCKB.Checked = lines(1)
        main.loopCKB.Checked = lines(2)
        main.startupCKB.Checked = lines(3)
        main.jpgCheck.Checked = lines(4)
        main.bmpCheck.Checked = lines(5)
        main.pngCheck.Checked = lines(6)
        main.gifCheck.Checked = lines(7)
        main.dirList.Items.AddRange(lines.Skip(8).ToArray())
    End Sub

    Public Sub makeStartUp()
        Using run As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.CreateSubKey(runKey)
            run.SetValue(runName, System.Reflection.Assembly.GetExecutingAssembly().Location)
        End Using
    End Sub

    ''' <summary>
    ''' This runs at every exit with the box unchecked, so a missing value is no failure.
    ''' </summary>
    Public Sub cancelStartUp()
        Using run As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.CreateSubKey(runKey)
            run.DeleteValue(runName, False)
        End Using
    End Sub
End Class
