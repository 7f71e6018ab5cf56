''' <summary>
''' Runs one step that ends the program (Visual Basic's End ends the whole process) on the
''' program's main window in a process of its own: "PCShades.Tests.exe STEP" from the tests'
''' working folder. Returns 3 if the program was still running after the step.
''' </summary>
Module OwnProcess
    Function Main(args() As String) As Integer
        StartMain()
        Select Case args(0)
            Case "exit"
                Answering(Sub() Form1.xitToolStripMenuItem.PerformClick(), "Yes")
            Case "unlock"
                Answering(Sub() Form1.UnlockToolStripMenuItem1.PerformClick())
                Dim unlock = OpenForm(Of PCShades.secure)()
                OnUi(Sub() unlock.codeentrybox.Text = "NOT-THE-CODE")
                For tries = 1 To 5
                    Answering(Sub() unlock.Button1.PerformClick(), "Yes")
                Next
            Case "trial"
                OnUi(Sub() Form1.txtTime.Text = "629")
                Waiting(3000)
        End Select
        Return 3
    End Function

    ''' <summary>Runs the step in a process of its own and returns how that process ended.</summary>
    Function RunOnItsOwn(stepName As String) As Integer
        Dim start As New ProcessStartInfo("mono", """" & GetType(OwnProcess).Assembly.Location & """ " & stepName) With {.UseShellExecute = False, .WorkingDirectory = Work}
        Using own = Process.Start(start)
            Assert.True(own.WaitForExit(60000))
            Return own.ExitCode
        End Using
    End Function
End Module
