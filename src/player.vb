Public Class player
    Public myCaller As Form1

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim num As String = txtTime.Text
        Dim newnum As Integer
        ' CInt throws on non-numeric text. This box is hidden, so only code sets it.
        newnum = CInt(num)
        newnum = newnum + 1
        txtTime.Text = newnum

    End Sub

    Private Sub chkTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTimer.Tick
        Dim num As String = chkTxt.Text
        Dim newnum As Integer
        newnum = CInt(num)
        newnum = newnum + 1
        chkTxt.Text = newnum
    End Sub
    Private Sub player_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The browser is resized here and on Resize so it always fills the borderless form.
        Web1.Height = Me.Height
        Web1.Width = Me.Width
        Timer1.Enabled = True
        Timer1.Start()

    End Sub

    ' Constant Values For The API Calls
    Public Declare Auto Function SetCursorPos Lib "User32.dll" Alias "SetCursorPos" (ByVal X As Integer, ByVal Y As Integer) As Long
    Public Declare Auto Function GetCursorPos Lib "User32.dll" Alias "GetCursorPos" (ByRef lpPoint As Point) As Long
    Public Declare Sub mouse_event Lib "user32" (ByVal dwFlags As Long, ByVal dx As Long, ByVal dy As Long, ByVal cButtons As Long, ByVal dwExtraInfo As Long)
    Public Const MOUSEEVENTF_LEFTDOWN As Integer = &H2
    Public Const MOUSEEVENTF_LEFTUP As Integer = &H4
    Public Const MOUSEEVENTF_MIDDLEDOWN As Integer = &H20
    Public Const MOUSEEVENTF_MIDDLEUP As Integer = &H40
    Public Const MOUSEEVENTF_RIGHTDOWN As Integer = &H8
    Public Const MOUSEEVENTF_RIGHTUP As Integer = &H10

    Public Sub clikit() 'Sub that is called to do our Left Click (Press Button)

        'Get Our X and Y Position We Will Click On (We Want Dead Center)
        Dim x_pos As Integer = Width / 2
        ' Integer conversion rounds half to even: Height 667 gives 333.5, which becomes 334.
        Dim y_pos As Integer = Height / 2

        'We Have To Check Windows State As Form Must Be In Its Normal State For SetCursorPos To Work
        If WindowState = FormWindowState.Normal Then
            ' The form starts maximized, so the cursor is not moved there. Cursor.Position is in
            ' screen coordinates, not form coordinates.
            Cursor.Position = New Point(x_pos, y_pos) 'Move Our Mouse
        End If

        Application.DoEvents() 'Execute any Form Events

        'Click It
        mouse_event(MOUSEEVENTF_LEFTDOWN, 0, 0, 0, 0)
        ' Down and up are sent back to back as one left click. No move flag or coordinates are
        ' passed, so it lands wherever the cursor already is.
        mouse_event(MOUSEEVENTF_LEFTUP, 0, 0, 0, 0)
    End Sub

    Private Sub txtTime_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTime.TextChanged
        Dim num As String = txtTime.Text
        Dim newnum As Integer
        newnum = CInt(num)
        ' Timer1 adds one per second, so this fires once about three seconds after load. Stopping
        ' the timer keeps the click from being repeated.
        If newnum = 3 Then
            clikit()
            Timer1.Stop()
            Timer1.Enabled = False
        End If

    End Sub


    Private Sub chkTxt_TextChanged(sender As System.Object, e As System.EventArgs) Handles chkTxt.TextChanged
        ' chkTimer is enabled in the designer, so this comparison runs every second from creation.
        ' Any difference ends the whole process, not just this form.
        If Form1.xStrtTextBox.Text <> Form1.theXBox.Text Then
            Form1.mvdCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
            Form1.scrnTimer.Stop()
            Form1.scrnTimer.Enabled = False
            Form1.scrnTxt.Text = "0"
            Me.Close()
            End
        End If

    End Sub

    Private Sub player_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Web1.Width = Me.Width
        Web1.Height = Me.Height
    End Sub

    Private Sub Web1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles Web1.DocumentCompleted

    End Sub

    Private Sub Web1_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles Web1.ProgressChanged
        If e.MaximumProgress = -1 Then
            MsgBox("Done")
            Me.WindowState = FormWindowState.Minimized
        End If
    End Sub
End Class
