' Drives a wallpaper slideshow: a list box holds image paths, and a timer counts ticks until the
' chosen number of minutes has passed, then shows the next image and hands it to
' Desktop.changeWallpaper. previewImage is the only code that advances the shared index, and it
' loads the same path into both this form's picture box and the one on Controler. Whichever of the
' two forms is visible supplies the image that gets applied. Settings persists the list and
' options after each list edit and again on exit.
Imports System.Drawing.Imaging

Public Class main

    ''' <summary>
    ''' Shared by the timer and the apply link, so every wallpaper change writes to the same temp
    ''' file path.
    ''' </summary>
    Private customDesktop As Desktop = New Desktop()
    Dim tempWallpaper As String = My.Computer.FileSystem.SpecialDirectories.Temp + "\Wallpaper.bmp"
    ''' <summary>
    ''' Counts timer ticks since the last change, and it is reset to zero whenever the interval is
    ''' reached.
    ''' </summary>
    Dim seconds As Integer = 0
    Dim imageList As String()
    ''' <summary>
    ''' Position of the next image to show, not the one on screen; it is left unchanged by removals
    ''' and clears, and previewImage wraps it back to 0 once it passes the end.
    ''' </summary>
    Dim index As Integer = 0

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim ret As System.Windows.Forms.CreateParams = MyBase.CreateParams
            ' Assigning the style replaces the base class style bits instead of adding to them.
            ret.ClassStyle = 520
            Return ret
        End Get
    End Property

    Private Sub main_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        saveChangesOnExit()
    End Sub

    Private Sub saveChangesOnExit()
        Dim saveSettings As Settings = New Settings
        saveSettings.save()
        If startupCKB.Checked Then
            saveSettings.makeStartUp()
        Else
            saveSettings.cancelStartUp()
        End If
        ' The tray icon goes before the program ends. Mono otherwise takes down a visible one
        ' while it exits, and that fails or hangs.
        systemTray.Visible = False
    End Sub

    Private Sub main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim loadSettings As Settings = New Settings
        loadSettings.load()
        ' Settings are loaded before the timer starts, so the first tick already sees whatever
        ' load() applied.
        Timer.Start()
    End Sub

    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        seconds = seconds + 1
        ' The combo text is in minutes and is turned into ticks; "05" gives 300, so a change fires
        ' on the 300th tick after the last reset.
        Dim interval As Integer = Convert.ToDecimal(intervalComboBox.Text, Globalization.CultureInfo.InvariantCulture) * 60
        If seconds >= interval Then
            seconds = 0
            If changeCKB.Checked Then
                ' With looping, previewImage wraps the index, so the list repeats without end.
                If loopCKB.Checked Then
                    previewImage()
                    Console.WriteLine(tempWallpaper)
                    If Me.Visible Then
                        customDesktop.changeWallpaper(PictureBox.Image, tempWallpaper)
                    Else
                        Console.WriteLine("Using the small pic box")
                        customDesktop.changeWallpaper(Controler.PictureBox.Image, tempWallpaper)
                    End If
                Else
                    ' Without looping, changes stop once the last image has been shown and index
                    ' equals the count; an empty list (0 = 0) never changes.
                    If index <> dirList.Items.Count Then
                        previewImage()
                        If Me.Visible Then
                            customDesktop.changeWallpaper(PictureBox.Image, tempWallpaper)
                        Else
                            Console.WriteLine("Using the small pic box")
                            customDesktop.changeWallpaper(Controler.PictureBox.Image, tempWallpaper)
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub previewImage()

        ' Wrapping happens here, before the read, so a list that shrank since the last call is
        ' still read from its start.
        If index >= dirList.Items.Count Then index = 0

        Try
            PictureBox.ImageLocation = dirList.Items(index).ToString
            Controler.PictureBox.ImageLocation = dirList.Items(index).ToString
            Console.WriteLine("Pic is: " + dirList.Items(index).ToString)
            picName.Text = getShortName(dirList.Items(index).ToString)
            dirList.SetSelected(index, True)
            ' The index only advances if every step above succeeds, so after a failure the same
            ' item is tried again next time.
            index = index + 1
        Catch ex As Exception
            Console.WriteLine("Out of bound exception")

        End Try

    End Sub

    Private Sub intervalComboBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles intervalComboBox.KeyPress
        ' Typed keys are discarded, so the interval text can only change by picking an item from
        ' the list.
        e.Handled = True
    End Sub

    Private Sub listImages(ByVal dirPath As String)

        Dim image As String

        ' Files are appended by type in a fixed order (jpg, bmp, png, gif), only from the top
        ' folder, and with no duplicate check, so adding a folder twice lists its images twice.
        If jpgCheck.Checked Then
            Dim images = System.IO.Directory.GetFiles(dirPath, "*.jpg")
            For Each image In images
                dirList.Items.Add(image)
            Next
        End If
        If bmpCheck.Checked Then
            Dim images = System.IO.Directory.GetFiles(dirPath, "*.bmp")
            For Each image In images
                dirList.Items.Add(image)
            Next
        End If
        If pngCheck.Checked Then
            Dim images = System.IO.Directory.GetFiles(dirPath, "*.png")
            For Each image In images
                dirList.Items.Add(image)
            Next
        End If
        If gifCheck.Checked Then
            Dim images = System.IO.Directory.GetFiles(dirPath, "*.gif")
            For Each image In images
                dirList.Items.Add(image)
            Next
        End If
    End Sub

    Private Sub removeDirButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles removeDirButton.Click
        ' The list is saved again after every edit, so it survives a crash before exit.
        dirList.Items.Remove(dirList.SelectedItem)
        Dim saveSettings As Settings = New Settings
        saveSettings.saveList()
    End Sub
    Private Sub saveSettingsBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    
    End Sub

    Private Sub hideButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hideButton.Click
        Me.Hide()
        Controler.Show()
    End Sub

    Private Sub moreButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles moreButton.Click
        System.Diagnostics.Process.Start("http://www.freeware-vendor.example/freeware.html")
    End Sub

    Private Sub clearBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clearBut.Click
        dirList.Items.Clear()
        picName.Text = " "
        PictureBox.Image = Nothing
        Controler.PictureBox.Image = Nothing
        Dim saveSettings As Settings = New Settings
        saveSettings.saveList()
    End Sub

    Private Sub checkUpdateBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkUpdateBut.Click
        System.Diagnostics.Process.Start("http://www.freeware-vendor.example/desktop-slideshow.html")
    End Sub

    Private Sub systemTray_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles systemTray.MouseClick
        hideAndShowWindow()
    End Sub

    Private Sub systemTray_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles systemTray.MouseDoubleClick
        hideAndShowWindow()
    End Sub

    Private Sub hideAndShowWindow()
        If Me.Visible Then
            Me.Hide()
            Controler.Show()
        Else
            Controler.Hide()
            Me.Show()
            ' These settings restore a window that was minimized before main_Resize hid it.
            Me.ShowInTaskbar = True
            Me.WindowState = FormWindowState.Normal
            Me.StartPosition = FormStartPosition.CenterScreen
        End If
    End Sub
    Private Sub main_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Me.WindowState = FormWindowState.Minimized Then
            Me.Hide()
            Controler.Show()
            ' The balloon is given a 500 ms timeout because the main window has just disappeared.
            systemTray.ShowBalloonTip(500, "Desktop Slideshow is still running", " ", ToolTipIcon.Info)
        End If
    End Sub

    Private Sub addFolderBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addFolderBut.Click
        Dim browser As New FolderBrowserDialog
        ' The list is saved only when the dialog is confirmed, so cancelling leaves it untouched.
        If browser.ShowDialog() = Windows.Forms.DialogResult.OK Then
            listImages(browser.SelectedPath)
            Dim saveSettings As Settings = New Settings
            saveSettings.saveList()
        End If
    End Sub

    Private Sub addFileButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addFileButton.Click

        Dim ofd As New OpenFileDialog
        With ofd
            .Title = "Browse for Image"
            .Filter = "JPEG|*.jpg|BMP|*.bmp|PNG|*.png|GIF|*.GIF|All Formats|*.*"
        End With
        If ofd.ShowDialog() = DialogResult.OK Then
            dirList.Items.Add(ofd.FileName)
            Dim saveSettings As Settings = New Settings
            saveSettings.saveList()
        End If
    End Sub

    Private Sub intervalComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles intervalComboBox.SelectedIndexChanged
        ' Exact text match: only "01" counts as singular, while "1" would show "minutes".
        If StrComp(intervalComboBox.Text, "01") = 0 Then
            lbUnit.Text = "minute"
        Else : lbUnit.Text = "minutes"
        End If
    End Sub

    Private Sub aboutButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aboutButton.Click
        About.Show()
    End Sub

    Private Sub quitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles quitButton.Click
        Dim result As DialogResult = MessageBox.Show("Are you sure you want to exit?", "Quit", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        If result = Windows.Forms.DialogResult.Yes Then
            ' End stops the program without raising FormClosing, so changes must be saved
            ' explicitly before it.
            saveChangesOnExit()
            End
        End If
    End Sub

    Private Sub donateBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_donations&business=YOUR_PAYPAL_MERCHANT_ID&lc=US&item_name=gHack&currency_code=USD&bn=PP%2dDonationsBF%3abtn_donate_LG%2egif%3aNonHosted")
    End Sub

    Private Sub changeCKB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles changeCKB.CheckedChanged
        If changeCKB.Checked Then
            ' Setting the counter to one tick short of the interval makes the next tick fire a
            ' change at once; with "05" it becomes 299, and the next tick reaches 300.
            seconds = Convert.ToDecimal(intervalComboBox.Text, Globalization.CultureInfo.InvariantCulture) * 60 - 1
        End If
    End Sub

    Private Sub loopCKB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles loopCKB.CheckedChanged
        ' This also depends on changeCKB, so toggling looping while changes are off sets nothing.
        If changeCKB.Checked Then
            seconds = Convert.ToDecimal(intervalComboBox.Text, Globalization.CultureInfo.InvariantCulture) * 60 - 1
        End If
    End Sub

    Private Sub startupCKB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles startupCKB.CheckedChanged
        Dim startUp As Settings = New Settings
        If startupCKB.Checked Then
            ' The startup entry is applied at once here and again by saveChangesOnExit based on
            ' the checkbox state.
            startUp.makeStartUp()
        Else
            startUp.cancelStartUp()
        End If
    End Sub

    ''' <summary>
    ''' This returns the text after the last path separator, a backslash on Windows. It returns ""
    ''' when there is none,
    ''' because Substring(-1) throws. Names over 15 characters become "..." plus their first 8, so
    ''' "holiday_beach_sunset.jpg" becomes "...holiday_".
    ''' </summary>
    Public Function getShortName(ByVal fullName As String) As String
        Try
            Dim shortName As String = ""
            ' The loop walks backward from the last character and prepends each one until it meets
            ' the separator; "C:\pics\a.jpg" yields "a.jpg", and a path ending in a separator
            ' yields "".
            Dim i As Integer = fullName.Length - 1
            While fullName.Substring(i, 1) <> System.IO.Path.DirectorySeparatorChar
                shortName = fullName.Substring(i, 1) + shortName
                i = i - 1
            End While

            If shortName.Length > 15 Then
                Dim append As String = ""
                ' Exactly the first 8 characters are kept; this is safe because the name is known
                ' to be longer than 15.
                For j = 0 To 7
                    append = append + shortName.Substring(j, 1)
                Next
                Return "..." + append
            End If
            Return shortName

        Catch
            Return ""
        End Try
    End Function

    Private Sub applyNowLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles applyNowLink.LinkClicked
        ' The list is advanced first, so the image applied is the next one and not the one already
        ' on screen.
        previewImage()
        Console.WriteLine(tempWallpaper)
        ' This always takes the main form's picture box, unlike the timer, which picks by
        ' visibility.
        customDesktop.changeWallpaper(PictureBox.Image, tempWallpaper)
    End Sub

    Private Sub nextLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles nextLink.LinkClicked
        previewImage()
    End Sub

    Private Sub btIphoneApp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btIphoneApp.Click
        System.Diagnostics.Process.Start("http://www.freeware-vendor.example")
    End Sub
End Class
