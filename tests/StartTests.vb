<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests

    <Fact>
    Public Sub MainWindowStartsAndRunsAllOfItsLoad()
        Dim boxes = StartMain()

        Assert.Empty(boxes)
        Assert.Empty(Faults)
        OnUi(Sub()
                 Assert.True(Form1.Visible)
                 Assert.Equal("PC Shades", Form1.Text)
                 ' The last steps of Form1_Load: the load timer and the arrows placed beside the colour button.
                 Assert.True(Form1.lodTimer.Enabled)
                 Assert.Equal(Form1.Button1.Right + 3, Form1.PictureBox1.Left)
                 Assert.Equal(Form1.Button1.Left - 3, Form1.PictureBox2.Right)
             End Sub)
    End Sub

    <Fact>
    Public Sub HelpAboutShowsTheProgramsNameAndVersion()
        StartMain()

        Answering(Sub() Form1.AbowtMenuItem.PerformClick())

        Dim about = OpenForm(Of PCShades.AboutBox1)()
        Assert.NotNull(about)
        OnUi(Sub()
                 Assert.Equal("PC Shades", about.LabelProductName.Text)
                 Assert.Equal("Version " & GetType(PCShades.Form1).Assembly.GetName().Version.ToString(), about.LabelVersion.Text)
                 about.OKButton.PerformClick()
             End Sub)
        Assert.Null(OpenForm(Of PCShades.AboutBox1)())
    End Sub

    <Fact>
    Public Sub HelpHelpShowsTheQuickHelp()
        StartMain()

        Answering(Sub() Form1.HelpToolStripMenuItem1.PerformClick())

        Dim help = OpenForm(Of PCShades.zhelp)()
        Assert.NotNull(help)
        Assert.StartsWith("PC Shades Quick Help", OnUi(Function() help.RichTextBox1.Text))
    End Sub
End Class
