' A settings window that changes the main form Form1 (opacity, back colour, background image and
' its slideshow timer) and stores each choice as a value under subkeys of
' HKEY_CURRENT_USER\SOFTWARE\PC Shades, along with an entry in the per-user Run key. Most
' check-box handlers call one save routine for the checked state and another for the unchecked
' state. Several of them disable their own control and block the UI thread with Thread.Sleep
' before enabling it again. Form1's controls and the registry are the state shared with the rest
' of the program. controller_Load mirrors Form1's image check box while this form is disabled, and
' the image handler uses that disabled state to skip its work.
Imports Microsoft.Win32
Public Class controller
    ''' <summary>
    ''' Each call scales Form1's opacity by 0.9, so 0.5 becomes 0.45 and then 0.405. The window is
    ''' then minimized and Form1 is brought forward.
    ''' </summary>
    Private Sub quietermnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Form1.Opacity <> 10 Then
            Form1.Opacity = Form1.Opacity * 0.9
        End If
        Me.WindowState = FormWindowState.Minimized
        Form1.BringToFront()
    End Sub

    ''' <summary>
    ''' Each call adds 0.1 to Form1's opacity, so 0.5 becomes 0.6. A message box then shows, and the
    ''' window minimizes.
    ''' </summary>
    Private Sub lighternmu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Form1.Opacity <> 100 Then
            Form1.Opacity = Form1.Opacity + 0.1
        End If
        MsgBox("darker")
        Me.WindowState = FormWindowState.Minimized
        Form1.BringToFront()
    End Sub

    ''' <summary>
    ''' Only the checked state does anything here: it saves Form1's current back colour and
    ''' minimizes Form1. Unchecking the box leaves the saved values as they are.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.CheckState = CheckState.Checked Then
            savcolor()
            Form1.WindowState = FormWindowState.Minimized
        End If
    End Sub
    ''' <summary>
    ''' Each ARGB component is held as a decimal string; opaque black is stored as "255", "0", "0",
    ''' "0". Color.FromArgb rebuilds the same colour from those strings through implicit conversion.
    ''' </summary>
    Public Sub savcolor()
        Dim newA As String = ""
        Dim newR As String = ""
        Dim newG As String = ""
        Dim newB As String = ""
        Dim existingNode As RegistryKey = Nothing
        With Form1.BackColor
            newA = .A
            newR = .R
            newG = .G
            newB = .B

            Form1.BackColor = Color.FromArgb(newA, newR, newG, newB)
        End With
        ' OpenSubKey with writable True returns Nothing when the key does not exist, so the key is
        ' created only in that case. The same open-or-create pattern is used by every save routine
        ' in this class.
        existingNode = Registry.CurrentUser.OpenSubKey("SOFTWARE\\PC Shades\\Desktop", True)
        If existingNode Is Nothing Then
            existingNode = Registry.CurrentUser.CreateSubKey("SOFTWARE\\PC Shades\\Desktop")
        End If
        ' The four values are written as strings, so any code that reads them must convert them
        ' back to numbers.
        existingNode.SetValue("Color A", newA)
        existingNode.SetValue("Color R", newR)
        existingNode.SetValue("Color G", newG)
        existingNode.SetValue("Color B", newB)
        existingNode.Close()
        MsgBox("Current color saved sucessfully!", MsgBoxStyle.Exclamation)
    End Sub
    Private Sub ExitToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Checking the box adds the Run entry and unchecking it removes the entry. The UI thread then
    ''' sleeps for 4 seconds while the box is disabled, and the whole window stops responding for
    ''' that time.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.CheckState = CheckState.Checked Then
            CheckBox2.Enabled = False
            Call Windowsstart()
            Threading.Thread.Sleep(4000)
            CheckBox2.Enabled = True

        ElseIf CheckBox2.CheckState = CheckState.Unchecked Then
            CheckBox2.Enabled = False
            Call nowindowstart()
            Threading.Thread.Sleep(4000)
            CheckBox2.Enabled = True

        End If
    End Sub
    Public Sub Windowsstart()
        Dim existingNode As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Run", True)
        If existingNode Is Nothing Then
            existingNode = Registry.CurrentUser.CreateSubKey("SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Run")
        End If
        ' The stored command is the quoted executable path followed by the switches "/maximized"
        ' and "/regrun", each after a space.
        existingNode.SetValue("PC Shades", Chr(34) & "C:\Program Files\PC Shades\PC Shades.exe" & Chr(34) & " /maximized" & " /regrun")
        existingNode.Close()

    End Sub
    ''' <summary>
    ''' With no Run key there is no value to delete, so the method returns without creating the key.
    ''' </summary>
    Public Sub nowindowstart()
        Dim existingNode As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Run", True)
        If existingNode Is Nothing Then
            Exit Sub
        End If
        ' A "PC Shades" value that is already gone is no error.
        existingNode.DeleteValue("PC Shades", False)
        existingNode.Close()
    End Sub
    Private Sub QuietToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Writes "Yes" into Minimize\Answer. The counterpart method writes "NO", with different
    ''' capitalisation, so a reader must compare against these exact strings.
    ''' </summary>
    Public Sub autominmizeyes()
        Dim autostrt As String = "Yes"
        Dim existingNode As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\PC Shades\\Minimize", True)
        If existingNode Is Nothing Then
            existingNode = Registry.CurrentUser.CreateSubKey("SOFTWARE\\PC Shades\\Minimize")
        End If
        existingNode.SetValue("Answer", autostrt)
        existingNode.Close()
    End Sub
    Public Sub autominmizeno()
        Dim autostrt As String = "NO"
        Dim existingNode As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\PC Shades\\Minimize", True)
        If existingNode Is Nothing Then
            existingNode = Registry.CurrentUser.CreateSubKey("SOFTWARE\\PC Shades\\Minimize")
        End If
        existingNode.SetValue("Answer", autostrt)
        existingNode.Close()
    End Sub

    ''' <summary>
    ''' Checked stores the current opacity. Unchecked writes the fixed value "0.6" through
    ''' delbritenesskey. Each branch then blocks the UI for 4 seconds.
    ''' </summary>
    Private Sub britenessCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles britenessCheckBox.CheckedChanged
        If britenessCheckBox.CheckState = CheckState.Checked Then
            britenessCheckBox.Enabled = False
            savbriteness()
            Threading.Thread.Sleep(4000)
            britenessCheckBox.Enabled = True

        ElseIf britenessCheckBox.CheckState = CheckState.Unchecked Then
            britenessCheckBox.Enabled = False
            delbritenesskey()
            Threading.Thread.Sleep(4000)
            britenessCheckBox.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Opacity is stored as Double.ToString in the current culture, so 0.45 becomes "0.45" where
    ''' the decimal separator is a dot.
    ''' </summary>
    Public Sub savbriteness()
        Dim existingNode As RegistryKey = Nothing
        Dim opctya As Double = Form1.Opacity
        existingNode = Registry.CurrentUser.OpenSubKey("SOFTWARE\\PC Shades\\Brightness", True)
        If existingNode Is Nothing Then
            existingNode = Registry.CurrentUser.CreateSubKey("SOFTWARE\\PC Shades\\Brightness")
        End If
        existingNode.SetValue("Opcty", opctya.ToString)
        existingNode.Close()
        MsgBox("Brightness setting saved sucessfully!", MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' Nothing is deleted here. An existing Opcty value is overwritten with "0.6", and when the
    ''' Brightness key is absent nothing is written at all.
    ''' </summary>
    Public Sub delbritenesskey()
        Dim opctya As String = "0.6"
        Dim existingNode As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\PC Shades\\Brightness", True)
        If existingNode Is Nothing Then
            Exit Sub
        End If
        existingNode.SetValue("Opcty", opctya)
        existingNode.Close()
    End Sub

    ''' <summary>
    ''' Setting imgsCheckBox raises its CheckedChanged handler synchronously. Because the form is
    ''' disabled first, that handler exits at once, with no registry write, message box or timer
    ''' start. The 2-second sleep runs before the form is enabled again.
    ''' </summary>
    Private Sub controller_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Enabled = False
        If Form1.imgsCheckBox.CheckState = CheckState.Checked Then
            imgsCheckBox.CheckState = CheckState.Checked
        End If
        Threading.Thread.Sleep(2000)
        Me.Enabled = True


    End Sub

    ''' <summary>
    ''' The guard is tied to controller_Load: while the form is disabled, changes to the check box
    ''' are only mirrored, not acted on.
    ''' </summary>
    Private Sub imgsCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgsCheckBox.CheckedChanged
        If Me.Enabled = False Then
            Exit Sub
        End If
        ' The checked branch saves the choice, which shows a message box, then calls
        ' Form1.getimgchoice and starts Form1's timer. After that it shows the first file from the
        ' image folder straight away.
        If imgsCheckBox.CheckState = CheckState.Checked Then
            inntervlTextBox.Visible = True
            imgsCheckBox.Enabled = False
            Form1.imgsCheckBox.CheckState = CheckState.Checked

            savimgchoice()
            Call Form1.getimgchoice()
            Threading.Thread.Sleep(2000)
            imgsCheckBox.Enabled = True


            Form1.imgsTimer.Enabled = True
            Form1.imgsTimer.Start()

            Dim folder As String = "C:\Program Files\PC Shades\Images\"
            ' Every file in this folder is counted as an image. The first one is loaded straight
            ' away with Image.FromFile; a file that is not an image is passed over.
            Dim files() As String = IO.Directory.GetFiles(folder)
            ' After the loop, counter equals files.Length; three files in the folder give 3.
            Dim counter = 0
            Dim file1 As String
            For Each file1 In files
                counter = counter + 1
            Next
            If counter = 0 Then
                Exit Sub
            Else
                Try
                    Dim bgimage As Image = Image.FromFile(files(0))
                    Form1.BackgroundImage = bgimage
                Catch
                End Try
                If counter > 1 Then
                    Form1.imgsTimer.Enabled = True
                End If
            End If
        ElseIf imgsCheckBox.CheckState = CheckState.Unchecked Then
            inntervlTextBox.Visible = False
            inntervlTextBox.Text = "5"
            Form1.imgsCheckBox.CheckState = CheckState.Unchecked
            Form1.imgsTimer.Stop()
            Form1.imgsTimer.Enabled = False
            ' The background is cleared only when no favourite path is filled in, so a chosen
            ' favourite picture stays shown.
            If FavriteTextBox.Text = "" Then
                Form1.BackgroundImage = Nothing
            End If

            savimgchoice()
            Threading.Thread.Sleep(2000)
            imgsCheckBox.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Display is stored as the string "True" or "False". An indeterminate check state writes
    ''' neither value.
    ''' </summary>
    Public Sub savimgchoice()

        Dim existingNode As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\PC Shades\\Images", True)
        If existingNode Is Nothing Then
            existingNode = Registry.CurrentUser.CreateSubKey("SOFTWARE\\PC Shades\\Images")

        End If
        If imgsCheckBox.CheckState = CheckState.Checked Then
            existingNode.SetValue("Display", "True")
            MsgBox("Image(s) will be shown.", MsgBoxStyle.Information)
        End If
        If imgsCheckBox.CheckState = CheckState.Unchecked Then
            existingNode.SetValue("Display", "False")
            MsgBox(" Multiple images will be not shown.", MsgBoxStyle.Information)
        End If
        existingNode.Close()
    End Sub

    ''' <summary>
    ''' Secs is written only while the slideshow box is checked. The text is stored exactly as
    ''' typed, which TextChanged has already filtered.
    ''' </summary>
    Public Sub savimgplaybckspeed()

        Dim existingNode As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\PC Shades\\Image Speed", True)
        If existingNode Is Nothing Then
            existingNode = Registry.CurrentUser.CreateSubKey("SOFTWARE\\PC Shades\\Image Speed")

        End If
        If imgsCheckBox.CheckState = CheckState.Checked Then
            existingNode.SetValue("Secs", inntervlTextBox.Text)
        End If
        existingNode.Close()
    End Sub

    ''' <summary>
    ''' Copies the chosen images into the fixed image folder. Names that already exist there are
    ''' skipped rather than overwritten. An UnauthorizedAccessException stops the loop, but files
    ''' copied before it remain. The success message appears only when the loop finishes.
    ''' </summary>
    Private Sub CpyImgesToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CpyImgesToolStripMenuItem.Click
        Dim imageDialog = New System.Windows.Forms.OpenFileDialog()
        imageDialog.Title = "Please Select Image Files"
        imageDialog.Filter = "Images|*.jpg;*.gif;*.png;*.bmp"
        imageDialog.FileName = ""
        imageDialog.InitialDirectory = "C:\Program Files\PC Shades\Images\"
        imageDialog.Multiselect = True
        If (imageDialog.ShowDialog() = DialogResult.OK) Then
            Dim destinationDirectory As String = "C:\Program Files\PC Shades\Images\"
            ' Only the file name is kept, so "D:\a\b.png" is copied to "C:\Program Files\PC
            ' Shades\Images\b.png".
            For Each filename As String In imageDialog.FileNames
                Dim destinationFile As String = System.IO.Path.Combine(destinationDirectory, System.IO.Path.GetFileName(filename))
                If System.IO.File.Exists(destinationFile) = False Then
                    Try
                        System.IO.File.Copy(filename, destinationFile, False)
                    Catch ex As UnauthorizedAccessException
                        MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                        Exit Sub
                    End Try
                End If
            Next
            MsgBox("Files imported sucessfully!", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub inntervlTextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles inntervlTextBox.KeyDown
        ' Enter with non-empty text pushes the delay to Form1's interval box, reports it and
        ' stores it. The box is disabled only while this runs.
        If e.KeyCode = Keys.Enter And (inntervlTextBox.Text <> "") Then
            inntervlTextBox.Enabled = False
            Form1.inntervlTextBox.Text = inntervlTextBox.Text
            MsgBox("Delay reset to " + inntervlTextBox.Text + " seconds.")
            Call savimgplaybckspeed()
            inntervlTextBox.Enabled = True
        End If
    End Sub

    Private Sub inntervlTextBox_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles inntervlTextBox.MouseUp
        ' Clicking clears the "secs" placeholder so a number can be typed.
        If inntervlTextBox.Text = "secs" Then
            inntervlTextBox.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Only characters in this list, in either case, are removed, and every occurrence of each one goes. The caret
    ''' moves back by one whenever anything was removed, whatever the count. For example, "12a" with
    ''' the caret at 3 becomes "12" with the caret at 2. Setting Text raises this event again, and
    ''' that pass finds nothing to remove.
    ''' </summary>
    Private Sub inntervlTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles inntervlTextBox.TextChanged
        ' Empty text returns early. This also ends the second pass that starts when every
        ' character was removed and Text is set to "".
        If inntervlTextBox.Text = "" Then Exit Sub
        Dim matchs As Integer
        Dim wordsToMatch As String = " abcdefghijklmnopqrstuvwxyz!@#$%^&?*()-_=+`~/;'[]\,.<>:{}|"
        Dim searchTerm As String
        Dim caret As Integer
        Dim newText As String
        Dim i As Integer
        caret = inntervlTextBox.SelectionStart
        newText = inntervlTextBox.Text
        ' The loop indexes the unchanged Text, not newText, so positions stay valid while newText
        ' gets shorter.
        For i = 0 To inntervlTextBox.Text.Length - 1
            searchTerm = inntervlTextBox.Text.Substring(i, 1)
            ' The character is lowercased only for the lookup. Replace removes its exact form, so
            ' "A" and "a" are each removed when the loop reaches them.
            If wordsToMatch.Contains(searchTerm.ToLower) Then
                newText = newText.Replace(searchTerm, String.Empty)
                matchs = 1
            End If
        Next
        inntervlTextBox.Text = newText
        inntervlTextBox.Select(caret - matchs, 0)
    End Sub


    ''' <summary>
    ''' Closing asks for confirmation; choosing No leaves the window open.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Dim myMessage As String = "Do you want to close settings now?"
        Dim response As MsgBoxResult
        Dim myTitle As String = "Close settings?"
        Dim myStyle As MsgBoxStyle = MsgBoxStyle.YesNo
        ' Display message and get response.
        response = MsgBox(myMessage, myStyle, myTitle)
        ' Look for Yes button and Close form.
        If response = MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub

    Private Sub FavritCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FavritCheckBox.CheckedChanged
        ' Choosing a favourite first turns off the slideshow. That runs the imgsCheckBox handler,
        ' which stops Form1's timer and saves the choice.
        If FavritCheckBox.CheckState = CheckState.Checked And imgsCheckBox.CheckState = CheckState.Checked Then
            imgsCheckBox.CheckState = CheckState.Unchecked
        End If
        If FavritCheckBox.CheckState = CheckState.Checked Then
            Dim pictureDialog = New System.Windows.Forms.OpenFileDialog()
            pictureDialog.Title = "Please Select a Picture File"
            pictureDialog.Filter = "Pictures|*.jpg;*.gif;*.png;*.bmp"
            pictureDialog.FileName = ""
            pictureDialog.InitialDirectory = "C:\Program Files\PC Shades\Images\"
            FavritCheckBox.Enabled = False
            Dim dialogAnswer As DialogResult = pictureDialog.ShowDialog()
            ' OK stores the picked path, shows the text box and applies the picture through
            ' savfavritimg.
            If (dialogAnswer = DialogResult.OK) Then
                FavriteTextBox.Text = pictureDialog.FileName
                FavritCheckBox.Enabled = True
                FavriteTextBox.Visible = True
                Call savfavritimg()
            ElseIf dialogAnswer = DialogResult.Abort Then
                FavritCheckBox.Enabled = True
                FavritCheckBox.CheckState = CheckState.Unchecked
                Exit Sub
            ElseIf dialogAnswer = DialogResult.Cancel Then
                FavritCheckBox.Enabled = True
                FavritCheckBox.CheckState = CheckState.Unchecked
            End If
        End If
        If FavritCheckBox.CheckState = CheckState.Unchecked Then
            FavriteTextBox.Visible = False
            FavriteTextBox.Text = ""
            Call savfavritimg()
        End If

    End Sub

    ''' <summary>
    ''' A checked box stores the path and loads it as the background, disposing the previous image
    ''' first. An unchecked box stores "none" and removes the background. Image.FromFile keeps the
    ''' file open while the image is in use.
    ''' </summary>
    Public Sub savfavritimg()
        Dim existingNode As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\PC Shades\\Images\\", True)
        If existingNode Is Nothing Then
            existingNode = Registry.CurrentUser.CreateSubKey("SOFTWARE\\PC Shades\\Images\\")

        End If
        If FavritCheckBox.CheckState = CheckState.Checked Then
            existingNode.SetValue("Favorite", FavriteTextBox.Text)
            Dim favimage As Image = Image.FromFile(FavriteTextBox.Text)
            If Form1.BackgroundImage IsNot Nothing Then Form1.BackgroundImage.Dispose()
            Form1.BackgroundImage = favimage
        End If
        If FavritCheckBox.CheckState = CheckState.Unchecked Then
            existingNode.SetValue("Favorite", "none")
            Form1.BackgroundImage = Nothing
        End If
        existingNode.Close()
    End Sub
    Public Sub getfavritimg()

        ' The key is opened read-only, and when it is missing there is nothing to restore.
        Dim existingNode2 As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\PC Shades\\Images\\", False)
        If existingNode2 Is Nothing Then
            Exit Sub
        End If
        ' A missing value defaults to 0, which reads back as "0"; it and "none" (no favourite)
        ' leave the text box unchanged.
        Dim favritname As String = existingNode2.GetValue("Favorite", 0).ToString()
        existingNode2.Close()
        If favritname = "0" Or favritname = "none" Then
            Exit Sub
        End If
        ' Only the text box is filled; the check box state and Form1's background are left
        ' unchanged.
        FavriteTextBox.Text = favritname

    End Sub

    Private Sub controller_FormClosing(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub ExitToolStripMenuItem_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
End Class
