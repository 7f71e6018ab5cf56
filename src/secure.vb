' Counts unlock attempts and stores the entered name in the current user's registry once the
' expected code is typed. Each click raises the counter kept in counttries, and the fifth attempt
' logs the user off and exits.
Imports Microsoft.Win32

Public Class secure

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim cats As Integer = CInt(counttries.Text)
        cats += 1
        counttries.Text = CStr(cats)

        If cats = 5 Then
            Process.Start("shutdown", "-l -t 00")
            Application.Exit()
        End If

        If codeentrybox.Text = "UNLOCK-CODE-PLACEHOLDER" Then
            saveinfo()

        End If

    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        codeentrybox.Text = ""
        Me.Hide()
    End Sub

    Public Sub saveinfo()
        Dim ssav As String = firstnamebox.Text.ToString & secndnambox.Text.ToString
        ' Opens the key for writing and creates it if it is missing, so SetValue always has a key
        ' to write to.
        Dim rgsav As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\PC Shades\\Username", True)
        If rgsav Is Nothing Then
            rgsav = Registry.CurrentUser.CreateSubKey("SOFTWARE\\PC Shades\\Username")
        End If
        rgsav.SetValue("dkm5kd73vq7", ssav)
        rgsav.Close()
        MsgBox("Program unlocked. Congratulations" & vbCr & "Please restart the progam.")

    End Sub
End Class
