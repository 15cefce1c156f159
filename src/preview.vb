Public Class preview
    Public myCaller As Form1

    Private Sub preview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Web1.Height = Me.Height
        Web1.Width = Me.Width
        Timer1.Enabled = True
        Timer1.Start()
        ' This method has no Handles clause, so it is wired only here. Adding Handles as well
        ' would run it twice per event.
        AddHandler Web1.ProgressChanged, AddressOf Web1_ProgressChanged
    End Sub

    Private Sub Web1_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs)
        ' Only a positive reported maximum is applied. Zero or negative values keep the previous
        ' Maximum.
        If e.MaximumProgress > 0 Then ProgressBar1.Maximum = CInt(e.MaximumProgress)
        ' Setting Value outside 0..Maximum throws. Current 150 with Maximum 100 gives 100, and -1
        ' gives 0.
        ProgressBar1.Value = CInt(Math.Max(0, Math.Min(e.CurrentProgress, ProgressBar1.Maximum)))
        ' With a reported maximum of 0 and progress clamped to 0, the bar hides as well.
        If ProgressBar1.Value = e.MaximumProgress Then
            ProgressBar1.Visible = False
        End If
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseMenuItem.Click
        Me.Close()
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
        ' Integer conversion rounds half to even: 827 / 2 = 413.5 becomes 414.
        Dim y_pos As Integer = Height / 2

        'We Have To Check Windows State As Form Must Be In Its Normal State For SetCursorPos To Work
        If WindowState = FormWindowState.Normal Then
            Cursor.Position = New Point(x_pos, y_pos) 'Move Our Mouse
        End If

        Application.DoEvents() 'Execute any Form Events

        'Click It
        mouse_event(MOUSEEVENTF_LEFTDOWN, 0, 0, 0, 0)
        mouse_event(MOUSEEVENTF_LEFTUP, 0, 0, 0, 0)
    End Sub

    ' Placed on the Timer's 'Tick' event
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim num As String = txtTime.Text
        Dim newnum As Integer
        newnum = CInt(num)
        newnum = newnum + 1
        txtTime.Text = newnum

    End Sub

    Private Sub txtTime_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTime.TextChanged
        Dim num As String = txtTime.Text
        Dim newnum As Integer
        newnum = CInt(num)
        ' Fires once, about three seconds after Timer1 starts in Load, then stops the timer.
        If newnum = 3 Then
            clikit()
            Timer1.Stop()
            Timer1.Enabled = False
        End If

    End Sub

    Private Sub PlayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PauseMenuItem.Click
        ' Pause and Play send the same centre click and rely on the page toggling. The label only
        ' tracks the state it expects.
        If PauseMenuItem.Text = "Pause" Then
            clikit()
            PauseMenuItem.Text = "Play"
        ElseIf PauseMenuItem.Text = "Play" Then
            clikit()
            PauseMenuItem.Text = "Pause"
        End If
    End Sub

    Private Sub preview_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        MsgBox("click")
    End Sub

    Private Sub preview_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Web1.Width = Me.Width
        Web1.Height = Me.Height
    End Sub

    ''' <summary>
    ''' This form's designer leaves chkTimer disabled, and nothing in this class starts it.
    ''' </summary>
    Private Sub chkTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTimer.Tick
        Dim num As String = chkTxt.Text
        Dim newnum As Integer
        newnum = CInt(num)
        newnum = newnum + 1
        chkTxt.Text = newnum
    End Sub

    Private Sub Web1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles Web1.DocumentCompleted
        ' This is set again after each document finishes loading.
        Web1.WebBrowserShortcutsEnabled = False
    End Sub
End Class
