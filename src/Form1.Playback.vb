Option Strict On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Delegate Function EnumWindowsCallback(ByVal hWnd As IntPtr, ByVal lParam As Integer) As Boolean

#Region "Menu"
    Private Sub HelpMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        HelpMenuItem1.Click
        Dim ms As New zhelp
        ms.Show()
    End Sub

    Private Sub OrderKyMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        OrderKyMenuItem1.Click
        If linksListBox.SelectedIndex = -1 Then
            MsgBox("Link not selected!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        'name the file
        Dim MyFile As String
        MyFile = "http://www.ixravosoftware.com/ChristmasLinkPlayer.html"
        openpage(MyFile)

    End Sub
    Private Sub AboutMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aboutMenuItem1.Click
        Dim ab As New AboutBox1
        ab.Show()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub
#End Region
    Private Sub replayCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles replayCheckBox.CheckedChanged
        If replayCheckBox.CheckState = CheckState.Checked Then
            plyallCheckBox.CheckState = CheckState.Unchecked
        End If
        If replayCheckBox.CheckState = CheckState.Unchecked And
            repeatTimer.Enabled = True Then
            repeatTimer.Enabled = False
            repeatTimer.Stop()
            repeatTxt.Text = "0"
        End If
    End Sub
    Private Sub plyallCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles plyallCheckBox.CheckedChanged
        If plyallCheckBox.CheckState = CheckState.Checked Then
            replayCheckBox.CheckState = CheckState.Unchecked
        End If
        If plyallCheckBox.CheckState = CheckState.Unchecked And
            repeatTimer.Enabled = True Then
            repeatTimer.Enabled = False
            repeatTimer.Stop()
            repeatTxt.Text = "0"
        End If
    End Sub
    Private Sub SignalBrowserWindow()
        Threading.Thread.Sleep(2000)
        'get the handle 
        Dim hwnd As IntPtr

        hwnd = GetForegroundWindow()
        Dim fcs As Integer
        fcs = CType(hwnd, Integer)
        Dim hwndpidtitle As String
        hwndpidtitle = ""
        hwndpidtitle = String.Empty.PadLeft(GetWindowTextLength(hwnd) + 1)
        'window title
        Dim output = GetWindowText(hwnd, hwndpidtitle, hwndpidtitle.Length)
        If hwndpidtitle.StartsWith("M") Then
            SendMessage(CType(fcs, System.IntPtr), 2, 61536, 0)
        End If
    End Sub

    Private Sub PreviewToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If linksListBox.SelectedIndex = -1 Then
            MsgBox("Link not selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim lnk As String

        lnk = linksListBox.SelectedItem.ToString()

        If lnk.Contains("watch?v=") Then
            lnk = lnk.Replace("watch?v=", "v/")
        End If
        If Strings.Left(lnk, 3) <> "htt" Then
            MsgBox("Not a valid link", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If wnvrsn.Text = "32" Then
            Shell("C:\Program Files\Mozilla Firefox\firefox.exe " & Chr(34) & lnk.Replace(Chr(34), "%22") & Chr(34), AppWinStyle.NormalFocus)
        End If
        If wnvrsn.Text = "64" Then
            Shell("C:\Program Files (x86)\Mozilla Firefox\firefox.exe " & Chr(34) & lnk.Replace(Chr(34), "%22") & Chr(34), AppWinStyle.NormalFocus)
        End If

        Threading.Thread.Sleep(3000)

        clickzilla()
    End Sub
 
    Public Sub clickzilla()
        'clear the listboxes
        ListBox1.Items.Clear()
        ListBox3.Items.Clear()

        Dim cntrecx = CInt(Me.Width / 2)


        Dim cntrecy = CInt(Me.Height / 2)

        'middle
        SetCursorPos(cntrecx, cntrecy + 22)
        'wait
        Threading.Thread.Sleep(5000)
        'click

        mouse_event(preview.MOUSEEVENTF_LEFTDOWN, 0, 0, 0, IntPtr.Zero)
        mouse_event(preview.MOUSEEVENTF_LEFTUP, 0, 0, 0, IntPtr.Zero)

        'middle
        cntrecy = cntrecy + 22
        SetCursorPos(cntrecx, cntrecy)
        'get hwnd of firefox
        Dim hwnd As IntPtr
        hwnd = GetForegroundWindow()
        'convert the handle to int32, to text
        Dim myhwnd As Integer = CType(hwnd, Integer)
        hwndTextBox.Text = myhwnd.ToString

        cntrecy = cntrecy + 22
        Dim newpoint = New Point(cntrecx, cntrecy)
        System.Windows.Forms.Cursor.Position = newpoint
        'Wait
        Threading.Thread.Sleep(500)

        Dim hDeskTop As IntPtr
        hDeskTop = GetDesktopWindow()
        EnumWindowProc(hDeskTop)

        refreshlist()

        If plyallCheckBox.CheckState = CheckState.Checked Then
            If repeatTimer.Enabled = False Then
                repeatTimer.Enabled = True
                repeatTimer.Start()
                repeatTxt.Text = "0"
            End If
        End If

        If replayCheckBox.CheckState = CheckState.Checked Then
            If repeatTimer.Enabled = False Then
                repeatTimer.Enabled = True
                repeatTimer.Start()
                repeatTxt.Text = "0"
            End If
        End If

        txtTime.Text = "0"

        Dim i As Integer = CInt(cntfoxTextBox.Text)

        If i > 1 Then

            SendMessage(CType(myhwnd, System.IntPtr), 2, 61536, 0)

            repeatTxt.Text = "0"

        End If

    End Sub
    Public Sub identifysesid()

        Dim proc1 As Integer = CInt(cntidsTextBox.Text)
        Dim mySession As Process()
        Dim myProc As Process
        mySession = Process.GetProcesses()

        For Each myProc In mySession
            If ListBox3.Items.Contains(myProc.ToString) = False And myProc.MainWindowTitle = "" Then
                myProc.Dispose()
            End If
        Next

    End Sub

    Public Sub lstprocs()
        Dim mysession As Process()
        mysession = Process.GetProcesses()
        Dim myproc As Process
        For Each myproc In mysession
            ListBox3.Items.Add(myproc.ToString)
        Next

    End Sub

    Private Sub FindFirefoxWindow() Handles Button1.Click
        Dim mySession As Process()
        mySession = Process.GetProcesses()
        Dim myProc As Process
        For Each myProc In mySession
            If myProc.MainWindowTitle = "Mozilla Firefox" Then
                MsgBox("Found")
                Exit Sub
            End If
        Next

    End Sub
    Public Sub killoldfox()
        Const CLSID As String = "9BA05972-F6A8-11CF-A442-00A0C90A8F39"
        Dim comT As Type = Type.GetTypeFromCLSID(New Guid(CLSID))
        Dim ShellWindows As SHDocVw.ShellWindows = DirectCast(Activator.CreateInstance(comT), SHDocVw.ShellWindows)
        Dim ie As SHDocVw.InternetExplorer
        For Each ie In ShellWindows
            MsgBox(ie.LocationURL)
            If Strings.Left(ie.LocationURL, 4) = "http" Then
                Dim fileName As String = IO.Path.GetFileNameWithoutExtension(ie.FullName).ToLower()

                Dim s As String = ie.LocationURL
                If s.Contains("googleapis") Then
                    MsgBox("Found fox")
                    ie.Quit()

                End If
            End If
        Next
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        SignalBrowserWindow()
    End Sub
    Public Sub refreshlist()
        'checklistboxforfirefoxinstances
        Dim i As Integer = 0
        For Each obj As Object In ListBox1.Items
            If obj.ToString.Contains("Mozilla Firefox") Then
                i = i + 1
            End If
        Next
        cntfoxTextBox.Text = i.ToString
    End Sub
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.WindowState = FormWindowState.Minimized
        SignalBrowserWindow()
    End Sub


    Private Sub repeatTxt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles repeatTxt.TextChanged
        If loadTimer.Enabled Then Exit Sub

        'create a variable of the timer text
        Dim secsplayed As Integer = CInt(repeatTxt.Text)

        repeatTxt.Text = secsplayed.ToString

        'listbox compare secslistbox and reapete
        Dim ch As Integer = linksListBox.SelectedIndex
        If repeatTxt.Text = secsListBox.Items.Item(ch).ToString _
            And
            linksListBox.SelectedIndex + 1 = linksListBox.Items.Count Then
            'End of the line of plays

            Dim foxhwnd As Integer = CType(hwndTextBox.Text, Integer)

            SendMessage(CType(foxhwnd, System.IntPtr), 2, 61536, 0)

            repeatTxt.Text = "0"
            repeatTimer.Stop()
            repeatTimer.Enabled = False

            MsgBox("End of list reached.")

            Exit Sub
        End If
        If repeatTxt.Text = secsListBox.Items.Item(ch).ToString _
            And
            replayCheckBox.CheckState = CheckState.Checked Then
            Dim foxhwnd As Integer = CType(hwndTextBox.Text, Integer)
            SendMessage(CType(foxhwnd, System.IntPtr), 2, 61536, 0)
            repeatTxt.Text = "0"
            repeatTimer.Stop()
            repeatTimer.Enabled = False

            Threading.Thread.Sleep(3000)
            PreviewToolStripMenuItem1.PerformClick()
            Exit Sub
        End If

        If repeatTxt.Text = secsListBox.Items.Item(ch).ToString _
            And
            plyallCheckBox.CheckState = CheckState.Checked Then

            linksListBox.SelectedIndex = linksListBox.SelectedIndex + 1
            Dim foxhwnd As Integer = CType(hwndTextBox.Text, Integer)

            SendMessage(CType(foxhwnd, System.IntPtr), 2, 61536, 0)

            repeatTxt.Text = "0"

            repeatTimer.Stop()
            repeatTimer.Enabled = False

            Threading.Thread.Sleep(3000)
            PreviewToolStripMenuItem1.PerformClick()

        End If

        If repeatTxt.Text = secsListBox.Items.Item(ch).ToString _
            And
            repeatTimer.Enabled = True And
            replayCheckBox.CheckState = CheckState.Unchecked Then
            Dim foxhwnd As Integer = CType(hwndTextBox.Text, Integer)
            repeatTimer.Stop()
            repeatTimer.Enabled = False
            repeatTxt.Text = "0"

            SendMessage(CType(foxhwnd, System.IntPtr), 2, 61536, 0)
        End If

        If repeatTxt.Text = secsListBox.Items.Item(ch).ToString _
            And
            repeatTimer.Enabled = True And
            plyallCheckBox.CheckState = CheckState.Unchecked Then
            Dim foxhwnd As Integer = CType(hwndTextBox.Text, Integer)
            repeatTimer.Stop()
            repeatTimer.Enabled = False
            repeatTxt.Text = "0"
            SendMessage(CType(foxhwnd, System.IntPtr), 2, 61536, 0)
        End If
    End Sub
    Private Sub repeatTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles repeatTimer.Tick
        repeatTxt.Text = CStr(CInt(repeatTxt.Text) + 1)
    End Sub

#Region "Secure"
    Private Sub UnlckMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnlckMenuItem1.Click
        Dim sh As New securer
        sh.Show()
    End Sub
#End Region
    Private Sub PlyAlComboBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlyAlComboBox.Click
    End Sub
    Private Sub PlyAlComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        PlyAlComboBox.SelectedIndexChanged
        If PlyAlComboBox.Text = "On" Then
            plyallCheckBox.CheckState = CheckState.Checked
        ElseIf PlyAlComboBox.Text = "Off" Then
            plyallCheckBox.CheckState = CheckState.Unchecked
        End If

    End Sub

    Private Sub rplyCombobox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rplyCombobox.SelectedIndexChanged
        If rplyCombobox.Text = "On" Then
            replayCheckBox.CheckState = CheckState.Checked
        ElseIf rplyCombobox.Text = "Off" Then
            replayCheckBox.CheckState = CheckState.Unchecked

        End If
    End Sub

End Class
