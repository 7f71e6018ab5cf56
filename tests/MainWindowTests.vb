Imports System.IO
Imports System.Runtime.InteropServices
Imports Microsoft.Win32

Public Class MainWindowTests

    ''' <summary>Reads back, from the user32 stand-in, the alpha the open overlay was given.</summary>
    <DllImport("user32")>
    Private Shared Function GetLayeredWindowAttributes(hWnd As IntPtr, ByRef key As Integer, ByRef alpha As Byte, ByRef flags As Integer) As Boolean
    End Function

    Private Shared Function OverlayAlpha() As Integer
        Dim key, flags As Integer
        Dim alpha As Byte
        Assert.True(GetLayeredWindowAttributes(OnUi(Function() OpenForm(Of PCShades.Shades)().Handle), key, alpha, flags))
        Return alpha
    End Function

    Private Shared Function Overlays() As Integer
        Return OnUi(Function() Application.OpenForms.OfType(Of PCShades.Shades)().Count())
    End Function

    ''' <summary>What the stand-ins were asked, once the one started last has written it.</summary>
    Private Shared Function StandInsAskedFor(lines As Integer) As String()
        For wait = 1 To 50
            If StandInsAsked().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Length >= lines Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Return StandInsAsked().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    <Fact>
    Public Sub ShadeShowOpensTheOverlayWithTheTintAndStrength()
        StartMain()
        OnUi(Sub() Form1.Button1.BackColor = Color.Teal)

        Assert.Empty(Answering(Sub() Form1.ShwToolStripMenuItem.PerformClick()))
        Waiting(400)

        Assert.Equal(1, Overlays())
        Assert.Equal(Color.Teal, OnUi(Function() OpenForm(Of PCShades.Shades)().BackColor))
        Assert.Equal(153, OverlayAlpha())
        Assert.Equal({"Shade is already open!"}, Answering(Sub() Form1.ShwToolStripMenuItem.PerformClick(), "OK"))
        Assert.Equal(1, Overlays())
        Assert.Empty(Faults)
    End Sub

    <Fact>
    Public Sub ShadeHideClosesTheOpenOverlay()
        StartMain()
        Answering(Sub() Form1.ShwToolStripMenuItem.PerformClick())
        Waiting(300)

        Assert.Empty(Answering(Sub() Form1.HddnToolStripMenuItem.PerformClick()))
        Waiting(500)

        Assert.Equal(0, Overlays())
        Assert.Equal(CheckState.Unchecked, OnUi(Function() Form1.clozCheckBox1.CheckState))
        Assert.Equal({"Shades is already closed!"}, Answering(Sub() Form1.HddnToolStripMenuItem.PerformClick(), "OK"))
    End Sub

    <Fact>
    Public Sub ColorChosenInTheDialogTintsTheOpenOverlayAndCancelChangesNothing()
        StartMain()
        Answering(Sub() Form1.ShwToolStripMenuItem.PerformClick())
        Dim pickRed As Action(Of Form) =
            Sub(dialog)
                ' The base colours stand eight to a row; the second row starts with pure red.
                UserClick(OnUi(Function() Descendants(dialog).Where(Function(c) c.GetType().Name = "SmallColorControl").OrderBy(Function(c) c.Top).ThenBy(Function(c) c.Left).ElementAt(8)))
                OnUi(Sub() Descendants(dialog).OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick())
            End Sub

        Assert.Equal({"Color"}, Answering(Sub() Form1.ColorToolStripMenuItem.PerformClick(), pickRed))
        Waiting(400)

        Assert.Equal(Color.Red.ToArgb(), OnUi(Function() Form1.Button1.BackColor.ToArgb()))
        Assert.Equal(Color.Red.ToArgb(), OnUi(Function() OpenForm(Of PCShades.Shades)().BackColor.ToArgb()))
        Assert.Equal({"Color"}, Answering(Sub() Form1.CalorToolStripMenuItem.PerformClick(), "Cancel"))
        Assert.Equal(Color.Red.ToArgb(), OnUi(Function() Form1.Button1.BackColor.ToArgb()))
    End Sub

    <Fact>
    Public Sub DarkerAndLighterStepTheStrengthByTenAndReopenTheOverlay()
        StartMain()
        Answering(Sub() Form1.ShwToolStripMenuItem.PerformClick())
        Waiting(300)

        Answering(Sub() Form1.DarkerToolStripMenuItem.PerformClick())
        Waiting(300)
        Assert.Equal("70", OnUi(Function() Form1.slidrTextBox.Text))
        Assert.Equal(1, Overlays())
        Assert.Equal(178, OverlayAlpha())

        Answering(Sub() Form1.LighterToolStripMenuItem.PerformClick())
        Waiting(300)
        Assert.Equal("60", OnUi(Function() Form1.slidrTextBox.Text))
        Assert.Equal(1, Overlays())
        Assert.Equal(153, OverlayAlpha())
    End Sub

    <Fact>
    Public Sub DarkerStopsAtNinetyAndLighterAtZero()
        StartMain()
        OnUi(Sub() Form1.slidrTextBox.Text = "90")
        Answering(Sub() Form1.drkermouseMenuItem.PerformClick())
        Assert.Equal("90", OnUi(Function() Form1.slidrTextBox.Text))
        Assert.Equal(1, Overlays())

        OnUi(Sub() Form1.slidrTextBox.Text = "0")
        Answering(Sub() Form1.LightermouseMenuItem.PerformClick())
        Assert.Equal("0", OnUi(Function() Form1.slidrTextBox.Text))
        Assert.Equal(1, Overlays())
        Assert.Equal(0, OverlayAlpha())
    End Sub

    <Fact>
    Public Sub RotateColorsGivesANewColourEveryChosenSecondsUntilZero()
        StartMain()

        Assert.Empty(Answering(Sub() Form1.ScndsToolStripMenuItem.SelectedItem = "3"))
        Assert.Equal(1, Overlays())
        Dim before As Color = OnUi(Function() Form1.Button1.BackColor)
        Waiting(3300)
        Assert.NotEqual(before, OnUi(Function() Form1.Button1.BackColor))

        Answering(Sub() Form1.ScndsToolStripMenuItem.SelectedItem = "0")
        Assert.False(OnUi(Function() Form1.rndmTimer.Enabled))
    End Sub

    <Fact>
    Public Sub WindowsStartOnWritesTheRunValueAndOffDeletesIt()
        StartMain()

        Assert.Equal({"PC Shades is set to start" & vbCr & "with Windows on start up."}, Answering(Sub() Form1.onoffToolStripMenuItem.SelectedItem = "On", "OK"))
        Assert.Equal("C:\Program Files\PC Shades\PC Shades.exe", Registry.CurrentUser.OpenSubKey("SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Run").GetValue("PC Shades.exe"))

        Assert.Equal({"PC Shades is no longer set to" & vbCr & "start with Windows on start up."}, Answering(Sub() Form1.onoffToolStripMenuItem.SelectedItem = "Off", "OK"))
        Assert.Null(Registry.CurrentUser.OpenSubKey("SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Run").GetValue("PC Shades.exe"))
    End Sub

    <Fact>
    Public Sub ExitAnsweredNoKeepsTheProgramRunning()
        StartMain()

        Assert.Equal({"Are you sure you want to Exit?"}, Answering(Sub() Form1.xitToolStripMenuItem.PerformClick(), "No"))
        Assert.Equal({"Are you sure you want to Exit?"}, Answering(Sub() Form1.ExitToolStripMenuItem.PerformClick(), "No"))
        Assert.Equal({"Are you sure you want to Exit?"}, Answering(Sub() Form1.Close(), "No"))
        Assert.True(OnUi(Function() Form1.Visible))
    End Sub

    <Fact>
    Public Sub ExitAnsweredYesEndsTheProgram()
        Assert.Equal(0, RunOnItsOwn("exit"))
    End Sub

    <Fact>
    Public Sub OrderOpensTheOrderPageInTheBrowser()
        StartMain()

        Answering(Sub() Form1.OrderToolStripMenuItem1.PerformClick())
        Assert.Equal({"browser: http://www.vendor.example/pcshades.html"}, StandInsAskedFor(1))
        Answering(Sub() Form1.OrderToolStripMenuItem.PerformClick())
        Assert.Equal(2, StandInsAskedFor(2).Count(Function(l) l = "browser: http://www.vendor.example/pcshades.html"))
    End Sub

    <Fact>
    Public Sub EmailSupportOpensTheMailClientOrSaysMailIsNotAvailable()
        StartMain()

        Assert.Empty(Answering(Sub() Form1.emaleMenuItem.PerformClick()))
        Assert.Equal({"mail: mailto:support@vendor.example"}, StandInsAskedFor(1))

        Dim client As String = Path.Combine(Work, "mailto:support@vendor.example")
        File.Move(client, client & ".away")
        Try
            StartMain()
            Assert.Equal({"Mail not currently available." & vbCr & "Please contact us at:" & vbCr & "support@vendor.example"}, Answering(Sub() Form1.emaleMenuItem.PerformClick(), "OK"))
        Finally
            File.Move(client & ".away", client)
        End Try
    End Sub

    <Fact>
    Public Sub UnlockWithAWrongCodeSavesNothingAndCancelEmptiesAndHides()
        StartMain()

        Answering(Sub() Form1.UnlockToolStripMenuItem.PerformClick())
        Assert.Equal(FormWindowState.Minimized, OnUi(Function() Form1.WindowState))
        Dim unlock = OpenForm(Of PCShades.secure)()
        OnUi(Sub() unlock.codeentrybox.Text = "NOT-THE-CODE")
        Assert.Empty(Answering(Sub() unlock.Button1.PerformClick()))
        Assert.Equal("1", OnUi(Function() unlock.counttries.Text))
        Assert.Null(Registry.CurrentUser.OpenSubKey("SOFTWARE\\PC Shades\\Username"))

        Answering(Sub() unlock.Button2.PerformClick())
        Assert.Equal("", OnUi(Function() unlock.codeentrybox.Text))
        Assert.False(OnUi(Function() unlock.Visible))
    End Sub

    <Fact>
    Public Sub UnlockFifthTryRunsTheLogOffCommandAndExits()
        Assert.Equal(0, RunOnItsOwn("unlock"))
        Assert.Equal({"shutdown: -l -t 00"}, StandInsAskedFor(1))
    End Sub

    <Fact>
    Public Sub TrialAsksAtFiveSecondsAndNoOpensTheOrderPage()
        StartMain()
        OnUi(Sub() Form1.txtTime.Text = "4")

        Dim whenAsked As FormWindowState
        Dim answerNo As Action(Of Form) = Sub(box)
                                              whenAsked = OnUi(Function() Form1.WindowState)
                                              Press(box, "No")
                                          End Sub
        Dim boxes = Waiting(1500, answerNo, "OK")

        Assert.Equal({"No program key found! Are you sure you want to" & vbCr & "continue unregistered? You can register online instantly.",
                      "PC Shades will terminate in 15 minutes after starting when PC Shades is unregistered."}, boxes)
        Assert.Equal(FormWindowState.Minimized, whenAsked)
        Assert.Equal({"browser: http://www.vendor.example/pcshades.html"}, StandInsAskedFor(1))
    End Sub

    <Fact>
    Public Sub TrialMinimisesAt32ExpiresAt600AndOrdersAt620()
        StartMain()

        OnUi(Sub() Form1.txtTime.Text = "31")
        Assert.Empty(Waiting(1300))
        Assert.Equal(FormWindowState.Minimized, OnUi(Function() Form1.WindowState))

        OnUi(Sub() Form1.txtTime.Text = "599")
        Assert.Equal({"Sorry, time is expired. Buy now online" & vbCr & "to use PC Shades without limitations."}, Waiting(1300, "OK"))

        OnUi(Sub() Form1.txtTime.Text = "619")
        Waiting(1300)
        Assert.Equal({"browser: http://www.vendor.example/pcshades.html"}, StandInsAskedFor(1))
    End Sub

    <Fact>
    Public Sub TrialEndsTheProgramAt630()
        Assert.Equal(0, RunOnItsOwn("trial"))
    End Sub

    <Fact>
    Public Sub SavedUserNameIsLookedUpAtTheVendorAndTheTrialGoesOn()
        Registry.CurrentUser.CreateSubKey("SOFTWARE\\PC Shades\\Username").SetValue("dkm5kd73vq7", "JaneDoe")
        Try
            StartMain()
            OnUi(Sub() Form1.txtTime.Text = "4")
            Assert.Empty(Waiting(1500))
            Assert.Equal("JaneDoe.txt", OnUi(Function() Form1.localregval.Text))

            OnUi(Sub() Form1.txtTime.Text = "31")
            Waiting(1300)
            Assert.Equal(CheckState.Unchecked, OnUi(Function() Form1.paidBox.CheckState))
            Assert.True(OnUi(Function() Form1.Timer1.Enabled))
            Assert.Equal(FormWindowState.Minimized, OnUi(Function() Form1.WindowState))
        Finally
            Registry.CurrentUser.DeleteSubKeyTree("SOFTWARE\\PC Shades\\Username")
        End Try
    End Sub

    <Fact>
    Public Sub RightClickMinimizeMinimisesAndHelpOpensTheQuickHelp()
        StartMain()

        Answering(Sub() Form1.mnimizMenuItem.PerformClick())
        Assert.Equal(FormWindowState.Minimized, OnUi(Function() Form1.WindowState))

        Answering(Sub() Form1.hlpmowseMenuItem.PerformClick())
        Assert.NotNull(OpenForm(Of PCShades.zhelp)())
    End Sub
End Class
