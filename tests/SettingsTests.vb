Imports System.IO
Imports Microsoft.Win32

Public Class SettingsTests
    Private Shared ReadOnly Images As String = Path.Combine(Work, "C:\Program Files\PC Shades\Images\")

    ''' <summary>
    ''' Starts the main window and lets its trial ask, at 5 seconds, and go on unregistered, so that
    ''' the question does not come up in the middle of a job that takes longer.
    ''' </summary>
    Private Shared Sub StartPastTheTrialQuestion()
        StartMain()
        OnUi(Sub() Form1.txtTime.Text = "4")
        Waiting(1500, "Yes", "OK")
    End Sub

    ''' <summary>Opens the Settings window through the right-click menu's (hidden) Settings item.</summary>
    Private Shared Function OpenSettings() As PCShades.controller
        Answering(Sub() GetType(PCShades.Form1).GetMethod("ShowControlToolStripMenuItem_Click", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Form1, {Nothing, EventArgs.Empty}))
        Dim settings = OpenForm(Of PCShades.controller)()
        Waiting(2300)
        Return settings
    End Function

    Private Shared Function Saved(key As String, name As String) As Object
        Using found = Registry.CurrentUser.OpenSubKey(key)
            Return If(found Is Nothing, Nothing, found.GetValue(name))
        End Using
    End Function

    ''' <summary>A picture of its own size, so that which one is shown can be told.</summary>
    Private Shared Function Picture(folder As String, name As String, side As Integer) As String
        Directory.CreateDirectory(folder)
        Dim file As String = Path.Combine(folder, name)
        Using bitmap As New Bitmap(side, side)
            bitmap.Save(file, Imaging.ImageFormat.Png)
        End Using
        Return file
    End Function

    ''' <summary>Closes the program's windows, which hold the pictures they show, and empties Images.</summary>
    Private Shared Sub EmptyImages()
        StartMain()
        For Each file In Directory.GetFiles(Images)
            IO.File.Delete(file)
        Next
    End Sub

    ''' <summary>Types a file's path into the file dialog and opens it.</summary>
    Private Shared Function Choosing(file As String) As Action(Of Form)
        Return Sub(dialog)
                   OnUi(Sub() Descendants(dialog).OfType(Of ComboBox)().First(Function(c) c.Name = "fileNameComboBox" OrElse c.DropDownStyle = ComboBoxStyle.DropDown).Text = file)
                   OnUi(Sub() Descendants(dialog).OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "Open").PerformClick())
               End Sub
    End Function

    <Fact>
    Public Sub SaveCurrentColorSavesTheMainWindowsColourAndItComesBackAtStart()
        StartPastTheTrialQuestion()
        OnUi(Sub() Form1.BackColor = Color.FromArgb(255, 10, 20, 30))
        Dim settings = OpenSettings()

        Assert.Equal({"Current color saved sucessfully!"}, Answering(Sub() settings.CheckBox1.Checked = True, "OK"))
        Assert.Equal("20", Saved("SOFTWARE\\PC Shades\\Desktop", "Color G"))
        Assert.Equal(FormWindowState.Minimized, OnUi(Function() Form1.WindowState))

        StartPastTheTrialQuestion()
        Assert.Equal(Color.FromArgb(255, 10, 20, 30).ToArgb(), OnUi(Function() Form1.BackColor.ToArgb()))
    End Sub

    <Fact>
    Public Sub StartWithWindowsWritesTheRunValueAndUntickedDeletesIt()
        StartPastTheTrialQuestion()
        Dim settings = OpenSettings()

        Answering(Sub() settings.CheckBox2.Checked = True)
        Assert.Equal("""C:\Program Files\PC Shades\PC Shades.exe"" /maximized /regrun", Saved("SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Run", "PC Shades"))

        Answering(Sub() settings.CheckBox2.Checked = False)
        Assert.Null(Saved("SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Run", "PC Shades"))

        ' Unticking when the value is already gone (taken off elsewhere) still gives the box back.
        Answering(Sub() settings.CheckBox2.Checked = True)
        Using run = Registry.CurrentUser.OpenSubKey("SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Run", True)
            run.DeleteValue("PC Shades")
        End Using
        Answering(Sub() settings.CheckBox2.Checked = False)
        Assert.True(OnUi(Function() settings.CheckBox2.Enabled))
    End Sub

    <Fact>
    Public Sub SaveCurrentBrightnessSavesTheOpacityAndUntickedPutsBackTheDefault()
        StartPastTheTrialQuestion()
        Dim settings = OpenSettings()

        Assert.Equal({"Brightness setting saved sucessfully!"}, Answering(Sub() settings.britenessCheckBox.Checked = True, "OK"))
        Assert.Equal(OnUi(Function() Form1.Opacity.ToString()), Saved("SOFTWARE\\PC Shades\\Brightness", "Opcty"))

        Assert.Empty(Answering(Sub() settings.britenessCheckBox.Checked = False))
        Assert.Equal("0.6", Saved("SOFTWARE\\PC Shades\\Brightness", "Opcty"))
    End Sub

    <Fact>
    Public Sub ViewImagesShowsThePicturesInTurnAndComesBackAtStart()
        Dim first = Picture(Images, "a.png", 2)
        Picture(Images, "b.png", 3)
        Try
            StartPastTheTrialQuestion()
            Dim settings = OpenSettings()

            Assert.Equal({"Image(s) will be shown."}, Answering(Sub() settings.imgsCheckBox.Checked = True, "OK"))
            Assert.Equal("True", Saved("SOFTWARE\\PC Shades\\Images", "Display"))
            Dim files = Directory.GetFiles(Images)
            Assert.Equal(If(files(0) = first, 2, 3), OnUi(Function() Form1.BackgroundImage.Width))

            ' The delay box keeps digits only; Enter hands the delay to the main window and saves it.
            OnUi(Sub()
                     settings.inntervlTextBox.Text = "1"
                     settings.inntervlTextBox.SelectionStart = 1
                     settings.inntervlTextBox.SelectedText = "s"
                 End Sub)
            Assert.Equal("1", OnUi(Function() settings.inntervlTextBox.Text))
            Assert.Equal({"Delay reset to 1 seconds."}, Answering(Sub() GetType(PCShades.controller).GetMethod("inntervlTextBox_KeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(settings, {settings.inntervlTextBox, New KeyEventArgs(Keys.Enter)}), "OK"))
            Assert.Equal("1", OnUi(Function() Form1.inntervlTextBox.Text))
            Assert.Equal("1", Saved("SOFTWARE\\PC Shades\\Image Speed", "Secs"))

            ' One picture a second, round and round.
            Dim shown As New HashSet(Of Integer)
            For half = 1 To 6
                Waiting(500)
                shown.Add(OnUi(Function() Form1.BackgroundImage.Width))
            Next
            Assert.Equal({2, 3}, shown.OrderBy(Function(w) w))

            StartPastTheTrialQuestion()
            Assert.True(OnUi(Function() Form1.imgsTimer.Enabled))
            Assert.Equal("1", OnUi(Function() Form1.inntervlTextBox.Text))

            settings = OpenSettings()
            Assert.Equal({" Multiple images will be not shown."}, Answering(Sub() settings.imgsCheckBox.Checked = False, "OK"))
            Assert.Equal("False", Saved("SOFTWARE\\PC Shades\\Images", "Display"))
            Assert.False(OnUi(Function() Form1.imgsTimer.Enabled))
            Assert.Null(OnUi(Function() Form1.BackgroundImage))

            ' A file that is not a picture is passed over, alone in the folder or in turn.
            For Each file In Directory.GetFiles(Images)
                IO.File.Delete(file)
            Next
            File.WriteAllText(Path.Combine(Images, "desktop.ini"), "[.ShellClassInfo]")
            Answering(Sub() settings.imgsCheckBox.Checked = True, "OK")
            Waiting(1500)
            Picture(Images, "a.png", 2)
            Answering(Sub() settings.imgsCheckBox.Checked = False, "OK")
            Answering(Sub() settings.imgsCheckBox.Checked = True, "OK")
            Waiting(3000)
            Assert.Empty(Faults)
            Assert.Equal(2, OnUi(Function() Form1.BackgroundImage.Width))
        Finally
            EmptyImages()
        End Try
    End Sub

    <Fact>
    Public Sub UseOneImageShowsTheChosenPictureAndCancelSavesNone()
        Dim favourite = Picture(Path.Combine(Work, "mine"), "favourite.png", 5)
        StartPastTheTrialQuestion()
        Dim settings = OpenSettings()

        Assert.Equal({"Please Select a Picture File"}, Answering(Sub() settings.FavritCheckBox.Checked = True, Choosing(favourite)))
        Assert.Equal(favourite, Saved("SOFTWARE\\PC Shades\\Images\\", "Favorite"))
        Assert.Equal(5, OnUi(Function() Form1.BackgroundImage.Width))

        StartPastTheTrialQuestion()
        Assert.Equal(5, OnUi(Function() Form1.BackgroundImage.Width))

        ' A favourite picture since deleted leaves the main window without one at start.
        File.Delete(favourite)
        StartPastTheTrialQuestion()
        Assert.Empty(Faults)
        Assert.Null(OnUi(Function() Form1.BackgroundImage))

        settings = OpenSettings()
        Assert.Equal({"Please Select a Picture File"}, Answering(Sub() settings.FavritCheckBox.Checked = True, "Cancel"))
        Assert.False(OnUi(Function() settings.FavritCheckBox.Checked))
        Assert.Equal("none", Saved("SOFTWARE\\PC Shades\\Images\\", "Favorite"))
        Assert.Null(OnUi(Function() Form1.BackgroundImage))
    End Sub

    <Fact>
    Public Sub ImportImagesCopiesNewPicturesAndOverwritesNone()
        Dim there = Picture(Images, "same.png", 4)
        Dim chosenSame = Picture(Path.Combine(Work, "mine"), "same.png", 6)
        Dim chosenNew = Picture(Path.Combine(Work, "mine"), "new.png", 7)
        Try
            StartPastTheTrialQuestion()
            Dim settings = OpenSettings()

            Assert.Equal({"Please Select Image Files", "Files imported sucessfully!"}, Answering(Sub() settings.CpyImgesToolStripMenuItem.PerformClick(), Choosing(chosenNew), "OK"))
            Assert.Equal({"Please Select Image Files", "Files imported sucessfully!"}, Answering(Sub() settings.CpyImgesToolStripMenuItem.PerformClick(), Choosing(chosenSame), "OK"))

            Assert.Equal(File.ReadAllBytes(chosenNew), File.ReadAllBytes(Path.Combine(Images, "new.png")))
            Assert.Equal(4, Image.FromFile(there).Width)
        Finally
            EmptyImages()
        End Try
    End Sub

    <Fact>
    Public Sub StartExitClosesTheSettingsWindowOnlyOnYes()
        StartPastTheTrialQuestion()
        Dim settings = OpenSettings()

        Assert.Equal({"Do you want to close settings now?"}, Answering(Sub() settings.ExitToolStripMenuItem.PerformClick(), "No"))
        Assert.NotNull(OpenForm(Of PCShades.controller)())
        Assert.Equal({"Do you want to close settings now?"}, Answering(Sub() settings.ExitToolStripMenuItem.PerformClick(), "Yes"))
        Assert.Null(OpenForm(Of PCShades.controller)())
    End Sub
End Class
