''' <summary>
''' Drives the main window as a user would, through the Program helpers. Fresh opens a new default
''' main window and deletes the saved settings unless keepSaved is set. Handle calls private
''' handlers by reflection, Images writes bitmaps of distinct sizes into a temp folder, and Listed
''' reads dirList. All tests share the default form instances, the settings file and the temp
''' wallpaper path, so each one begins with Fresh.
''' </summary>
Public Class MainTests

    <Fact>
    Sub StartShowsTheWindowWithItsIconsAndRunsTheTimer()
        Dim form As main = Fresh()
        Assert.Equal("Desktop Slideshow", form.Text)
        Assert.NotNull(form.Icon)
        Assert.NotNull(form.systemTray.Icon)
        Assert.NotNull(form.addFolderBut.BackgroundImage)
        Assert.True(form.Timer.Enabled)
    End Sub

    <Fact>
    Sub ClosingSavesTheChoicesAndTheListForTheNextStart()
        Dim form As main = Fresh()
        form.intervalComboBox.SelectedItem = "01"
        form.changeCKB.Checked = True
        form.loopCKB.Checked = True
        form.jpgCheck.Checked = True
        form.gifCheck.Checked = True
        form.dirList.Items.AddRange({"a.jpg", "b.gif"})
        form.Close()

        ' Reopening with keepSaved makes Load read back the eight choice lines and then the list.
        form = Fresh(keepSaved:=True)
        Assert.Equal("01", form.intervalComboBox.Text)
        Assert.Equal("minute", form.lbUnit.Text)
        ' The boxes are in the order Settings writes them, and startup stays False because it was
        ' never checked.
        Assert.Equal({True, True, False, True, False, False, True}, {form.changeCKB.Checked, form.loopCKB.Checked, form.startupCKB.Checked, form.jpgCheck.Checked, form.bmpCheck.Checked, form.pngCheck.Checked, form.gifCheck.Checked})
        Assert.Equal({"a.jpg", "b.gif"}, Listed())
    End Sub

    <Fact>
    Sub IntervalUnitFollowsThePickAndTypedKeysAreIgnored()
        Dim form As main = Fresh()
        form.intervalComboBox.SelectedItem = "01"
        Assert.Equal("minute", form.lbUnit.Text)
        form.intervalComboBox.SelectedItem = "0.25"
        Assert.Equal("minutes", form.lbUnit.Text)
        Dim key As New KeyPressEventArgs("7"c)
        ' The handler marks a typed key as handled, so an interval can only be picked from the
        ' list.
        Handle("intervalComboBox_KeyPress", form.intervalComboBox, key)
        Assert.True(key.Handled)
    End Sub

    <Fact>
    Sub AddingAFolderTakesItsOwnFilesOfTheCheckedFormats()
        Dim folder As String = Images("a.jpg", "b.bmp", "c.png", "d.gif")
        ' The text file and the subfolder named like an image must both stay out of the list.
        IO.File.WriteAllText(IO.Path.Combine(folder, "e.txt"), "")
        IO.Directory.CreateDirectory(IO.Path.Combine(folder, "sub.jpg"))
        Dim form As main = Fresh()
        form.jpgCheck.Checked = True
        form.gifCheck.Checked = True
        Handle("listImages", folder)
        ' saveList keeps the first eight saved lines when the file exists, or saves the current
        ' choices when it does not, then appends dirList.
        Call New Settings().saveList()

        ' Only jpg and gif are checked, so b.bmp and c.png drop out and full paths come back in
        ' folder order.
        Dim expected As String() = {IO.Path.Combine(folder, "a.jpg"), IO.Path.Combine(folder, "d.gif")}
        Assert.Equal(expected, Listed())
        Fresh(keepSaved:=True)
        Assert.Equal(expected, Listed())
    End Sub

    <Fact>
    Sub RemoveAndClearSaveTheListThatIsLeft()
        Dim form As main = Fresh()
        ' Only the first entry names a real file, and "c.png" is a bare name.
        Dim left As String() = {IO.Path.Combine(Images("a.png"), "a.png"), "c.png"}
        form.dirList.Items.AddRange({left(0), "b.png", "c.png"})
        form.dirList.SelectedIndex = 1
        form.removeDirButton.PerformClick()
        Assert.Equal(left, Listed())
        form = Fresh(keepSaved:=True)
        Assert.Equal(left, Listed())

        ' Showing an image first gives clear both picture boxes to empty.
        Handle("nextLink_LinkClicked", Nothing, Nothing)
        form.clearBut.PerformClick()
        Assert.Empty(Listed())
        ' Clear leaves one space in picName, while Next on an empty list leaves five.
        Assert.Equal(" ", form.picName.Text)
        Assert.Null(form.PictureBox.Image)
        Assert.Null(Small().PictureBox.Image)
        Fresh(keepSaved:=True)
        Assert.Empty(Listed())
    End Sub

    <Fact>
    Sub NextShowsEachImageInBothBoxesAndStartsAgainAfterTheLast()
        Dim form As main = Fresh()
        Handle("nextLink_LinkClicked", Nothing, Nothing)
        Assert.Null(form.PictureBox.ImageLocation)
        Assert.Equal("     ", form.picName.Text)

        form.pngCheck.Checked = True
        Handle("listImages", Images("holiday_beach_sunset.png", "b.png"))
        ' The order 0, 1, 0 checks that Next wraps back to the first image after the last one.
        For Each i In {0, 1, 0}
            Handle("nextLink_LinkClicked", Nothing, Nothing)
            Assert.Equal(Listed()(i), form.PictureBox.ImageLocation)
            Assert.Equal(Listed()(i), Small().PictureBox.ImageLocation)
            Assert.Equal(i, form.dirList.SelectedIndex)
            ' The long name shows as "..." plus its first eight characters, and the short one is
            ' shown whole.
            Assert.Equal(If(Listed()(i).EndsWith("b.png"), "b.png", "...holiday_"), form.picName.Text)
        Next
        Assert.Equal("", form.getShortName("b.png"))
    End Sub

    <Fact>
    Sub ApplyNowMakesEachImageInTurnTheWallpaper()
        Dim form As main = Fresh()
        IO.File.Delete(Wallpaper)
        Handle("applyNowLink_LinkClicked", Nothing, Nothing)
        Assert.False(IO.File.Exists(Wallpaper))
        form.bmpCheck.Checked = True
        Handle("listImages", Images("a.bmp", "b.bmp"))
        For Each i In {0, 1}
            Handle("applyNowLink_LinkClicked", Nothing, Nothing)
            Assert.Equal(i, form.dirList.SelectedIndex)
            ' The written wallpaper is read through a memory stream so the file is not left locked
            ' before the next apply overwrites it.
            Using written As Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(Wallpaper))), source As Image = Image.FromFile(Listed()(i))
                Assert.Equal(Imaging.ImageFormat.Bmp, written.RawFormat)
                ' Images gives each bitmap its own size, 40x30 and then 50x40, so a matching size
                ' shows which image was applied.
                Assert.Equal(source.Size, written.Size)
            End Using
        Next
    End Sub

    <Fact>
    Sub TimedChangeComesEveryIntervalAndLoopsOnlyWithLoop()
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        ' A decimal comma must not change how "0.25" reads.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            TimedChange()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    Private Sub TimedChange()
        Dim form As main = Fresh()
        form.pngCheck.Checked = True
        Handle("listImages", Images("a.png", "b.png"))
        form.intervalComboBox.SelectedItem = "0.25"
        ' Each tick starts with no wallpaper file, so a file after the tick counts as one change.
        Dim changes = Function(ticks As Integer) As Integer
                          Dim count As Integer = 0
                          For tick = 1 To ticks
                              IO.File.Delete(Wallpaper)
                              Handle("Timer_Tick", Nothing, EventArgs.Empty)
                              If IO.File.Exists(Wallpaper) Then count += 1
                          Next
                          Return count
                      End Function
        ' With changeCKB unchecked, ticks never change the wallpaper.
        Assert.Equal(0, changes(20))
        form.changeCKB.Checked = True
        Assert.Equal(1, changes(1))
        ' At "0.25" changes come 15 ticks apart, so here the first change is at tick 1 and the
        ' next is at tick 16.
        Assert.Equal(0, changes(14))
        form.hideButton.PerformClick()
        ' Hiding main does not stop timed changes.
        Assert.Equal(1, changes(1))
        Assert.Equal(1, form.dirList.SelectedIndex)
        ' Without loop the show stops after the last image.
        Assert.Equal(0, changes(30))

        form.loopCKB.Checked = True
        ' Checking loop lets the next tick change straight away and wrap to index 0.
        Assert.Equal(1, changes(1))
        Assert.Equal(0, form.dirList.SelectedIndex)
        ' With loop, 30 ticks give two changes, one every 15 ticks.
        Assert.Equal(2, changes(30))
        Handle("clearBut_Click", Nothing, EventArgs.Empty)
        Assert.Equal(0, changes(15))
    End Sub

    <Fact>
    Sub HideAndTheTrayIconSwitchBetweenMainAndControler()
        Dim form As main = Fresh()
        form.hideButton.PerformClick()
        Assert.False(form.Visible)
        Assert.True(Small().Visible)
        Handle("systemTray_MouseClick", Nothing, Nothing)
        Assert.True(form.Visible)
        Assert.False(Small().Visible)
        Handle("systemTray_MouseDoubleClick", Nothing, Nothing)
        Assert.False(form.Visible)
        Assert.True(Small().Visible)
    End Sub

    <Fact>
    Sub RunAtStartupIsRegisteredExactlyWhileChecked()
        ' GetValue returns Nothing when the Run value is absent.
        Dim registered = Function() Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run").GetValue("Desktop Slideshow")
        Dim form As main = Fresh()
        form.startupCKB.Checked = True
        Assert.Equal(GetType(main).Assembly.Location, registered())
        form.startupCKB.Checked = False
        Assert.Null(registered())
        form.Close()
        ' Closing with the box unchecked must not register the value again.
        Assert.Null(registered())
    End Sub

    <Fact>
    Sub AboutOpensTheAboutWindow()
        Fresh().aboutButton.PerformClick()
        Assert.True(WindowsApplication1.My.MyProject.Forms.About.Visible)
        ' The default About instance is closed so it does not stay open after this test.
        WindowsApplication1.My.MyProject.Forms.About.Close()
    End Sub
End Class
