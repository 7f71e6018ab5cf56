Imports System.Runtime.InteropServices

Public Class Form1
    Private Const SW_SHOWNORMAL As Integer = 1
    Private Const SW_SHOWMINIMIZED As Integer = 2
    Private Const SW_SHOWMAXIMIZED As Integer = 3
    ''' <summary>
    ''' Button flag bits for mouse_event; a press and its release are separate bits, so a left click
    ''' is &amp;H2 followed by &amp;H4.
    ''' </summary>
    Public Const MOUSEEVENTF_LEFTDOWN = &H2
    Public Const MOUSEEVENTF_LEFTUP = &H4
    Public Const MOUSEEVENTF_MIDDLEDOWN = &H20
    Public Const MOUSEEVENTF_MIDDLEUP = &H40
    Public Const MOUSEEVENTF_RIGHTDOWN = &H8
    Public Const MOUSEEVENTF_RIGHTUP = &H10
    ''' <summary>
    ''' ANSI entry point of FindWindow; it returns IntPtr.Zero when no top-level window matches the
    ''' class and title given.
    ''' </summary>
    Private Declare Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As String) As IntPtr
    Private Declare Function ShowWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal nCmdShow As Integer) As Integer

    ''' <summary>
    ''' GetActiveWindow returns the active window only if it belongs to the calling thread's message
    ''' queue; otherwise it returns IntPtr.Zero.
    ''' </summary>
    <DllImport("USER32.DLL", EntryPoint:="GetActiveWindow", SetLastError:=True, CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function GetActiveWindowHandle() As IntPtr
    End Function

    ''' <summary>
    ''' GetWindowText copies at most cch - 1 characters plus a terminator into the StringBuilder and
    ''' returns the number copied, so the buffer's capacity caps the title length.
    ''' </summary>
    <DllImport("USER32.DLL", EntryPoint:="GetWindowText", SetLastError:=True, CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function GetActiveWindowText(ByVal hWnd As IntPtr, ByVal lpString As System.Text.StringBuilder, ByVal cch As Integer) As Integer
    End Function

    <DllImport("user32.dll", EntryPoint:="GetWindowThreadProcessId", SetLastError:=True)>
    Private Shared Function GetWindowThreadProcessId(ByVal hwnd As IntPtr, ByRef lpdwProcessId As Integer) As Integer
    End Function

    <DllImport("USER32.DLL", EntryPoint:="PostMessage", SetLastError:=True, CharSet:=CharSet.Auto)>
    Private Shared Function PostMessage(ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As Boolean
    End Function

    <DllImport("User32.dll", EntryPoint:="SetCursorPos", SetLastError:=True, CharSet:=CharSet.Auto)>
    Public Shared Function SetCursorPos(ByVal X As Integer, ByVal Y As Integer) As Long
    End Function

    <DllImport("User32.dll", EntryPoint:="GetCursorPos", SetLastError:=True, CharSet:=CharSet.Auto)>
    Public Shared Function GetCursorPos(ByRef lpPoint As Point) As Long
    End Function

    Private Declare Sub mouse_event Lib "user32" (ByVal dwFlags As Integer, ByVal dx As Integer, ByVal dy As Integer, ByVal cButtons As Integer, ByVal dwExtraInfo As Integer)

    ''' <summary>
    ''' Me.Close raises FormClosing, so this path still goes through the exit confirmation in
    ''' Form1_FormClosing.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub
    Public Sub checkfornag()


    End Sub
    ''' <summary>
    ''' Replaces the text of dattdyTextBox with the Base64 form of its UTF-8 bytes; for example "ab"
    ''' becomes bytes 61 62 and then "YWI=". Each call encodes whatever is in the box, so calling it
    ''' twice encodes twice, and decryptdate reverses exactly one pass.
    ''' </summary>
    Public Sub EncryptData()

        Dim strMsg As String
        Dim bytMsg() As Byte
        Dim strBase64 As String

        strMsg = dattdyTextBox.Text
        bytMsg = System.Text.Encoding.UTF8.GetBytes(strMsg)
        strBase64 = Convert.ToBase64String(bytMsg)
        dattdyTextBox.Text = strBase64.ToString

    End Sub
    ''' <summary>
    ''' Stores the Base64-encoded contents of dattdyTextBox under lstdateis in the program's Date
    ''' key of HKEY_CURRENT_USER. Afterwards the box holds the encoded text, so any comparison
    ''' against the plain date has to happen before this runs.
    ''' </summary>
    Public Sub savethedatoday()
        Call EncryptData()
        Dim uregMe As Microsoft.Win32.RegistryKey
        uregMe = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\PC Shades\\Date", True)
        ' OpenSubKey returns Nothing when the key does not exist yet, so the key is created on
        ' first save.
        If uregMe Is Nothing Then
            uregMe = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\\PC Shades\\Date")
        Else
        End If

        uregMe.SetValue("lstdateis", dattdyTextBox.Text.ToString)
        uregMe.Close()

    End Sub
    ''' <summary>
    ''' Decodes datusedTextBox in place, reversing EncryptData; it expects text produced by that
    ''' method, because Convert.FromBase64String raises FormatException on anything that is not
    ''' Base64.
    ''' </summary>
    Public Sub decryptdate()
        Dim bytRes() As Byte
        bytRes = Convert.FromBase64String(datusedTextBox.Text.ToString)
        datusedTextBox.Text = System.Text.Encoding.UTF8.GetString(bytRes)

    End Sub
    ''' <summary>
    ''' Reads the last saved date, decodes it into datusedTextBox, and compares it with the plain
    ''' date currently in dattdyTextBox. A match opens the order page, shows the notice and ends the
    ''' process. This must run while dattdyTextBox still holds the unencoded date, that is, before
    ''' savethedatoday.
    ''' </summary>
    Public Sub checklstdateused()

        Dim box2 As String
        Dim datReg As Microsoft.Win32.RegistryKey
        datReg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\PC Shades\\Date", False)
        If datReg Is Nothing Then
            Exit Sub
        Else
        End If
        ' GetValue falls back to 0 when the value is missing, so an absent entry reads as the
        ' string "0".
        box2 = datReg.GetValue("lstdateis", 0).ToString

        datusedTextBox.Text = box2.ToString
        Call decryptdate()
        datReg.Close()

        If dattdyTextBox.Text.ToString = datusedTextBox.Text.ToString Then
            OrderToolStripMenuItem.PerformClick()
            WindowState = FormWindowState.Minimized
            MsgBox("PC Shades has already been used today!" & vbCr & "Order online now to get unlimited program access.", MsgBoxStyle.Information)

            End
        Else
        End If
        ' These checks are reached only when the dates differ, and both simply return.
        If (box2 = "") Then
            Exit Sub
            End If
        If (box2 = "0") Then
            Exit Sub
        Else
        End If
    End Sub

    ''' <summary>
    ''' Every close request passes through here. Yes ends the process with End, which bypasses the
    ''' rest of the close sequence, and No sets e.Cancel to keep the form open.
    ''' </summary>
    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Dim Message As String
        Dim Style As MsgBoxStyle
        Dim Title As String
        Dim Retern As MsgBoxResult
        Message = "Are you sure you want to Exit?"
        Title = "Exit now"
        Style = MsgBoxStyle.YesNo
        Retern = MsgBox(Message, Style, Title)
        If Retern = MsgBoxResult.Yes Then
            End
        Else
        End If
        If Retern = MsgBoxResult.No Then
            e.Cancel = True
            Exit Sub
        Else
        End If

    End Sub


    ''' <summary>
    ''' Grants the local Users group FullControl on the install folder, inherited by files and
    ''' subfolders, so that later writes there by remotelookup can succeed. Any failure jumps to prm
    ''' and is cleared, leaving the permissions unchanged; this covers a missing folder or a process
    ''' without rights to change the ACL.
    ''' </summary>
    Public Sub stprrmissions()
        On Error GoTo prm
        Dim pcsdir = "C:\Program Files\PC Shades"
        ' wnvrsn is filled by wndwtest, which Form1_Load calls first for exactly this reason.
        If wnvrsn.Text.ToString = "64".ToString Then
            pcsdir = "C:\Program Files (x86)\PC Shades"
        Else
        End If

        Dim pcsInfo = New System.IO.DirectoryInfo(pcsdir.ToString)
        ' This constructor reads the folder's existing security descriptor, all sections, and the
        ' new rule is added on top of the entries already there.
        Dim accessControl = New System.Security.AccessControl.DirectorySecurity(pcsdir,
                                  System.Security.AccessControl.AccessControlSections.All)
        accessControl.AddAccessRule(New System.Security.AccessControl.FileSystemAccessRule("Users", System.Security.AccessControl.FileSystemRights.FullControl, System.Security.AccessControl.InheritanceFlags.ObjectInherit Or System.Security.AccessControl.InheritanceFlags.ContainerInherit, System.Security.AccessControl.PropagationFlags.None, System.Security.AccessControl.AccessControlType.Allow))
        pcsInfo.SetAccessControl(accessControl)
        Exit Sub
prm:
        Err.Clear()
    End Sub

    ''' <summary>
    ''' The order matters: wndwtest must set wnvrsn before any routine builds an install path.
    ''' getimgchoice comes last because it may start the slideshow timer.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load


        Call wndwtest()
        Call stprrmissions()
        Call getbakcolr()
        Call getfavritimg()
        Call getimgchoice()

        lodTimer.Enabled = True

        ' Centers Button1 with a 9-pixel shift to the left and places the two picture boxes 3
        ' pixels either side. For example, a 400-wide form with a 100-wide button gives Left = 200
        ' - 50 - 9 = 141, so PictureBox1 sits at 244. Assigning the Double result to Left rounds
        ' it to an Integer.
        Button1.Left = Me.Width / 2 - Button1.Width / 2 - 9
        PictureBox1.Left = Button1.Left + Button1.Width + 3
        PictureBox2.Left = Button1.Left - PictureBox2.Width - 3
        colrTextBox.BackColor = BackColor


    End Sub

    ''' <summary>
    ''' Sets wnvrsn to "64" when the startup path contains "x86" and to "32" otherwise. Every path
    ''' choice in this form keys off that text.
    ''' </summary>
    Public Sub wndwtest()
        Dim appath As String
        appath = Application.StartupPath.ToString
        ' Contains yields a Boolean, ToString turns it into "True" or "False", and the If converts
        ' it back, so the test is effectively just Contains.
        If appath.ToString.Contains("x86").ToString Then
            wnvrsn.Text = "64".ToString
        Else
            wnvrsn.Text = "32".ToString
        End If

    End Sub
    ''' <summary>
    ''' Ends this process if any other running process has the same process name. The And does not
    ''' short-circuit, so both comparisons are evaluated for every process.
    ''' </summary>
    Public Sub chekprevappstrt()

        Dim procrunt As System.Diagnostics.Process()
        Dim proc As System.Diagnostics.Process
        procrunt = System.Diagnostics.Process.GetProcesses
        For Each proc In procrunt
            If proc.ProcessName = "PC Shades" And proc.Id <> System.Diagnostics.Process.GetCurrentProcess.Id Then
                End
            Else
            End If

        Next

    End Sub
    ''' <summary>
    ''' Loads the Favorite image path from the Images key and uses it as the form background. Both a
    ''' missing value ("0") and the text "none" leave the background unchanged.
    ''' </summary>
    Public Sub getfavritimg()

        Dim favrpn As String
        Dim imgRed As Microsoft.Win32.RegistryKey
        imgRed = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\PC Shades\\Images\\", False)
        If imgRed Is Nothing Then
            Exit Sub
        Else
        End If
        favrpn = imgRed.GetValue("Favorite", 0).ToString
        imgRed.Close()
        If (favrpn = "0") Then
            Exit Sub
        Else
        End If
        FavriteTextBox.Text = favrpn

        If Not (FavriteTextBox.Text = "") And Not (FavriteTextBox.Text = "none") And System.IO.File.Exists(FavriteTextBox.Text) Then
            Dim mg As System.Drawing.Image
            ' Image.FromFile keeps the file open for as long as the image is in use.
            mg = System.Drawing.Image.FromFile(FavriteTextBox.Text)
            Me.BackgroundImage = mg
        Else
        End If

    End Sub
    ''' <summary>
    ''' Display holds "True" or "False". Only "True" ticks imgsCheckBox, reads the interval and
    ''' starts the slideshow timer, and imgTime_TextChanged treats "False" or an empty
    ''' imgchoicTextBox as slideshow off.
    ''' </summary>
    Public Sub getimgchoice()


        Dim ich As String
        Dim imgRed As Microsoft.Win32.RegistryKey
        imgRed = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\PC Shades\\Images", True)
        If imgRed Is Nothing Then
            Exit Sub
        Else
        End If
        ich = imgRed.GetValue("Display", 0).ToString

        If ich = "False" Then

            imgchoicTextBox.Text = "False"


        Else
        End If
        If ich = "True" Then

            imgchoicTextBox.Text = "True"
            ' This must come before getimgspeed, which copies the interval only while the check
            ' box is ticked.
            imgsCheckBox.CheckState = CheckState.Checked
            Call getimgspeed()
            imgsTimer.Enabled = True
            imgsTimer.Start()
        Else
        End If
        imgRed.Close()

    End Sub
    ''' <summary>
    ''' Copies the Secs value into inntervlTextBox, which imgTime_TextChanged compares against its
    ''' tick counter. A missing value reads as "0".
    ''' </summary>
    Public Sub getimgspeed()

        Dim imgsp As String
        Dim imgRed As Microsoft.Win32.RegistryKey
        imgRed = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\PC Shades\\Image Speed", True)
        If imgRed Is Nothing Then
            Exit Sub
        Else
        End If
        imgsp = imgRed.GetValue("Secs", 0).ToString
        If imgsCheckBox.CheckState = CheckState.Checked Then

            inntervlTextBox.Text = imgsp

        Else
        End If

        imgRed.Close()
    End Sub
    Public Sub getbriteness()

    End Sub
    ''' <summary>
    ''' Minimizes the form, then blocks the UI thread for 2 seconds before reading the active
    ''' window's title into a 256-character buffer, so titles longer than 255 characters are cut
    ''' short.
    ''' </summary>
    Public Sub Test()
        WindowState = FormWindowState.Minimized
        System.Threading.Thread.Sleep(2000)
        Dim wintext As New System.Text.StringBuilder(256)
        Dim hwnd As IntPtr = GetActiveWindowHandle()
        GetActiveWindowText(hwnd, wintext, wintext.Capacity)
        MsgBox(wintext.ToString)
    End Sub
    ''' <summary>
    ''' Adds one list entry per process that has the process name tested here and a non-empty main
    ''' window title. Every entry therefore shows the same name.
    ''' </summary>
    Public Sub lstofapps()
        ListBox1.Items.Clear()
        Dim proc As System.Diagnostics.Process
        For Each proc In System.Diagnostics.Process.GetProcesses
            If Not (proc.MainWindowTitle = String.Empty) And proc.ProcessName = "firefox" Then
                ListBox1.Items.Add(proc.ProcessName)
            Else
            End If
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds BackColor from the Color A/R/G/B strings in the Desktop key. Any missing channel
    ''' reads as 0, including alpha, so the "255" preset is overwritten. CInt raises an error on
    ''' non-numeric text, and Color.FromArgb rejects values outside 0 to 255. For example, A=255 and
    ''' R=G=B=30 give an opaque dark gray.
    ''' </summary>
    Public Sub getbakcolr()
        Dim clra, clrb As String
        Dim bakReg As Microsoft.Win32.RegistryKey
        bakReg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\PC Shades\\Desktop", True)
        If bakReg Is Nothing Then
            Exit Sub
        Else
        End If
        clra = "255"
        Dim clrg As String
        Dim clrr As String = "0"
        clrg = "0"
        clrb = "0"
        clra = bakReg.GetValue("Color A", 0).ToString
        clrr = bakReg.GetValue("Color R", 0).ToString
        clrg = bakReg.GetValue("Color G", 0).ToString
        clrb = bakReg.GetValue("Color B", clrb).ToString
        bakReg.Close()
        BackColor = Color.FromArgb(CInt(clra), CInt(clrr), CInt(clrg), CInt(clrb))
    End Sub

        ''' <summary>
        ''' Forwards to Button1, which opens the color dialog.
        ''' </summary>
        Private Sub ColorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ColorToolStripMenuItem.Click
            Button1.PerformClick()
        End Sub
        Private Sub drkermouseMenuItem_Click(sender As Object, e As EventArgs) Handles drkermouseMenuItem.Click
            DarkerToolStripMenuItem.PerformClick()
        End Sub
        Private Sub LightermouseMenuItem_Click(sender As Object, e As EventArgs) Handles LightermouseMenuItem.Click
            LighterToolStripMenuItem.PerformClick()
        End Sub
       
        ''' <summary>
        ''' Minimizes the form and then reuses an open form whose ToString contains "controller",
        ''' bringing it to the front. It shows the new instance only when no such form is found.
        ''' </summary>
        Private Sub ShowControlToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowControlToolStripMenuItem.Click
        WindowState = FormWindowState.Minimized
            Dim ctrl As New controller
            For Each f In Application.OpenForms
                If f.ToString.Contains("controller") Then
                    ' f is typed as Object, so bringtofront is resolved late-bound at run time.
                    f.bringtofront()
                    Exit Sub
                Else
                End If
            Next
            ctrl.Show()
        End Sub
    Private Sub Form1_MinimumSizeChanged(sender As Object, e As EventArgs) Handles Me.MinimumSizeChanged
        Me.WindowState = FormWindowState.Minimized
    End Sub
    ''' <summary>
    ''' A left click on the form body minimizes it only when the auto-minimize box is ticked, which
    ''' checkformin does when the stored Answer is "Yes".
    ''' </summary>
    Private Sub Form1_MouseDown(sender As Object, e As MouseEventArgs) Handles MyBase.MouseDown
        If (e.Button = MouseButtons.Left) AndAlso (autominCheckBox.CheckState = CheckState.Checked) Then

            WindowState = FormWindowState.Minimized
        Else
        End If
    End Sub
    Private Sub Form1_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp
    End Sub
    
    Private Sub Form1_MouseDoubleClick(sender As Object, e As MouseEventArgs)
        Call lstofapps()
    End Sub
     Private Sub mnimizMenuItem_Click(sender As Object, e As EventArgs) Handles mnimizMenuItem.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
    Private Sub hlpmowseMenuItem_Click(sender As Object, e As EventArgs) Handles hlpmowseMenuItem.Click
        Dim zhp As New zhelp
        zhp.Show()
        Me.WindowState = FormWindowState.Minimized
    End Sub
    ''' <summary>
    ''' The counter fed by Timer1_Tick drives these milestones. At 5 the license check runs. At 10
    ''' or more the counter stops if the license was confirmed. Without a license, the form
    ''' minimizes at 32, warns at 600, opens the order page at 620 and ends the process at 630 or
    ''' more. Converting the text to Integer raises an error on empty or non-numeric text.
    ''' </summary>
    Private Sub txtTime_TextChanged(sender As Object, e As EventArgs) Handles txtTime.TextChanged
        Dim st As String
        Dim tnt As Integer
        st = txtTime.Text
        tnt = st
        If tnt = 5 Then
            ' A successful remotelookup ticks paidBox, and that is what lets the 10-tick check
            ' stop the timer.
            Call checkforuser()

        Else
        End If
        If (tnt >= 10) And (paidBox.CheckState = CheckState.Checked) Then
            Timer1.Stop()
            Timer1.Enabled = False
        Else
        End If
        If (tnt = 32) And (paidBox.CheckState = CheckState.Unchecked) Then
            Me.WindowState = FormWindowState.Minimized
        Else
        End If

        ' MsgBox runs its own message loop, so Timer1 keeps ticking while this box is open and the
        ' later milestones can still fire.
        If (tnt = 600) And (paidBox.CheckState = CheckState.Unchecked) Then
            MsgBox("Sorry, time is expired. Buy now online" & vbCr & "to use PC Shades without limitations.")
        Else
        End If
        If (tnt = 620) And (paidBox.CheckState = CheckState.Unchecked) Then
            OrderToolStripMenuItem.PerformClick()
        End If
        If (tnt >= 630) And (paidBox.CheckState = CheckState.Unchecked) Then
            End
        Else
        End If
    End Sub
    ''' <summary>
    ''' Parses the body text of WebDateBrowser and ends the process if the day or the year differs
    ''' from the local clock. The document must already be loaded, because Document.Body is read
    ''' directly. The string slicing cuts the text at its first space, its first colon and the
    ''' spaces after them, and takes the last four characters as the year.
    ''' </summary>
    Public Sub cheksystemdate()
        Dim q As Integer
        Dim fdot1, fdot2, F2dot1 As Integer
        Dim e1, e2, e3, e4, tday As Integer
        Dim webs As String
        webs = WebDateBrowser.Document.Body.OuterText.ToString
        Dim first As String
        Dim second As String
        Dim ker As String
        Dim third As String
        Dim cleft As Integer
        Dim tcleft As String
        Dim todd As Integer
        webs = Trim(webs)
        cleft = Len(webs)
        ' e1 becomes the length of the first token, and cleft becomes the number of characters
        ' after the first space.
        e1 = InStr(webs, " ")
        e1 = e1 - 1
        cleft = cleft - e1 - 1
        first = Microsoft.VisualBasic.Right(webs, cleft)
        tcleft = Microsoft.VisualBasic.Right(webs, 4)
        fdot1 = InStr(webs, ":")
        ' ker joins the leading part, whose length is cleft minus the position of the first colon,
        ' to a space and the four-character year.
        ker = Microsoft.VisualBasic.Left(webs, (cleft - fdot1)) + " " + tcleft.ToString
        fdot2 = InStr(ker, " ")
        F2dot1 = Len(ker.ToString)
        F2dot1 = F2dot1 - fdot2
        ' second is ker after its first space, and it is the text later stored and compared as the
        ' date by checklstdateused and savethedatoday.
        second = Microsoft.VisualBasic.Right(ker, F2dot1)
        todd = InStr(second, " ")
        Dim fnoday As Integer
        fnoday = Len(second)
        fnoday = fnoday - todd
        third = Microsoft.VisualBasic.Right(second, fnoday)
        tday = InStr(third, " ")
        ' third becomes the token between second's first and second spaces. With no further space,
        ' tday is 0 and Left raises an error on the negative length.
        third = Microsoft.VisualBasic.Left(third, (tday - 1))
        dattdyTextBox.Text = second.ToString
        ' Day.ToString has no leading zero, so the parsed token must read, for example, "5" rather
        ' than "05" to match.
        Dim daytoday As String = Date.Today.Day.ToString
        If third.ToString <> daytoday.ToString Then
            MsgBox("What day is it?")
            End
        Else
        End If
        Dim year2day As String
        If (Microsoft.VisualBasic.Right(Date.Today.Year.ToString, 4)).ToString <> tcleft.ToString Then
            year2day = (DateTime.Today.Year).ToString
            MsgBox("What year is it?")
            End
        Else
        End If

    End Sub
    ''' <summary>
    ''' Ticks autominCheckBox when the Username key's Answer value is exactly "Yes". A missing key
    ''' or value, read as "0", leaves the box unchanged.
    ''' </summary>
    Public Sub checkformin()


        Dim runmin As String = ""
        Dim usreg As Microsoft.Win32.RegistryKey
        usreg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\PC Shades\\Username", False)
        If usreg Is Nothing Then
            Exit Sub
        Else
        End If

        runmin = usreg.GetValue("Answer", 0).ToString

        usreg.Close()
        If (runmin = "") Then
            Exit Sub
        Else
        End If
        If (runmin = "0") Then
            Exit Sub
        Else
        End If
        If runmin.ToString = "Yes".ToString Then
            autominCheckBox.CheckState = CheckState.Checked
        Else
        End If


    End Sub

    ''' <summary>
    ''' Without the Username key, the form minimizes, asks whether to continue, opens the order page
    ''' on No and returns with paidBox unticked. With the key, the stored value plus ".txt" becomes
    ''' the file name that remotelookup requests.
    ''' </summary>
    Public Sub checkforuser()


        Dim ustr As String
        Dim checkreg As Microsoft.Win32.RegistryKey
        checkreg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\PC Shades\\Username", False)
        If checkreg Is Nothing Then
            Me.WindowState = FormWindowState.Minimized
            Dim orurl As String = "http://www.vendor.example/pcshades.html"
            Dim mgs As Object = "No program key found! Are you sure you want to" & vbCr & "continue unregistered? You can register online instantly."
            Dim dmsgs As Object
            Dim kmsgs As Object
            Dim dtitl As Object = "Continue Unregistered?"
            kmsgs = MsgBoxStyle.YesNo
            ' MsgBox returns a MsgBoxResult boxed in an Object, so the comparison below is
            ' late-bound.
            dmsgs = MsgBox(mgs, kmsgs, dtitl)
            If dmsgs = MsgBoxResult.No Then
                System.Diagnostics.Process.Start(orurl)
            Else
            End If
            MsgBox("PC Shades will terminate in 15 minutes after starting when PC Shades is unregistered.")
            Exit Sub
        Else
        End If

        Dim uname As String
        ' A missing value reads as "0", which still writes "0.txt" into localregval even though
        ' the lookup is then skipped.
        uname = checkreg.GetValue("dkm5kd73vq7", 0).ToString
        checkreg.Close()

        Dim nfile As String
        nfile = uname.ToString & ".txt"

        localregval.Text = ""
        localregval.Text = nfile

        If (uname = "") Then

            Exit Sub

        Else
        End If
        If uname = "0" Then
            Exit Sub
        Else

        End If

        Call remotelookup()

    End Sub
    ''' <summary>
    ''' Requests the file named in localregval from the vendor site and copies the response into the
    ''' install folder under the same name. paidBox is ticked only when every step succeeds. Any
    ''' error, including a WebException from GetResponse for a missing file, jumps to mad and leaves
    ''' paidBox as it was.
    ''' </summary>
    Public Sub remotelookup()
        Dim byterr As Integer
        Dim writebyts As Integer
        Dim locfile As String

        Dim thefile As System.IO.FileStream
        Dim filename As Byte()
        Dim tnt As String
        Dim favrpn As String
        tnt = wnvrsn.Text.ToString()
        favrpn = "http://www.vendor.example/".ToString()
        On Error GoTo mad
        Dim upath As String
        Dim funame As String
        Dim intrnt As System.Net.HttpWebRequest
        Dim wbrespont As System.Net.HttpWebResponse
        Dim filaginscom As System.IO.Stream

        funame = localregval.Text
        upath = favrpn.ToString + funame.ToString
        locfile = "C:\Program Files\PC Shades\".ToString + funame.ToString
        If wnvrsn.Text = "64".ToString Then
            locfile = "C:\Program Files (x86)\PC Shades\".ToString + funame.ToString
        Else
        End If
        intrnt = System.Net.WebRequest.Create(upath)
        wbrespont = intrnt.GetResponse()
        filaginscom = wbrespont.GetResponseStream()

        ' ReDim with upper bound 100000 gives 100001 bytes, which is the most that can be kept
        ' from the response.
        ReDim filename(100000)
        writebyts = filename.Length
        byterr = 0

        ' Each Read fills the buffer from offset byterr, so the reads accumulate. For example,
        ' reads of 4096 and 1000 bytes followed by 0 at end of stream leave byterr = 5096, and
        ' only that many bytes are written.
        Do While writebyts > 0
            Dim redcount As Integer = filaginscom.Read(filename, byterr, writebyts)

            If redcount = 0 Then
                Exit Do
            Else
            End If

            byterr += redcount
            writebyts -= redcount
        Loop
        ' Writing under Program Files relies on the ACL change made by stprrmissions.
        thefile = New System.IO.FileStream(locfile.ToString, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
        thefile.Write(filename, 0, byterr)
        filaginscom.Close()
        thefile.Close()
        paidBox.CheckState = CheckState.Checked
        Exit Sub
mad:
        Err.Clear()

    End Sub
    ''' <summary>
    ''' Process.Start hands the address to the shell, which opens it in the default browser.
    ''' </summary>
    Private Sub OrderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OrderToolStripMenuItem.Click
        Dim orurl As String = "http://www.vendor.example/pcshades.html"
        System.Diagnostics.Process.Start(orurl)
    End Sub

    Private Sub UnlockToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UnlockToolStripMenuItem.Click
        WindowState = FormWindowState.Minimized
        Dim scr As New secure
        scr.Show()
    End Sub
    ''' <summary>
    ''' Each tick adds one to txtTime, and that text change is what runs the milestones in
    ''' txtTime_TextChanged.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim st As String
        Dim pt As Integer
        Dim da As Integer
        st = txtTime.Text
        pt = st
        da = pt + 1
        txtTime.Text = da
    End Sub

    ''' <summary>
    ''' Each tick adds one to imgTime, which runs the slideshow logic in imgTime_TextChanged.
    ''' </summary>
    Private Sub imgsTimer_Tick(sender As Object, e As EventArgs) Handles imgsTimer.Tick
        Dim pt As Integer
        pt = imgTime.Text
        imgTime.Text = pt + 1
    End Sub

    ''' <summary>
    ''' Advances the background slideshow through the Images folder under the install path. No files
    ''' stops the timer. One file is shown once and the timer then stops. With more files, once the
    ''' counter reaches the interval, the image at index CntimgsTextBox is shown, the index advances
    ''' and wraps to 0, and the counter resets.
    ''' </summary>
    Private Sub imgTime_TextChanged(sender As Object, e As EventArgs) Handles imgTime.TextChanged

        Dim pt As Integer
        If imgchoicTextBox.Text = "" Then
            Exit Sub
        Else
        End If
        ' This conversion raises an error if imgTime holds non-numeric text.
        pt = imgTime.Text

        Dim fn As String
        Dim fa As Array
        Dim f1 As Integer
        If imgchoicTextBox.Text = "False" Then
            Exit Sub
        Else
        End If
        fn = "C:\Program Files\PC Shades\Images\"
        If wnvrsn.Text = "64" Then
            fn = "C:\Program Files (x86)\PC Shades\Images\"
        Else
        End If

        ' Directory.GetFiles guarantees no order, so the sequence follows whatever the file system
        ' returns.
        fa = IO.Directory.GetFiles(fn)
        f1 = 0
        For Each t As String In fa
            f1 += 1
        Next

        If f1 = 0 Then
            imgsTimer.Stop()
            imgsTimer.Enabled = False
            Exit Sub


        ElseIf f1 = 1 Then
            Dim img As System.Drawing.Image
            Try
                img = System.Drawing.Image.FromFile(fa(0).ToString)
                ' Disposing the previous background releases the file handle that Image.FromFile
                ' holds.
                If Me.BackgroundImage IsNot Nothing Then Me.BackgroundImage.Dispose()
                Me.BackgroundImage = img
            Catch
            End Try
            imgsTimer.Stop()
            imgsTimer.Enabled = False
            Exit Sub


        ElseIf pt >= CInt(inntervlTextBox.Text) Then

            Dim numbr As Integer
            numbr = CntimgsTextBox.Text
            ' An index left past the end, for example after files were removed, restarts at the
            ' first file.
            If numbr >= fa.Length Then numbr = 0
            Dim mg As System.Drawing.Image

            Try
                mg = System.Drawing.Image.FromFile(fa(numbr).ToString)
                If Me.BackgroundImage IsNot Nothing Then Me.BackgroundImage.Dispose()
                Me.BackgroundImage = mg
            Catch
            End Try
            If numbr < fa.Length Then
                numbr += 1
                ' Example with three files and index 2: fa(2) is shown, numbr becomes 3, which
                ' equals Length, so the index resets to "0".
                If numbr = fa.Length Then
                    CntimgsTextBox.Text = "0"
                    ' Setting imgTime re-enters this handler with a counter of 0. With a positive
                    ' interval that nested call changes nothing.
                    imgTime.Text = "0"
                Else
                    CntimgsTextBox.Text = numbr.ToString
                    imgTime.Text = "0"
                End If
            Else

            End If

        Else

        End If

    End Sub

    ''' <summary>
    ''' Counts load ticks in lodeTxt; lodeTxt_TextChanged stops this timer when the count reaches 3.
    ''' </summary>
    Private Sub lodTimer_Tick(sender As Object, e As EventArgs) Handles lodTimer.Tick
        Dim pt As Integer
        pt = lodeTxt.Text
        lodeTxt.Text = pt + 1
    End Sub

    Private Sub lodeTxt_TextChanged(sender As Object, e As EventArgs) Handles lodeTxt.TextChanged
        Dim pt As Integer
        pt = lodeTxt.Text
        If pt = 3 Then
            lodTimer.Stop()
            lodTimer.Enabled = False

        Else
        End If
    End Sub
    ''' <summary>
    ''' The menu item is disabled while the mail client is launched. If no handler accepts the
    ''' mailto link, the error path re-enables the item and shows the support address instead.
    ''' </summary>
    Private Sub emaleMenuItem_Click(sender As Object, e As EventArgs) Handles emaleMenuItem.Click
        On Error GoTo ho
        emaleMenuItem.Enabled = False
        System.Diagnostics.Process.Start("mailto:support@vendor.example")
        emaleMenuItem.Enabled = True
        Exit Sub
ho:
        Err.Clear()
        emaleMenuItem.Enabled = True
        MsgBox("Mail not currently available." & vbCr & "Please contact us at:" & vbCr & "support@vendor.example")


    End Sub
    ''' <summary>
    ''' Only Button1 takes the chosen color; the form's BackColor is not changed here.
    ''' </summary>
    Private Sub CalorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CalorToolStripMenuItem.Click
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.Button1.BackColor = ColorDialog1.Color
        Else
        End If
    End Sub
    Private Sub SlideDarker_Click(sender As Object, e As EventArgs)
        Dim Checkapp As Object
        Dim dosopen As Integer
        Dim z As Shades
        dosopen = 0
        ' Any open form whose Name contains "Shades" or "tnt" counts as an open shade. Name is
        ' read late-bound because the loop variable is an Object.
        For Each Checkapp In Application.OpenForms
            If Checkapp.name.Contains("Shades") Then
                dosopen = 1
            Else
            End If
            If Checkapp.name.Contains("tnt") Then
                dosopen = 1
            Else
            End If
        Next
        If dosopen = 1 Then
            MsgBox("Shade is already open!", MsgBoxStyle.Exclamation)
            Exit Sub
        Else
        End If
        z = New Shades
        z.Show()
        WindowState = FormWindowState.Minimized
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.Button1.BackColor = ColorDialog1.Color
        Else
        End If

    End Sub

    Private Sub OrderToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles OrderToolStripMenuItem1.Click
        Dim tsurl As String = "http://www.vendor.example/pcshades.html"
        System.Diagnostics.Process.Start(tsurl)
    End Sub

    Private Sub UnlockToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles UnlockToolStripMenuItem1.Click
        WindowState = FormWindowState.Minimized
        Dim scr As New secure
        scr.Show()
    End Sub

    Private Sub ViewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ViewToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Shows a new Shades form only if the same name test finds no shade already open.
    ''' </summary>
    Private Sub ShwToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShwToolStripMenuItem.Click
        Dim Checkshds As Object
        Dim dosopen As Integer
        Dim z As Shades
        dosopen = 0
        For Each Checkshds In Application.OpenForms
            If Checkshds.name.Contains("Shades") Then
                dosopen = 1
            Else
            End If
            If Checkshds.name.Contains("tnt") Then
                dosopen = 1
            Else
            End If
        Next
        If dosopen = 1 Then
            MsgBox("Shade is already open!", MsgBoxStyle.Exclamation)
            Exit Sub
        Else
        End If
        z = New Shades
        z.Show()
    End Sub
    ''' <summary>
    ''' When a shade is open, this handler only ticks clozCheckBox1 and closes no form itself. When
    ''' none is open, it reports that instead.
    ''' </summary>
    Private Sub HddnToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HddnToolStripMenuItem.Click

        Dim Checkshds As Object
        Dim dosopen As Integer
        dosopen = 0
        For Each Checkshds In Application.OpenForms
            If Checkshds.name.Contains("Shades") Then
                dosopen = 1
            Else
            End If
            If Checkshds.name.Contains("tnt") Then
                dosopen = 1
            Else
            End If
        Next
        If dosopen = 1 Then
            clozCheckBox1.CheckState = CheckState.Checked
        Else
        End If
        If dosopen = 0 Then
            MsgBox("Shades is already closed!", MsgBoxStyle.Exclamation)
            Exit Sub
        Else
        End If

    End Sub

    ''' <summary>
    ''' Repaints the menu strip once the drop-down has closed.
    ''' </summary>
    Private Sub HddnToolStripMenuItem_DropDownClosed(sender As Object, e As EventArgs) Handles HddnToolStripMenuItem.DropDownClosed
        MenuStrip1.Refresh()
    End Sub

    Private Sub DarkerToolStripMenuItem_DropDownClosed(sender As Object, e As EventArgs) Handles DarkerToolStripMenuItem.DropDownClosed
        MenuStrip1.Refresh()
    End Sub
    ''' <summary>
    ''' Raises the shade level in steps of 10. Values up to 80 go up, so 80 becomes 90, while 90
    ''' stays 90. Every open shade form is then closed and a new one is shown with its slider set to
    ''' the level.
    ''' </summary>
    Private Sub DarkerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DarkerToolStripMenuItem.Click
        Dim pt As Integer
        Dim z As Shades
        Dim Checkshds As Object
            pt = slidrTextBox.Text
            If pt <= 80 Then
                pt = pt + 10
                slidrTextBox.Text = pt.ToString
            Else
            End If
        ' Closing a form changes Application.OpenForms mid-enumeration, so after each Close the
        ' For Each restarts from scratch through Continue Do. Exit Do runs only after a full pass
        ' finds nothing left to close.
        Do
            For Each Checkshds In Application.OpenForms
                If Checkshds.name.Contains("Shades") Then
                    Checkshds.close()
                    Continue Do
                Else
                End If
                If Checkshds.name.Contains("tnt") Then
                    Checkshds.close()
                    Continue Do
                Else
                End If
            Next
            Exit Do
        Loop

        z = New Shades
        z.Show()
        z.TrnsprentSlider.Value = pt
        System.Threading.Thread.Sleep(200)
        ' Form.Opacity holds values above 1.0 at 1.0, so this leaves the form fully opaque.
        Me.Opacity = 100.0
    End Sub

    ''' <summary>
    ''' Mirror of the Darker handler: values of 10 or more drop by 10, so 10 becomes 0, while 5
    ''' stays 5. The shades are then rebuilt in the same way.
    ''' </summary>
    Private Sub LighterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LighterToolStripMenuItem.Click
        Dim pt As Integer
        Dim z As Shades
        Dim Checkshds As Object
            pt = slidrTextBox.Text
            If pt >= 10 Then
                pt = pt - 10
                slidrTextBox.Text = pt.ToString
            Else
            End If
        Do
            For Each Checkshds In Application.OpenForms
                If Checkshds.name.Contains("Shades") Then
                    Checkshds.close()
                    Continue Do
                Else
                End If
                If Checkshds.name.Contains("tnt") Then
                    Checkshds.close()
                    Continue Do
                Else
                End If
            Next
            Exit Do
        Loop

        z = New Shades
        z.Show()
        z.TrnsprentSlider.Value = pt
        System.Threading.Thread.Sleep(200)
        Me.Opacity = 100.0
    End Sub
    ''' <summary>
    ''' The picture box stays disabled across the Darker call and a 1.5-second pause, during which
    ''' the UI thread is blocked.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        PictureBox1.Enabled = False
        DarkerToolStripMenuItem.PerformClick()
        System.Threading.Thread.Sleep(1500)
        PictureBox1.Enabled = True
    End Sub
    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        PictureBox2.Enabled = False
        LighterToolStripMenuItem.PerformClick()
        System.Threading.Thread.Sleep(1500)

        PictureBox2.Enabled = True
    End Sub
    Private Sub HelpToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles HelpToolStripMenuItem1.Click
        Dim zp As New zhelp
        zp.Show()

    End Sub

    ''' <summary>
    ''' Cycles Button1 through random colors. The combo box text "Seconds" or "0" stops the timer,
    ''' and a numeric choice changes the color each time the counter reaches it. For example, with
    ''' "3" chosen, ticks give 1, 2, 3, the color changes at 3, and the counter resets.
    ''' </summary>
    Private Sub rndmTxt_TextChanged(sender As Object, e As EventArgs) Handles rndmTxt.TextChanged
        If ScndsToolStripMenuItem.Text = "Seconds" And (rndmTimer.Enabled = True) Then
            rndmTimer.Stop()
            rndmTimer.Enabled = False
            ' Setting rndmTxt here re-enters this handler, which then sees the timer already
            ' stopped.
            rndmTxt.Text = "0"
            Exit Sub
        Else

        End If
        If ScndsToolStripMenuItem.Text = "0" And (rndmTimer.Enabled = True) Then
            rndmTimer.Stop()
            rndmTimer.Enabled = False
            rndmTxt.Text = "0"
        Else
        End If

        Dim pt As Integer
        pt = rndmTxt.Text

        If ScndsToolStripMenuItem.Text <> "Seconds" Then
            ' The selected text is converted for a numeric comparison with pt.
            If pt = ScndsToolStripMenuItem.Text Then
                Me.Button1.BackColor = RandomColor()
                rndmTxt.Text = "0"
            Else
            End If
        Else
        End If

    End Sub

    ''' <summary>
    ''' Builds an opaque color with each channel drawn from 0 to 255, since the upper bound of Next
    ''' is exclusive. A new Random is seeded from the clock on each call, so two calls made very
    ''' close together can return the same color.
    ''' </summary>
    Function RandomColor() As Color
        Dim r As New Random()
        Return Color.FromArgb(r.Next(0, 256), r.Next(0, 256), r.Next(0, 256))
    End Function
    Private Sub rndmTimer_Tick_1(sender As Object, e As EventArgs) Handles rndmTimer.Tick
        Dim pt As Integer
        pt = rndmTxt.Text
        rndmTxt.Text = pt + 1


    End Sub

    Private Sub ScndsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ScndsToolStripMenuItem.Click
    End Sub

    ''' <summary>
    ''' "Seconds" or "0" stops the color timer. Any other choice first shows a shade through
    ''' ShwToolStripMenuItem, which warns if one is already open, and then starts the timer.
    ''' </summary>
    Private Sub ScndsToolStripMenuItem_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ScndsToolStripMenuItem.SelectedIndexChanged
        If ScndsToolStripMenuItem.Text = "Seconds" AndAlso (rndmTimer.Enabled = True) Then
            rndmTimer.Stop()
            rndmTimer.Enabled = False
            Exit Sub
        Else
        End If

        ' Not binds tighter than And, so this reads as (not "Seconds") and equals "0".
        If Not ScndsToolStripMenuItem.Text = "Seconds" And (ScndsToolStripMenuItem.Text = "0") Then
            rndmTimer.Stop()
            rndmTimer.Enabled = False
        Else

        End If
        If Not ScndsToolStripMenuItem.Text = "Seconds" And Not (ScndsToolStripMenuItem.Text = "0") Then

            ShwToolStripMenuItem.PerformClick()
            rndmTimer.Enabled = True
        End If

    End Sub
    Private Sub onoffToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles onoffToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' "On" adds the per-user startup entry and confirms it. "Off" removes the entry, and
    ''' nowindowsstart shows its own message.
    ''' </summary>
    Private Sub onoffToolStripMenuItem_SelectedIndexChanged(sender As Object, e As EventArgs) Handles onoffToolStripMenuItem.SelectedIndexChanged
        If onoffToolStripMenuItem.Text = "On" Then
            Call Windowsstart()
            MsgBox("PC Shades is set to start" & vbCr & "with Windows on start up.", MsgBoxStyle.Information)
        Else
        End If
        If onoffToolStripMenuItem.Text = "Off" Then
            Call nowindowsstart()

        Else

        End If

    End Sub
    ''' <summary>
    ''' Writes the executable path, chosen by wnvrsn, into the current user's Run key, which Windows
    ''' reads at logon to start listed programs.
    ''' </summary>
    Public Sub Windowsstart()
        Dim appath As String
        appath = "C:\Program Files\PC Shades\PC Shades.exe"
        If wnvrsn.Text = "64" Then
            appath = "C:\Program Files (x86)\PC Shades\PC Shades.exe"
        Else
        End If

        Dim sekreg As Microsoft.Win32.RegistryKey
        sekreg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Run", True)
        sekreg.SetValue("PC Shades.exe", appath)
        sekreg.Close()

    End Sub

    Public Sub nowindowsstart()

        Dim nosekreg As Microsoft.Win32.RegistryKey
        nosekreg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Run", True)
        If nosekreg Is Nothing Then
            Exit Sub
        Else
        End If
        ' Passing False means an entry that is already gone is ignored instead of raising an
        ' error.
        nosekreg.DeleteValue("PC Shades.exe", False)
        nosekreg.Close()
        MsgBox("PC Shades is no longer set to" & vbCr & "start with Windows on start up.", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Yes ends the process with End, which skips FormClosing, so the user is asked only once.
    ''' </summary>
    Private Sub xitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles xitToolStripMenuItem.Click
        Dim Titles As String
        Dim Styles As MsgBoxStyle
        Dim Messags As String
        Dim Returns As MsgBoxResult
        Messags = "Are you sure you want to Exit?"
        Titles = "Exit now?"
        Styles = MsgBoxStyle.YesNo
        Returns = MsgBox(Messags, Styles, Titles)
        If Returns = MsgBoxResult.Yes Then
            End
        Else
        End If
        If Returns = MsgBoxResult.No Then
            Exit Sub
        Else
        End If

    End Sub
    ''' <summary>
    ''' Same confirmation as xitToolStripMenuItem_Click: Yes ends the process directly and No just
    ''' returns.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Dim Titles As String
        Dim Styles As MsgBoxStyle
        Dim Messags As String
        Dim Returns As MsgBoxResult
        Messags = "Are you sure you want to Exit?"
        Titles = "Exit now?"
        Styles = MsgBoxStyle.YesNo
        Returns = MsgBox(Messags, Styles, Titles)
        If Returns = MsgBoxResult.Yes Then
            End
        Else
        End If
        If Returns = MsgBoxResult.No Then
            Exit Sub
        Else
        End If

    End Sub

    Private Sub AbowtMenuItem_Click(sender As Object, e As EventArgs) Handles AbowtMenuItem.Click
        Dim abt As New AboutBox1
        abt.Show()
    End Sub
End Class
