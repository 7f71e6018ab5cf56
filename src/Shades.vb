' Shows a tinted, semi-transparent, top-most window that mouse clicks pass through. Load captures
' the window's extended style and applies the layered look. A timer then polls Form1 on each tick
' for the color, the opacity and a close request.
Imports System.Windows.Forms

Public Class Shades
    <Runtime.InteropServices.DllImport("user32")> Public Shared Function GetWindowLong(ByVal hWnd As IntPtr, ByVal nIndex As GWL) As Integer
    End Function
    <Runtime.InteropServices.DllImport("user32")> Public Shared Function SetWindowLong(ByVal hWnd As IntPtr, ByVal nIndex As GWL, ByVal dwNewLong As WS_EX) As Integer
    End Function
    Public Enum GWL As Integer
        ExStyle = -20
    End Enum
    Public Enum WS_EX As Integer
        Transparent = &H20
        Layered = &H80000
    End Enum
    Public Enum LWA As Integer
        ColorKey = &H1
        Alpha = &H2
    End Enum
    <Runtime.InteropServices.DllImport("user32.dll")> Public Shared Function SetLayeredWindowAttributes(ByVal hWnd As IntPtr, ByVal crKey As Integer, ByVal alpha As Byte, ByVal dwFlags As LWA) As Boolean
    End Function
    Private Sub Shades_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub
    ''' <summary>
    ''' Read once at load, so shadeconfirm always ORs the flags onto the original style rather than
    ''' onto an already modified one.
    ''' </summary>
    Dim exStyle As Integer
    Private Sub Shades_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        exStyle = GetWindowLong(Me.Handle, GWL.ExStyle)
        shadeconfirm()
        TopMost = True
    End Sub
    Private Sub shadeconfirm()
        ' Layered enables per-window alpha; Transparent lets mouse input fall through to the
        ' windows beneath.
        SetWindowLong(Me.Handle, GWL.ExStyle, CType(exStyle Or WS_EX.Layered Or WS_EX.Transparent, WS_EX))
        ' Maps the slider to an alpha of 0 to 255; for example, a value of 40 gives CByte(255 *
        ' 0.4) = 102.
        SetLayeredWindowAttributes(Me.Handle, 0, CByte(255 * (TrnsprentSlider.Value / 100)), LWA.Alpha)
    End Sub
    Private Sub tconf()

    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Me.BackColor <> Form1.Button1.BackColor Then
            Me.BackColor = Form1.Button1.BackColor
        End If
        Me.TrnsprentSlider.Value = CInt(Form1.slidrTextBox.Text)
        shadeconfirm()
        ' Clears the check box before closing, so each tick of it acts as a single close request.
        If Form1.clozCheckBox1.CheckState = CheckState.Checked Then
            Form1.clozCheckBox1.CheckState = CheckState.Unchecked
            Me.Close()
        End If
    End Sub
End Class
